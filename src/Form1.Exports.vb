' Copies calculated results from the main form's grids into the shared TableResults window, and
' also handles chart layout, grid scroll linking, Y-axis scaling, date-range selection and
' reopening a project's data files. The recession exports read columns of model totals from
' DataGridView8 or DataGridView10. They turn each pair of neighbouring columns into one subregime
' by subtraction, add a SUM column, and write the numbers as scientific text. The MRC export uses
' the TypMRC value to choose between DataGridView13 and DataGridView11. Each export handler clears
' TableResults.DataGridView1 before filling it, so a new export replaces the old one. Most
' handlers start with On Error Resume Next, so a statement that fails, such as a bad cell
' conversion, is skipped and the next one runs.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports RC_4._0.IONameValueModule
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the single-model recession table: date, the recession curve data, one column per
    ''' subregime chosen on SingleModelSelection, and their sum. Source column 1 is copied as
    ''' subregime 1, and each later subregime is its source column minus the one before it.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        On Error Resume Next
        ' The grid must hold at least three rows; otherwise a warning is shown and nothing is
        ' built.
        If Me.DataGridView8.Rows.Count < 3 Then MsgBox("No calculated recession data.", MsgBoxStyle.Exclamation) : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim SUMtemp As Decimal
        Dim jtemp As Integer
        Dim StartTemp As Date
        Dim aktualnyriadokJ As Integer
        Dim aktualnyriadokDate As Date
        Dim PoslednaModelovanaHodnotaJED As Object
        Dim NocQ As Integer
        Dim CisloKrivky As Integer
        With TableResults
            .Show()
            .DataGridView1.Rows.Clear()
            .DataGridView1.Columns.Clear()

            .DataGridView1.Columns.Add("Date", "Date")
            .DataGridView1.Columns.Add("Recession Curve Data", "Recession Curve Data")
            .DataGridView1.Columns.Add("Calculated Subregime 1", "Calculated Subregime 1")
            ' PoslednaModelovanaHodnotaJED counts the shown subregimes: 1 plus one for each of
            ' CheckBox2 to CheckBox4 that is checked. The SUM and formatting loops use it later.
            PoslednaModelovanaHodnotaJED = 1
            If SingleModelSelection.CheckBox2.Checked = True Then .DataGridView1.Columns.Add("Calculated Subregime 2", "Calculated Subregime 2")
            If SingleModelSelection.CheckBox2.Checked = True Then PoslednaModelovanaHodnotaJED += 1
            If SingleModelSelection.CheckBox3.Checked = True Then .DataGridView1.Columns.Add("Calculated Subregime 3", "Calculated Subregime 3")
            If SingleModelSelection.CheckBox3.Checked = True Then PoslednaModelovanaHodnotaJED += 1
            If SingleModelSelection.CheckBox4.Checked = True Then .DataGridView1.Columns.Add("Calculated Subregime 4", "Calculated Subregime 4")
            If SingleModelSelection.CheckBox4.Checked = True Then PoslednaModelovanaHodnotaJED += 1

            ' One result row is created for each DataGridView8 row except its last, and the later
            ' loops use the same range.
            For aktualnyriadokJ = 0 To Me.DataGridView8.Rows.Count - 2
                .DataGridView1.Rows.Add()
            Next

            For aktualnyriadokJ = 0 To Me.DataGridView8.Rows.Count - 2
                For jtemp = 0 To PoslednaModelovanaHodnotaJED + 1
                    If jtemp < 2 Then
                        ' Source columns 0 and 1 are copied one place to the right, behind the
                        ' Date column; negative values leave the cell blank.
                        If Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp).Value >= 0 Then .DataGridView1.Rows(aktualnyriadokJ).Cells(jtemp + 1).Value = Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp).Value
                    Else

                        ' Worked example: source cells 3.0 in column 1 and 4.5 in column 2 give
                        ' 1.5 for subregime 2. A negative difference leaves the cell blank.
                        If Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp).Value - Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp - 1).Value >= 0 Then .DataGridView1.Rows(aktualnyriadokJ).Cells(jtemp + 1).Value = Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp).Value - Me.DataGridView8.Rows(aktualnyriadokJ).Cells(jtemp - 1).Value
                    End If
                Next
            Next

            ' Label194 holds the 1-based number of the selected curve, so its start date is read
            ' from row number minus one of DataGridView7.
            CisloKrivky = CDbl(SingleParameterCalibration.Label194.Text)

            StartTemp = CDate(Me.DataGridView7.Rows(CisloKrivky - 1).Cells(0).Value)

            ' NocQ is the step in days. With weekly data, row 3 is dated 21 days after the start
            ' date.
            If DailyToolStripMenuItem.Checked = True Then NocQ = 1 Else NocQ = 7
            For aktualnyriadokJ = 0 To (Me.DataGridView8.Rows.Count - 2)
                ' Each result row is one time step (NocQ days) after the previous one.
                aktualnyriadokDate = StartTemp.AddDays(aktualnyriadokJ * NocQ)
                .DataGridView1.Rows(aktualnyriadokJ).Cells(0).Value = aktualnyriadokDate.ToShortDateString
            Next

            ' SUM is added as the last column, so the subregime columns sit just before it. With
            ' two subregimes there are 5 columns, and the loop reads indices 3 and 2.
            .DataGridView1.Columns.Add("Calculated SUM", "Calculated SUM")
            For aktualnyriadokJ = 0 To (.DataGridView1.Rows.Count - 2)
                SUMtemp = 0
                For jtemp = 1 To PoslednaModelovanaHodnotaJED
                    SUMtemp = SUMtemp + (.DataGridView1.Rows(aktualnyriadokJ).Cells(.DataGridView1.Columns.Count - 1 - jtemp).Value * 1)
                Next
                ' Scientific format writes text; for example, 1.5 becomes 1.50E+00.
                .DataGridView1.Rows(aktualnyriadokJ).Cells(.DataGridView1.Columns.Count - 1).Value = Format(SUMtemp, "Scientific")
            Next

            ' The loop starts at index 2, so the Date column and the recession curve data column
            ' stay as they were copied.
            For aktualnyriadokJ = 0 To (.DataGridView1.Rows.Count - 2)
                For jtemp = 2 To .DataGridView1.Columns.Count - 2
                    ' Cells left empty above (negative values) become 0 through "* 1", so they
                    ' show as 0.00E+00 after formatting. SUM is skipped because it is already
                    ' formatted.
                    SUMtemp = .DataGridView1.Rows(aktualnyriadokJ).Cells(jtemp).Value * 1
                    .DataGridView1.Rows(aktualnyriadokJ).Cells(jtemp).Value = Format(SUMtemp, "Scientific")
                Next
            Next

            ' Header sorting is turned off, so a header click cannot move rows out of date order.
            For jtemp = 0 To .DataGridView1.Columns.Count - 1
                .DataGridView1.Columns.Item(jtemp).SortMode = DataGridViewColumnSortMode.[NotSortable]
            Next

        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the cumulative-model table from DataGridView10. Instead of a date, it uses a 1-based
    ''' step number in days or weeks. Subregimes come from column differences as in the single-model
    ''' export, but here only values above zero are written, so zeros stay blank too.
    ''' </summary>
    Private Sub CalculatedRecessionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatedRecessionToolStripMenuItem.Click
        On Error Resume Next
        If Me.DataGridView10.Rows.Count < 3 Then MsgBox("No calculated recession data.", MsgBoxStyle.Exclamation) : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        TableResults.Show()
        Dim Result As Decimal
        Dim i, j, k As Integer
        Dim PoslednaModelovanaHodnotaJED As Object
        With TableResults.DataGridView1
            .Rows.Clear()
            .Columns.Clear()

            If DailyToolStripMenuItem.Checked = True Then
                .Columns.Add("Time (days)", "Time (days)")
            Else
                .Columns.Add("Time (weeks)", "Time (weeks)")
            End If
            .Columns.Add("Calculated Subregime 1", "Calculated Subregime 1")
            PoslednaModelovanaHodnotaJED = 1
            If CumulativeModelSelection.CheckBox2.Checked = True Then .Columns.Add("Calculated Subregime 2", "Calculated Subregime 2") : PoslednaModelovanaHodnotaJED += 1
            If CumulativeModelSelection.CheckBox3.Checked = True Then .Columns.Add("Calculated Subregime 3", "Calculated Subregime 3") : PoslednaModelovanaHodnotaJED += 1
            If CumulativeModelSelection.CheckBox4.Checked = True Then .Columns.Add("Calculated Subregime 4", "Calculated Subregime 4") : PoslednaModelovanaHodnotaJED += 1

            ' Unlike the single-model export, these loops include the source grid's last row.
            For j = 0 To Me.DataGridView10.Rows.Count - 1
                .Rows.Add()
            Next

            For j = 0 To Me.DataGridView10.Rows.Count - 1
                .Rows(j).Cells(0).Value = j + 1
            Next

            For j = 0 To Me.DataGridView10.Rows.Count - 1
                k = 0
                ' k is always i + 1. Output column 1 takes source column 0, and each later output
                ' column takes the source column minus the one before it.
                For i = 0 To PoslednaModelovanaHodnotaJED - 1
                    k += 1
                    If k < 2 Then
                        Result = Me.DataGridView10.Rows(j).Cells(i).Value
                        If Result > 0 Then .Rows(j).Cells(k).Value = Result
                    Else
                        Result = Me.DataGridView10.Rows(j).Cells(i).Value - Me.DataGridView10.Rows(j).Cells(i - 1).Value
                        If Result > 0 Then .Rows(j).Cells(k).Value = Result
                    End If
                Next
            Next

            .Columns.Add("Calculated SUM", "Calculated SUM")
            For j = 0 To (.Rows.Count - 1)
                Result = 0
                ' Adds every subregime column between the time column and SUM; blank cells count
                ' as zero. Example: 2 and 1.5 give 3.5.
                For i = 1 To (.Columns.Count - 2)
                    Result = Result + .Rows(j).Cells(i).Value
                Next
                ' A sum that is zero or less leaves the SUM cell blank.
                If Result > 0 Then .Rows(j).Cells(.Columns.Count - 1).Value = Result
            Next

            ' SUM is formatted here together with the subregimes, because it was stored as a
            ' number. Blank cells and values of zero or less are left unchanged.
            For j = 0 To (.Rows.Count - 1)
                For i = 1 To (.Columns.Count - 1)
                    Result = .Rows(j).Cells(i).Value
                    If Result > 0 Then .Rows(j).Cells(i).Value = Format(Result, "Scientific")
                Next
            Next

            For i = 0 To .Columns.Count - 1
                .Columns.Item(i).SortMode = DataGridViewColumnSortMode.[NotSortable]
            Next

        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' TypMRC decides the source: "Gen" reads DataGridView13 and "Manual" reads DataGridView11. An
    ''' empty value or a grid that is too small gives a warning, and the cursor is restored before
    ''' each early exit.
    ''' </summary>
    Private Sub MRCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRCToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        On Error Resume Next
        If TypMRC = "" Then MsgBox("No MRC was generated.", MsgBoxStyle.Exclamation) : Me.Cursor = Cursors.Default : Exit Sub
        Select Case TypMRC
            Case "Gen"
                Dim i, j As Integer
                Dim HodnotaRC, JednotkovyHydrogram As Decimal
                TableResults.Show()
                ' Needs at least three columns and five rows.
                If DataGridView13.Columns.Count < 3 Or DataGridView13.Rows.Count < 5 Then MsgBox("No MRC was generated.", MsgBoxStyle.Exclamation) : Me.Cursor = Cursors.Default : Exit Sub
                With TableResults.DataGridView1
                    .Rows.Clear()
                    .Columns.Clear()
                    If DailyToolStripMenuItem.Checked = True Then
                        .Columns.Add("Time (days)", "Time (days)")
                    Else
                        .Columns.Add("Time (weeks)", "Time (weeks)")
                    End If
                    .Columns(0).SortMode = DataGridViewColumnSortMode.[NotSortable]
                    .Columns.Add("Discharge", "Discharge")
                    .Columns(1).SortMode = DataGridViewColumnSortMode.[NotSortable]
                    ' Column 0 of each source row is a start time. Each positive value in column j
                    ' becomes one output row at time start + (j - 1). Example: start 4 with values
                    ' 0.8, 0.5, 0 gives rows at times 4 and 5.
                    For i = 0 To Me.DataGridView13.Rows.Count - 2

                        HodnotaRC = DataGridView13.Rows(i).Cells(0).Value

                        For j = 1 To DataGridView13.Columns.Count - 1
                            JednotkovyHydrogram = DataGridView13.Rows(i).Cells(j).Value
                            ' Rows.Count - 2 points to the row just added, because the grid's
                            ' new-entry row stays last.
                            If JednotkovyHydrogram > 0 Then .Rows.Add() : .Rows(.Rows.Count - 2).Cells(0).Value = (HodnotaRC + (j - 1)) : .Rows(.Rows.Count - 2).Cells(1).Value = Format(JednotkovyHydrogram, "Scientific")
                            ' Resetting to zero means a failed read on the next pass, which is
                            ' skipped, leaves 0 instead of the old value, so no extra row is
                            ' added.
                            JednotkovyHydrogram = Nothing
                        Next
                    Next
                    ' The rows are sorted by time as numbers, the new-entry row last; Mono's column
                    ' sort takes times less than 1 apart as equal. The column then goes back to
                    ' String so the scientific text can be written into it.
                    .Columns(0).ValueType = GetType(Decimal)
                    .Columns(0).SortMode = DataGridViewColumnSortMode.Programmatic
                    .Sort(Comparer(Of DataGridViewRow).Create(Function(a, b) If(IsNumeric(a.Cells(0).Value), CDbl(a.Cells(0).Value), Double.MaxValue).CompareTo(
                          If(IsNumeric(b.Cells(0).Value), CDbl(b.Cells(0).Value), Double.MaxValue))))
                    .Columns(0).ValueType = GetType(String)

                    ' After the sort, the time values are also written as scientific text.
                    For i = 0 To .Rows.Count - 2
                        HodnotaRC = .Rows(i).Cells(0).Value
                        .Rows(i).Cells(0).Value = Format(HodnotaRC, "Scientific")
                    Next
                End With
            ' Manual mode: DataGridView11 must have at least five columns and five rows. It gives
            ' Columns.Count - 4 RC columns; for example, 7 source columns give RC 1 to RC 3.
            Case "Manual"
                Dim i, j As Integer
                Dim Result As Decimal
                TableResults.Show()
                If DataGridView11.Columns.Count < 5 Or DataGridView11.Rows.Count < 5 Then MsgBox("No MRC was generated.", MsgBoxStyle.Exclamation) : Me.Cursor = Cursors.Default : Exit Sub
                With TableResults.DataGridView1
                    .Rows.Clear()
                    .Columns.Clear()
                    If DailyToolStripMenuItem.Checked = True Then
                        .Columns.Add("Time (days)", "Time (days)")
                    Else
                        .Columns.Add("Time (weeks)", "Time (weeks)")
                    End If
                    .Columns(0).SortMode = DataGridViewColumnSortMode.[NotSortable]
                    For i = 0 To Me.DataGridView11.Columns.Count - 5
                        .Columns.Add("RC " & (i + 1), "RC " & (i + 1))
                        .Columns(i).SortMode = DataGridViewColumnSortMode.[NotSortable]
                    Next
                    For j = 0 To Me.DataGridView11.Rows.Count - 1

                        .Rows.Add()
                        ' The time column is a 1-based step number.
                        .Rows(j).Cells(0).Value = (j + 1)

                        For i = 0 To .Columns.Count - 1
                            Result = Me.DataGridView11.Rows(j).Cells(i).Value
                            ' Source column i goes to output column i + 1, and only positive
                            ' values are written.
                            If Result > 0 Then .Rows(j).Cells(i + 1).Value = Format(Result, "Scientific")
                        Next i
                    Next j

                End With
        End Select
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Keeps Chart1's left edge and width the same as Chart2's after each resize.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        Chart1.Left = Chart2.Left
        Chart1.Width = Chart2.Width
    End Sub

    ''' <summary>
    ''' The two grids are linked crosswise: entering any cell in column c of DataGridView6 scrolls
    ''' DataGridView5 to row c.
    ''' </summary>
    Private Sub DataGridView6_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView6.CellEnter
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        DataGridView5.FirstDisplayedScrollingRowIndex = e.ColumnIndex
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The other half of the link: entering row r of DataGridView5 scrolls DataGridView6 to column
    ''' r.
    ''' </summary>
    Private Sub DataGridView5_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.RowEnter
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        DataGridView6.FirstDisplayedScrollingColumnIndex = e.RowIndex
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResizeColumnsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeColumnsToolStripMenuItem.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Header height is set to fit its text, then the column widths are fitted to their
        ' contents.
        DataGridView6.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView6.AutoResizeColumns()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ToolStripButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton25.Click
        ' The toolbar button runs the same handler as the menu item.
        ResizeColumnsToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Copies the DataGridView1 rows whose column-0 date falls between TextBox3 and TextBox4, both
    ''' ends included, into SelectionTool and plots them. Series 0 shows every copied point at x =
    ''' 1..n. Series 1 marks the range from TrackBar2 to TrackBar1, which starts as the first four
    ''' rows.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        SelectionTool.Show()
        SelectionTool.DataGridView1.Rows.Clear()
        Dim DateTemp, StartTemp, EndTemp As Date
        Dim athodnota As Integer
        StartTemp = TextBox3.Text
        EndTemp = TextBox4.Text
        For athodnota = 0 To (DataGridView1.Rows.Count - 1)
            DateTemp = CDate(DataGridView1.Rows(athodnota).Cells(0).Value)
            ' Rows.Count - 2 points to the row just added, because the new-entry row stays last.
            If DateTemp >= StartTemp And DateTemp <= EndTemp Then SelectionTool.DataGridView1.Rows.Add() : SelectionTool.DataGridView1.Rows(SelectionTool.DataGridView1.Rows.Count - 2).Cells(0).Value = DateTemp.ToShortDateString : SelectionTool.DataGridView1.Rows(SelectionTool.DataGridView1.Rows.Count - 2).Cells(1).Value = DataGridView1.Rows(athodnota).Cells(1).Value
            ' The loop stops at the first date after the end date, so rows are expected in rising
            ' date order.
            If DateTemp > EndTemp Then Exit For
        Next

        SelectionTool.Chart2.Series(0).Points.Clear()
        SelectionTool.Chart2.Series(1).Points.Clear()

        For athodnota = 0 To (SelectionTool.DataGridView1.Rows.Count - 1)
            SelectionTool.Chart2.Series(0).Points.AddXY(athodnota + 1, SelectionTool.DataGridView1.Rows(athodnota).Cells(1).Value)
        Next
        SelectionTool.TrackBar2.Maximum = (SelectionTool.DataGridView1.Rows.Count - 1)
        SelectionTool.TrackBar1.Maximum = (SelectionTool.DataGridView1.Rows.Count - 1)
        SelectionTool.TrackBar2.Value = 0
        SelectionTool.TrackBar1.Value = 3

        For athodnota = SelectionTool.TrackBar2.Value To (SelectionTool.TrackBar1.Value)
            SelectionTool.Chart2.Series(1).Points.AddXY(athodnota + 1, SelectionTool.DataGridView1.Rows(athodnota).Cells(1).Value)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fixes each Y-axis maximum at the largest value in column 1: rainfall from DataGridView2 for
    ''' Chart1, used only when rainfall data is enabled, and discharge from DataGridView1 for
    ''' Chart2. The maximum starts at 0, so it is never below 0.
    ''' </summary>
    Private Sub StaticYaxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaticYaxisToolStripMenuItem.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        StaticYaxisToolStripMenuItem.Checked = True
        DynamicYaxisToolStripMenuItem.Checked = False

        Dim FlowMaxValue As Decimal
        Dim i As Integer
        If UseRainfallDataToolStripMenuItem.Checked = True Then
            For i = 0 To Me.DataGridView2.Rows.Count - 1
                If Me.DataGridView2.Rows(i).Cells(1).Value > FlowMaxValue Then FlowMaxValue = Me.DataGridView2.Rows(i).Cells(1).Value
            Next
            Me.Chart1.ChartAreas(0).AxisY.Maximum = FlowMaxValue
        End If

        ' Reset so the rainfall maximum is not carried over to the discharge axis.
        FlowMaxValue = 0
        For i = 0 To (Me.DataGridView1.Rows.Count - 1)
            If Me.DataGridView1.Rows(i).Cells(1).Value > FlowMaxValue Then FlowMaxValue = Me.DataGridView1.Rows(i).Cells(1).Value
        Next

        Me.Chart2.ChartAreas(0).AxisY.Maximum = FlowMaxValue
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DynamicYaxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynamicYaxisToolStripMenuItem.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        StaticYaxisToolStripMenuItem.Checked = False
        DynamicYaxisToolStripMenuItem.Checked = True
        If UseRainfallDataToolStripMenuItem.Checked = True Then
            ' A maximum of Double.NaN makes the chart control choose the axis maximum from the
            ' data again.
            Me.Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        End If
        Me.Chart2.ChartAreas(0).AxisY.Maximum = Double.NaN
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Chart2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart2.MouseClick
        ' A right click opens this chart's context menu where the mouse was clicked.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip2.Show(Chart2, e.Location)
        End If
    End Sub
    Private Sub Chart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip3.Show(Chart1, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' When the discharge grid has more than three rows, entering a row puts that row's date into
    ''' TextBox3 and then runs Button6's handler.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        On Error Resume Next
        If Me.DataGridView1.Rows.Count > 3 Then
            Me.Cursor = Cursors.WaitCursor

            TextBox3.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Me.Button6.PerformClick()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DataGridView2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.RowEnter
        On Error Resume Next
        If UseRainfallDataToolStripMenuItem.Checked = True And Me.DataGridView2.Rows.Count > 3 Then
            Me.Cursor = Cursors.WaitCursor

            ' The date is read from DataGridView1 at the same row index, so rows of the two grids
            ' are matched by position.
            TextBox3.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Me.Button6.PerformClick()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens a project through the Open Project menu item. Then, for each stored path that is set
    ''' and points to an existing file, it loads rainfall into DataGridView2 and discharge into
    ''' DataGridView1 and redraws. No error handler is set in this method, so a file error is not
    ''' skipped here.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        OpenProjectToolStripMenuItem.PerformClick()
        If Not Cesta_Zrazky = "" And System.IO.File.Exists(Cesta_Zrazky) Then
            ' The ToolStripMenuItem26 entry is shown only after a rainfall file is found.
            ToolStripMenuItem26.Visible = True
            Dim TempText As String
            TempText = Me.Text
            ' The window title shows progress while loading and is restored afterwards.
            Me.Text = "RC 4.0 - Openning Rainfal Data..."
            Dim readsubor As StreamReader
            Me.Cursor = Cursors.WaitCursor
            readsubor = New StreamReader(Cesta_Zrazky)
            Dim subrindex As Integer
            Dim riadoksuboru As String = ""
            Dim riadoksuboruSplit() As String
            ' The first ReadLine skips a header line; the second reads the first data line.
            riadoksuboru = readsubor.ReadLine
            riadoksuboru = readsubor.ReadLine
            With Me.DataGridView2
                .Rows.Clear()
                subrindex = 0
                Do While Not riadoksuboru Is Nothing
                    ' Each line must contain at least one tab. The text before the first tab goes
                    ' to column 0 and the text after it to column 1; any further fields are
                    ' ignored.
                    riadoksuboruSplit = riadoksuboru.Split(vbTab)
                    .Rows.Add()
                    .Rows(.Rows.Count - 2).Cells(0).Value = riadoksuboruSplit(0)
                    .Rows(.Rows.Count - 2).Cells(1).Value = riadoksuboruSplit(1)
                    riadoksuboru = readsubor.ReadLine
                Loop
            End With
            readsubor.Close()
            ' TextBox2 is set to 100 before DrawGraph runs.
            Me.TextBox2.Text = 100
            Me.DrawGraph()
            Me.Cursor = Cursors.Default
            Me.Text = TempText
        End If
        If Not Cesta_Outflow = "" And System.IO.File.Exists(Cesta_Outflow) Then

            Dim TempText As String
            TempText = Me.Text
            Me.Text = "RC 4.0 - Openning Discharge Data..."
            Dim readsubor As StreamReader
            Me.Cursor = Cursors.WaitCursor
            readsubor = New StreamReader(Cesta_Outflow)
            Dim subrindex As Integer
            Dim riadoksuboru As String = ""
            Dim riadoksuboruSplit() As String
            riadoksuboru = readsubor.ReadLine
            riadoksuboru = readsubor.ReadLine
            With Me.DataGridView1
                .Rows.Clear()
                subrindex = 0
                Do While Not riadoksuboru Is Nothing
                    riadoksuboruSplit = riadoksuboru.Split(vbTab)
                    .Rows.Add()
                    .Rows(.Rows.Count - 2).Cells(0).Value = riadoksuboruSplit(0)
                    .Rows(.Rows.Count - 2).Cells(1).Value = riadoksuboruSplit(1)
                    riadoksuboru = readsubor.ReadLine
                Loop
            End With
            readsubor.Close()
            Me.Cursor = Cursors.Default
            Me.Text = TempText
            ZaciatocnyRiadok = 0
            ' KonecnyRiadok takes TextBox2's value before the box is reset, so after a rainfall
            ' load it is 100.
            KonecnyRiadok = CDbl(Me.TextBox2.Text)
            Me.TextBox2.Text = 100
            Me.DrawGraph()
            Me.HScrollBar1.Minimum = 1
            ' Scrollbar range: 500 data lines plus the new-entry row give Rows.Count 501, so the
            ' maximum is 499.
            Me.HScrollBar1.Maximum = (Me.DataGridView1.Rows.Count - 2)
        End If
    End Sub
End Class
