' Loads tab-separated date and value text files of outflow and rainfall into two grids and draws a
' window of consecutive outflow rows on a chart. When rainfall is switched on, the matching
' rainfall rows go on a second chart. The window is shared state: ZaciatocnyRiadok is its first
' row, TextBox2 its length in rows, TextBox3 and TextBox4 the dates of its ends, and TextBox5 the
' step size. The step and jump buttons recompute the start row from the date in TextBox3 and
' redraw. The select button copies the window's values into a new column of a segment grid. The
' remaining menu handlers set axis titles, toggle the rainfall pane and open other dialogs.
Imports System.Object
Imports System.IO
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.IO.StringReader
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports PropertyGridEx

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Row index of the window's last row, always set as the start row plus the length in TextBox2;
    ''' the step buttons test it against the end of the data before redrawing.
    ''' </summary>
    Dim KonecnyRiadok As Integer

    ''' <summary>
    ''' Reads the chosen outflow file into DataGridView1, then resets the window to the first row
    ''' and draws it. The file path and scrollbar range are set only after the draw.
    ''' </summary>
    Public Sub OpenOutflowData()
        On Error Resume Next

        OpenFileDialog1.Filter = "Text document (*.txt)|*.TXT"
        ' Clearing the name first means a cancelled dialog leaves it empty, so the If below skips
        ' all loading.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Open Outflow Data"
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            OtvorimOdtok()

            Dim stored_text As String = Me.Text
            Me.Text = "RC 4.0 - Openning..."
            Me.Cursor = Cursors.WaitCursor

            Dim Jednotlive_hodnoty() As String
            Dim New_File As New System.IO.StreamReader(OpenFileDialog1.FileName)
            ' A file that cannot be opened (locked or unreadable) leaves New_File empty: the user
            ' is told, and the data already loaded stay.
            If New_File Is Nothing Then MsgBox("The outflow data cannot be read!" & vbCrLf & "(" & Err.Description & ")", MsgBoxStyle.Exclamation) : Me.Text = stored_text : Me.Cursor = Cursors.Default : Exit Sub

            Dim New_Line As String = ""
            ' Only one header line is dropped: the first read is discarded, and the second is the
            ' first data row, which the loop stores before reading again.
            New_Line = New_File.ReadLine
            New_Line = New_File.ReadLine ' 2x prvy riadok s hlavickou
            With DataGridView1
                .Rows.Clear()
                Dim fWriteRow As Integer
                fWriteRow = 0
                Do While New_Line IsNot Nothing
                    ' Only the first two tab-separated fields are used. A line with a single field
                    ' leaves its value cell empty because the index error is skipped.
                    Jednotlive_hodnoty = New_Line.Split(vbTab)
                    .Rows.Add()
                    ' Rows.Count - 2 is the row just added, because the blank new row of the grid
                    ' stays last.
                    .Rows(.Rows.Count - 2).Cells(0).Value = Jednotlive_hodnoty(0)
                    .Rows(.Rows.Count - 2).Cells(1).Value = Jednotlive_hodnoty(1)
                    ' A read that fails is skipped; New_Line is emptied first so that it ends the loop.
                    New_Line = Nothing
                    New_Line = New_File.ReadLine
                Loop
            End With
            New_File.Close()
            Me.Cursor = Cursors.Default
            Me.Text = "RC 4.0 - " & System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)


            ' The window restarts at the top. KonecnyRiadok takes the length typed in TextBox2, so
            ' with 30 the window runs over rows 0 to 30.
            ZaciatocnyRiadok = 0
            KonecnyRiadok = CDbl(TextBox2.Text)

            DrawGraph()

            Cesta_Outflow = OpenFileDialog1.FileName

            HScrollBar1.Minimum = 1
            ' Count - 2 is the index of the last data row, so the scrollbar covers every possible
            ' start row.
            HScrollBar1.Maximum = DataGridView1.Rows.Count - 2
            HScrollBar1.Value = 1


            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' OtvorimZrazky runs before the dialog opens, so it is called even when the dialog is
    ''' cancelled.
    ''' </summary>
    Public Sub OpenRainfallData()
        OtvorimZrazky()
        On Error Resume Next
        OpenFileDialog1.Filter = "Text document (*.txt)|*.TXT"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Open Rainfall Data"
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            Dim stored_text As String

            stored_text = Me.Text

            Me.Text = "RC 4.0 - Openning..."
            Me.Cursor = Cursors.WaitCursor

            Dim Jednotlive_hodnoty() As String
            Dim New_File As New System.IO.StreamReader(OpenFileDialog1.FileName)
            If New_File Is Nothing Then MsgBox("The rainfall data cannot be read!" & vbCrLf & "(" & Err.Description & ")", MsgBoxStyle.Exclamation) : Me.Text = stored_text : Me.Cursor = Cursors.Default : Exit Sub

            Dim New_Line As String = ""
            ' As with outflow, one header line is dropped and the second read is the first data
            ' row.
            New_Line = New_File.ReadLine
            New_Line = New_File.ReadLine
            With DataGridView2
                .Rows.Clear()
                Dim fWriteRow As Integer
                fWriteRow = 0
                Do While New_Line IsNot Nothing
                    Jednotlive_hodnoty = New_Line.Split(vbTab)
                    .Rows.Add()
                    .Rows(.Rows.Count - 2).Cells(0).Value = Jednotlive_hodnoty(0)
                    .Rows(.Rows.Count - 2).Cells(1).Value = Jednotlive_hodnoty(1)
                    ' A read that fails is skipped; New_Line is emptied first so that it ends the loop.
                    New_Line = Nothing
                    New_Line = New_File.ReadLine
                Loop
            End With
            New_File.Close()

            Cesta_Zrazky = OpenFileDialog1.FileName

            ' Loading rainfall resets the window length to 30 rows, so the redraw spans 31 rows of
            ' each series.
            TextBox2.Text = 30

            DrawGraph()
            Me.Cursor = Cursors.Default
            ' The earlier title is restored here, whereas loading outflow puts the file name in
            ' the title.
            Me.Text = stored_text
        End If
    End Sub

    ''' <summary>
    ''' Plots the outflow rows from ZaciatocnyRiadok to ZaciatocnyRiadok plus TextBox2, ends
    ''' included. If rainfall is on, it finds the rainfall row whose date equals the window's start
    ''' date and plots the same number of rows from it. Any row past the data makes an error that is
    ''' skipped, so those points are left out.
    ''' </summary>
    Public Sub DrawGraph()
        On Error Resume Next
        ' For start 0 and length 30, TextBox3 gets the date of row 0 and TextBox4 the date of row
        ' 30. The rainfall search and the step buttons read the start date back from TextBox3.
        TextBox3.Text = DataGridView1.Rows(ZaciatocnyRiadok).Cells(0).Value.ToString
        TextBox4.Text = DataGridView1.Rows(ZaciatocnyRiadok + CDbl(TextBox2.Text)).Cells(0).Value.ToString

        Chart2.Series(0).Points.Clear()
        ' The loop bounds are inclusive, so the window has TextBox2 + 1 points.
        For index As Integer = ZaciatocnyRiadok To ZaciatocnyRiadok + CDbl(TextBox2.Text) Step +1
            With DataGridView1
                Chart2.Series(0).Points.AddXY(.Rows(index).Cells(0).Value, .Rows(index).Cells(1).Value)
            End With
        Next index

        DataGridView1.FirstDisplayedScrollingRowIndex = ZaciatocnyRiadok

        If UseRainfallDataToolStripMenuItem.Checked = True Then
            Dim Hladam_datum As Date = TextBox3.Text
            Dim Nasiel As Boolean = False
            Dim Riadok_zaciatok As Integer

            ' The search assumes the rainfall dates ascend. It stops at the first exact match, or
            ' at the first later date, which means the start date has no rainfall row.
            For index As Integer = 0 To DataGridView2.Rows.Count - 1
                If DataGridView2.Rows(index).Cells(0).Value = Hladam_datum Then
                    Riadok_zaciatok = index
                    Nasiel = True
                    Exit For
                ElseIf DataGridView2.Rows(index).Cells(0).Value > Hladam_datum Then
                    Exit For
                End If
            Next index

            ' With no match, Chart1 keeps the points of the previous draw. Riadok_zaciatok stays
            ' 0, so the rainfall grid scrolls to its top.
            If Nasiel = True Then
                Chart1.Series(0).Points.Clear()
                With DataGridView2
                    For index As Integer = Riadok_zaciatok To Riadok_zaciatok + CDbl(TextBox2.Text) Step +1
                        Chart1.Series(0).Points.AddXY(.Rows(index).Cells(0).Value, .Rows(index).Cells(1).Value)
                    Next index
                End With
            End If

            DataGridView2.FirstDisplayedScrollingRowIndex = Riadok_zaciatok

        Else
            ' With rainfall switched off, its chart is emptied, but the rainfall grid is left as
            ' it is.
            Chart1.Series(0).Points.Clear()
        End If

        ' Keeps the scrollbar thumb at the window's start row. A value below the scrollbar's
        ' minimum makes an error that is skipped.
        HScrollBar1.Value = ZaciatocnyRiadok
    End Sub

    Private Sub OpenDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDataToolStripMenuItem.Click
        OpenOutflowData()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OpenRainfallDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenRainfallDataToolStripMenuItem.Click
        OpenRainfallData()
    End Sub

    ''' <summary>
    ''' Moves the window to the row whose date equals the date typed in TextBox3, taking any new
    ''' length from TextBox2, and redraws. The step buttons also use it to restore the current
    ''' window.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        Dim Max_index As Integer = DataGridView1.Rows.Count

        Dim Datum_zaciatok As Date = TextBox3.Text
        ' The bound includes Rows.Count, one past the grid. That read errors and is skipped. If no
        ' date matches, ZaciatocnyRiadok keeps its old value.
        For index As Integer = 0 To Max_index
            If DataGridView1.Rows(index).Cells(0).Value = Datum_zaciatok Then
                ZaciatocnyRiadok = index
                Exit For
            End If
        Next index

        KonecnyRiadok = ZaciatocnyRiadok + CDbl(TextBox2.Text)


        DrawGraph()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Steps the window forward by TextBox5 rows. With the start date at row 100, a step of 10 and
    ''' a length of 30, the new start is 110 and the end is 140. It redraws only if 140 &lt;
    ''' Rows.Count - 1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        Dim Max_index As Integer = DataGridView1.Rows.Count

        Dim Datum_zaciatok As Date = TextBox3.Text
        For index As Integer = 0 To Max_index
            If DataGridView1.Rows(index).Cells(0).Value = Datum_zaciatok Then
                ZaciatocnyRiadok = index + CDbl(TextBox5.Text)
                Exit For
            End If
        Next index

        KonecnyRiadok = ZaciatocnyRiadok + CDbl(TextBox2.Text)

        ' The chart is redrawn only when the whole shifted window lies inside the data, whose last
        ' row is Max_index - 2 (the blank new row comes after it). A refused step redraws the
        ' window shown, from its start date, so the start and end rows are those of that window again.
        If ZaciatocnyRiadok >= 0 And KonecnyRiadok < Max_index - 1 Then
            DrawGraph()
        Else
            Button6.PerformClick()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Steps the window back by TextBox5 rows. With the start date at row 5 and a step of 10, the
    ''' start becomes -5. The check fails, and Button6 searches TextBox3 again, so the window
    ''' returns to row 5.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        On Error Resume Next
        Dim Max_index As Integer = DataGridView1.Rows.Count

        Dim Datum_zaciatok As Date = TextBox3.Text
        For index As Integer = 0 To Max_index
            If DataGridView1.Rows(index).Cells(0).Value = Datum_zaciatok Then
                ZaciatocnyRiadok = index - CDbl(TextBox5.Text)
                Exit For
            End If
        Next index

        KonecnyRiadok = ZaciatocnyRiadok + CDbl(TextBox2.Text)

        If ZaciatocnyRiadok >= 0 And KonecnyRiadok < Max_index - 1 Then
            DrawGraph()
        Else
            Button6.PerformClick()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Records the shown window as a segment. Its two end dates go into a new row of DataGridView5,
    ''' and the outflow values between those dates, ends included, go into a new column of
    ''' DataGridView6 starting at row 0.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        DataGridView5.Rows.Add()
        DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(0).Value = TextBox3.Text
        DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(1).Value = TextBox4.Text

        ' The dates are taken from the text boxes, not from ZaciatocnyRiadok, so a date typed by
        ' hand changes the copied range.
        Dim RC_zaciatok As Date = TextBox3.Text
        Dim RC_koniec As Date = TextBox4.Text
        ' Riadok counts rows within the new column, starting at 0 for each segment.
        Dim Riadok As Integer
        ' The header is the new column's number, counting from 1. The first segment is headed 1,
        ' the second 2.
        DataGridView6.Columns.Add("A", CStr(DataGridView6.Columns.Count + 1))
        Dim time As Date

        For index As Integer = 0 To DataGridView1.Rows.Count - 1
            time = DataGridView1.Rows(index).Cells(0).Value

            ' With ascending dates, the rows that pass this test are consecutive. For a 31-row
            ' window, Riadok ends at 31.
            If time >= RC_zaciatok And time <= RC_koniec Then
                ' Earlier, longer segments may already have created this row. A row is added only
                ' when Riadok passes the last data row.
                If Riadok > DataGridView6.Rows.Count - 2 Then
                    DataGridView6.Rows.Add()
                End If
                DataGridView6.Rows(Riadok).Cells(DataGridView6.Columns.Count - 1).Value = DataGridView1.Rows(index).Cells(1).Value
                Riadok = Riadok + 1
            End If
            ' Leaving at the first date past the end saves scanning the rest of the outflow rows,
            ' on the same assumption that the dates ascend.
            If time > RC_koniec Then
                Exit For
            End If
        Next index

        MsgBox("Recession curves was selected.", MsgBoxStyle.Information)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeds the Rnd generator from the system timer once, when the form loads.
        Randomize()
    End Sub

    ''' <summary>
    ''' Renumbers every data row from 1 after each addition, skipping the blank new row, then widens
    ''' the header column to fit.
    ''' </summary>
    Private Sub DataGridView5_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView5.RowsAdded
        ' Mono refuses to size the headers while only the new row is there; that error is skipped.
        On Error Resume Next
        Dim i As Integer = 1
        For Each row As DataGridViewRow In DataGridView5.Rows
            If row.IsNewRow Then Continue For
            row.HeaderCell.Value = i.ToString
            i += 1
        Next
        DataGridView5.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    ''' <summary>
    ''' After rows 1, 2 and 3, deleting row 2 renumbers the rest 1 and 2, so the numbers have no
    ''' gap.
    ''' </summary>
    Private Sub DataGridView5_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView5.RowsRemoved
        ' Mono refuses to size the headers while only the new row is there; that error is skipped.
        On Error Resume Next
        Dim i As Integer = 1
        For Each row As DataGridViewRow In DataGridView5.Rows
            If row.IsNewRow Then Continue For
            row.HeaderCell.Value = i.ToString
            i += 1
        Next
        DataGridView5.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    ''' <summary>
    ''' Same renumbering as for DataGridView5, applied to DataGridView7.
    ''' </summary>
    Private Sub DataGridView7_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView7.RowsAdded
        ' Mono refuses to size the headers while only the new row is there; that error is skipped.
        On Error Resume Next
        Dim i As Integer = 1
        For Each row As DataGridViewRow In DataGridView7.Rows
            If row.IsNewRow Then Continue For
            row.HeaderCell.Value = i.ToString
            i += 1
        Next
        DataGridView7.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub DataGridView7_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView7.RowsRemoved
        ' Mono refuses to size the headers while only the new row is there; that error is skipped.
        On Error Resume Next
        Dim i As Integer = 1
        For Each row As DataGridViewRow In DataGridView7.Rows
            If row.IsNewRow Then Continue For
            row.HeaderCell.Value = i.ToString
            i += 1
        Next
        DataGridView7.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub ModelSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelSelectionToolStripMenuItem.Click
        SingleModelSelection.ShowDialog()
    End Sub

    Private Sub ShowCalibrationFromToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCalibrationFromToolStripMenuItem.Click
        SingleParameterCalibration.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the check mark and shows or hides the first panel of SplitContainer3 to match.
    ''' DrawGraph reads the check mark on its next call, so the rainfall chart changes only when the
    ''' window is next drawn.
    ''' </summary>
    Private Sub UseRainfallDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseRainfallDataToolStripMenuItem.Click
        On Error Resume Next

        If UseRainfallDataToolStripMenuItem.Checked = False Then
            UseRainfallDataToolStripMenuItem.Checked = True
            SplitContainer3.Panel1Collapsed = False
        Else
            UseRainfallDataToolStripMenuItem.Checked = False
            SplitContainer3.Panel1Collapsed = True
        End If
        ' After the panel changes, Chart1 is given Chart2's left edge and width so the two charts
        ' line up horizontally.
        Chart1.Left = Chart2.Left
        Chart1.Width = Chart2.Width
    End Sub

    Private Sub DailyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyToolStripMenuItem.Click
        ' The daily and weekly items are kept exclusive. Only the X-axis titles of three charts
        ' change; no data is rescaled.
        DailyToolStripMenuItem.Checked = True
        WeeToolStripMenuItem.Checked = False
        Chart3.ChartAreas(0).AxisX.Title = "Time (days)"
        Chart2.ChartAreas(0).AxisX.Title = "Time (days)"
        Chart4.ChartAreas(0).AxisX.Title = "Time (days)"
    End Sub

    Private Sub WeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeeToolStripMenuItem.Click
        DailyToolStripMenuItem.Checked = False
        WeeToolStripMenuItem.Checked = True
        Chart3.ChartAreas(0).AxisX.Title = "Time (weeks)"
        Chart2.ChartAreas(0).AxisX.Title = "Time (weeks)"
        Chart4.ChartAreas(0).AxisX.Title = "Time (weeks)"
    End Sub

    Private Sub ViewSelectedRecessionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSelectedRecessionToolStripMenuItem.Click
        ' The label is set to 1 on the default form instance before that instance is shown
        ' modeless.
        ViewSelectedRecession.Label1.Text = 1
        ViewSelectedRecession.Show()
    End Sub


    Private Sub ModelSelectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelSelectionToolStripMenuItem1.Click
        ' The cumulative model dialog opens only when either flag is set; otherwise the user is
        ' told to define the cumulative curve first.
        If NacitanaSkladana = True Or NacitanaEvolucna = True Then
            CumulativeModelSelection.ShowDialog()
        Else
            MsgBox("You must begin with the definning of the cumulative recession curve.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub CalibrationFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrationFormToolStripMenuItem.Click
        CumulativeParameterCalibration.ShowDialog()
    End Sub

    Private Sub ShowSingleDepletionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Switches the tab control to its third tab, index 2.
        TabControl1.SelectedIndex = 2
    End Sub

End Class
