' Writes the current analysis to an XML project file at the path held in Project, replacing any
' file already at that path. SaveProject emits sections in a fixed order under the root Main: a
' fixed header, input file settings, the selected recession curves, single-curve model choices
' with their calibration grids, and master-curve choices with their parameters plus the manual and
' generated curve tables. Most values are flattened into the text of one element each, with fields
' joined by a bar and unset parts written as the word Empty, so any reader has to split the text
' in exactly the order it is written here. The method reads controls on this form and on the
' SingleModelSelection, SingleParameterCalibration, CumulativeModelSelection and
' CumulativeParameterCalibration forms, so those must already hold their results when it is
' called.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing: everything it saves comes from Project, TypMRC, the
    ''' two path fields and the grids, menu items, combo boxes, check boxes and text boxes of this
    ''' form and four other forms. Those other forms are read but never changed. The only visible
    ''' effects on the form itself are the title and the cursor.
    ''' </summary>
    Public Sub SaveProject()
        ' With Resume Next, a statement that raises an error is skipped and execution goes on with
        ' the next one. A failing cell read or write therefore drops that piece of text instead of
        ' stopping the save. The title and cursor at the end are still restored, and no error ever
        ' reaches the caller. Only a path that cannot be written stops the save, with a message.
        On Error Resume Next

        ' The title and wait cursor stay in place for the whole save and are put back only after
        ' the writer is closed, or when the path cannot be written.
        Dim Titulok As String = Me.Text
        Me.Text = "RC 4.0 - Saving Analyze..."
        Me.Cursor = Cursors.WaitCursor

        ' File.Exists returns False instead of raising for an empty or invalid path, so this test
        ' on its own never stops the save. If the path is bad, the writer constructor below raises
        ' the error.
        If System.IO.File.Exists(Project) = True Then
            ' A failed delete, such as one on a file held open elsewhere, is skipped by Resume
            ' Next. Whether the save then stops is decided by the writer constructor below.
            System.IO.File.Delete(Project)
        End If

        ' n is reused as the curve, column and cell counter by several loops. Each For resets it,
        ' so no loop depends on the value left by an earlier one.
        Dim n As Integer
        Dim xmlDoc As New XmlDocument

        ' j walks rows and o walks rows of the discharge grid. m and k hold the row count and the
        ' last column index of the calibration grid chosen by each Select Case.
        Dim o, j, m, k As Integer
        ' Hodnoty collects one calibration grid as a single bar-separated string before that
        ' string is written. It is reset to an empty string at the start of every case, so nothing
        ' carries over between subregimes.
        Dim Hodnoty As String

        ' Create instance of XmlTextWriter
        On Error GoTo Chyba
        ' With Nothing as the encoding, XmlTextWriter writes UTF-8 and leaves the encoding
        ' attribute out of the declaration. This constructor is the only statement covered by On
        ' Error GoTo Chyba, so an unwritable, locked or invalid path jumps to the message box.
        Dim w As New XmlTextWriter(Project, Nothing)
        ' Resume Next is restored straight after the constructor. From here on no error can reach
        ' Chyba, and a failing write just loses its own piece of text.
        On Error Resume Next

        ' StartDocument -> <?xml version="1.0">
        w.WriteStartDocument()

        ' XmlComment -> <!--...-->
        w.WriteComment("Commentss: In this file are saved the data for RC 4.0 program processing.")
        w.WriteComment("Software : HydroOffice 2010")
        w.WriteComment("Author: Jan Novak")

        ' ProcessingInstruction -> <?InstructionName Instruction?>
        w.WriteProcessingInstruction("Instruction", "Main information for running.")

        ' Main definitions
        w.WriteStartElement("Main", "Main Info")
        '   Aplication
        w.WriteStartElement("Aplication", "")
        ' A processing instruction is written inside the element that is currently open. This one
        ' therefore becomes the first child of Aplication, ahead of Program and Version.
        w.WriteProcessingInstruction("Instruction", "This file is designed for...")

        ' Program and Version hold constant text, so every saved file carries the same header
        ' whatever the project state.
        w.WriteStartElement("Program", "")
        w.WriteString("RC")
        w.WriteEndElement()

        w.WriteStartElement("Version", "")
        w.WriteString("4.0")
        w.WriteEndElement()

        ' This closes only Aplication. Main stays open as the root, so InputData and every later
        ' section become its children.
        w.WriteEndElement()


        ' Input Data
        w.WriteStartElement("InputData", "")

        ' The processing instruction goes inside InputData, before the four settings written
        ' below.
        w.WriteProcessingInstruction("Instruction", "Input data definitions and properties.")

        w.WriteStartElement("RainfallFile", "")
        ' In this comparison VB treats a Nothing string as equal to an empty one, so both an unset
        ' and an empty rainfall path are stored as the literal word Empty, and the element never
        ' ends up blank.
        If Cesta_Zrazky <> "" Then
            w.WriteString(Cesta_Zrazky)
        Else
            ' The word Empty, rather than an empty element, marks a missing path. The discharge
            ' path below follows the same rule.
            w.WriteString("Empty")
        End If
        w.WriteEndElement()

        w.WriteStartElement("UseRainfall", "")
        ' The checked state of the menu item is stored as the uppercase words TRUE or FALSE. Every
        ' flag element in this method uses that same spelling.
        If UseRainfallDataToolStripMenuItem.Checked = True Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("DischargeFile", "")
        ' The discharge path uses the same Empty rule as the rainfall path, so both file elements
        ' always contain text.
        If Cesta_Outflow <> "" Then
            w.WriteString(Cesta_Outflow)
        Else
            w.WriteString("Empty")
        End If
        w.WriteEndElement()

        w.WriteStartElement("DischargeDataType", "")
        ' Only two values can come out: Daily when that menu item is checked, and Weekly in every
        ' other case, including when no interval item is checked at all.
        If DailyToolStripMenuItem.Checked = True Then
            w.WriteString("Daily")
        Else
            w.WriteString("Weekly")
        End If
        w.WriteEndElement()

        w.WriteEndElement()


        ' Selected Recession Curves
        w.WriteStartElement("RecessionCurves", "SelectedRecessionCurves")
        ' RecessionCurves, opened just above, gets its second argument as a namespace URI, not as
        ' element text. The same holds for Main and for the later section elements that pass a
        ' description there. The child elements pass an empty string.
        w.WriteProcessingInstruction("Instruction", "The place for selected recession curves.")

        w.WriteStartElement("AreSelected", "")
        ' A selection counts only when DataGridView5 has more than two rows. With two rows or
        ' fewer, AreSelected and NumberOfCurves below report FALSE and 0 together.
        If DataGridView5.Rows.Count > 2 Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("NumberOfCurves", "")
        If DataGridView5.Rows.Count > 2 Then
            ' The count written is one less than the grid's row count, so four rows give 3.
            ' WriteValue formats the Integer itself instead of going through a string conversion.
            w.WriteValue((DataGridView5.Rows.Count) - 1)
        Else
            w.WriteValue(0)
        End If
        w.WriteEndElement()

        ' Selected Recession Curves - Date 
        w.WriteStartElement("Date", "")

        ' The loop stops one short of the last row, so a grid of four rows yields RC_1 to RC_3,
        ' matching the count above. In the element name, n + 1 is added before the &
        ' concatenation, so n = 0 names RC_1.
        For n = 0 To DataGridView5.Rows.Count - 2
            w.WriteStartElement("RC_" & n + 1, "")
            ' Each RC element holds column 0 and column 1 of its row joined by a bar, as in A|B.
            ' The bar is written even when either cell is empty, so every RC element contains
            ' exactly one bar.
            w.WriteString(DataGridView5.Rows(n).Cells(0).Value)
            w.WriteString("|" & DataGridView5.Rows(n).Cells(1).Value)
            w.WriteEndElement()
        Next

        w.WriteEndElement()

        ' Selected Recession Curves - Q
        w.WriteStartElement("Dicharge", "")

        ' Each column of DataGridView6 becomes one element, Q_1, Q_2 and so on. The discharge data
        ' are therefore stored column by column, not row by row.
        For n = 0 To DataGridView6.Columns.Count - 1
            w.WriteStartElement("Q_" & n + 1, "")
            ' Row 0 is written with no test and no leading bar. It always starts its Q element,
            ' even when that cell is empty.
            w.WriteString(DataGridView6.Rows(0).Cells(n).Value)

            ' Rows 1 to Count - 2 are appended and the last row is not read. Cells equal to an
            ' empty string are dropped instead of being marked. With Count 5 and column values 10,
            ' 8, blank, 6 in rows 0 to 3, the element reads 10|8|6 and the position of the blank
            ' is lost.
            For o = 1 To DataGridView6.Rows.Count - 2
                If DataGridView6.Rows(o).Cells(n).Value <> "" Then
                    ' The bar is added only in front of kept values, so a column whose later cells
                    ' are all blank leaves just its row-0 value.
                    w.WriteString("|" & DataGridView6.Rows(o).Cells(n).Value)
                End If
            Next
            w.WriteEndElement()
        Next

        ' The first call closes Dicharge and the next one closes RecessionCurves. The single-curve
        ' section is then opened as another child of Main.
        w.WriteEndElement()

        w.WriteEndElement()


        ' Single Recession Curves
        w.WriteStartElement("SingleRecessionCurve", "Analyses of sigle recession curves.")
        w.WriteProcessingInstruction("Instruction", "The place for single recession curves analyses.")

        w.WriteStartElement("IsCreated_S", "")
        ' The single-curve section counts as created when DataGridView7 has more than two rows.
        ' The same test later decides whether any Subregime_n_S element is written at all.
        If DataGridView7.Rows.Count > 2 Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("NumberOfSubregimes_S", "")
        ' The subregime count comes from which of the four model combo boxes are enabled, and only
        ' the four prefix patterns are recognised: box 1 alone gives 1, boxes 1 and 2 give 2, and
        ' so on. Any other pattern, such as ComboBox1 disabled, matches no branch and leaves
        ' NumberOfSubregimes_S empty.
        If SingleModelSelection.ComboBox1.Enabled = True And SingleModelSelection.ComboBox2.Enabled = False And SingleModelSelection.ComboBox3.Enabled = False And SingleModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("1")
        ElseIf SingleModelSelection.ComboBox1.Enabled = True And SingleModelSelection.ComboBox2.Enabled = True And SingleModelSelection.ComboBox3.Enabled = False And SingleModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("2")
        ElseIf SingleModelSelection.ComboBox1.Enabled = True And SingleModelSelection.ComboBox2.Enabled = True And SingleModelSelection.ComboBox3.Enabled = True And SingleModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("3")
        ElseIf SingleModelSelection.ComboBox1.Enabled = True And SingleModelSelection.ComboBox2.Enabled = True And SingleModelSelection.ComboBox3.Enabled = True And SingleModelSelection.ComboBox4.Enabled = True Then
            w.WriteString("4")
        End If
        w.WriteEndElement()

        w.WriteStartElement("SelectedRecessionModels_S", "")
        ' The four slots are always written, in order, separated by bars. A checked box
        ' contributes its combo's SelectedIndex and an unchecked one the word Empty. Boxes 1 and 2
        ' checked with indexes 4 and 0 give 4|0|Empty|Empty.
        If SingleModelSelection.CheckBox1.Checked = True Then
            ' SelectedIndex is an Integer converted to text here. A checked box whose combo has
            ' nothing selected therefore stores -1.
            w.WriteString(SingleModelSelection.ComboBox1.SelectedIndex)
        Else
            w.WriteString("Empty")
        End If

        If SingleModelSelection.CheckBox2.Checked = True Then
            w.WriteString("|" & SingleModelSelection.ComboBox2.SelectedIndex)
        Else
            ' Slots after the first carry their bar before Empty as well. The text always splits
            ' into four fields, whichever boxes are checked.
            w.WriteString("|Empty")
        End If

        If SingleModelSelection.CheckBox3.Checked = True Then
            w.WriteString("|" & SingleModelSelection.ComboBox3.SelectedIndex)
        Else
            w.WriteString("|Empty")
        End If

        If SingleModelSelection.CheckBox4.Checked = True Then
            w.WriteString("|" & SingleModelSelection.ComboBox4.SelectedIndex)
        Else
            w.WriteString("|Empty")
        End If
        w.WriteEndElement()

        ' Data
        w.WriteStartElement("SubregimesResults_S", "")

        ' Single curves inputs: 1.subregime
        If DataGridView7.Rows.Count > 2 Then
            ' Subregime elements appear only inside the DataGridView7 test above. With two rows or
            ' fewer, SubregimesResults_S is written as an empty element. Once inside, subregime 1
            ' is always written, while subregimes 2 to 4 also need their combo box enabled.
            w.WriteStartElement("Subregime_1_S", "")
            ' The selected model index picks which grid on SingleParameterCalibration holds the
            ' results: subregime s with index i reads DataGridView number 14 × (s − 1) + i + 1.
            ' Subregime 1 with index 0 reads DataGridView1, and subregime 3 with index 5 reads
            ' DataGridView34. An index outside 0 to 13, such as -1, matches no case and leaves the
            ' element empty.
            Select Case SingleModelSelection.ComboBox1.SelectedIndex
                Case 0   ' Q-t: exp. quation in q-t
                    ' m is the row count and k the last column index, so the inner loop visits
                    ' columns 0 to k inclusive in each row.
                    m = SingleParameterCalibration.DataGridView1.Rows.Count
                    k = SingleParameterCalibration.DataGridView1.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            ' Each cell is converted to text and followed by a bar, row by row.
                            ' Every cell read adds exactly one bar and the result ends with one,
                            ' so a row holding 3 and 7 gives 3|7|. An unset cell concatenates as
                            ' an empty string and still adds its bar.
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView1.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    ' Hodnoty stays empty only when no cell was appended, for example in a grid
                    ' with no columns. A grid of blank cells still produces bars, such as || for
                    ' one row of two blanks, and is written as that instead of Empty.
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 1   ' Q-t: noharris
                    ' Every later case repeats the flattening of case 0 on its own grid. For index
                    ' 1 that is DataGridView2, the first of the remaining thirteen grids of this
                    ' subregime.
                    m = SingleParameterCalibration.DataGridView2.Rows.Count
                    k = SingleParameterCalibration.DataGridView2.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView2.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 2   ' Q-t: Noharris
                    ' Index 2 reads DataGridView3, since 14 × 0 + 2 + 1 = 3.
                    m = SingleParameterCalibration.DataGridView3.Rows.Count
                    k = SingleParameterCalibration.DataGridView3.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView3.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 3  ' Q-t: Reserv noharris
                    m = SingleParameterCalibration.DataGridView4.Rows.Count
                    k = SingleParameterCalibration.DataGridView4.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView4.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 4  '   Exp. function
                    m = SingleParameterCalibration.DataGridView5.Rows.Count
                    k = SingleParameterCalibration.DataGridView5.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView5.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 5  ' Hypebolic noharris
                    ' The grids for indexes 5 and 6, DataGridView6 and DataGridView7, belong to
                    ' SingleParameterCalibration. They are separate controls from this form's own
                    ' DataGridView6 and DataGridView7 used earlier in this method.
                    m = SingleParameterCalibration.DataGridView6.Rows.Count
                    k = SingleParameterCalibration.DataGridView6.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView6.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 6  ' Hyperbolic noharris
                    m = SingleParameterCalibration.DataGridView7.Rows.Count
                    k = SingleParameterCalibration.DataGridView7.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView7.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 7  ' Pařez
                    m = SingleParameterCalibration.DataGridView8.Rows.Count
                    k = SingleParameterCalibration.DataGridView8.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView8.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 8  ' Barnes
                    m = SingleParameterCalibration.DataGridView9.Rows.Count
                    k = SingleParameterCalibration.DataGridView9.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView9.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 9    ' Parabellic
                    m = SingleParameterCalibration.DataGridView10.Rows.Count
                    k = SingleParameterCalibration.DataGridView10.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView10.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 10   '  Boussinesq
                    m = SingleParameterCalibration.DataGridView11.Rows.Count
                    k = SingleParameterCalibration.DataGridView11.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView11.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 11  ' Harris
                    ' Index 11 reads DataGridView12, since 0 + 11 + 1 = 12.
                    m = SingleParameterCalibration.DataGridView12.Rows.Count
                    k = SingleParameterCalibration.DataGridView12.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView12.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 12   ' Berkovic
                    m = SingleParameterCalibration.DataGridView13.Rows.Count
                    k = SingleParameterCalibration.DataGridView13.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView13.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
                Case 13   ' Maillet
                    ' Index 13, the last case, reads DataGridView14. That uses up the fourteen
                    ' grids of subregime 1, which is why subregime 2 starts at DataGridView15.
                    m = SingleParameterCalibration.DataGridView14.Rows.Count
                    k = SingleParameterCalibration.DataGridView14.Columns.Count - 1
                    Hodnoty = ""
                    For j = 0 To m
                        For n = 0 To k
                            Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView14.Rows(j).Cells(n).Value & "|"
                        Next
                    Next
                    If Hodnoty = "" Then
                        w.WriteString("Empty")
                    Else
                        w.WriteString(Hodnoty)
                    End If
            End Select
            ' Closes Subregime_1_S whether or not a case matched, so an unmatched index still
            ' leaves a well-formed, empty element.
            w.WriteEndElement()

            ' Single curves inputs: 2.subregime
            If SingleModelSelection.ComboBox2.Enabled = True Then
                ' Subregime 2 is written only while ComboBox2 is enabled, whatever the state of
                ' CheckBox2. A disabled combo leaves Subregime_2_S out entirely instead of writing
                ' Empty.
                w.WriteStartElement("Subregime_2_S", "")
                ' Grids here sit 14 after subregime 1: index 0 reads DataGridView15 and index 13
                ' reads DataGridView28.
                Select Case SingleModelSelection.ComboBox2.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        m = SingleParameterCalibration.DataGridView15.Rows.Count
                        k = SingleParameterCalibration.DataGridView15.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView15.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 1   ' Q-t: noharris
                        m = SingleParameterCalibration.DataGridView16.Rows.Count
                        k = SingleParameterCalibration.DataGridView16.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView16.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 2   ' Q-t: Noharris
                        ' Index 2 here reads DataGridView17, since 14 + 2 + 1 = 17.
                        m = SingleParameterCalibration.DataGridView17.Rows.Count
                        k = SingleParameterCalibration.DataGridView17.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView17.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 3  ' Q-t: Reserv noharris
                        m = SingleParameterCalibration.DataGridView18.Rows.Count
                        k = SingleParameterCalibration.DataGridView18.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView18.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 4  '   Exp. function
                        m = SingleParameterCalibration.DataGridView19.Rows.Count
                        k = SingleParameterCalibration.DataGridView19.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView19.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 5  ' Hypebolic noharris
                        m = SingleParameterCalibration.DataGridView20.Rows.Count
                        k = SingleParameterCalibration.DataGridView20.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView20.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 6  ' Hyperbolic noharris
                        m = SingleParameterCalibration.DataGridView21.Rows.Count
                        k = SingleParameterCalibration.DataGridView21.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView21.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 7  ' Pařez
                        m = SingleParameterCalibration.DataGridView22.Rows.Count
                        k = SingleParameterCalibration.DataGridView22.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView22.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 8  ' Barnes
                        m = SingleParameterCalibration.DataGridView23.Rows.Count
                        k = SingleParameterCalibration.DataGridView23.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView23.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 9    ' Parabellic
                        m = SingleParameterCalibration.DataGridView24.Rows.Count
                        k = SingleParameterCalibration.DataGridView24.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView24.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 10   '  Boussinesq
                        ' Index 10 in subregime 2 reads DataGridView25, since 14 + 10 + 1 = 25.
                        m = SingleParameterCalibration.DataGridView25.Rows.Count
                        k = SingleParameterCalibration.DataGridView25.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView25.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 11  ' Harris
                        m = SingleParameterCalibration.DataGridView26.Rows.Count
                        k = SingleParameterCalibration.DataGridView26.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView26.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 12   ' Berkovic
                        m = SingleParameterCalibration.DataGridView27.Rows.Count
                        k = SingleParameterCalibration.DataGridView27.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView27.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 13   ' Maillet
                        ' Index 13 reads DataGridView28, the last grid in the block for subregime
                        ' 2.
                        m = SingleParameterCalibration.DataGridView28.Rows.Count
                        k = SingleParameterCalibration.DataGridView28.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView28.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                End Select
                w.WriteEndElement()
            End If

            ' Single curves inputs: 3.subregime
            If SingleModelSelection.ComboBox3.Enabled = True Then
                ' Subregime 3 follows the same rule as subregime 2, gated by ComboBox3 being
                ' enabled.
                w.WriteStartElement("Subregime_3_S", "")
                ' Subregime 3 uses DataGridView29 to DataGridView42, 28 places after subregime 1.
                Select Case SingleModelSelection.ComboBox3.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        m = SingleParameterCalibration.DataGridView29.Rows.Count
                        k = SingleParameterCalibration.DataGridView29.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView29.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 1   ' Q-t: noharris
                        m = SingleParameterCalibration.DataGridView30.Rows.Count
                        k = SingleParameterCalibration.DataGridView30.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView30.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 2   ' Q-t: Noharris
                        m = SingleParameterCalibration.DataGridView31.Rows.Count
                        k = SingleParameterCalibration.DataGridView31.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView31.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 3  ' Q-t: Reserv noharris
                        m = SingleParameterCalibration.DataGridView32.Rows.Count
                        k = SingleParameterCalibration.DataGridView32.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView32.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 4  '   Exp. function
                        m = SingleParameterCalibration.DataGridView33.Rows.Count
                        k = SingleParameterCalibration.DataGridView33.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView33.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 5  ' Hypebolic noharris
                        m = SingleParameterCalibration.DataGridView34.Rows.Count
                        k = SingleParameterCalibration.DataGridView34.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView34.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 6  ' Hyperbolic noharris
                        m = SingleParameterCalibration.DataGridView35.Rows.Count
                        k = SingleParameterCalibration.DataGridView35.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView35.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 7  ' Pařez
                        m = SingleParameterCalibration.DataGridView36.Rows.Count
                        k = SingleParameterCalibration.DataGridView36.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView36.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 8  ' Barnes
                        m = SingleParameterCalibration.DataGridView37.Rows.Count
                        k = SingleParameterCalibration.DataGridView37.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView37.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 9    ' Parabellic
                        m = SingleParameterCalibration.DataGridView38.Rows.Count
                        k = SingleParameterCalibration.DataGridView38.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView38.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 10   '  Boussinesq
                        ' Index 10 here reads DataGridView39, since 28 + 10 + 1 = 39.
                        m = SingleParameterCalibration.DataGridView39.Rows.Count
                        k = SingleParameterCalibration.DataGridView39.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView39.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 11  ' Harris
                        m = SingleParameterCalibration.DataGridView40.Rows.Count
                        k = SingleParameterCalibration.DataGridView40.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView40.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 12   ' Berkovic
                        m = SingleParameterCalibration.DataGridView41.Rows.Count
                        k = SingleParameterCalibration.DataGridView41.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView41.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 13   ' Maillet
                        ' Index 13 reads DataGridView42, which closes the block for subregime 3.
                        m = SingleParameterCalibration.DataGridView42.Rows.Count
                        k = SingleParameterCalibration.DataGridView42.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView42.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                End Select
                w.WriteEndElement()
            End If

            ' Single curves inputs: 4.subregime
            If SingleModelSelection.ComboBox4.Enabled = True Then
                ' Subregime 4 is written only while ComboBox4 is enabled, the same gate used for
                ' subregimes 2 and 3.
                w.WriteStartElement("Subregime_4_S", "")
                ' Subregime 4 takes DataGridView43 to DataGridView56. Index 0 reads 42 + 0 + 1 =
                ' DataGridView43.
                Select Case SingleModelSelection.ComboBox4.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        m = SingleParameterCalibration.DataGridView43.Rows.Count
                        k = SingleParameterCalibration.DataGridView43.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView43.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 1   ' Q-t: noharris
                        m = SingleParameterCalibration.DataGridView44.Rows.Count
                        k = SingleParameterCalibration.DataGridView44.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView44.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 2   ' Q-t: Noharris
                        m = SingleParameterCalibration.DataGridView45.Rows.Count
                        k = SingleParameterCalibration.DataGridView45.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView45.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 3  ' Q-t: Reserv noharris
                        m = SingleParameterCalibration.DataGridView46.Rows.Count
                        k = SingleParameterCalibration.DataGridView46.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView46.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 4  '   Exp. function
                        m = SingleParameterCalibration.DataGridView47.Rows.Count
                        k = SingleParameterCalibration.DataGridView47.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView47.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 5  ' Hypebolic noharris
                        m = SingleParameterCalibration.DataGridView48.Rows.Count
                        k = SingleParameterCalibration.DataGridView48.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView48.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 6  ' Hyperbolic noharris
                        m = SingleParameterCalibration.DataGridView49.Rows.Count
                        k = SingleParameterCalibration.DataGridView49.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView49.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 7  ' Pařez
                        m = SingleParameterCalibration.DataGridView50.Rows.Count
                        k = SingleParameterCalibration.DataGridView50.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView50.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 8  ' Barnes
                        m = SingleParameterCalibration.DataGridView51.Rows.Count
                        k = SingleParameterCalibration.DataGridView51.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView51.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 9    ' Parabellic
                        m = SingleParameterCalibration.DataGridView52.Rows.Count
                        k = SingleParameterCalibration.DataGridView52.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView52.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 10   '  Boussinesq
                        m = SingleParameterCalibration.DataGridView53.Rows.Count
                        k = SingleParameterCalibration.DataGridView53.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView53.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 11  ' Harris
                        m = SingleParameterCalibration.DataGridView54.Rows.Count
                        k = SingleParameterCalibration.DataGridView54.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView54.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 12   ' Berkovic
                        m = SingleParameterCalibration.DataGridView55.Rows.Count
                        k = SingleParameterCalibration.DataGridView55.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView55.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                    Case 13   ' Maillet
                        ' Index 13 reads DataGridView56, the highest-numbered calibration grid
                        ' this method reads.
                        m = SingleParameterCalibration.DataGridView56.Rows.Count
                        k = SingleParameterCalibration.DataGridView56.Columns.Count - 1
                        Hodnoty = ""
                        For j = 0 To m
                            For n = 0 To k
                                Hodnoty = Hodnoty & SingleParameterCalibration.DataGridView56.Rows(j).Cells(n).Value & "|"
                            Next
                        Next
                        If Hodnoty = "" Then
                            w.WriteString("Empty")
                        Else
                            w.WriteString(Hodnoty)
                        End If
                End Select

                w.WriteEndElement()
            End If
        End If

        ' The first call closes SubregimesResults_S and the second closes SingleRecessionCurve.
        ' Both run even when no subregime element was written.
        w.WriteEndElement()
        w.WriteEndElement()


        ' Master Recession Curves
        w.WriteStartElement("MasterRecessionCurve", "Analyses of master recession curves.")
        w.WriteProcessingInstruction("Instruction", "The place for master recession curves analyses.")

        w.WriteStartElement("IsCreated_M", "")
        ' Master curves count as created when either the manual grid DataGridView11 or the
        ' generated grid DataGridView13 has more than two rows.
        If DataGridView11.Rows.Count > 2 Or DataGridView13.Rows.Count > 2 Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("LastUsedMRCType", "")
        ' Any TypMRC other than Manual, including an empty or unset value, is saved as Gen. The
        ' element therefore always holds one of exactly two words.
        If TypMRC = "Manual" Then
            w.WriteString("Manual")
        Else
            w.WriteString("Gen")
        End If
        w.WriteEndElement()

        w.WriteStartElement("NumberOfSubregimes_M", "")
        ' The same prefix rule as NumberOfSubregimes_S, applied to the four combo boxes of
        ' CumulativeModelSelection. A non-prefix pattern again leaves the element empty.
        If CumulativeModelSelection.ComboBox1.Enabled = True And CumulativeModelSelection.ComboBox2.Enabled = False And CumulativeModelSelection.ComboBox3.Enabled = False And CumulativeModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("1")
        ElseIf CumulativeModelSelection.ComboBox1.Enabled = True And CumulativeModelSelection.ComboBox2.Enabled = True And CumulativeModelSelection.ComboBox3.Enabled = False And CumulativeModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("2")
        ElseIf CumulativeModelSelection.ComboBox1.Enabled = True And CumulativeModelSelection.ComboBox2.Enabled = True And CumulativeModelSelection.ComboBox3.Enabled = True And CumulativeModelSelection.ComboBox4.Enabled = False Then
            w.WriteString("3")
        ElseIf CumulativeModelSelection.ComboBox1.Enabled = True And CumulativeModelSelection.ComboBox2.Enabled = True And CumulativeModelSelection.ComboBox3.Enabled = True And CumulativeModelSelection.ComboBox4.Enabled = True Then
            w.WriteString("4")
        End If
        w.WriteEndElement()

        w.WriteStartElement("SelectedRecessionModels_M", "")
        ' The same four-slot, bar-separated format as SelectedRecessionModels_S, built from the
        ' check boxes and combo boxes of the cumulative selection form.
        If CumulativeModelSelection.CheckBox1.Checked = True Then
            w.WriteString(CumulativeModelSelection.ComboBox1.SelectedIndex)
        Else
            w.WriteString("Empty")
        End If

        If CumulativeModelSelection.CheckBox2.Checked = True Then
            w.WriteString("|" & CumulativeModelSelection.ComboBox2.SelectedIndex)
        Else
            w.WriteString("|Empty")
        End If

        If CumulativeModelSelection.CheckBox3.Checked = True Then
            w.WriteString("|" & CumulativeModelSelection.ComboBox3.SelectedIndex)
        Else
            w.WriteString("|Empty")
        End If

        If CumulativeModelSelection.CheckBox4.Checked = True Then
            w.WriteString("|" & CumulativeModelSelection.ComboBox4.SelectedIndex)
        Else
            w.WriteString("|Empty")
        End If
        w.WriteEndElement()

        ' Data
        w.WriteStartElement("SubregimesResults_M", "")
        ' Master subregime results are written when DataGridView11 or DataGridView10 has more than
        ' two rows; otherwise SubregimesResults_M stays empty. Unlike the single-curve part, the
        ' parameters here come from text boxes, not grids.
        If DataGridView11.Rows.Count > 2 Or DataGridView10.Rows.Count > 2 Then
            ' Cumulative curves inputs: 1.subregime
            w.WriteStartElement("Subregime_1_M", "")
            ' Each model writes a fixed number of text box values joined by bars, with no trailing
            ' bar. Index 11 writes one value, index 3 writes four, indexes 1, 2, 6, 10 and 13
            ' write three, and the rest write two. Under index 0, TextBox1 holding 0.5 and
            ' TextBox2 holding 12 give 0.5|12.
            Select Case CumulativeModelSelection.ComboBox1.SelectedIndex
                Case 0   ' Q-t: exp. quation in q-t
                    ' Consecutive WriteString calls inside one element join into a single text
                    ' node. The bar added to each earlier value is the only thing that separates
                    ' the fields.
                    w.WriteString(CumulativeParameterCalibration.TextBox1.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox2.Text)
                Case 1   ' Q-t: noharris
                    w.WriteString(CumulativeParameterCalibration.TextBox4.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox3.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox5.Text)
                Case 2   ' Q-t: Noharris
                    w.WriteString(CumulativeParameterCalibration.TextBox8.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox7.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox6.Text)
                Case 3  ' Q-t: Reserv noharris
                    ' The four index-3 values are written as TextBox11, 12, 10 and then 9, not in
                    ' numeric order. Splitting this text has to follow the same order to get each
                    ' value back.
                    w.WriteString(CumulativeParameterCalibration.TextBox11.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox12.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox10.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox9.Text)
                Case 4  '   Exp. function
                    w.WriteString(CumulativeParameterCalibration.TextBox16.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox13.Text)
                Case 5  ' Hypebolic noharris
                    ' Index 5 writes TextBox15 before TextBox14, the higher-numbered box first.
                    w.WriteString(CumulativeParameterCalibration.TextBox15.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox14.Text)
                Case 6  ' Hyperbolic noharris
                    w.WriteString(CumulativeParameterCalibration.TextBox18.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox17.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox19.Text)
                Case 7  ' Pařez
                    w.WriteString(CumulativeParameterCalibration.TextBox22.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox21.Text)
                Case 8  ' Barnes
                    w.WriteString(CumulativeParameterCalibration.TextBox23.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox20.Text)
                Case 9    ' Parabellic
                    w.WriteString(CumulativeParameterCalibration.TextBox25.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox24.Text)
                Case 10   '  Boussinesq
                    w.WriteString(CumulativeParameterCalibration.TextBox27.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox26.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox28.Text)
                Case 11  ' Harris
                    ' Index 11 stores a single value, so this element contains no bar at all.
                    w.WriteString(CumulativeParameterCalibration.TextBox31.Text)
                Case 12   ' Berkovic
                    w.WriteString(CumulativeParameterCalibration.TextBox30.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox29.Text)
                Case 13   ' Maillet
                    w.WriteString(CumulativeParameterCalibration.TextBox33.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox32.Text & "|")
                    w.WriteString(CumulativeParameterCalibration.TextBox34.Text)
            End Select
            w.WriteEndElement()

            ' Cumulative curves inputs: 2.subregime
            If CumulativeModelSelection.ComboBox2.Enabled = True Then
                w.WriteStartElement("Subregime_2_M", "")
                ' Subregime 2 reads from TextBox35 to TextBox68, depending on the model, and is
                ' written only while ComboBox2 is enabled.
                Select Case CumulativeModelSelection.ComboBox2.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        w.WriteString(CumulativeParameterCalibration.TextBox36.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox35.Text)
                    Case 1   ' Q-t: noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox39.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox38.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox37.Text)
                    Case 2   ' Q-t: Noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox42.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox41.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox40.Text)
                    Case 3  ' Q-t: Reserv noharris
                        ' In this subregime the index-3 order is TextBox46, 43, 45 and then 44.
                        w.WriteString(CumulativeParameterCalibration.TextBox46.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox43.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox45.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox44.Text)
                    Case 4  '   Exp. function
                        w.WriteString(CumulativeParameterCalibration.TextBox48.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox47.Text)
                    Case 5  ' Hypebolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox50.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox49.Text)
                    Case 6  ' Hyperbolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox53.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox52.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox51.Text)
                    Case 7  ' Pařez
                        w.WriteString(CumulativeParameterCalibration.TextBox55.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox54.Text)
                    Case 8  ' Barnes
                        w.WriteString(CumulativeParameterCalibration.TextBox57.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox56.Text)
                    Case 9    ' Parabellic
                        w.WriteString(CumulativeParameterCalibration.TextBox59.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox58.Text)
                    Case 10   '  Boussinesq
                        w.WriteString(CumulativeParameterCalibration.TextBox62.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox61.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox60.Text)
                    Case 11  ' Harris
                        ' Index 11 again writes one bare value, here TextBox63.
                        w.WriteString(CumulativeParameterCalibration.TextBox63.Text)
                    Case 12   ' Berkovic
                        w.WriteString(CumulativeParameterCalibration.TextBox65.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox64.Text)
                    Case 13   ' Maillet
                        w.WriteString(CumulativeParameterCalibration.TextBox68.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox67.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox66.Text)
                End Select
                w.WriteEndElement()
            End If

            ' Cumulative curves inputs: 3.subregime
            If CumulativeModelSelection.ComboBox3.Enabled = True Then
                w.WriteStartElement("Subregime_3_M", "")
                ' Subregime 3 draws on TextBox69 to TextBox102.
                Select Case CumulativeModelSelection.ComboBox3.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        w.WriteString(CumulativeParameterCalibration.TextBox70.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox69.Text)
                    Case 1   ' Q-t: noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox73.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox72.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox71.Text)
                    Case 2   ' Q-t: Noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox76.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox75.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox74.Text)
                    Case 3  ' Q-t: Reserv noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox80.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox77.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox79.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox78.Text)
                    Case 4  '   Exp. function
                        ' Here index 4 writes the lower-numbered box, TextBox81, first. Subregimes
                        ' 1, 2 and 4 write the higher-numbered box first for the same index.
                        w.WriteString(CumulativeParameterCalibration.TextBox81.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox82.Text)
                    Case 5  ' Hypebolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox84.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox83.Text)
                    Case 6  ' Hyperbolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox87.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox86.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox85.Text)
                    Case 7  ' Pařez
                        w.WriteString(CumulativeParameterCalibration.TextBox89.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox88.Text)
                    Case 8  ' Barnes
                        w.WriteString(CumulativeParameterCalibration.TextBox91.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox90.Text)
                    Case 9    ' Parabellic
                        w.WriteString(CumulativeParameterCalibration.TextBox93.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox92.Text)
                    Case 10   '  Boussinesq
                        w.WriteString(CumulativeParameterCalibration.TextBox96.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox95.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox94.Text)
                    Case 11  ' Harris
                        w.WriteString(CumulativeParameterCalibration.TextBox97.Text)
                    Case 12   ' Berkovic
                        w.WriteString(CumulativeParameterCalibration.TextBox99.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox98.Text)
                    Case 13   ' Maillet
                        w.WriteString(CumulativeParameterCalibration.TextBox102.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox101.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox100.Text)
                End Select
                w.WriteEndElement()
            End If

            ' Cumulative curves inputs: 4.subregime
            If CumulativeModelSelection.ComboBox4.Enabled = True Then
                w.WriteStartElement("Subregime_4_M", "")
                ' Subregime 4 draws on TextBox103 to TextBox136, and its index-3 order is
                ' TextBox114, 111, 113 and then 112.
                Select Case CumulativeModelSelection.ComboBox4.SelectedIndex
                    Case 0   ' Q-t: exp. quation in q-t
                        w.WriteString(CumulativeParameterCalibration.TextBox104.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox103.Text)
                    Case 1   ' Q-t: noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox107.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox106.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox105.Text)
                    Case 2   ' Q-t: Noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox110.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox109.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox108.Text)
                    Case 3  ' Q-t: Reserv noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox114.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox111.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox113.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox112.Text)
                    Case 4  '   Exp. function
                        w.WriteString(CumulativeParameterCalibration.TextBox116.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox115.Text)
                    Case 5  ' Hypebolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox118.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox117.Text)
                    Case 6  ' Hyperbolic noharris
                        w.WriteString(CumulativeParameterCalibration.TextBox121.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox120.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox119.Text)
                    Case 7  ' Pařez
                        w.WriteString(CumulativeParameterCalibration.TextBox123.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox122.Text)
                    Case 8  ' Barnes
                        w.WriteString(CumulativeParameterCalibration.TextBox125.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox124.Text)
                    Case 9    ' Parabellic
                        w.WriteString(CumulativeParameterCalibration.TextBox127.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox126.Text)
                    Case 10   '  Boussinesq
                        w.WriteString(CumulativeParameterCalibration.TextBox130.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox129.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox128.Text)
                    Case 11  ' Harris
                        ' Index 11 in subregime 4 writes TextBox131 alone.
                        w.WriteString(CumulativeParameterCalibration.TextBox131.Text)
                    Case 12   ' Berkovic
                        w.WriteString(CumulativeParameterCalibration.TextBox133.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox132.Text)
                    Case 13   ' Maillet
                        w.WriteString(CumulativeParameterCalibration.TextBox136.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox135.Text & "|")
                        w.WriteString(CumulativeParameterCalibration.TextBox134.Text)
                End Select
                w.WriteEndElement()
            End If
        End If

        ' This closes only SubregimesResults_M. MasterRecessionCurve stays open, so the manual and
        ' generated sections below become its children, not its siblings.
        w.WriteEndElement()


        'Master Recession Curves : manual
        w.WriteStartElement("MasterRecessionCurve_Mannual", "Analyses of master recession curves.")
        w.WriteProcessingInstruction("Instruction", "The data for master recession curve generated manually.")

        w.WriteStartElement("IsCreated_M_M", "")
        ' Rows.Count - 1 > 2 needs at least four rows: three rows give 2 > 2, which is FALSE. This
        ' threshold is one row higher than the one used for IsCreated_M above.
        If DataGridView11.Rows.Count - 1 > 2 Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("MRC_Data_M_M", "")

        w.WriteStartElement("ColumnsCount_M_M", "")
        ' The stored count is one less than the grid's column count, so a grid of 3 columns stores
        ' 2. The Integer is converted to text for WriteString.
        w.WriteString(DataGridView11.Columns.Count - 1)
        w.WriteEndElement()

        w.WriteStartElement("Data_M_M", "")
        ' Every row and every column is visited, the last row included. The text therefore holds
        ' Rows.Count × Columns.Count values.
        For j = 0 To DataGridView11.Rows.Count - 1
            For n = 0 To DataGridView11.Columns.Count - 1
                ' Cell (0,0), when filled, is the only value written without a leading bar. Every
                ' empty cell, including (0,0), becomes |Empty. A 2 × 2 grid of 1, 2 / 3, blank
                ' gives 1|2|3|Empty, while a blank first cell makes the text start with |Empty.
                If DataGridView11.Rows(j).Cells(n).Value <> "" Then
                    If j = 0 And n = 0 Then
                        w.WriteString(DataGridView11.Rows(j).Cells(n).Value)
                    Else
                        w.WriteString("|" & DataGridView11.Rows(j).Cells(n).Value)
                    End If
                Else
                    w.WriteString("|Empty")
                End If
            Next
        Next
        w.WriteEndElement()

        ' The first call closes MRC_Data_M_M and the second closes MasterRecessionCurve_Mannual,
        ' which leaves MasterRecessionCurve as the open element.
        w.WriteEndElement()
        w.WriteEndElement()


        'Master Recession Curves : generated
        w.WriteStartElement("MasterRecessionCurve_GA", "Analyses of master recession curves.")
        w.WriteProcessingInstruction("Instruction", "The data for master recession curve generated by genetic algorithm.")

        w.WriteStartElement("IsCreated_M_G", "")
        ' The same four-row threshold as the manual grid, applied to DataGridView13.
        If DataGridView13.Rows.Count - 1 > 2 Then
            w.WriteString("TRUE")
        Else
            w.WriteString("FALSE")
        End If
        w.WriteEndElement()

        w.WriteStartElement("MRC_Data_M_G", "")
        w.WriteStartElement("ColumnsCount_M_G", "")
        ' Stores the column count of DataGridView13 minus one, as for the manual grid.
        w.WriteString(DataGridView13.Columns.Count - 1)
        w.WriteEndElement()


        w.WriteStartElement("Data_M_G", "")
        ' The same walk over every cell as Data_M_M. Only the test that chooses between the value
        ' and Empty is different.
        For j = 0 To DataGridView13.Rows.Count - 1
            For n = 0 To DataGridView13.Columns.Count - 1
                ' Cells here are tested numerically instead of against an empty string. Zero and
                ' positive values are kept, while negative ones are replaced, so 0.4 is written
                ' and -1 becomes |Empty. A first row holding 0.4 and -1 gives 0.4|Empty.
                If DataGridView13.Rows(j).Cells(n).Value >= 0 Then
                    If j = 0 And n = 0 Then
                        w.WriteString(DataGridView13.Rows(j).Cells(n).Value)
                    Else
                        w.WriteString("|" & DataGridView13.Rows(j).Cells(n).Value)
                    End If
                Else
                    w.WriteString("|Empty")
                End If
            Next
        Next
        w.WriteEndElement()

        ' The first call closes MRC_Data_M_G and the second closes MasterRecessionCurve_GA.
        w.WriteEndElement()
        w.WriteEndElement()

        ' This closes MasterRecessionCurve. Main, the root, is still open at this point, and
        ' WriteEndDocument below is what closes it.
        w.WriteEndElement()

        ' Close the document (not necessary)
        w.WriteEndDocument()

        ' Close flushes the buffered output to the file and releases it. The title and cursor are
        ' reset only after this.
        w.Close()


        ' On success the title shows the project file name with no folder or extension, so a path
        ' ending in basin.xml shows basin after the prefix.
        Me.Text = "RC 4.0 - " & System.IO.Path.GetFileNameWithoutExtension(Project)
        Me.Cursor = Cursors.Default
        ' Exit Sub keeps the success path from falling through into the Chyba handler below.
        Exit Sub

' Chyba is reached only from the writer constructor. It therefore runs before any XML has been
' written and leaves no half-written file behind from this call.
Chyba:
        ' Err.Description holds the system's message for the failed open, shown in a critical
        ' message box. This is the only way a failed save is reported to the user.
        MsgBox("The project cannot be saved: " & Err.Description, MsgBoxStyle.Critical)
        ' Titulok still holds the title from before the save, so the form goes back to its
        ' previous title instead of keeping the busy text or showing a new project name.
        Me.Text = Titulok
        Me.Cursor = Cursors.Default
    End Sub

End Class
