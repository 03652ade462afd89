' Menu handlers on the main form start a new analysis, delete loaded data and open the secondary
' windows, the about box and the user's manual. Starting an analysis copies the first two columns
' of DataGridView5 into DataGridView7, then resets the SingleParameterCalibration form so that
' each of its 56 grids holds one empty row per copied row and its 136 text boxes are blank. The
' delete handlers work at three levels: only the recession curves, one input series (outflow or
' rainfall) with its path and close routine, or everything. Deleting everything also clears both
' calibration forms and resets the four charts. Each destructive action first asks for a Yes/No
' confirmation and does nothing on No. Most handlers run under On Error Resume Next, so a failing
' statement is skipped and the rest of the reset still runs.
Imports System.IO
Imports System.Math
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public text field that the delete-all handler resets to an empty string. No other code in
    ''' this file reads or writes it.
    ''' </summary>
    Public TypMRC As String

    ''' <summary>
    ''' These grids are declared with WithEvents, so Handles clauses anywhere in Form1 can attach to
    ''' their events. The delete-all handler clears the rows of DataGridView3, 4, 8 and 12, but
    ''' removes the columns of DataGridView13, which drops its rows as well.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView12 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView13 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Starts a new analysis after confirmation. It rebuilds DataGridView7 from DataGridView5, then
    ''' blanks the single-parameter calibration form and gives each of its grids empty rows matching
    ''' the copied data. On No, nothing changes. The grids and text boxes of this form are otherwise
    ''' left alone.
    ''' </summary>
    Private Sub ImportDataToAnalyseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportDataToAnalyseToolStripMenuItem.Click
        ' Under On Error Resume Next, a statement that raises an error is skipped and the next one
        ' runs. One failing grid or text box therefore does not stop the remaining resets, and no
        ' error is reported to the user.
        On Error Resume Next
        Dim Odpoved As String

        Odpoved = MsgBox("Can You really create new analysis?.", MsgBoxStyle.YesNo)
        If Odpoved = vbYes Then
            ' The wait cursor is set only after a Yes answer, so the No path never changes the
            ' cursor.
            Me.Cursor = Cursors.WaitCursor

            'vymazanie tabulky pre DataGridView7
            DataGridView7.Rows.Clear()

            'Vzatie udajov z datageridview5 do datagridview7
            Dim Riadky As Integer
            ' The upper bound Rows.Count - 2 leaves out the last row of DataGridView5. With 3 rows
            ' the loop copies indices 0 and 1. With 0 or 1 rows the bound is negative, no
            ' iteration runs and DataGridView7 stays empty.
            For Riadky = 0 To DataGridView5.Rows.Count - 2
                ' DataGridView7 was cleared just before the loop, so the row added here sits at
                ' index Riadky and the two assignments below land on it. Without that clear,
                ' Riadky would point at an older row and overwrite it, while the newly added rows
                ' stayed empty.
                DataGridView7.Rows.Add()
                ' Both columns are stored as text through ToString. A cell whose Value is Nothing
                ' makes ToString raise an error. On Error Resume Next then skips that assignment,
                ' and the target cell stays empty while the loop goes on.
                DataGridView7.Rows(Riadky).Cells(0).Value = DataGridView5.Rows(Riadky).Cells(0).Value.ToString
                DataGridView7.Rows(Riadky).Cells(1).Value = DataGridView5.Rows(Riadky).Cells(1).Value.ToString
            Next

            ' All 56 calibration grids are emptied first and then refilled with blank rows.
            ' Because of that order, each grid ends with exactly Poc rows instead of adding them
            ' to rows left from an earlier analysis.
            With SingleParameterCalibration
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
                Dim Poc As Integer
                ' Poc is one less than the row count of DataGridView5, which equals the number of
                ' rows the loop above copied. With 3 source rows, each calibration grid gets 2
                ' blank rows, one per copied pair of values.
                Poc = DataGridView5.Rows.Count - 1

                ' Passing an Integer to Rows.Add appends that many empty rows. A count below 1
                ' occurs when DataGridView5 has at most one row. Each Add then raises an error
                ' that On Error Resume Next skips, so the calibration grids stay empty.
                .DataGridView1.Rows.Add(Poc)
                .DataGridView2.Rows.Add(Poc)
                .DataGridView3.Rows.Add(Poc)
                .DataGridView4.Rows.Add(Poc)
                .DataGridView5.Rows.Add(Poc)
                .DataGridView6.Rows.Add(Poc)
                .DataGridView7.Rows.Add(Poc)
                .DataGridView8.Rows.Add(Poc)
                .DataGridView9.Rows.Add(Poc)
                .DataGridView10.Rows.Add(Poc)
                .DataGridView11.Rows.Add(Poc)
                .DataGridView12.Rows.Add(Poc)
                .DataGridView13.Rows.Add(Poc)
                .DataGridView14.Rows.Add(Poc)
                .DataGridView15.Rows.Add(Poc)
                .DataGridView16.Rows.Add(Poc)
                .DataGridView17.Rows.Add(Poc)
                .DataGridView18.Rows.Add(Poc)
                .DataGridView19.Rows.Add(Poc)
                .DataGridView20.Rows.Add(Poc)
                .DataGridView21.Rows.Add(Poc)
                .DataGridView22.Rows.Add(Poc)
                .DataGridView23.Rows.Add(Poc)
                .DataGridView24.Rows.Add(Poc)
                .DataGridView25.Rows.Add(Poc)
                .DataGridView26.Rows.Add(Poc)
                .DataGridView27.Rows.Add(Poc)
                .DataGridView28.Rows.Add(Poc)
                .DataGridView29.Rows.Add(Poc)
                .DataGridView30.Rows.Add(Poc)
                .DataGridView31.Rows.Add(Poc)
                .DataGridView32.Rows.Add(Poc)
                .DataGridView33.Rows.Add(Poc)
                .DataGridView34.Rows.Add(Poc)
                .DataGridView35.Rows.Add(Poc)
                .DataGridView36.Rows.Add(Poc)
                .DataGridView37.Rows.Add(Poc)
                .DataGridView38.Rows.Add(Poc)
                .DataGridView39.Rows.Add(Poc)
                .DataGridView40.Rows.Add(Poc)
                .DataGridView41.Rows.Add(Poc)
                .DataGridView42.Rows.Add(Poc)
                .DataGridView43.Rows.Add(Poc)
                .DataGridView44.Rows.Add(Poc)
                .DataGridView45.Rows.Add(Poc)
                .DataGridView46.Rows.Add(Poc)
                .DataGridView47.Rows.Add(Poc)
                .DataGridView48.Rows.Add(Poc)
                .DataGridView49.Rows.Add(Poc)
                .DataGridView50.Rows.Add(Poc)
                .DataGridView51.Rows.Add(Poc)
                .DataGridView52.Rows.Add(Poc)
                .DataGridView53.Rows.Add(Poc)
                .DataGridView54.Rows.Add(Poc)
                .DataGridView55.Rows.Add(Poc)
                .DataGridView56.Rows.Add(Poc)

                ' All 136 text boxes of the calibration form are blanked, so no value from the
                ' previous analysis stays beside the new empty grids.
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
            ' This line is reached even after skipped errors, so the cursor always returns to
            ' normal once the Yes branch has run.
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Show opens the window modelessly, so the main form stays usable while it is open. The
    ''' result-table and about handlers further down use ShowDialog instead.
    ''' </summary>
    Private Sub SlidingOfRecessionCurvesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SlidingOfRecessionCurvesToolStripMenuItem.Click
        CumulativeSliding.Show()
    End Sub


    ''' <summary>
    ''' Removes the loaded recession curves after confirmation. DataGridView5, the source the import
    ''' handler copies from, loses its rows, so a new analysis started afterwards copies nothing.
    ''' DataGridView6 loses its columns, which also removes every row it held. Outflow, rainfall and
    ''' calibration data are left untouched.
    ''' </summary>
    Private Sub DeleteSelectedRecessionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteSelectedRecessionToolStripMenuItem.Click
        On Error Resume Next
        Dim Odpoved As String

        Odpoved = MsgBox("Can you really delete selected recession curves?", MsgBoxStyle.YesNo)
        If Odpoved = vbYes Then
            DataGridView5.Rows.Clear()
            DataGridView6.Columns.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Forgets the outflow series after confirmation. The grid rows go first, then Cesta_Outflow
    ''' becomes an empty string, and ZatvorimOdtok is called last. Rainfall data and every other
    ''' grid are left as they are.
    ''' </summary>
    Private Sub DeleteOutflowDataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteOutflowDataToolStripMenuItem.Click
        On Error Resume Next
        Dim Odpoved As String

        Odpoved = MsgBox("Can you really delete outflow data?", MsgBoxStyle.YesNo)
        If Odpoved = vbYes Then
            DataGridView1.Rows.Clear()
            Cesta_Outflow = ""
            ZatvorimOdtok()
        End If
    End Sub

    ''' <summary>
    ''' Rainfall counterpart of the outflow handler. It clears DataGridView2, empties Cesta_Zrazky
    ''' and then calls ZatvorimZrazky, leaving the outflow data untouched.
    ''' </summary>
    Private Sub DeleteRainfallDataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteRainfallDataToolStripMenuItem.Click
        On Error Resume Next
        Dim Odpoved As String

        Odpoved = MsgBox("Can you really delete raifall data?", MsgBoxStyle.YesNo)
        If Odpoved = vbYes Then
            DataGridView2.Rows.Clear()
            Cesta_Zrazky = ""
            ZatvorimZrazky()
        End If
    End Sub

    ''' <summary>
    ''' Returns the program to its starting state after one confirmation. Both close routines run,
    ''' the shared fields are reset, every grid on this form is emptied, both calibration forms are
    ''' blanked, and the four charts lose their data and axis settings.
    ''' </summary>
    Private Sub DeleteAllDataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteAllDataToolStripMenuItem.Click
        On Error Resume Next
        Dim Odpoved As String

        Odpoved = MsgBox("Can you really delete all data from ARC program?", MsgBoxStyle.YesNo)
        ' This handler compares the answer with MsgBoxResult.Yes while the others use vbYes. Both
        ' name the same result value.
        If Odpoved = MsgBoxResult.Yes Then
            ' Both close routines run first, while Project, the two paths and the loaded flags
            ' still hold their loaded values.
            ZatvorimOdtok()
            ZatvorimZrazky()

            ' Project, the two row markers, both paths, both loaded flags and TypMRC are reset, so
            ' the next load starts with no leftover state.
            Project = ""
            ZaciatocnyRiadok = Nothing
            KonecnyRiadok = Nothing
            Cesta_Zrazky = ""
            Cesta_Outflow = ""
            NacitanaSkladana = False
            NacitanaEvolucna = False
            TypMRC = ""

            ' Every grid on this form is emptied. DataGridView6 and DataGridView13 lose their
            ' columns rather than only their rows, so any code that fills them again must add
            ' columns before it adds rows.
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            DataGridView3.Rows.Clear()
            DataGridView4.Rows.Clear()
            DataGridView5.Rows.Clear()
            DataGridView6.Columns.Clear()
            DataGridView7.Rows.Clear()
            DataGridView8.Rows.Clear()
            DataGridView9.Rows.Clear()
            DataGridView10.Rows.Clear()
            DataGridView11.Rows.Clear()
            DataGridView12.Rows.Clear()
            DataGridView13.Columns.Clear()

            ' The window title goes back to the plain program name. The row markers are then set
            ' explicitly to 0, and both paths are set again to empty strings.
            Me.Text = "RC 4.0"
            ZaciatocnyRiadok = 0
            KonecnyRiadok = 0
            Cesta_Zrazky = ""
            Cesta_Outflow = ""

            ' Unlike the import handler, this reset leaves the 56 calibration grids with no rows
            ' at all. Only starting a new analysis adds the blank rows back.
            With SingleParameterCalibration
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

            ' The cumulative calibration form has only its 136 text boxes blanked. None of its
            ' grids are cleared here.
            With CumulativeParameterCalibration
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

            ' Chart3 and Chart4 go back to linear X and Y axes, with the X axis starting at 1,
            ' which undoes any logarithmic setting left from earlier plots.
            Chart4.ChartAreas(0).AxisX.Minimum = 1
            Chart4.ChartAreas(0).AxisX.IsLogarithmic = False
            Chart4.ChartAreas(0).AxisY.IsLogarithmic = False
            Chart3.ChartAreas(0).AxisX.Minimum = 1
            Chart3.ChartAreas(0).AxisX.IsLogarithmic = False
            Chart3.ChartAreas(0).AxisY.IsLogarithmic = False

            ' Chart1 and Chart2 keep their first series and lose only its points, so later code
            ' can still index Series(0) there. Chart3 and Chart4 lose all their series, so
            ' anything that plots into them afterwards must add a series first.
            Chart1.Series(0).Points.Clear()
            Chart2.Series(0).Points.Clear()
            Chart3.Series.Clear()
            Chart4.Series.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Closes the program after confirmation. End stops the process at once, so the FormClosing and
    ''' FormClosed handlers of the open forms do not run.
    ''' </summary>
    Private Sub CloseARC20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseARC20ToolStripMenuItem.Click
        If MsgBox("Can you really close the ARC program?", MsgBoxStyle.YesNo) = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog opens the window modally. This handler returns only after the window is closed,
    ''' and the main form takes no input in the meantime.
    ''' </summary>
    Private Sub CreateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateToolStripMenuItem.Click
        SingleResultTable.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same modal pattern as the single-result table, applied to the cumulative results.
    ''' </summary>
    Private Sub CreateResultTableToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateResultTableToolStripMenuItem.Click
        CumulativeResultTable.ShowDialog()
    End Sub

    ''' <summary>
    ''' The about box is also modal and blocks the main form until it is closed.
    ''' </summary>
    Private Sub AboutARC20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutARC20ToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the PDF manual with whatever program Windows associates with that file type. Because
    ''' of On Error Resume Next, a failure to start that program is skipped without any message.
    ''' Only a missing file produces a warning.
    ''' </summary>
    Private Sub UsersManualForARC20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersManualForARC20ToolStripMenuItem.Click
        On Error Resume Next
        ' The manual is looked up in the program's own directory. Windows accepts the forward
        ' slash as a path separator.
        Dim UsersManual As String = My.Application.Info.DirectoryPath & "/RC 4.0 User's Manual.pdf"
        ' The existence check comes first, so a missing manual gives a readable warning showing
        ' the full path that was looked up, instead of an error that On Error Resume Next would
        ' hide.
        If IO.File.Exists(UsersManual) Then
            Process.Start(UsersManual)
        Else
            MsgBox("The user's manual is not exist!" & vbCrLf & "(" & UsersManual & ")", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
