Imports System.Threading

Public Class GAGenerationTests

    ''' <summary>Five recessions of Q = 100·exp(−0.05·t), 9 days each, starting 2 days apart, in
    ''' Form1's recession table; GAGeneration opened from the menu and the recessions cut into
    ''' parts of 3 values, moved to the evolution page.</summary>
    Private Function Segments() As GAGeneration
        Dim f As Form1 = Fresh()
        For c As Integer = 0 To 4
            f.DataGridView6.Columns.Add("A", CStr(c + 1))
        Next
        For t As Integer = 0 To 8
            f.DataGridView6.Rows.Add(Enumerable.Range(0, 5).Select(Function(c) CObj(Q(2 * c + t).ToString("0.####"))).ToArray())
        Next
        f.GAGenerationToolStripMenuItem.PerformClick()
        Dim g As GAGeneration = Forms.GAGeneration
        g.TextBox1.Text = "3"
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
        g.TextBox2.Text = "60"
        g.TextBox3.Text = "17"
        g.TextBox6.Text = "16"
        Evolve(g)
        Assert.Equal(0, Pending())
        Assert.Equal(61, g.Chart3.Series(0).Points.Count)
        Assert.Equal(61, g.Chart3.Series(1).Points.Count)
        Assert.True(g.Button18.Enabled)

        ' Each part's position less the day its first value has on the curve is the same shift
        ' for all parts, give or take two days (rows misread put them 8 to 12 days apart).
        Dim values As Integer = 0
        Dim shifts As New List(Of Double)
        Assert.Equal(g.DataGridView1.Rows.Count, g.DataGridView2.Rows.Count)
        For j As Integer = 0 To g.DataGridView1.Rows.Count - 1
            Dim v As Object = g.DataGridView1.Rows(j).Cells(0).Value
            If v Is Nothing Then Continue For
            values += 3
            shifts.Add(CDbl(g.DataGridView2.Rows(j).Cells(0).Value) - Math.Log(100 / CDbl(v)) / 0.05)
        Next
        Assert.True(shifts.Count >= 14)
        Assert.InRange(shifts.Max() - shifts.Min(), 0, 4)
        Assert.Equal(values, g.Chart4.Series(0).Points.Count)

        Type("MRC")
        g.Button18.PerformClick()
        g.Button14.PerformClick()
        Press("OK")
        g.Button23.PerformClick()
        Assert.Equal(0, Pending())
        Dim f As Form1 = Forms.Form1
        Assert.Equal(CDbl(g.DataGridView3.Rows(5).Cells(0).Value), CDbl(f.DataGridView13.Rows(5).Cells(0).Value))
        Assert.Equal(values, f.Chart4.Series(0).Points.Count)
        Assert.Equal("Gen", f.TypMRC)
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
