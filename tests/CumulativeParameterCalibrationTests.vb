Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Each test builds recession data in a fresh Form1 and picks two sub-regimes. It then drives the
''' calibration dialog through its menu and checks the grids and chart series.
''' </summary>
Public Class CumulativeParameterCalibrationTests

    ''' <summary>Model Selection: sub-regime 1 = Linear reservoir, 2 = Constant reservoir.</summary>
    Private Sub TwoSubregimes(ByVal f As Form1)
        ' The handler is set up before the menu click below, because that click is what shows the
        ' Model Selection dialog; Button1 then confirms the choice.
        Answer(Sub(d)
                   Dim sel As CumulativeModelSelection = CType(d, CumulativeModelSelection)
                   sel.CheckBox2.Checked = True
                   sel.ComboBox1.SelectedIndex = 0
                   sel.ComboBox2.SelectedIndex = 11
                   sel.Button1.PerformClick()
               End Sub)
        f.ModelSelectionToolStripMenuItem1.PerformClick()
    End Sub

    <Fact>
    Public Sub CalculateFillsSumsAndChartOfManualMrcAndResultTable()
        ' Two made-up curves (10, 8, 6 and 5, 4), put together by MRC Creating Manually.
        Dim f As Form1 = Fresh()
        ' Each column is one recession curve; the Nothing in the third row leaves curve 2 with two
        ' values.
        f.DataGridView6.Columns.Add("A", "1")
        f.DataGridView6.Columns.Add("A", "2")
        f.DataGridView6.Rows.Add(10, 5)
        f.DataGridView6.Rows.Add(8, 4)
        f.DataGridView6.Rows.Add(6, Nothing)
        ' The slide is confirmed with Yes, and Button6 of the sliding form, before Model Selection
        ' is opened.
        f.SlidingOfRecessionCurvesToolStripMenuItem.PerformClick()
        Press("Yes")
        Forms.CumulativeSliding.Button6.PerformClick()
        Forms.CumulativeSliding.Close()
        TwoSubregimes(f)

        Answer(Sub(d)
                   Dim c As CumulativeParameterCalibration = CType(d, CumulativeParameterCalibration)
                   ' With 10 and 2, Q_1 = 10·exp(−t/2), and 1.5 is the constant of sub-regime 2;
                   ' at t = 1 these give 6.0653 and 7.5653.
                   c.TextBox1.Text = "10"
                   c.TextBox2.Text = "2"
                   c.TextBox63.Text = "1.5"
                   c.Button1.PerformClick()
                   c.Close()
               End Sub)
        f.CalibrationFormToolStripMenuItem.PerformClick()
        ' Pending() must be 0 once the menu click returns, and the closed calibration form keeps
        ' its text.
        Assert.Equal(0, Pending())
        Assert.Equal("10", Forms.CumulativeParameterCalibration.TextBox1.Text)

        ' One row per MRC step t: Q_1 = 10·exp(−t/2) and Q_1 + Q_2 = Q_1 + 1.5, drawn at x = t + 1.
        Dim rows = f.DataGridView10.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        ' Three rows, one for each of the three steps of the manual MRC.
        Assert.Equal(3, rows.Count)
        Dim s1 As Series = f.Chart4.Series("1. Linear reservoir")
        Dim s2 As Series = f.Chart4.Series("2. Constant reservoir")
        Assert.Equal(3, s2.Points.Count)
        For t As Integer = 0 To 2
            Assert.Equal(10 * Math.Exp(-t / 2), CDbl(rows(t).Cells(0).Value), 9)
            Assert.Equal(10 * Math.Exp(-t / 2) + 1.5, CDbl(rows(t).Cells(1).Value), 9)
            Assert.Equal(t + 1.0, s1.Points(t).XValue)
            Assert.Equal(10 * Math.Exp(-t / 2), s1.Points(t).YValues(0), 9)
            Assert.Equal(10 * Math.Exp(-t / 2) + 1.5, s2.Points(t).YValues(0), 9)
        Next
        Assert.Equal(SeriesChartType.Area, s2.ChartType)
        ' "R.C. 1" is the first curve as entered, so its second point is 8.
        Assert.Equal(8.0, f.Chart4.Series("R.C. 1").Points(1).YValues(0))

        Dim cells() As Object = Nothing
        Answer(Sub(d)
                   ' The first result row holds the first model's name and its two parameters,
                   ' then the second model's name and its one parameter.
                   cells = Enumerable.Range(0, 5).Select(Function(i) CType(d, CumulativeResultTable).DataGridView1.Rows(0).Cells(i).Value).ToArray()
                   d.Close()
               End Sub)
        f.CreateResultTableToolStripMenuItem.PerformClick()
        Assert.Equal(New Object() {"Linear reservoir", 10.0, 2.0, "Constant reservoir", 1.5}, cells)
    End Sub

    <Fact>
    Public Sub BadBoxIsNamedByCalculateAndLeftOutOfGeneticMrc()
        ' A genetic-algorithm MRC: rows "offset, values" put points at x = offset + 1 + i, so the
        ' last of these lies at x = 5.
        Dim f As Form1 = Fresh()
        With f.DataGridView13
            .Columns.Add("Time", "Time")
            .Columns.Add("N 1", "N 1")
            .Columns.Add("N 2", "N 2")
            ' Each row is an offset and then values; with offsets 0 and 3, the points run up to x
            ' = 5.
            .Rows.Add(0, 9, 0)
            .Rows.Add(3, 4, 3)
        End With
        f.CreatedByGeneticAlgorithmToolStripMenuItem.PerformClick()
        TwoSubregimes(f)

        Dim said As New List(Of String)
        Answer(Sub(d)
                   Dim c As CumulativeParameterCalibration = CType(d, CumulativeParameterCalibration)
                   c.TextBox1.Text = "10"
                   c.TextBox2.Text = "2"
                   ' "x" is not a number, so Calculate rejects the α box of sub-regime 2.
                   c.TextBox63.Text = "x"
                   ' The click and close are queued with BeginInvoke, so they run from the
                   ' dialog's message loop after this handler returns.
                   c.BeginInvoke(Sub()
                                     c.Button1.PerformClick()
                                     c.Close()
                                 End Sub)
               End Sub)
        ' said gathers the messages shown, and exactly one is expected, naming the bad box.
        Note(said)
        f.CalibrationFormToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        Assert.Contains("Subregime 2, Constant reservoir: α", said.Single())
        ' After the rejected input, row 0 of DataGridView10 holds 0.
        Assert.Equal(0.0, CDbl(f.DataGridView10.Rows(0).Cells(0).Value))

        ' Load Data computes what it can: sub-regime 2 adds nothing.
        f.CreatedByGeneticAlgorithmToolStripMenuItem.PerformClick()
        Dim s2 As Series = f.Chart4.Series("2. Constant reservoir")
        Assert.Equal(5, s2.Points.Count)
        ' Row 4 is step t = 4, so Q_1 = 10·exp(−4/2), and with nothing from sub-regime 2 the
        ' cumulative value equals Q_1.
        Assert.Equal(10 * Math.Exp(-2), CDbl(f.DataGridView10.Rows(4).Cells(1).Value), 9)
        Assert.Equal(10 * Math.Exp(-2), s2.Points(4).YValues(0), 9)
    End Sub

End Class
