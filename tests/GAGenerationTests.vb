Imports System.Threading

Public Class GAGenerationTests

    ''' <summary>Three recessions of Q = 100·exp(−0.05·t), 15 days each, from t = 10, 0 and 25, in
    ''' Form1's recession table; GAGeneration opened from the menu and the recessions cut into
    ''' parts of 15 values, moved to the evolution page.</summary>
    Private Function Segments() As GAGeneration
        Dim f As Form1 = Fresh()
        Dim starts() As Integer = {10, 0, 25}
        For c As Integer = 0 To 2
            f.DataGridView6.Columns.Add("A", CStr(c + 1))
        Next
        For t As Integer = 0 To 14
            f.DataGridView6.Rows.Add(starts.Select(Function(s) CObj(Q(s + t).ToString("0.####"))).ToArray())
        Next
        f.GAGenerationToolStripMenuItem.PerformClick()
        Dim g As GAGeneration = Forms.GAGeneration
        g.TextBox1.Text = "15"
        Press("OK")
        g.Button4.PerformClick()
        g.Button2.PerformClick()
        g.Button6.PerformClick()
        Assert.Equal(2, g.TabControl1.SelectedIndex)
        Return g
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
        Dim shifts As New List(Of Double)
        For run As Integer = 1 To 2
            Evolve(g)
            Assert.Equal(0, Pending())
            shifts.Clear()
            For j As Integer = 0 To 2
                shifts.Add(CDbl(g.DataGridView2.Rows(j).Cells(0).Value) - Math.Log(100 / CDbl(g.DataGridView1.Rows(j).Cells(0).Value)) / 0.05)
            Next
            Assert.InRange(shifts.Max() - shifts.Min(), 0, 7)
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

End Class
