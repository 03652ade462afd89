Imports System.Xml.XPath
Imports System.Math
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This loads the project file named by Project into this form and the calibration forms. Order
    ''' matters: curves first (DataGridView5 and 6), then the single calibration sized from them,
    ''' then cumulative selections, MRC grids and boxes, and last the charts and recalculation. Each
    ''' value is the InnerXml of the first element with that name, and "Empty" marks an unused slot
    ''' throughout.
    ''' </summary>
    Public Sub OpenProject()

        ' Under this setting a statement that fails is skipped and the next one runs, so a missing
        ' element or an unparsable value never stops the load. SelectSingleNode returns Nothing
        ' when no element matches, and the InnerXml read that follows then fails. Any variable the
        ' failed statement would have set keeps its earlier value. A new step must therefore still
        ' leave sensible state behind when its own element is absent from the file.
        On Error Resume Next

        ' The condition uses And, which evaluates both sides, so File.Exists runs even when
        ' Project is empty. File.Exists returns False for an empty path rather than throwing, so
        ' either kind of failure reaches the error message at the end. This method reads Project
        ' and clears it when the format is refused, but never points it at a different file.
        If Project <> "" And File.Exists(Project) Then

            ' The wait cursor and working title stay until an exit resets them. Every return path
            ' from here restores both.
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The title and cursor change before the file is parsed. They therefore stay visible
            ' while XPathDocument reads the whole file and while the calibration forms are
            ' refilled.
            Me.Text = "RC 4.0 - Opening project..."

            Dim i As Integer
            ' k keeps its value for the whole call. It is set from NumberOfCurves only when curves
            ' are restored, and each parameter branch later copies it into its own PocetSR, so the
            ' curve count stays the same across all of them.
            Dim k As Integer
            ' SK and SR are the column and row cursors that every single-calibration grid walk
            ' below shares. Because they are declared once for the whole method, a walk starts
            ' wherever the previous walk stopped unless they are set back to 0 first.
            Dim SK As Integer
            Dim SR As Integer
            ' XPathDocument reads the whole file once into a read-only tree, and every lookup
            ' below queries that tree.
            Dim XmlDoc As New XPathDocument(Project)
            ' CurrentNode holds only the result of the latest lookup. Each step replaces it before
            ' reading InnerXml, so a failed lookup leaves Nothing in it, not the previous element.
            Dim CurrentNode As XPathNavigator
            Dim Navigator As XPathNavigator
            ' CreateNavigator places the navigator at the document root, so each "//" expression
            ' compiled below searches the entire file from there.
            Navigator = XmlDoc.CreateNavigator
            ' nr is compiled anew for each element name. The compiled expression serves a single
            ' SelectSingleNode call and is then replaced by the next lookup's expression.
            Dim nr As XPathExpression

            ' Test na spravny program
            nr = Navigator.Compile("//Program")
            ' "//Program" matches the first element of that name anywhere in the file. Every
            ' lookup works this way, so element names must be unique within a project file.
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' The comparison is exact and case-sensitive. InnerXml returns markup, so surrounding
            ' whitespace or escaped characters also make the check fail. A file that cannot be
            ' read or parsed leaves CurrentNode Nothing, and the failing test resumes in here too.
            If CurrentNode.InnerXml <> "RC" Then

                ' MsgBox is modal, so execution waits here with the wait cursor and loading title
                ' still set. The title and cursor are restored only after the user closes the
                ' message.
                MsgBox("This file is not dedicated for RC 4.0 program.", MsgBoxStyle.Exclamation)
                ' An empty Project tells the caller that nothing was loaded.
                Project = ""
                Me.Text = "RC 4.0"
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End If

            ' Test na spravnu verziu programu
            nr = Navigator.Compile("//Version")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' Only exactly "4.0" is accepted; any other version text, older or newer, is refused.
            If CurrentNode.InnerXml <> "4.0" Then

                MsgBox("This program can open only project files for 4.0 version.", MsgBoxStyle.Exclamation)
                Project = ""
                Me.Text = "RC 4.0"
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End If

            ' ZaciatocnyRiadok is reset only once both the program and version checks have passed
            ' and before any project value is applied. A refused file therefore leaves it exactly
            ' as it was.
            ZaciatocnyRiadok = 0

            ' Nazov suboru so zrazkami
            nr = Navigator.Compile("//RainfallFile")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' "Empty" is the stored marker for no rainfall file and becomes "". InnerXml returns
            ' escaped markup, so a path containing & arrives as &amp;.
            If CurrentNode.InnerXml <> "Empty" Then

                ' When RainfallFile is missing, the test above fails and resumes here, and this
                ' assignment fails too. Cesta_Zrazky then keeps the previous project's path
                ' instead of becoming empty. Only the exact stored text "Empty" clears it.
                Cesta_Zrazky = CurrentNode.InnerXml
            Else
                Cesta_Zrazky = ""
            End If

            ' True/False - Vyuzitie zrazkov v klzavych priemeroch / Discharge Prediction
            nr = Navigator.Compile("//UseRainfall")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' When UseRainfall is missing, the failing test resumes into this branch, so the item
            ' ends up checked just as for "TRUE". The test is case-sensitive, so "True" or "true"
            ' fall to the Else branch and uncheck it.
            If CurrentNode.InnerXml = "TRUE" Then

                ' The item is clicked only when its current check state differs from the saved
                ' one. PerformClick raises the item's Click event, so the item's own handling runs
                ' rather than Checked simply being set.
                If UseRainfallDataToolStripMenuItem.Checked = False Then
                    UseRainfallDataToolStripMenuItem.PerformClick()
                End If
            Else

                If UseRainfallDataToolStripMenuItem.Checked = True Then
                    UseRainfallDataToolStripMenuItem.PerformClick()
                End If
            End If

            ' Nazov suboru s prietokmi Q
            nr = Navigator.Compile("//DischargeFile")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' As with the rainfall path, a missing DischargeFile leaves Cesta_Outflow at its
            ' earlier value. Only the exact text "Empty" clears it to "".
            If CurrentNode.InnerXml <> "Empty" Then
                Cesta_Outflow = CurrentNode.InnerXml
            Else
                Cesta_Outflow = ""
            End If

            ' Denne / Tyzdenne prietoky
            nr = Navigator.Compile("//DischargeDataType")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' The item is clicked unconditionally, even when already selected. Only "Daily" picks
            ' daily data; any other text picks weekly.
            If CurrentNode.InnerXml = "Daily" Then
                ' When DischargeDataType is missing, the failing test resumes onto this line, so
                ' daily data is chosen. The Else click is then not reached.
                DailyToolStripMenuItem.PerformClick()
            Else
                WeeToolStripMenuItem.PerformClick()
            End If

            'Ak sa vypracovali kalibracie, potom nacitaj rozsah grafu a hydrogramy
            nr = Navigator.Compile("//AreSelected")
            ' When AreSelected is missing, the test below fails and resumes into its TRUE branch.
            ' The curves and discharge columns are then read exactly as if the flag had been set.
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' s receives the raw text of each element read from here on and is overwritten at
            ' every lookup. When a lookup fails, s keeps the text of whatever element was read
            ' before it, and the next Split works on that text.
            Dim s As String

            ' Only "TRUE" in upper case restores the curve ranges and discharge columns; any other
            ' text clears both grids. The single calibration below copies from DataGridView5 and
            ' sizes its grids by its row count, so this block must run first.
            If CurrentNode.InnerXml = "TRUE" Then

                ' Rozsahy grafov
                Dim Pole_S() As String
                Dim Pole_Q() As String

                ' j indexes rows of DataGridView6 while i selects its column. The same i also
                ' numbers the RC_ and Q_ elements.
                Dim j As Integer

                nr = Navigator.Compile("//NumberOfCurves")
                CurrentNode = Navigator.SelectSingleNode(nr)
                ' This is an implicit string-to-Integer conversion. k keeps 0 when the element is
                ' missing or not numeric, which skips both grids. k is also the count later
                ' assigned to PocetSR.
                k = CurrentNode.InnerXml

                ' When k is 0, neither DataGridView5 nor DataGridView6 is cleared, so both keep
                ' the rows and columns they already had.
                If k > 0 Then
                    ' Rows.Clear keeps the grid's columns and its trailing new-entry row. After n
                    ' curves are added, Count is n + 1 and Count - 2 is the row added last.
                    DataGridView5.Rows.Clear()
                    For i = 0 To k - 1
                        ' Curves are stored as RC_1 to RC_k, numbered from 1 while i counts from
                        ' 0. Each holds two values split on "|"; "10|45" puts 10 and 45 into cells
                        ' 0 and 1 of the new row.
                        nr = Navigator.Compile("//RC_" & i + 1)
                        CurrentNode = Navigator.SelectSingleNode(nr)
                        ' When an RC_ element is missing, s keeps the previous curve's text, so
                        ' this row repeats the values of the row above it. For RC_1 it would hold
                        ' NumberOfCurves' text instead.
                        s = CurrentNode.InnerXml
                        Pole_S = s.Split("|")
                        ' Rows.Count - 2 is the row just added only while the grid keeps its
                        ' trailing new-entry row at the end. Without that row the index would
                        ' point at the row before it. The copy into DataGridView7 and the PocetS
                        ' count below rely on the same trailing row.
                        DataGridView5.Rows.Add()
                        DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(0).Value = Pole_S(0)
                        ' A curve stored without a "|" splits into a one-element array. Reading
                        ' Pole_S(1) then fails and is skipped, and cell 1 of that row stays blank.
                        DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(1).Value = Pole_S(1)

                    Next i


                    ' Removing every column of a DataGridView also removes all of its rows. Each
                    ' load therefore rebuilds DataGridView6 from nothing rather than appending to
                    ' an earlier project's layout.
                    DataGridView6.Columns.Clear()
                    DataGridView6.Rows.Add()
                    ' This second pass over the same k curves adds one DataGridView6 column per
                    ' curve, in curve order. Column i therefore belongs to the same curve as row i
                    ' of DataGridView5.
                    For i = 0 To k - 1

                        ' Q_1 to Q_k each hold one column of DataGridView6, listed top to bottom.
                        ' Curves may have lists of different lengths.
                        nr = Navigator.Compile("//Q_" & i + 1)
                        CurrentNode = Navigator.SelectSingleNode(nr)

                        ' When a Q_ element is missing, s keeps the previous curve's discharge
                        ' list, so this column repeats the one to its left.
                        s = CurrentNode.InnerXml

                        ' Both the column name and the header are set to the 1-based curve number,
                        ' converted from Integer to String.
                        DataGridView6.Columns.Add(i + 1, i + 1)

                        ' Split on an empty string returns one empty entry, so Pole_Q.Length is at
                        ' least 1 even for an empty Q_ element. That column then gets a single
                        ' blank value in row 0.
                        Pole_Q = s.Split("|")

                        ' The grid only grows, adding rows until it has as many above its new-entry
                        ' row as the longest list so far. With 3 rows and 10 values the loop adds
                        ' 10 - (3 - 1) = 8 rows, giving 11. Shorter lists leave the lower cells of
                        ' their column blank.
                        If DataGridView6.Rows.Count <= Pole_Q.Length Then
                            ' Rows.Count - 1 leaves out the new-entry row, so the bound counts
                            ' only the real rows still missing. With 11 rows and a list of 12
                            ' values, the loop adds 12 - 10 = 2 rows, giving 12 real rows plus the
                            ' new-entry row.
                            For j = 1 To Pole_Q.Length - (DataGridView6.Rows.Count - 1)
                                DataGridView6.Rows.Add()

                            Next j
                        End If
                        For j = 0 To Pole_Q.Length
                            ' Each value is stored in the cell as the string split from the file.
                            ' No numeric conversion happens at this point.
                            DataGridView6.Rows(j).Cells(i).Value = Pole_Q(j)
                        Next j

                    Next i

                End If
            Else

                ' Without saved curves both grids are emptied, so anything built from
                ' DataGridView5 below finds no curves.
                DataGridView5.Rows.Clear()
                ' Clearing the columns also drops every row, so DataGridView6 ends with neither
                ' columns nor rows. DataGridView5 keeps its new-entry row, which the Count - 1
                ' sizing below treats as zero curves.
                DataGridView6.Columns.Clear()

            End If

            ' Nacitanie single kalibracie
            nr = Navigator.Compile("//IsCreated_S")
            ' When IsCreated_S is missing, the failing test below resumes into its branch. The
            ' single calibration is then rebuilt from whichever of its elements are present.
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' The single calibration depends on DataGridView5 being filled above. Its first two
            ' columns are copied into DataGridView7, and its row count sizes all 56 parameter
            ' grids. SingleParameterCalibration.Vypocitaj runs once, only after every subregime is
            ' restored, so it sees the complete state. If the value is not "TRUE", the single
            ' calibration forms are left untouched.
            If CurrentNode.InnerXml = "TRUE" Then

                ' DataGridView7 is emptied first. Otherwise a project with fewer curves would keep
                ' the extra rows left over from the previous one.
                DataGridView7.Rows.Clear()
                ' Count - 2 stops before DataGridView5's trailing new-entry row, so k curves copy
                ' k rows.
                For i = 0 To DataGridView5.Rows.Count - 2
                    ' Rows.Add inserts the new row before the trailing new-entry row, so index i
                    ' addresses the row just added on each pass.
                    DataGridView7.Rows.Add()
                    ' When a curve cell holds Nothing, the ToString call fails. The line is
                    ' skipped, and that cell of DataGridView7 stays blank.
                    DataGridView7.Rows(i).Cells(0).Value = DataGridView5.Rows(i).Cells(0).Value.ToString
                    DataGridView7.Rows(i).Cells(1).Value = DataGridView5.Rows(i).Cells(1).Value.ToString
                Next i

                ' Grid pre parameter calibration vyprazdnit
                With My.Forms.SingleParameterCalibration

                    ' All 56 grids of the parameter form are cleared and refilled, 14 per
                    ' subregime and one grid per model index. The grid number is (subregime - 1) *
                    ' 14 + model index + 1. For example, subregime 3 with model index 4 gives
                    ' DataGridView33, the grid the Subregime_3_S case 4 branch below writes to.
                    ' Inserting a model would shift every grid number after it.
                    .DataGridView1.Rows.Clear()
                    .DataGridView2.Rows.Clear()
                    .DataGridView3.Rows.Clear()
                    .DataGridView4.Rows.Clear()
                    .DataGridView5.Rows.Clear()
                    .DataGridView6.Rows.Clear()
                    .DataGridView7.Rows.Clear()
                    .DataGridView8.Rows.Clear()
                    .DataGridView9.Rows.Clear()
                    .DataGridView10.Rows.Clear()
                    .DataGridView11.Rows.Clear()
                    .DataGridView12.Rows.Clear()
                    .DataGridView13.Rows.Clear()
                    .DataGridView14.Rows.Clear()
                    .DataGridView15.Rows.Clear()
                    .DataGridView16.Rows.Clear()
                    .DataGridView17.Rows.Clear()
                    .DataGridView18.Rows.Clear()
                    .DataGridView19.Rows.Clear()
                    .DataGridView20.Rows.Clear()
                    .DataGridView21.Rows.Clear()
                    .DataGridView22.Rows.Clear()
                    .DataGridView23.Rows.Clear()
                    .DataGridView24.Rows.Clear()
                    .DataGridView25.Rows.Clear()
                    .DataGridView26.Rows.Clear()
                    .DataGridView27.Rows.Clear()
                    .DataGridView28.Rows.Clear()
                    .DataGridView29.Rows.Clear()
                    .DataGridView30.Rows.Clear()
                    .DataGridView31.Rows.Clear()
                    .DataGridView32.Rows.Clear()
                    .DataGridView33.Rows.Clear()
                    .DataGridView34.Rows.Clear()
                    .DataGridView35.Rows.Clear()
                    .DataGridView36.Rows.Clear()
                    .DataGridView37.Rows.Clear()
                    .DataGridView38.Rows.Clear()
                    .DataGridView39.Rows.Clear()
                    .DataGridView40.Rows.Clear()
                    .DataGridView41.Rows.Clear()
                    .DataGridView42.Rows.Clear()
                    .DataGridView43.Rows.Clear()
                    .DataGridView44.Rows.Clear()
                    .DataGridView45.Rows.Clear()
                    .DataGridView46.Rows.Clear()
                    .DataGridView47.Rows.Clear()
                    .DataGridView48.Rows.Clear()
                    .DataGridView49.Rows.Clear()
                    .DataGridView50.Rows.Clear()
                    .DataGridView51.Rows.Clear()
                    .DataGridView52.Rows.Clear()
                    .DataGridView53.Rows.Clear()
                    .DataGridView54.Rows.Clear()
                    .DataGridView55.Rows.Clear()
                    .DataGridView56.Rows.Clear()

                    ' Each grid gets one row per curve. DataGridView5.Rows.Count includes its
                    ' trailing new-entry row, so 5 curves give Count 6 and PocetS 5. The fill
                    ' loops below write by row index and never add rows, so every grid needs this
                    ' many. Rows.Add(count) rejects a count below 1, so with no curves none of
                    ' these adds take effect.
                    Dim PocetS As Integer = DataGridView5.Rows.Count - 1

                    .DataGridView1.Rows.Add(PocetS)
                    .DataGridView2.Rows.Add(PocetS)
                    .DataGridView3.Rows.Add(PocetS)
                    .DataGridView4.Rows.Add(PocetS)
                    .DataGridView5.Rows.Add(PocetS)
                    .DataGridView6.Rows.Add(PocetS)
                    .DataGridView7.Rows.Add(PocetS)
                    .DataGridView8.Rows.Add(PocetS)
                    .DataGridView9.Rows.Add(PocetS)
                    .DataGridView10.Rows.Add(PocetS)
                    .DataGridView11.Rows.Add(PocetS)
                    .DataGridView12.Rows.Add(PocetS)
                    .DataGridView13.Rows.Add(PocetS)
                    .DataGridView14.Rows.Add(PocetS)
                    .DataGridView15.Rows.Add(PocetS)
                    .DataGridView16.Rows.Add(PocetS)
                    .DataGridView17.Rows.Add(PocetS)
                    .DataGridView18.Rows.Add(PocetS)
                    .DataGridView19.Rows.Add(PocetS)
                    .DataGridView20.Rows.Add(PocetS)
                    .DataGridView21.Rows.Add(PocetS)
                    .DataGridView22.Rows.Add(PocetS)
                    .DataGridView23.Rows.Add(PocetS)
                    .DataGridView24.Rows.Add(PocetS)
                    .DataGridView25.Rows.Add(PocetS)
                    .DataGridView26.Rows.Add(PocetS)
                    .DataGridView27.Rows.Add(PocetS)
                    .DataGridView28.Rows.Add(PocetS)
                    .DataGridView29.Rows.Add(PocetS)
                    .DataGridView30.Rows.Add(PocetS)
                    .DataGridView31.Rows.Add(PocetS)
                    .DataGridView32.Rows.Add(PocetS)
                    .DataGridView33.Rows.Add(PocetS)
                    .DataGridView34.Rows.Add(PocetS)
                    .DataGridView35.Rows.Add(PocetS)
                    .DataGridView36.Rows.Add(PocetS)
                    .DataGridView37.Rows.Add(PocetS)
                    .DataGridView38.Rows.Add(PocetS)
                    .DataGridView39.Rows.Add(PocetS)
                    .DataGridView40.Rows.Add(PocetS)
                    .DataGridView41.Rows.Add(PocetS)
                    .DataGridView42.Rows.Add(PocetS)
                    .DataGridView43.Rows.Add(PocetS)
                    .DataGridView44.Rows.Add(PocetS)
                    .DataGridView45.Rows.Add(PocetS)
                    .DataGridView46.Rows.Add(PocetS)
                    .DataGridView47.Rows.Add(PocetS)
                    .DataGridView48.Rows.Add(PocetS)
                    .DataGridView49.Rows.Add(PocetS)
                    .DataGridView50.Rows.Add(PocetS)
                    .DataGridView51.Rows.Add(PocetS)
                    .DataGridView52.Rows.Add(PocetS)
                    .DataGridView53.Rows.Add(PocetS)
                    .DataGridView54.Rows.Add(PocetS)
                    .DataGridView55.Rows.Add(PocetS)
                    .DataGridView56.Rows.Add(PocetS)

                    ' The 136 boxes form four blocks of 34, one per subregime: 1-34, 35-68, 69-102
                    ' and 103-136. 34 is the total parameter count of the 14 models as read below:
                    ' 2+3+3+4+2+2+3+2+2+2+3+1+2+3 = 34. Each model therefore owns a fixed slice of
                    ' its subregime's block. Clearing first matters because the loaders below fill
                    ' only the slice of the selected model, and every other slice would otherwise
                    ' keep text from the previous project.
                    .TextBox1.Text = ""
                    .TextBox2.Text = ""
                    .TextBox3.Text = ""
                    .TextBox4.Text = ""
                    .TextBox5.Text = ""
                    .TextBox6.Text = ""
                    .TextBox7.Text = ""
                    .TextBox8.Text = ""
                    .TextBox9.Text = ""
                    .TextBox10.Text = ""
                    .TextBox11.Text = ""
                    .TextBox12.Text = ""
                    .TextBox13.Text = ""
                    .TextBox14.Text = ""
                    .TextBox15.Text = ""
                    .TextBox16.Text = ""
                    .TextBox17.Text = ""
                    .TextBox18.Text = ""
                    .TextBox19.Text = ""
                    .TextBox20.Text = ""
                    .TextBox21.Text = ""
                    .TextBox22.Text = ""
                    .TextBox23.Text = ""
                    .TextBox24.Text = ""
                    .TextBox25.Text = ""
                    .TextBox26.Text = ""
                    .TextBox27.Text = ""
                    .TextBox28.Text = ""
                    .TextBox29.Text = ""
                    .TextBox30.Text = ""
                    .TextBox31.Text = ""
                    .TextBox32.Text = ""
                    .TextBox33.Text = ""
                    .TextBox34.Text = ""
                    .TextBox35.Text = ""
                    .TextBox36.Text = ""
                    .TextBox37.Text = ""
                    .TextBox38.Text = ""
                    .TextBox39.Text = ""
                    .TextBox40.Text = ""
                    .TextBox41.Text = ""
                    .TextBox42.Text = ""
                    .TextBox43.Text = ""
                    .TextBox44.Text = ""
                    .TextBox45.Text = ""
                    .TextBox46.Text = ""
                    .TextBox47.Text = ""
                    .TextBox48.Text = ""
                    .TextBox49.Text = ""
                    .TextBox50.Text = ""
                    .TextBox51.Text = ""
                    .TextBox52.Text = ""
                    .TextBox53.Text = ""
                    .TextBox54.Text = ""
                    .TextBox55.Text = ""
                    .TextBox56.Text = ""
                    .TextBox57.Text = ""
                    .TextBox58.Text = ""
                    .TextBox59.Text = ""
                    .TextBox60.Text = ""
                    .TextBox61.Text = ""
                    .TextBox62.Text = ""
                    .TextBox63.Text = ""
                    .TextBox64.Text = ""
                    .TextBox65.Text = ""
                    .TextBox66.Text = ""
                    .TextBox67.Text = ""
                    .TextBox68.Text = ""
                    .TextBox69.Text = ""
                    .TextBox70.Text = ""
                    .TextBox71.Text = ""
                    .TextBox72.Text = ""
                    .TextBox73.Text = ""
                    .TextBox74.Text = ""
                    .TextBox75.Text = ""
                    .TextBox76.Text = ""
                    .TextBox77.Text = ""
                    .TextBox78.Text = ""
                    .TextBox79.Text = ""
                    .TextBox80.Text = ""
                    .TextBox81.Text = ""
                    .TextBox82.Text = ""
                    .TextBox83.Text = ""
                    .TextBox84.Text = ""
                    .TextBox85.Text = ""
                    .TextBox86.Text = ""
                    .TextBox87.Text = ""
                    .TextBox88.Text = ""
                    .TextBox89.Text = ""
                    .TextBox90.Text = ""
                    .TextBox91.Text = ""
                    .TextBox92.Text = ""
                    .TextBox93.Text = ""
                    .TextBox94.Text = ""
                    .TextBox95.Text = ""
                    .TextBox96.Text = ""
                    .TextBox97.Text = ""
                    .TextBox98.Text = ""
                    .TextBox99.Text = ""
                    .TextBox100.Text = ""
                    .TextBox101.Text = ""
                    .TextBox102.Text = ""
                    .TextBox103.Text = ""
                    .TextBox104.Text = ""
                    .TextBox105.Text = ""
                    .TextBox106.Text = ""
                    .TextBox107.Text = ""
                    .TextBox108.Text = ""
                    .TextBox109.Text = ""
                    .TextBox110.Text = ""
                    .TextBox111.Text = ""
                    .TextBox112.Text = ""
                    .TextBox113.Text = ""
                    .TextBox114.Text = ""
                    .TextBox115.Text = ""
                    .TextBox116.Text = ""
                    .TextBox117.Text = ""
                    .TextBox118.Text = ""
                    .TextBox119.Text = ""
                    .TextBox120.Text = ""
                    .TextBox121.Text = ""
                    .TextBox122.Text = ""
                    .TextBox123.Text = ""
                    .TextBox124.Text = ""
                    .TextBox125.Text = ""
                    .TextBox126.Text = ""
                    .TextBox127.Text = ""
                    .TextBox128.Text = ""
                    .TextBox129.Text = ""
                    .TextBox130.Text = ""
                    .TextBox131.Text = ""
                    .TextBox132.Text = ""
                    .TextBox133.Text = ""
                    .TextBox134.Text = ""
                    .TextBox135.Text = ""
                    .TextBox136.Text = ""

                End With

                nr = Navigator.Compile("//NumberOfSubregimes_S")
                CurrentNode = Navigator.SelectSingleNode(nr)
                ' This enables the first n model combo boxes and ticks the first n check boxes,
                ' for n from 1 to 4. Any other value leaves both as they were. Everything below
                ' relies on the combos being enabled as a prefix: subregime 2 is read only inside
                ' subregime 1's block, and chart series n sits at index n.
                If CurrentNode.InnerXml = "1" Then
                    ' My.Forms returns the form's default instance and creates it on first use, so
                    ' these controls can be set whether or not the form has been shown. When
                    ' NumberOfSubregimes_S is missing, the first test fails and resumes here, so
                    ' one subregime is assumed.
                    My.Forms.SingleModelSelection.ComboBox1.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox2.Enabled = False
                    My.Forms.SingleModelSelection.ComboBox3.Enabled = False
                    My.Forms.SingleModelSelection.ComboBox4.Enabled = False

                    ' Assigning Checked raises CheckedChanged only when the value actually
                    ' changes. Reloading a project with the same subregime count therefore raises
                    ' no such event on these boxes.
                    My.Forms.SingleModelSelection.CheckBox1.Checked = True
                    My.Forms.SingleModelSelection.CheckBox2.Checked = False
                    My.Forms.SingleModelSelection.CheckBox3.Checked = False
                    My.Forms.SingleModelSelection.CheckBox4.Checked = False
                ElseIf CurrentNode.InnerXml = "2" Then
                    My.Forms.SingleModelSelection.ComboBox1.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox2.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox3.Enabled = False
                    My.Forms.SingleModelSelection.ComboBox4.Enabled = False

                    My.Forms.SingleModelSelection.CheckBox1.Checked = True
                    My.Forms.SingleModelSelection.CheckBox2.Checked = True
                    My.Forms.SingleModelSelection.CheckBox3.Checked = False
                    My.Forms.SingleModelSelection.CheckBox4.Checked = False
                ElseIf CurrentNode.InnerXml = "3" Then
                    My.Forms.SingleModelSelection.ComboBox1.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox2.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox3.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox4.Enabled = False

                    My.Forms.SingleModelSelection.CheckBox1.Checked = True
                    My.Forms.SingleModelSelection.CheckBox2.Checked = True
                    My.Forms.SingleModelSelection.CheckBox3.Checked = True
                    My.Forms.SingleModelSelection.CheckBox4.Checked = False

                ElseIf CurrentNode.InnerXml = "4" Then
                    My.Forms.SingleModelSelection.ComboBox1.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox2.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox3.Enabled = True
                    My.Forms.SingleModelSelection.ComboBox4.Enabled = True

                    My.Forms.SingleModelSelection.CheckBox1.Checked = True
                    My.Forms.SingleModelSelection.CheckBox2.Checked = True
                    My.Forms.SingleModelSelection.CheckBox3.Checked = True
                    My.Forms.SingleModelSelection.CheckBox4.Checked = True
                End If

                nr = Navigator.Compile("//SelectedRecessionModels_S")
                CurrentNode = Navigator.SelectSingleNode(nr)
                s = CurrentNode.InnerXml


                Dim UsedModel_S() As String
                ' There are four fields, one per subregime combo, each a model index or "Empty",
                ' e.g. "0|3|Empty|Empty". Each field reaches SelectedIndex through implicit
                ' conversion, so it must be a valid item index; "Empty" keeps the combo's current
                ' selection. The Select Case blocks below switch on these indices, so this must
                ' run before any Subregime_n_S is read.
                UsedModel_S = s.Split("|")

                ' Vypisanie zvolenych rec. modelov
                If UsedModel_S(0) <> "Empty" Then My.Forms.SingleModelSelection.ComboBox1.SelectedIndex = UsedModel_S(0)
                ' When the stored list has fewer than four fields, reading the missing index fails
                ' and the line is skipped, so that combo keeps its selection. Assigning a
                ' different SelectedIndex raises the combo's SelectedIndexChanged event.
                If UsedModel_S(1) <> "Empty" Then My.Forms.SingleModelSelection.ComboBox2.SelectedIndex = UsedModel_S(1)
                If UsedModel_S(2) <> "Empty" Then My.Forms.SingleModelSelection.ComboBox3.SelectedIndex = UsedModel_S(2)
                If UsedModel_S(3) <> "Empty" Then My.Forms.SingleModelSelection.ComboBox4.SelectedIndex = UsedModel_S(3)

                ' Vypraznenie grafu
                With Chart3
                    ' Series(0) is always the discharge area, and model series follow at indices 1
                    ' to 4. Only series are created here; no points are added.
                    .Series.Clear()
                    ' Series.Clear drops every series from the previous load first. Without it,
                    ' adding a series named Discharge again would clash with the one already on
                    ' the chart.
                    .Series.Add("Discharge")
                    ' Being added first, the discharge area is drawn before the model Line series
                    ' that follow it.
                    .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
                    .Series(0).Color = Color.DodgerBlue

                    'Dobre, teraz dat funkcie vykreslujuce hydrogramy modelov na zaklade zvolenych modelov

                    If My.Forms.SingleModelSelection.ComboBox1.Enabled = True Then
                        ' The "1. " prefix keeps series names distinct when two subregimes use the
                        ' same model, because series names in a chart must be unique. Series(1) is
                        ' this one only because Series(0) was added just before.
                        .Series.Add("1. " & My.Forms.SingleModelSelection.ComboBox1.Text)
                        .Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(1).BorderWidth = 2
                        .Series(1).Color = Color.DarkBlue
                    End If

                    ' Rada modelov 2
                    If My.Forms.SingleModelSelection.ComboBox2.Enabled = True Then
                        ' Series(2) is this series only because combo 1 is always enabled whenever
                        ' combo 2 is, as set from the subregime count above. Enabling combos out
                        ' of order would make these fixed indices miss the series just added.
                        .Series.Add("2. " & My.Forms.SingleModelSelection.ComboBox2.Text)
                        .Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(2).BorderWidth = 2
                        .Series(2).Color = Color.DarkMagenta
                    End If

                    ' Rada modelov 3
                    If My.Forms.SingleModelSelection.ComboBox3.Enabled = True Then
                        .Series.Add("3. " & My.Forms.SingleModelSelection.ComboBox3.Text)
                        ' Each model series keeps a fixed colour by subregime: dark blue for 1,
                        ' dark magenta for 2, red for 3 and sea green for 4. Two subregimes using
                        ' the same model still differ in both name prefix and colour.
                        .Series(3).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(3).BorderWidth = 2
                        .Series(3).Color = Color.Red
                    End If

                    ' Rada modelov 4
                    If My.Forms.SingleModelSelection.ComboBox4.Enabled = True Then
                        .Series.Add("4. " & My.Forms.SingleModelSelection.ComboBox4.Text)
                        .Series(4).ChartType = DataVisualization.Charting.SeriesChartType.Line
                        .Series(4).BorderWidth = 2
                        .Series(4).Color = Color.SeaGreen
                    End If

                End With

                ' Podradie 1
                ' Vypis spravnych parametrov a hodnot pre prislusny  model podla radu a indexu modelov
                ' Ak existuje rada gridu pre single
                If My.Forms.SingleModelSelection.ComboBox1.Enabled = True Then

                    ' SR and SK are not reset before this first subregime. They start at 0 only
                    ' because nothing earlier in the method assigns them. Subregimes 2 to 4 reset
                    ' both before their own loops.
                    nr = Navigator.Compile("//Subregime_1_S")
                    CurrentNode = Navigator.SelectSingleNode(nr)
                    ' When Subregime_1_S is missing, s keeps the SelectedRecessionModels_S text
                    ' read before it. The branch below then splits that text as if it were
                    ' parameters.
                    s = CurrentNode.InnerXml
                    ' A SelectedIndex of -1, meaning no model is chosen, matches no Case, so
                    ' subregime 1's grids and boxes stay as cleared above. The index was set from
                    ' SelectedRecessionModels_S, or kept from before when that field was Empty.
                    Select Case My.Forms.SingleModelSelection.ComboBox1.SelectedIndex
                        ' Model index 0 fills DataGridView1 of the parameter form, grid (1 - 1) *
                        ' 14 + 0 + 1. Its first two list entries go to boxes 1 and 2, the first
                        ' slice of subregime 1's block.
                        Case 0

                            ' The row width comes from the grid's own columns, not from the file.
                            ' The stored list must therefore hold exactly that many values per
                            ' curve; a grid given one more column would shift every value after
                            ' the first row.
                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView1.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            ' Split keeps empty entries, so "1||3" yields three entries. The blank
                            ' one is not "Empty", so an empty string is written to its cell.
                            Pole_ST = s.Split("|")
                            ' This walks the flat list row by row. SK is the column and SR the
                            ' row, and SK wraps to 0 with SR + 1 once it passes PocetST, the last
                            ' column index. With three columns (PocetST = 2), "a|b|c|d|e" fills
                            ' (0,0) (0,1) (0,2) (1,0) (1,1). An "Empty" entry still advances SK,
                            ' so that cell stays cleared and later values keep their positions.
                            ' The rows written to must already exist; they were added from the
                            ' curve count above.
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView1.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i

                            ' Values 0 and 1 are the same entries that went to row 0 of the grid,
                            ' copied into this model's boxes. They are taken as stored, without
                            ' the "Empty" test the grid write uses, so an empty slot shows the
                            ' word Empty.
                            My.Forms.SingleParameterCalibration.TextBox1.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox2.Text = Pole_ST(1)

                        ' Index 1 walks its list into DataGridView2. The boxes do not follow list
                        ' order: entries 0, 1 and 2 go to boxes 4, 3 and 5, so a list starting
                        ' "a|b|c" shows a in box 4, b in box 3 and c in box 5.
                        Case 1

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView2.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView2.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox4.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox3.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox5.Text = Pole_ST(2)

                        ' Index 2 fills DataGridView3 and copies its first three entries into
                        ' boxes 8, 7 and 6, highest first. The first stored value therefore
                        ' appears in the top box of the 6 to 8 slice.
                        Case 2

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView3.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView3.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If

                            Next i
                            My.Forms.SingleParameterCalibration.TextBox8.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox7.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox6.Text = Pole_ST(2)

                        ' Index 3 fills DataGridView4. It is the only branch that copies four
                        ' entries into boxes, which is why its slice, boxes 9 to 12, is the
                        ' widest.
                        Case 3

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView4.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView4.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            ' Box numbers do not follow value order here: values 0 to 3 go to
                            ' boxes 11, 12, 10 and 9. Each case has its own order, so copy the
                            ' mapping case by case rather than deriving it from the value index.
                            My.Forms.SingleParameterCalibration.TextBox11.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox12.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox10.Text = Pole_ST(2)
                            My.Forms.SingleParameterCalibration.TextBox9.Text = Pole_ST(3)
                        ' This DataGridView5 is the parameter form's grid for index 4, not Form1's
                        ' curve grid of the same name; the explicit My.Forms prefix keeps them
                        ' apart. Entries 0 and 1 go to boxes 16 and 13, leaving boxes 14 and 15
                        ' between them to index 5.
                        Case 4

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView5.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView5.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox16.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox13.Text = Pole_ST(1)

                        ' Index 5 fills the parameter form's DataGridView6 and writes boxes 15 and
                        ' 14. Together with index 4 it covers boxes 13 to 16, the two models
                        ' interleaved rather than each taking a run of its own.
                        Case 5

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView6.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView6.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox15.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox14.Text = Pole_ST(1)

                        ' The parameter form's DataGridView7 belongs to index 6 and is separate
                        ' from Form1's DataGridView7 filled from the curves earlier. Entries 0, 1
                        ' and 2 go to boxes 18, 17 and 19.
                        Case 6

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView7.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView7.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox18.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox17.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox19.Text = Pole_ST(2)

                        ' Index 7 fills DataGridView8 and puts entries 0 and 1 in boxes 22 and 21.
                        ' The outer boxes of that run, 20 and 23, belong to index 8.
                        Case 7

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView8.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView8.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox22.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox21.Text = Pole_ST(1)

                        ' Index 8 fills DataGridView9 and writes boxes 23 and 20, wrapped around
                        ' index 7's pair. The two models together cover boxes 20 to 23.
                        Case 8

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView9.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView9.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox23.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox20.Text = Pole_ST(1)

                        ' Index 9 fills DataGridView10 and places entries 0 and 1 in boxes 25 and
                        ' 24, highest box first.
                        Case 9

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView10.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView10.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox25.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox24.Text = Pole_ST(1)

                        ' Index 10 fills the parameter form's DataGridView11, not Form1's manual
                        ' MRC grid of that name. It copies entries 0, 1 and 2 into boxes 27, 26
                        ' and 28.
                        Case 10

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView11.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView11.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox27.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox26.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox28.Text = Pole_ST(2)

                        ' Index 11 fills DataGridView12 and is the only model whose branch copies
                        ' a single entry to a box, box 31. Any further entries in its list reach
                        ' the grid only.
                        Case 11

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView12.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView12.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox31.Text = Pole_ST(0)

                        ' Index 12 fills the parameter form's DataGridView13, which is unrelated
                        ' to Form1's DataGridView13. It writes boxes 30 and 29, so together with
                        ' index 11's box 31 this closes the run 29 to 31.
                        Case 12

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView13.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView13.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox30.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox29.Text = Pole_ST(1)

                        ' Index 13 fills DataGridView14, the last grid of subregime 1. Its boxes
                        ' 33, 32 and 34 end the block at 34, so subregime 2 begins at box 35.
                        Case 13

                            Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView14.Columns.Count - 1
                            Dim PocetSR As Integer = k
                            Dim Pole_ST() As String
                            Pole_ST = s.Split("|")
                            For i = 0 To Pole_ST.Length
                                If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView14.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                SK = SK + 1
                                If SK > PocetST Then
                                    SK = 0
                                    SR = SR + 1
                                End If
                            Next i
                            My.Forms.SingleParameterCalibration.TextBox33.Text = Pole_ST(0)
                            My.Forms.SingleParameterCalibration.TextBox32.Text = Pole_ST(1)
                            My.Forms.SingleParameterCalibration.TextBox34.Text = Pole_ST(2)

                    End Select

                    ' Podradie 2

                    ' Ak existuje rada gridu pre single
                    If My.Forms.SingleModelSelection.ComboBox2.Enabled = True Then

                        ' This is read only inside the subregime 1 block, so a second subregime is
                        ' restored only when the first combo is enabled.
                        nr = Navigator.Compile("//Subregime_2_S")
                        CurrentNode = Navigator.SelectSingleNode(nr)
                        ' When Subregime_2_S is missing, s keeps the text read before it, normally
                        ' subregime 1's parameter list. That list would then be walked into
                        ' subregime 2's grid.
                        s = CurrentNode.InnerXml

                        ' The cursor is reset so Subregime_2_S starts at row 0, column 0 of its
                        ' own grid instead of continuing where subregime 1 stopped. Grids 15-28
                        ' and boxes 35-68 belong to this subregime.
                        SR = 0
                        SK = 0

                        ' From subregime 2 on, each model index owns a contiguous slice in index
                        ' order, from 35-36 for index 0 up to 66-68 for index 13, with the first
                        ' entry in the highest box. These slices cannot be found by adding 34 to
                        ' subregime 1's interleaved ones: index 4 uses 47 and 48 here, not 47 and
                        ' 50.
                        Select Case My.Forms.SingleModelSelection.ComboBox2.SelectedIndex
                            ' Index 0 here fills DataGridView15, (2 - 1) * 14 + 0 + 1, and puts
                            ' entries 0 and 1 into boxes 36 and 35.
                            Case 0

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView15.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView15.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i
                                My.Forms.SingleParameterCalibration.TextBox36.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox35.Text = Pole_ST(1)

                            ' Index 1 fills DataGridView16 and writes boxes 39, 38 and 37, so the
                            ' list's first value shows in box 39. Subregime 1's index 1 used the
                            ' order 4, 3 and 5 instead.
                            Case 1

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView16.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView16.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox39.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox38.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox37.Text = Pole_ST(2)

                            ' Index 2 fills DataGridView17, with entries 0 to 2 going to boxes 42,
                            ' 41 and 40.
                            Case 2

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView17.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView17.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox42.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox41.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox40.Text = Pole_ST(2)

                            ' Index 3 fills DataGridView18 and sends entries 0 to 3 to boxes 46,
                            ' 43, 45 and 44. A list "a|b|c|d" therefore leaves b in the lowest box
                            ' of the slice.
                            Case 3

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView18.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView18.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox46.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox43.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox45.Text = Pole_ST(2)
                                My.Forms.SingleParameterCalibration.TextBox44.Text = Pole_ST(3)

                            ' Index 4 fills DataGridView19 and writes its two entries to boxes 48
                            ' and 47, a pair of its own. This differs from subregime 1, where
                            ' index 4 shares a run with index 5.
                            Case 4

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView19.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView19.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox48.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox47.Text = Pole_ST(1)

                            ' Index 5 fills DataGridView20, with entries 0 and 1 going to boxes 50
                            ' and 49.
                            Case 5

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView20.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView20.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox50.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox49.Text = Pole_ST(1)

                            ' Index 6 fills DataGridView21 and places entries 0, 1 and 2 in boxes
                            ' 53, 52 and 51, highest box first.
                            Case 6

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView21.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView21.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox53.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox52.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox51.Text = Pole_ST(2)

                            ' Index 7 fills DataGridView22, and its two entries go to boxes 55 and
                            ' 54.
                            Case 7

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView22.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView22.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox55.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox54.Text = Pole_ST(1)

                            ' Index 8 fills DataGridView23 and writes boxes 57 and 56, the pair
                            ' directly after index 7's.
                            Case 8

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView23.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView23.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox57.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox56.Text = Pole_ST(1)

                            ' Index 9 fills DataGridView24, with entries 0 and 1 in boxes 59 and
                            ' 58.
                            Case 9

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView24.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView24.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox59.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox58.Text = Pole_ST(1)

                            ' Index 10 fills DataGridView25 and copies three entries into boxes
                            ' 62, 61 and 60.
                            Case 10

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView25.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView25.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox62.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox61.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox60.Text = Pole_ST(2)

                            ' Index 11 fills DataGridView26 and copies only entry 0, into box 63,
                            ' the one-box slot of this block.
                            Case 11

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView26.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView26.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox63.Text = Pole_ST(0)

                            ' Index 12 fills DataGridView27 and writes boxes 65 and 64.
                            Case 12

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView27.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView27.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox65.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox64.Text = Pole_ST(1)

                            ' Index 13 fills DataGridView28, the last grid of subregime 2. Its
                            ' boxes 68, 67 and 66 close the block at 68.
                            Case 13

                                Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView28.Columns.Count - 1
                                Dim PocetSR As Integer = k
                                Dim Pole_ST() As String
                                Pole_ST = s.Split("|")

                                For i = 0 To Pole_ST.Length
                                    If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView28.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                    SK = SK + 1
                                    If SK > PocetST Then
                                        SK = 0
                                        SR = SR + 1
                                    End If
                                Next i


                                My.Forms.SingleParameterCalibration.TextBox68.Text = Pole_ST(0)
                                My.Forms.SingleParameterCalibration.TextBox67.Text = Pole_ST(1)
                                My.Forms.SingleParameterCalibration.TextBox66.Text = Pole_ST(2)

                        End Select

                        ' Podradie 3

                        If My.Forms.SingleModelSelection.ComboBox3.Enabled = True Then

                            nr = Navigator.Compile("//Subregime_3_S")
                            CurrentNode = Navigator.SelectSingleNode(nr)
                            s = CurrentNode.InnerXml

                            ' The same reset applies for subregime 3, which owns grids 29-42 and
                            ' boxes 69-102.
                            SR = 0
                            SK = 0

                            ' Subregime 3 uses subregime 2's layout shifted up by 34, with one
                            ' exception. Index 4 writes entry 0 to box 81 and entry 1 to box 82,
                            ' lowest first, whereas the shifted rule would give 82 then 81.
                            Select Case My.Forms.SingleModelSelection.ComboBox3.SelectedIndex
                                ' Index 0 here fills DataGridView29, (3 - 1) * 14 + 0 + 1, and
                                ' copies entries 0 and 1 to boxes 70 and 69.
                                Case 0

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView29.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView29.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox70.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox69.Text = Pole_ST(1)

                                ' Index 1 fills DataGridView30 and writes boxes 73, 72 and 71,
                                ' which is subregime 2's 39, 38 and 37 plus 34.
                                Case 1

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView30.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView30.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox73.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox72.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox71.Text = Pole_ST(2)

                                ' Index 2 fills DataGridView31, with entries 0 to 2 landing in
                                ' boxes 76, 75 and 74.
                                Case 2

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView31.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView31.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox76.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox75.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox74.Text = Pole_ST(2)

                                ' Index 3 fills DataGridView32 and sends entries 0 to 3 to boxes
                                ' 80, 77, 79 and 78. This is the same pattern as subregime 2's
                                ' index 3 moved up by 34.
                                Case 3

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView32.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView32.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox80.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox77.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox79.Text = Pole_ST(2)
                                    My.Forms.SingleParameterCalibration.TextBox78.Text = Pole_ST(3)

                                ' Here entry 0 goes to box 81 and entry 1 to box 82, lowest box
                                ' first. This is the reverse of the other two-value models of this
                                ' block, such as index 5, which writes 84 before 83.
                                Case 4

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView33.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView33.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox81.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox82.Text = Pole_ST(1)

                                ' Index 5 fills DataGridView34 and writes boxes 84 and 83.
                                Case 5

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView34.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView34.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox84.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox83.Text = Pole_ST(1)

                                ' Index 6 fills DataGridView35, sending entries 0, 1 and 2 to
                                ' boxes 87, 86 and 85.
                                Case 6

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView35.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView35.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox87.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox86.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox85.Text = Pole_ST(2)

                                ' Index 7 fills DataGridView36, using boxes 89 and 88.
                                Case 7

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView36.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView36.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox89.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox88.Text = Pole_ST(1)

                                ' Index 8 fills DataGridView37 and copies its two entries to boxes
                                ' 91 and 90.
                                Case 8

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView37.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView37.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox91.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox90.Text = Pole_ST(1)

                                ' Index 9 fills DataGridView38 and writes boxes 93 and 92.
                                Case 9

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView38.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView38.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox93.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox92.Text = Pole_ST(1)

                                ' Index 10 fills DataGridView39, copying entries 0 to 2 to boxes
                                ' 96, 95 and 94.
                                Case 10

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView39.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView39.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox96.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox95.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox94.Text = Pole_ST(2)

                                ' Index 11 fills DataGridView40 and sets only box 97.
                                Case 11

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView40.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView40.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox97.Text = Pole_ST(0)

                                ' Index 12 fills DataGridView41 and writes boxes 99 and 98.
                                Case 12

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView41.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView41.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox99.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox98.Text = Pole_ST(1)

                                ' Index 13 fills DataGridView42, the last grid of subregime 3, and
                                ' its boxes 102, 101 and 100 end the block.
                                Case 13

                                    Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView42.Columns.Count - 1
                                    Dim PocetSR As Integer = k
                                    Dim Pole_ST() As String
                                    Pole_ST = s.Split("|")

                                    For i = 0 To Pole_ST.Length
                                        If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView42.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                        SK = SK + 1
                                        If SK > PocetST Then
                                            SK = 0
                                            SR = SR + 1
                                        End If
                                    Next i


                                    My.Forms.SingleParameterCalibration.TextBox102.Text = Pole_ST(0)
                                    My.Forms.SingleParameterCalibration.TextBox101.Text = Pole_ST(1)
                                    My.Forms.SingleParameterCalibration.TextBox100.Text = Pole_ST(2)

                            End Select

                            ' Podradie 4

                            If My.Forms.SingleModelSelection.ComboBox4.Enabled = True Then
                                nr = Navigator.Compile("//Subregime_4_S")
                                CurrentNode = Navigator.SelectSingleNode(nr)
                                s = CurrentNode.InnerXml

                                ' The same reset applies for subregime 4, which owns grids 43-56
                                ' and boxes 103-136.
                                SR = 0
                                SK = 0

                                ' Subregime 4 follows subregime 2's layout shifted up by 68 with
                                ' no exception, so each box number equals the subregime 2 box plus
                                ' 68. Index 4, for example, writes 116 and 115.
                                Select Case My.Forms.SingleModelSelection.ComboBox4.SelectedIndex
                                    ' Index 0 here fills DataGridView43, (4 - 1) * 14 + 0 + 1, and
                                    ' boxes 104 and 103.
                                    Case 0

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView43.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView43.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox104.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox103.Text = Pole_ST(1)

                                    ' Index 1 fills DataGridView44, with entries 0 to 2 going to
                                    ' boxes 107, 106 and 105.
                                    Case 1

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView44.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView44.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox107.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox106.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox105.Text = Pole_ST(2)

                                    ' Index 2 fills DataGridView45 and writes boxes 110, 109 and
                                    ' 108.
                                    Case 2

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView45.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView45.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox110.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox109.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox108.Text = Pole_ST(2)

                                    ' Index 3 fills DataGridView46 and copies four entries to
                                    ' boxes 114, 111, 113 and 112.
                                    Case 3

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView46.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView46.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox114.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox111.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox113.Text = Pole_ST(2)
                                        My.Forms.SingleParameterCalibration.TextBox112.Text = Pole_ST(3)

                                    ' Index 4 fills DataGridView47 and writes boxes 116 and 115,
                                    ' highest first, unlike index 4 in subregime 3.
                                    Case 4

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView47.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView47.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox116.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox115.Text = Pole_ST(1)

                                    ' Index 5 fills DataGridView48, using boxes 118 and 117.
                                    Case 5

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView48.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView48.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox118.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox117.Text = Pole_ST(1)

                                    ' Index 6 fills DataGridView49 and copies entries 0 to 2 to
                                    ' boxes 121, 120 and 119.
                                    Case 6

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView49.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView49.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox121.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox120.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox119.Text = Pole_ST(2)

                                    ' Index 7 fills DataGridView50 and writes boxes 123 and 122.
                                    Case 7

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView50.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView50.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox123.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox122.Text = Pole_ST(1)

                                    ' Index 8 fills DataGridView51, with entries 0 and 1 going to
                                    ' boxes 125 and 124.
                                    Case 8

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView51.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView51.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox125.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox124.Text = Pole_ST(1)

                                    ' Index 9 fills DataGridView52 and writes boxes 127 and 126.
                                    Case 9

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView52.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView52.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox127.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox126.Text = Pole_ST(1)

                                    ' Index 10 fills DataGridView53 and copies three entries to
                                    ' boxes 130, 129 and 128.
                                    Case 10

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView53.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView53.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox130.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox129.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox128.Text = Pole_ST(2)

                                    ' Index 11 fills DataGridView54 and sets box 131 alone.
                                    Case 11

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView54.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView54.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox131.Text = Pole_ST(0)

                                    ' Index 12 fills DataGridView55, using boxes 133 and 132.
                                    Case 12

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView55.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView55.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox133.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox132.Text = Pole_ST(1)

                                    ' Index 13 fills DataGridView56, the last of the 56 grids, and
                                    ' boxes 136, 135 and 134, the end of the last block.
                                    Case 13

                                        Dim PocetST As Integer = My.Forms.SingleParameterCalibration.DataGridView56.Columns.Count - 1
                                        Dim PocetSR As Integer = k
                                        Dim Pole_ST() As String
                                        Pole_ST = s.Split("|")

                                        For i = 0 To Pole_ST.Length
                                            If Pole_ST(i) <> "Empty" Then My.Forms.SingleParameterCalibration.DataGridView56.Rows(SR).Cells(SK).Value = Pole_ST(i)
                                            SK = SK + 1
                                            If SK > PocetST Then
                                                SK = 0
                                                SR = SR + 1
                                            End If
                                        Next i


                                        My.Forms.SingleParameterCalibration.TextBox136.Text = Pole_ST(0)
                                        My.Forms.SingleParameterCalibration.TextBox135.Text = Pole_ST(1)
                                        My.Forms.SingleParameterCalibration.TextBox134.Text = Pole_ST(2)

                                End Select
                            End If
                        End If
                    End If
                End If

                'Vypocitat hodnoty pre zvolene modely
                My.Forms.SingleParameterCalibration.Vypocitaj()
            End If

            ' Nacitanie cumulative kalibracie
            nr = Navigator.Compile("//IsCreated_M")
            ' When IsCreated_M is missing, the test below fails and resumes into its branch. The
            ' cumulative selections and MRC grids are then restored from whichever of their
            ' elements exist.
            CurrentNode = Navigator.SelectSingleNode(nr)

            'Hodnota pre kombinovanu kalibraciu
            TypMRC = ""

            ' TypMRC was reset to "" just above. It becomes "Manual" or "Gen" only inside this
            ' block.
            If CurrentNode.InnerXml = "TRUE" Then

                nr = Navigator.Compile("//NumberOfSubregimes_M")
                CurrentNode = Navigator.SelectSingleNode(nr)
                ' The prefix rule is the same as for the single model selection: the first n
                ' combos are enabled and the first n boxes ticked, and any other value leaves them
                ' as they were.
                If CurrentNode.InnerXml = "1" Then
                    ' When NumberOfSubregimes_M is missing, the first test fails and resumes here,
                    ' giving one cumulative subregime, as on the single selection form.
                    My.Forms.CumulativeModelSelection.ComboBox1.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox2.Enabled = False
                    My.Forms.CumulativeModelSelection.ComboBox3.Enabled = False
                    My.Forms.CumulativeModelSelection.ComboBox4.Enabled = False

                    My.Forms.CumulativeModelSelection.CheckBox1.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox2.Checked = False
                    My.Forms.CumulativeModelSelection.CheckBox3.Checked = False
                    My.Forms.CumulativeModelSelection.CheckBox4.Checked = False
                ElseIf CurrentNode.InnerXml = "2" Then
                    My.Forms.CumulativeModelSelection.ComboBox1.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox2.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox3.Enabled = False
                    My.Forms.CumulativeModelSelection.ComboBox4.Enabled = False

                    My.Forms.CumulativeModelSelection.CheckBox1.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox2.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox3.Checked = False
                    My.Forms.CumulativeModelSelection.CheckBox4.Checked = False
                ElseIf CurrentNode.InnerXml = "3" Then
                    My.Forms.CumulativeModelSelection.ComboBox1.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox2.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox3.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox4.Enabled = False

                    My.Forms.CumulativeModelSelection.CheckBox1.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox2.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox3.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox4.Checked = False

                ElseIf CurrentNode.InnerXml = "4" Then
                    My.Forms.CumulativeModelSelection.ComboBox1.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox2.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox3.Enabled = True
                    My.Forms.CumulativeModelSelection.ComboBox4.Enabled = True

                    My.Forms.CumulativeModelSelection.CheckBox1.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox2.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox3.Checked = True
                    My.Forms.CumulativeModelSelection.CheckBox4.Checked = True
                End If

                nr = Navigator.Compile("//SelectedRecessionModels_M")
                CurrentNode = Navigator.SelectSingleNode(nr)
                s = CurrentNode.InnerXml

                Dim UsedModel_M() As String
                ' These indices only decide which boxes the cumulative blocks fill further down.
                ' Unlike SelectedRecessionModels_S, no per-model grid and no chart series is built
                ' from them here.
                UsedModel_M = s.Split("|")

                ' Vypisanie zvolenych rec. modelov
                If UsedModel_M(0) <> "Empty" Then My.Forms.CumulativeModelSelection.ComboBox1.SelectedIndex = UsedModel_M(0)
                ' The fields have the same format as SelectedRecessionModels_S. "Empty" keeps the
                ' combo's current selection, and the cumulative parameter boxes below are chosen
                ' by these indices.
                If UsedModel_M(1) <> "Empty" Then My.Forms.CumulativeModelSelection.ComboBox2.SelectedIndex = UsedModel_M(1)
                If UsedModel_M(2) <> "Empty" Then My.Forms.CumulativeModelSelection.ComboBox3.SelectedIndex = UsedModel_M(2)
                If UsedModel_M(3) <> "Empty" Then My.Forms.CumulativeModelSelection.ComboBox4.SelectedIndex = UsedModel_M(3)

                ' Nacitanie vytvorenej skladanej MRC z manualneho grafu !!!
                nr = Navigator.Compile("//IsCreated_M_M")
                CurrentNode = Navigator.SelectSingleNode(nr)
                If CurrentNode.InnerXml = "TRUE" Then

                    Dim PocC As Integer

                    nr = Navigator.Compile("//ColumnsCount_M_M")
                    CurrentNode = Navigator.SelectSingleNode(nr)
                    ' PocC is the last column index, so the loop adds PocC + 1 columns named and
                    ' headed 1 to PocC + 1; a value of 6 gives seven columns. A missing or
                    ' non-numeric value keeps PocC at 0, giving a single column.
                    PocC = CurrentNode.InnerXml


                    ' Vypraznenie gridu
                    DataGridView11.Columns.Clear()
                    ' Pridanie stlpcov
                    For i = 0 To PocC
                        ' Columns.Clear above also dropped every row of DataGridView11, so all
                        ' rows from here on are rebuilt from the file.
                        DataGridView11.Columns.Add(i + 1, i + 1)
                    Next i
                    ' Pridanie jedneho riadku
                    DataGridView11.Rows.Add()


                    ' Ak je zapisany viac ako jeden index, potom parse udaje do gridu
                    If PocC > 1 Then
                        ' Data is read only when PocC > 1, i.e. three or more columns. With fewer,
                        ' the grid keeps just the one row added above.
                        nr = Navigator.Compile("//Data_M_M")
                        CurrentNode = Navigator.SelectSingleNode(nr)
                        ' When Data_M_M is missing, s keeps the text read before it, and that text
                        ' is parsed into the grid in its place.
                        s = CurrentNode.InnerXml

                        ' A leading "|" is dropped first. Otherwise Split would return an empty
                        ' first entry and every value would land one column to the right.
                        If s.Substring(0, 1) = "|" Then s = s.Substring(1, s.Length - 1)

                        ' An empty Data_M_M makes the Substring test above fail, and that line is
                        ' skipped. This test then keeps the grid at the single row added before.
                        If s <> "" Then

                            Dim POle() As String
                            POle = s.Split("|")

                            Dim RR As Integer = 0
                            Dim CC As Integer = 0

                            ' The loop covers every entry. A list whose length is not a multiple
                            ' of PocC + 1 leaves the last row partly filled; with PocC = 3 and ten
                            ' entries, row 2 gets only columns 0 and 1.
                            For i = 0 To POle.Length - 1
                                If POle(i) <> "Empty" Then
                                    ' Rows are added on demand. When RR reaches the trailing
                                    ' new-entry row (Count - 1), a real row is inserted before
                                    ' writing. "Empty" entries write nothing but still move CC, so
                                    ' later values keep their columns. CC wraps after PocC, so
                                    ' each row takes PocC + 1 values; with PocC = 3, entries 0-3
                                    ' fill row 0 and entries 4-7 fill row 1.
                                    If RR = DataGridView11.Rows.Count - 1 Then
                                        DataGridView11.Rows.Add()
                                    End If
                                    ' Values are stored as the split strings. The Chart4 drawing
                                    ' below multiplies them by 1 so that they compare as numbers.
                                    DataGridView11.Rows(RR).Cells(CC).Value = POle(i)

                                End If
                                CC = CC + 1
                                If CC > PocC Then
                                    CC = 0
                                    RR = RR + 1
                                End If
                            Next i


                        End If

                    End If

                    ' These three are set together to mark the manual MRC as loaded. The Else
                    ' branch clears the flag and the menu item so a previous project's state does
                    ' not remain.
                    NacitanaSkladana = True
                    TypMRC = "Manual"
                    ManualCreatedToolStripMenuItem.Enabled = True
                Else
                    NacitanaSkladana = False
                    ManualCreatedToolStripMenuItem.Enabled = False
                End If

                ' Nacitanie vytvorenej  MRC z algoritmu!!!
                nr = Navigator.Compile("//IsCreated_M_G")
                CurrentNode = Navigator.SelectSingleNode(nr)
                ' This is read after the manual MRC, so when both exist TypMRC ends as "Gen" here.
                ' LastUsedMRCType at the end decides which one stays selected.
                If CurrentNode.InnerXml = "TRUE" Then

                    Dim PocC As Integer

                    nr = Navigator.Compile("//ColumnsCount_M_G")
                    CurrentNode = Navigator.SelectSingleNode(nr)
                    ' As for the manual MRC, PocC is the last column index, so the grid gets PocC
                    ' + 1 columns.
                    PocC = CurrentNode.InnerXml

                    ' Vypraznenie gridu
                    DataGridView13.Columns.Clear()
                    ' Pridanie stlpcov
                    For i = 0 To PocC
                        DataGridView13.Columns.Add(i + 1, i + 1)
                    Next i

                    ' This names the last four columns D, C, B and A from right to left. It needs
                    ' at least four columns, i.e. PocC ≥ 3. With fewer, the negative indices fail
                    ' and those names are skipped.
                    DataGridView13.Columns(DataGridView13.Columns.Count - 1).Name = "D"
                    ' Only Name changes here. The header text set by Columns.Add still shows the
                    ' column number, while code can now address these four columns by the names A
                    ' to D.
                    DataGridView13.Columns(DataGridView13.Columns.Count - 2).Name = "C"
                    DataGridView13.Columns(DataGridView13.Columns.Count - 3).Name = "B"
                    DataGridView13.Columns(DataGridView13.Columns.Count - 4).Name = "A"

                    ' Pridanie jedneho riadku
                    DataGridView13.Rows.Add()


                    ' Ak je zapisany viac ako jeden index, potom parse udaje do gridu
                    If PocC > 1 Then

                        nr = Navigator.Compile("//Data_M_G")
                        CurrentNode = Navigator.SelectSingleNode(nr)
                        ' When Data_M_G is missing, s keeps the text read before it, and the test
                        ' below then parses that text into DataGridView13.
                        s = CurrentNode.InnerXml

                        If s <> "" Then


                            Dim POle() As String
                            POle = s.Split("|")

                            Dim RR As Integer = 0
                            Dim CC As Integer = 0

                            For i = 0 To POle.Length - 1
                                ' Unlike the manual grid, blank entries are skipped here as well
                                ' as "Empty", instead of a leading "|" being stripped. Both kinds
                                ' still advance CC, so columns stay aligned.
                                If POle(i) <> "Empty" And POle(i) <> "" Then
                                    If RR = DataGridView13.Rows.Count - 1 Then
                                        DataGridView13.Rows.Add()
                                    End If
                                    DataGridView13.Rows(RR).Cells(CC).Value = POle(i)
                                End If
                                CC = CC + 1
                                If CC > PocC Then
                                    CC = 0
                                    RR = RR + 1
                                End If
                            Next i

                        End If
                    End If

                    ' These are set together as for the manual MRC, and the Else branch clears
                    ' them the same way.
                    NacitanaEvolucna = True
                    TypMRC = "Gen"
                    CreatedByGeneticAlgorithmToolStripMenuItem.Enabled = True
                Else
                    NacitanaEvolucna = False
                    CreatedByGeneticAlgorithmToolStripMenuItem.Enabled = False
                End If

            End If

            ' Podradie 1
            ' Ak existuje rada gridu pre Cumulative
            If My.Forms.CumulativeModelSelection.ComboBox1.Enabled = True And Not Navigator.SelectSingleNode("//Subregime_1_M") Is Nothing Then

                ' This runs when ComboBox1 of CumulativeModelSelection is enabled and this file has
                ' a cumulative calibration; without one, s would still hold the text read last. The
                ' cumulative form has no per-model grids, only boxes numbered as on the single
                ' form: 1-34 for subregime 1, 35-68, 69-102 and 103-136.
                nr = Navigator.Compile("//Subregime_1_M")
                ' Subregime_1_M is looked up a second time after the If test above confirmed it
                ' exists, so CurrentNode cannot be Nothing at this point.
                CurrentNode = Navigator.SelectSingleNode(nr)
                s = CurrentNode.InnerXml
                Dim Pole_ST() As String
                ' The cumulative list is read by position only; there is no grid walk, so SK and
                ' SR play no part here.
                Pole_ST = s.Split("|")
                ' The cumulative combos are set only when IsCreated_M is TRUE. Otherwise their
                ' enabled state and selection come from before this load, and a SelectedIndex of
                ' -1 matches no Case.
                Select Case My.Forms.CumulativeModelSelection.ComboBox1.SelectedIndex
                    ' Index 0 fills boxes 1 and 2 from entries 0 and 1, the same boxes the single
                    ' form's index 0 branch uses. With the list "0.7|Empty", box 1 shows 0.7 and
                    ' box 2 keeps its previous text.
                    Case 0
                        ' An "Empty" entry leaves the box's current text. These boxes are not
                        ' cleared beforehand, so a slot marked Empty keeps whatever the box
                        ' already held.
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox1.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox2.Text = Pole_ST(1)
                    ' Index 1 maps entries 0, 1 and 2 to boxes 4, 3 and 5, matching the single
                    ' calibration's order. A list with only two entries makes the third line fail,
                    ' so box 5 keeps its text.
                    Case 1
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox4.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox3.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox5.Text = Pole_ST(2)
                    ' Index 2 writes boxes 8, 7 and 6 from entries 0 to 2, highest box first, as
                    ' on the single form.
                    Case 2
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox8.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox7.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox6.Text = Pole_ST(2)
                    ' Index 3 takes four entries, for boxes 11, 12, 10 and 9. An entry marked
                    ' Empty leaves its box as it was, so "Empty|2|3|4" changes only boxes 12, 10
                    ' and 9.
                    Case 3
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox11.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox12.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox10.Text = Pole_ST(2)
                        If Pole_ST(3) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox9.Text = Pole_ST(3)
                    ' Index 4 writes boxes 16 and 13. Boxes 14 and 15 between them belong to index
                    ' 5 and are not touched here.
                    Case 4
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox16.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox13.Text = Pole_ST(1)
                    ' Index 5 writes boxes 15 and 14 from entries 0 and 1.
                    Case 5
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox15.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox14.Text = Pole_ST(1)
                    ' Index 6 fills boxes 18, 17 and 19 from entries 0 to 2, in the same order as
                    ' on the single form.
                    Case 6
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox18.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox17.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox19.Text = Pole_ST(2)
                    ' Index 7 writes boxes 22 and 21.
                    Case 7
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox22.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox21.Text = Pole_ST(1)
                    ' Index 8 writes boxes 23 and 20, wrapped around index 7's pair.
                    Case 8
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox23.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox20.Text = Pole_ST(1)
                    ' Index 9 fills boxes 25 and 24.
                    Case 9
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox25.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox24.Text = Pole_ST(1)
                    ' Index 10 fills boxes 27, 26 and 28 from entries 0 to 2.
                    Case 10
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox27.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox26.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox28.Text = Pole_ST(2)
                    ' Index 11 reads only entry 0, for box 31, and any further entries in its list
                    ' are not used.
                    Case 11
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox31.Text = Pole_ST(0)
                    ' Index 12 writes boxes 30 and 29.
                    Case 12
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox30.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox29.Text = Pole_ST(1)
                    ' Index 13 fills boxes 33, 32 and 34, the end of subregime 1's block.
                    Case 13
                        If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox33.Text = Pole_ST(0)
                        If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox32.Text = Pole_ST(1)
                        If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox34.Text = Pole_ST(2)

                End Select

                ' Podradie 2
                ' Ak existuje rada gridu pre Cumulative
                If My.Forms.CumulativeModelSelection.ComboBox2.Enabled = True Then

                    ' Pole_ST is reused for each subregime. The nesting mirrors the single
                    ' calibration, so subregime 2 is read only when subregime 1 is enabled.
                    nr = Navigator.Compile("//Subregime_2_M")
                    CurrentNode = Navigator.SelectSingleNode(nr)
                    ' When Subregime_2_M is missing, s keeps subregime 1's list, and those entries
                    ' are placed into subregime 2's boxes.
                    s = CurrentNode.InnerXml
                    Pole_ST = s.Split("|")
                    ' Box numbers here match the single form's subregime 2 branches index for
                    ' index, each model in its own contiguous slice from 35 to 68.
                    Select Case My.Forms.CumulativeModelSelection.ComboBox2.SelectedIndex

                        ' Index 0 writes boxes 36 and 35. The list "Empty|0.4" changes only box
                        ' 35.
                        Case 0
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox36.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox35.Text = Pole_ST(1)

                        ' Index 1 fills boxes 39, 38 and 37 from entries 0 to 2.
                        Case 1
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox39.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox38.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox37.Text = Pole_ST(2)

                        ' Index 2 fills boxes 42, 41 and 40.
                        Case 2
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox42.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox41.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox40.Text = Pole_ST(2)

                        ' Index 3 writes boxes 46, 43, 45 and 44 from entries 0 to 3, the order
                        ' its single-form branch uses.
                        Case 3
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox46.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox43.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox45.Text = Pole_ST(2)
                            If Pole_ST(3) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox44.Text = Pole_ST(3)

                        ' Index 4 writes boxes 48 and 47.
                        Case 4
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox48.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox47.Text = Pole_ST(1)

                        ' Index 5 writes boxes 50 and 49.
                        Case 5
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox50.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox49.Text = Pole_ST(1)

                        ' Index 6 fills boxes 53, 52 and 51.
                        Case 6
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox53.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox52.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox51.Text = Pole_ST(2)

                        ' Index 7 writes boxes 55 and 54.
                        Case 7
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox55.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox54.Text = Pole_ST(1)

                        ' Index 8 writes boxes 57 and 56.
                        Case 8
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox57.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox56.Text = Pole_ST(1)

                        ' Index 9 writes boxes 59 and 58.
                        Case 9
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox59.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox58.Text = Pole_ST(1)

                        ' Index 10 fills boxes 62, 61 and 60 from entries 0 to 2.
                        Case 10
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox62.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox61.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox60.Text = Pole_ST(2)

                        ' Index 11 sets only box 63.
                        Case 11
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox63.Text = Pole_ST(0)

                        ' Index 12 writes boxes 65 and 64.
                        Case 12
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox65.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox64.Text = Pole_ST(1)

                        ' Index 13 fills boxes 68, 67 and 66, closing subregime 2's block.
                        Case 13
                            If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox68.Text = Pole_ST(0)
                            If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox67.Text = Pole_ST(1)
                            If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox66.Text = Pole_ST(2)

                    End Select

                    ' Podradie 3
                    ' Ak existuje rada gridu pre Cumulative
                    If My.Forms.CumulativeModelSelection.ComboBox3.Enabled = True Then

                        nr = Navigator.Compile("//Subregime_3_M")
                        CurrentNode = Navigator.SelectSingleNode(nr)
                        s = CurrentNode.InnerXml
                        Pole_ST = s.Split("|")
                        ' As on the single form, subregime 3's boxes are subregime 2's plus 34,
                        ' except index 4, which writes entry 0 to box 81 and entry 1 to box 82.
                        Select Case My.Forms.CumulativeModelSelection.ComboBox3.SelectedIndex
                            ' Index 0 writes boxes 70 and 69.
                            Case 0
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox70.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox69.Text = Pole_ST(1)

                            ' Index 1 fills boxes 73, 72 and 71.
                            Case 1
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox73.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox72.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox71.Text = Pole_ST(2)

                            ' Index 2 fills boxes 76, 75 and 74.
                            Case 2
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox76.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox75.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox74.Text = Pole_ST(2)

                            ' Index 3 writes boxes 80, 77, 79 and 78 from entries 0 to 3.
                            Case 3
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox80.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox77.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox79.Text = Pole_ST(2)
                                If Pole_ST(3) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox78.Text = Pole_ST(3)

                            ' Index 4 writes entry 0 to box 81 and entry 1 to box 82, lowest
                            ' first, matching its single-form branch.
                            Case 4
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox81.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox82.Text = Pole_ST(1)

                            ' Index 5 writes boxes 84 and 83.
                            Case 5
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox84.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox83.Text = Pole_ST(1)

                            ' Index 6 fills boxes 87, 86 and 85.
                            Case 6
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox87.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox86.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox85.Text = Pole_ST(2)

                            ' Index 7 writes boxes 89 and 88.
                            Case 7
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox89.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox88.Text = Pole_ST(1)

                            ' Index 8 writes boxes 91 and 90.
                            Case 8
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox91.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox90.Text = Pole_ST(1)

                            ' Index 9 writes boxes 93 and 92.
                            Case 9
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox93.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox92.Text = Pole_ST(1)

                            ' Index 10 fills boxes 96, 95 and 94.
                            Case 10
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox96.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox95.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox94.Text = Pole_ST(2)

                            ' Index 11 sets only box 97.
                            Case 11
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox97.Text = Pole_ST(0)

                            ' Index 12 writes boxes 99 and 98.
                            Case 12
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox99.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox98.Text = Pole_ST(1)

                            ' Index 13 fills boxes 102, 101 and 100, the end of subregime 3's
                            ' block.
                            Case 13
                                If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox102.Text = Pole_ST(0)
                                If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox101.Text = Pole_ST(1)
                                If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox100.Text = Pole_ST(2)

                        End Select

                        ' Podradie 4
                        ' Ak existuje rada gridu pre Cumulative
                        If My.Forms.CumulativeModelSelection.ComboBox4.Enabled = True Then

                            nr = Navigator.Compile("//Subregime_4_M")
                            CurrentNode = Navigator.SelectSingleNode(nr)
                            s = CurrentNode.InnerXml
                            Pole_ST = s.Split("|")
                            ' Subregime 4's boxes are subregime 2's plus 68 for every index, the
                            ' same rule its single-form branches follow.
                            Select Case My.Forms.CumulativeModelSelection.ComboBox4.SelectedIndex
                                ' Index 0 writes boxes 104 and 103.
                                Case 0
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox104.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox103.Text = Pole_ST(1)

                                ' Index 1 fills boxes 107, 106 and 105.
                                Case 1
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox107.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox106.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox105.Text = Pole_ST(2)

                                ' Index 2 fills boxes 110, 109 and 108.
                                Case 2
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox110.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox109.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox108.Text = Pole_ST(2)

                                ' Index 3 writes boxes 114, 111, 113 and 112 from entries 0 to 3.
                                Case 3
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox114.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox111.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox113.Text = Pole_ST(2)
                                    If Pole_ST(3) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox112.Text = Pole_ST(3)

                                ' Index 4 writes boxes 116 and 115.
                                Case 4
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox116.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox115.Text = Pole_ST(1)

                                ' Index 5 writes boxes 118 and 117.
                                Case 5
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox118.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox117.Text = Pole_ST(1)

                                ' Index 6 fills boxes 121, 120 and 119.
                                Case 6
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox121.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox120.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox119.Text = Pole_ST(2)

                                ' Index 7 writes boxes 123 and 122.
                                Case 7
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox123.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox122.Text = Pole_ST(1)

                                ' Index 8 writes boxes 125 and 124.
                                Case 8
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox125.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox124.Text = Pole_ST(1)

                                ' Index 9 writes boxes 127 and 126.
                                Case 9
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox127.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox126.Text = Pole_ST(1)

                                ' Index 10 fills boxes 130, 129 and 128.
                                Case 10
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox130.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox129.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox128.Text = Pole_ST(2)

                                ' Index 11 sets only box 131.
                                Case 11
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox131.Text = Pole_ST(0)

                                ' Index 12 writes boxes 133 and 132.
                                Case 12
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox133.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox132.Text = Pole_ST(1)

                                ' Index 13 fills boxes 136, 135 and 134, the last of the 136
                                ' boxes.
                                Case 13
                                    If Pole_ST(0) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox136.Text = Pole_ST(0)
                                    If Pole_ST(1) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox135.Text = Pole_ST(1)
                                    If Pole_ST(2) <> "Empty" Then My.Forms.CumulativeParameterCalibration.TextBox134.Text = Pole_ST(2)

                            End Select
                        End If
                    End If
                End If
            End If


            ' Vykreslit cumulative grafy
            nr = Navigator.Compile("//IsCreated_M")
            CurrentNode = Navigator.SelectSingleNode(nr)
            ' IsCreated_M is read again so that the charts are drawn only after the cumulative
            ' parameter boxes above are filled.
            If CurrentNode.InnerXml = "TRUE" Then

                With Chart4

                    .Series.Clear()

                    ' TypMRC decides which grid feeds Chart4: "Gen" plots DataGridView13 and
                    ' "Manual" plots DataGridView11. Any other value leaves the chart with no
                    ' series after the Clear above.
                    If TypMRC = "Gen" Then

                        .Series.Clear()
                        ' This branch creates only this one series, Series(0), so the points of
                        ' every DataGridView13 row share its diamond marker and blue colour.
                        .Series.Add("Evolution MRC")
                        .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond

                        .Series(0).Color = Color.Blue
                        ' Legends(0) refers to a legend already on the chart, since this method
                        ' adds none.
                        .Legends(0).Enabled = True

                        Dim PocS As Integer
                        Dim PocSk As Integer

                        ' Cell values are converted to Decimal on assignment, and an empty cell
                        ' gives 0.
                        Dim IndexR As Decimal
                        Dim ReturnV As Decimal

                        ' Each row of DataGridView13 holds an index in cell 0 and values after it.
                        ' Value c of the row is plotted at x = index + 1 + c. A row with index 12
                        ' and values 5.2, 4.8, 0 gives (13, 5.2) and (14, 4.8), then stops at the
                        ' first value ≤ 0. Empty cells convert to 0 and add no points, which
                        ' covers the grid's trailing new-entry row.
                        For PocS = 0 To DataGridView13.Rows.Count - 1
                            IndexR = DataGridView13.Rows(PocS).Cells(0).Value
                            ' PocSk runs to Columns.Count - 2 so that PocSk + 1 reaches the last
                            ' column.
                            For PocSk = 0 To DataGridView13.Columns.Count - 2

                                ReturnV = DataGridView13.Rows(PocS).Cells(PocSk + 1).Value
                                If ReturnV <= 0 Then

                                    Exit For
                                Else
                                    .Series(0).Points.AddXY(CType((IndexR + 1 + PocSk), Double), CType(ReturnV, Double))
                                End If

                                ' Resetting ReturnV matters when the next cell cannot be
                                ' converted. That failed assignment then leaves 0 behind, and the
                                ' test ends the row there instead of plotting the previous value
                                ' again.
                                ReturnV = 0
                            Next PocSk

                        Next PocS


                    ElseIf TypMRC = "Manual" Then

                        ' Vykreslene body
                        With Chart4

                            .Series.Clear()

                            Dim PocStlpcov As Integer

                            ' The loop stops four columns short of the end. With 10 columns,
                            ' columns 0 to 5 are plotted, one line series per column.
                            For PocStlpcov = 0 To DataGridView11.Columns.Count - 5

                                ' Pridanie serie do grafu
                                .Series.Add("R.C. " & PocStlpcov + 1)
                                ' Series.Count - 1 always addresses the series just added, so no
                                ' separate counter has to track the loop.
                                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                                ' Every manual column series gets the same blue, so on the chart
                                ' they are told apart by position rather than colour.
                                .Series(.Series.Count - 1).Color = Color.Blue
                                .Legends(.Series.Count - 1).Enabled = False

                                Dim Riadok As Integer

                                ' The loop covers every row, including the trailing new-entry row,
                                ' whose empty cells add no point.
                                For Riadok = 0 To DataGridView11.Rows.Count - 1
                                    ' Multiplying by 1 makes the late-bound comparison numeric, so
                                    ' a cell holding "0.5" passes. Empty cells count as 0 and are
                                    ' skipped. X is the 1-based row number.
                                    If DataGridView11.Rows(Riadok).Cells(PocStlpcov).Value * 1 > 0 Then
                                        .Series(.Series.Count - 1).Points.AddXY(Riadok + 1, DataGridView11.Rows(Riadok).Cells(PocStlpcov).Value)
                                    End If

                                Next Riadok

                            Next PocStlpcov


                            .Legends(0).Enabled = True

                        End With


                        NacitanaSkladana = True
                        TypMRC = "Manual"

                    End If

                End With


                ' This is read only after Chart4 is drawn, so the drawing above used the
                ' load-order value: "Gen" wins when both MRCs exist. From here on TypMRC follows
                ' the saved choice. Any other text keeps the load-order value.
                nr = Navigator.Compile("//LastUsedMRCType")
                CurrentNode = Navigator.SelectSingleNode(nr)
                ' When LastUsedMRCType is missing, the first test fails and resumes onto the next
                ' line, so TypMRC becomes "Manual".
                If CurrentNode.InnerXml = "Manual" Then
                    TypMRC = "Manual"
                ElseIf CurrentNode.InnerXml = "Gen" Then
                    TypMRC = "Gen"
                End If

                ' These are called in this order, after all cumulative selections, boxes and MRC
                ' grids are in place, and only when the file has a cumulative calibration.
                My.Forms.CumulativeModelSelection.VyriesVyber()
                My.Forms.CumulativeParameterCalibration.VypocitajHodnoty()
                My.Forms.CumulativeParameterCalibration.VykreslitCumulativeGraf()

            End If

            ' The title shows the project file name without folder or extension;
            ' projects\basin.xml becomes "RC 4.0 - basin". Cursor and title are restored here on
            ' the normal path and at both format checks above.
            Me.Text = "RC 4.0 - " & (Path.GetFileNameWithoutExtension(Project))
            ' GetFileNameWithoutExtension above removes only the last extension, so a project
            ' named basin.v2.xml shows as "basin.v2" in the title.
            Cursor = System.Windows.Forms.Cursors.Default
        Else
            ' This is reached when Project is empty or the file does not exist. Nothing is loaded
            ' and the forms keep their current state.
            MsgBox("Open Method Error!", MsgBoxStyle.Critical)

        End If

    End Sub

End Class
