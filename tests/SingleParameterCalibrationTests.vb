''' <summary>
''' Drives Form1 through its menus to the single-parameter calibration dialog and checks what that
''' dialog writes to the main grid and chart and to the result table. It then checks the model
''' functions at known points. Each modal dialog is answered by a callback queued with Answer before
''' the click that opens it, and the callbacks are used in queue order. TwoCurves builds the shared
''' start: two curves imported and given sub-regime 1.
''' </summary>
Public Class SingleParameterCalibrationTests

    ''' <summary>Two curves (10, 8, 6 and 5, 4) imported, sub-regime 1 = Linear reservoir.</summary>
    Private Function TwoCurves() As Form1
        Dim f As Form1 = Fresh()
        ' Each row is one curve's start and end date: three days for curve 1, two for curve 2.
        f.DataGridView5.Rows.Add("1/1/2000", "1/3/2000")
        f.DataGridView5.Rows.Add("2/1/2000", "2/2/2000")
        f.DataGridView6.Columns.Add("A", "1")
        f.DataGridView6.Columns.Add("A", "2")
        f.DataGridView6.Rows.Add(10, 5)
        f.DataGridView6.Rows.Add(8, 4)
        ' The empty cell leaves curve 2 two values long, 5 and 4.
        f.DataGridView6.Rows.Add(6, Nothing)
        ' This Yes is used by the message box the import opens, ahead of the model selection
        ' answer queued next.
        Press("Yes")
        f.ImportDataToAnalyseToolStripMenuItem.PerformClick()
        Answer(Sub(d)
                   CType(d, SingleModelSelection).ComboBox1.SelectedIndex = 0
                   CType(d, SingleModelSelection).Button1.PerformClick()
               End Sub)
        f.ModelSelectionToolStripMenuItem.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub CalculateAndSteppingFillChartGridsAndResultTable()
        Dim f As Form1 = TwoCurves()
        Dim box1 As String = Nothing
        ' Runs while the calibration dialog opened below waits: curve 1 gets 10 and 2 and is
        ' calculated, Button3 steps to curve 2, which gets 5 and 4, and Button2 steps back.
        Answer(Sub(d)
                   Dim c As SingleParameterCalibration = CType(d, SingleParameterCalibration)
                   c.TextBox1.Text = "10"
                   c.TextBox2.Text = "2"
                   c.Button1.PerformClick()
                   c.Button3.PerformClick()
                   c.TextBox1.Text = "5"
                   c.TextBox2.Text = "4"
                   c.Button2.PerformClick()
                   box1 = c.TextBox1.Text
                   c.Close()
               End Sub)
        f.ShowCalibrationFromToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        Assert.True(f.Enabled)

        ' Back on curve 1: its values, and its curve Q = 10·exp(−t/2) at x = t + 1.
        Dim c1 As SingleParameterCalibration = Forms.SingleParameterCalibration
        Assert.Equal("1", c1.Label194.Text)
        Assert.Equal("10", box1)
        ' Three points plus the new-row line.
        Assert.Equal(4, f.DataGridView8.Rows.Count)
        Assert.Equal(6.0, CDbl(f.DataGridView8.Rows(2).Cells(0).Value))
        ' Row 2 holds the observed 6 in cell 0 and the model value at t = 2 in cell 1, about
        ' 3.679.
        Assert.Equal(10 * Math.Exp(-1), CDbl(f.DataGridView8.Rows(2).Cells(1).Value), 9)
        Dim s As DataVisualization.Charting.Series = f.Chart3.Series("1. Linear reservoir")
        Assert.Equal(3, s.Points.Count)
        Assert.Equal(3.0, s.Points(2).XValue)
        Assert.Equal(10 * Math.Exp(-1), s.Points(2).YValues(0), 9)
        Assert.Equal(8.0, f.Chart3.Series("Discharge").Points(1).YValues(0))

        Dim table(1, 1) As Object
        Answer(Sub(d)
                   ' Columns 5 and 6 hold each curve's two parameters, one row per curve.
                   With CType(d, SingleResultTable).DataGridView1
                       For r As Integer = 0 To 1
                           table(r, 0) = .Rows(r).Cells(5).Value
                           table(r, 1) = .Rows(r).Cells(6).Value
                       Next
                   End With
                   d.Close()
               End Sub)
        f.CreateToolStripMenuItem.PerformClick()
        ' Curve 2's 5 and 4 reached the table though it was only stepped away from, never
        ' calculated; the cells keep the typed text.
        Assert.Equal(New Object(,) {{"10", "2"}, {"5", "4"}}, table)
    End Sub

    <Fact>
    Public Sub EmptyBoxIsNamedByCalculateNotByStepping()
        Dim f As Form1 = TwoCurves()
        Dim messages As New List(Of String)
        Dim written As Object = "", shown As String = "", rows As Integer
        ' TextBox2 stays empty, so Calculate must refuse with a message naming k and write
        ' nothing.
        Answer(Sub(d)
                   Dim c As SingleParameterCalibration = CType(d, SingleParameterCalibration)
                   c.TextBox1.Text = "10"
                   c.Button1.PerformClick()
                   written = c.DataGridView1.Rows(0).Cells(0).Value
                   rows = f.DataGridView8.Rows.Count
                   c.Button3.PerformClick()
                   shown = c.Label194.Text
                   c.Button2.PerformClick()
                   c.Close()
               End Sub)
        ' A second answer, for a message that stepping must not show.
        For i As Integer = 1 To 2
            ' A message from stepping would be caught by the second Note and fail Assert.Single;
            ' the unused Note is dropped by the next Fresh.
            Note(messages)
        Next
        f.ShowCalibrationFromToolStripMenuItem.PerformClick()
        Assert.Single(messages)
        Assert.Contains(": k ", messages(0))
        Assert.Null(written)
        Assert.Equal(1, rows) ' its new-row line only
        ' Stepping to the empty curve 2 and back keeps the number typed for curve 1.
        Assert.Equal("2", shown)
        Assert.Equal("1", Forms.SingleParameterCalibration.Label194.Text)
        Assert.Equal("10", Forms.SingleParameterCalibration.TextBox1.Text)
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub ModelsGiveTheirValuesAtKnownPoints()
        ' Each row is a model index, its parameters, a time t and the expected value; for index 0,
        ' {10, 2} at t = 2 gives 10·exp(−2/2).
        Dim cases(,) As Object = {
            {0, New Double() {10, 2}, 2, 10 * Math.Exp(-1)},
            {1, New Double() {10, 0.5, 2}, 2, 10 * Math.Exp(-2)},
            {2, New Double() {8, 0.5, 2}, 2, 2.0},
            {2, New Double() {8, 0.5, 1}, 2, 8 * Math.Exp(-1)},
            {3, New Double() {10, 2, 0.5, 2}, 2, 4.0},
            {3, New Double() {10, 2, 0.5, 1}, 2, 2 + 8 * Math.Exp(-1)},
            {4, New Double() {6, 2}, 1, 1.5},
            {5, New Double() {4, 2}, 1, 4 / 3},
            {6, New Double() {2, 1, 2}, 1, 1.5},
            {6, New Double() {2, 4, 1}, 4, 2 * Math.Exp(-1)},
            {7, New Double() {9, 1}, 2, 1.0},
            {8, New Double() {1, 0.5}, 2, 0.125},
            {9, New Double() {3, 1}, 1, 4.0},
            {9, New Double() {3, 1}, 4, 0.0},
            {10, New Double() {8, 1, 3}, 1, 1.0},
            {11, New Double() {7}, 5, 7.0},
            {12, New Double() {10, 0.25}, 2, 5.0},
            {12, New Double() {10, 0.25}, 5, 0.0},
            {13, New Double() {9, 1, 2}, 2, 1.0}}
        For i As Integer = 0 To cases.GetLength(0) - 1
            Assert.Equal(CDbl(cases(i, 3)), ModelValue(CInt(cases(i, 0)), CType(cases(i, 1), Double()), CDbl(cases(i, 2))), 9)
        Next
    End Sub

End Class
