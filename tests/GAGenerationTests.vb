Imports System.Globalization
Imports System.Threading

Public Class GAGenerationTests

    ''' <summary>Three recessions of Q = 100·exp(−0.05·t), 15 days each, from t = 10, 0 and 25, in
    ''' Form1's recession table; GAGeneration opened from the menu and the recessions cut into
    ''' parts of 15 values, moved to the evolution page.</summary>
    Private Function Segments() As GAGeneration
        Dim g As GAGeneration = Cut(15, {10, 0, 25}.Select(Function(s) Enumerable.Range(s, 15).Select(Function(t) Math.Round(Q(t), 4)).ToArray()).ToArray())
        g.Button2.PerformClick()
        g.Button6.PerformClick()
        Assert.Equal(2, g.TabControl1.SelectedIndex)
        Return g
    End Function

    ''' <summary>GAGeneration opened on Form1's recession table holding these columns, cut
    ''' automatically into parts of <paramref name="length"/> values.</summary>
    Private Function Cut(ByVal length As Integer, ByVal ParamArray columns()() As Double) As GAGeneration
        Dim f As Form1 = Fresh()
        For c As Integer = 0 To columns.Length - 1
            f.DataGridView6.Columns.Add("A", CStr(c + 1))
        Next
        For Each t As Integer In Enumerable.Range(0, columns.Max(Function(c) c.Length))
            f.DataGridView6.Rows.Add(columns.Select(Function(c) If(t < c.Length, CObj(c(t).ToString()), Nothing)).ToArray())
        Next
        f.GAGenerationToolStripMenuItem.PerformClick()
        Dim g As GAGeneration = Forms.GAGeneration
        g.TextBox1.Text = CStr(length)
        Press("OK")
        g.Button4.PerformClick()
        Return g
    End Function

    ''' <summary>The segment table, a row per line with its cells joined by commas, "-" for a
    ''' blank cell; the row for new entries is left out.</summary>
    Private Shared Function Table(ByVal g As GAGeneration) As String()
        Return g.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(
            Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(CStr(c.Value) = "", "-", CStr(c.Value))))).ToArray()
    End Function

    ''' <summary>How far apart, in days, the evolution put the parts against the curve they came
    ''' from.</summary>
    Private Shared Function Spread(ByVal g As GAGeneration) As Double
        Dim shifts As New List(Of Double)
        For j As Integer = 0 To 2
            shifts.Add(CDbl(g.DataGridView2.Rows(j).Cells(0).Value) - Math.Log(100 / CDbl(g.DataGridView1.Rows(j).Cells(0).Value)) / 0.05)
        Next
        Return shifts.Max() - shifts.Min()
    End Function

    Private Shared Function Q(ByVal t As Double) As Double
        Return 100 * Math.Exp(-0.05 * t)
    End Function

    ''' <summary>Clicks Start, then lets the evolution run until its end message is answered.</summary>
    Private Shared Sub Evolve(ByVal g As GAGeneration)
        g.Button17.PerformClick()
        ' A click while it runs does nothing.
        g.Button17.PerformClick()
        Press("OK")
        Do While Pending() > 0
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub EvolutionPlacesTheSegmentsOnOneCurveAndHandsItToForm1()
        Dim g As GAGeneration = Segments()
        ' Next sorts the parts by their first value, highest first, with the empty rows after them.
        Assert.Equal(New Object() {100.0, 60.6531, 28.6505, Nothing, Nothing}, g.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
        g.TextBox2.Text = "60"
        g.TextBox3.Text = "60"
        g.TextBox6.Text = "40"
        ' The search is random: each of two runs must place the parts on the curve they came from,
        ' give or take 7 days in all (parents drawn from a few individuals leave them 8 to 19 apart).
        For run As Integer = 1 To 2
            Evolve(g)
            Assert.Equal(0, Pending())
            Assert.InRange(Spread(g), 0, 7)
        Next
        Assert.Equal(61, g.Chart3.Series(0).Points.Count)
        Assert.Equal(61, g.Chart3.Series(1).Points.Count)
        Assert.True(g.Button18.Enabled)
        Assert.Equal(g.DataGridView1.Rows.Count, g.DataGridView2.Rows.Count)
        Assert.Equal(45, g.Chart4.Series(0).Points.Count)

        Type("MRC")
        g.Button18.PerformClick()
        g.Button14.PerformClick()
        Press("OK")
        g.Button23.PerformClick()
        Assert.Equal(0, Pending())
        Dim f As Form1 = Forms.Form1
        Assert.Equal(CDbl(g.DataGridView3.Rows(2).Cells(0).Value), CDbl(f.DataGridView13.Rows(2).Cells(0).Value))
        Assert.Equal(45, f.Chart4.Series(0).Points.Count)
        Assert.Equal("Gen", f.TypMRC)

        ' MRC > Export Data > Master Recession Curve lists every point, in time order.
        f.MRCToolStripMenuItem.PerformClick()
        Dim times As List(Of Double) = Forms.TableResults.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CDbl(r.Cells(0).Value)).ToList()
        Assert.Equal(45, times.Count)
        Assert.Equal(times.OrderBy(Function(t) t), times)
    End Sub

    <Fact>
    Public Sub StartRefusesNoSegmentsAndParametersThatAreNoNumbers()
        Dim g As GAGeneration = Segments()
        g.TextBox2.Text = "many"
        Press("OK")
        g.Button17.PerformClick()
        g.TextBox2.Text = "5"
        g.DataGridView1.Columns.Clear()
        Press("OK")
        g.Button17.PerformClick()
        Assert.Equal(0, Pending())
        Assert.True(g.Button14.Enabled)
        Assert.Equal(0, g.Chart3.Series(0).Points.Count)
    End Sub

    <Fact>
    Public Sub EvolutionDrawsItsNumbersAlikeWhereTheDecimalSeparatorIsAComma()
        Dim before As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' The evolution runs on a thread of its own, which takes the default culture.
        CultureInfo.DefaultThreadCurrentCulture = New CultureInfo("de-DE")
        Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
        Try
            Dim g As GAGeneration = Segments()
            Assert.Equal("0,6", g.TextBox5.Text)
            g.TextBox2.Text = "60"
            g.TextBox3.Text = "60"
            g.TextBox6.Text = "40"
            Evolve(g)
            Assert.Equal(0, Pending())
            Assert.InRange(Spread(g), 0, 7)
        Finally
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub

    <Fact>
    Public Sub CuttingPutsEveryPartInARowOfItsOwn()
        ' Automatic: a column's last part, shorter than the length, keeps its row.
        Dim g As GAGeneration = Cut(3, {9, 8, 7, 6}, {5, 4, 3, 2, 1})
        Assert.Equal({"9,8,7", "6,-,-", "5,4,3", "2,1,-"}, Table(g))
        ' Manual: the bars at 1 and 4 take 4 values, one more than the table's columns.
        g.RadioButton2.Checked = True
        g.ComboBox1.SelectedIndex = 1
        g.TrackBar1.Value = 1
        g.TrackBar2.Value = 4
        g.Button1.PerformClick()
        Assert.Equal("5,4,3,2", Table(g).Last())
        ' The first part cut into a table without columns.
        g.DataGridView1.Columns.Clear()
        g.TrackBar2.Value = 2
        g.Button1.PerformClick()
        Assert.Equal({"5,4"}, Table(g))
    End Sub

    <Fact>
    Public Sub TableToolsPassTheRowForNewEntries()
        Dim g As GAGeneration = Cut(3, {5, 5, 5}, {9, 8, 8, 7, 6, 4})
        Assert.Equal({"5,5,5", "9,8,8", "7,6,4", "-,-,-"}, Table(g))
        Dim said As New List(Of String)
        Note(said)
        g.ClearEmptyRowsToolStripMenuItem.PerformClick()
        Note(said)
        g.ClearConstantSegmentsToolStripMenuItem.PerformClick()
        Note(said)
        g.ClearConstantValuesToolStripMenuItem.PerformClick()
        Assert.Equal({"(1 empty row(s) was removed.)", "(1 segment(s) was removed.)", "(1 point(s) was repaired and 0 segment(s) was removed.)"}, said.Select(Function(m) m.Split(CChar(vbLf)).Last()))
        Assert.Equal({"9,8,-", "7,6,4"}, Table(g))
        ' Remove row takes the current row, and leaves the row for new entries and an empty table.
        g.Button2.PerformClick()
        g.DataGridView1.CurrentCell = g.DataGridView1.Rows(2).Cells(0)
        g.Button8.PerformClick()
        g.DataGridView1.CurrentCell = g.DataGridView1.Rows(0).Cells(0)
        g.Button8.PerformClick()
        Assert.Equal({"7,6,4"}, Table(g))
        g.DataGridView1.Columns.Clear()
        g.Button8.PerformClick()
    End Sub

    <Fact>
    Public Sub ClearedValuesEndTheirRow()
        Dim g As GAGeneration = Cut(3, {9, 8, 7, 6, 5, 4})
        Type("7")
        Press("OK")
        g.ClearValueLowerThanToolStripMenuItem.PerformClick()
        Assert.Equal({"9,8,7", "-,-,-", "-,-,-"}, Table(g))
        ' The histogram counts the three values left, in two bins from 0 to 9.
        g.Button2.PerformClick()
        Type("2")
        g.Button25.PerformClick()
        Assert.Equal({0.0, 3.0}, g.Chart7.Series(0).Points.Select(Function(p) p.YValues(0)))
        ' The evolution draws its progress to the end.
        g.Button6.PerformClick()
        g.TextBox2.Text = "5"
        g.TextBox3.Text = "10"
        g.TextBox6.Text = "20"
        Evolve(g)
        Assert.Equal(0, Pending())
        Assert.InRange(g.ProgressBar1.Value, 5, 6)
    End Sub

    <Fact>
    Public Sub ImportNeedsASelectedSolution()
        Dim g As GAGeneration = Segments()
        g.TextBox2.Text = "5"
        Evolve(g)
        Type("A")
        g.Button18.PerformClick()
        Type("B")
        g.Button18.PerformClick()
        g.Button14.PerformClick()
        Press("Yes")
        g.Button21.PerformClick()
        Assert.Equal(-1, g.ListBox1.SelectedIndex)
        Dim said As New List(Of String)
        Note(said)
        g.Button23.PerformClick()
        Assert.Equal(0, Pending())
        Assert.StartsWith("The solution was not imported", said.Single())
        Assert.NotEqual("Gen", Forms.Form1.TypMRC)
    End Sub

End Class
