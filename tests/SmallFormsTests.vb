''' <summary>
''' Checks four smaller forms, each from a Fresh Form1: the selection tool that adds part of an
''' opened series as a curve, the MRC table and its saved file, the graph settings grid, and the
''' manual beside the program. Modal message and file dialogs are answered by callbacks queued
''' before the click that opens them.
''' </summary>
Public Class SmallFormsTests

    ''' <summary>Moves a bar as the user does: the value changes, then Scroll is raised.</summary>
    Private Shared Sub Slide(ByVal bar As TrackBar, ByVal value As Integer)
        ' Setting Value in code raises ValueChanged but not Scroll, so OnScroll is raised by
        ' reflection to make the form react as it would to a drag.
        bar.Value = value
        Raise(bar, "OnScroll", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub SelectionToolAddsTheChosenPartAsACurve()
        Dim f As Form1 = Fresh()
        ' Eight values, 9 down to 2, one day apart.
        PickFile(SeriesFile({9, 8, 7, 6, 5, 4, 3, 2}))
        f.OpenDataToolStripMenuItem.PerformClick()
        f.TextBox3.Text = #1/2/2000#.ToShortDateString()
        f.TextBox4.Text = #1/7/2000#.ToShortDateString()
        f.Button4.PerformClick()
        Dim s As SelectionTool = Forms.SelectionTool
        ' The chosen span covers six days, so six values plus the new-row line.
        Assert.Equal(7, s.DataGridView1.Rows.Count)

        ' A start moved past the end pushes the end along, and the reverse; the new-row line
        ' (bar maximum 6) is never reached.
        Slide(s.TrackBar2, 5)
        Assert.Equal(5, s.TrackBar1.Value)
        Slide(s.TrackBar1, 6)
        Assert.Equal(5, s.TrackBar1.Value)
        Slide(s.TrackBar1, 2)
        Assert.Equal(2, s.TrackBar2.Value)
        Slide(s.TrackBar1, 4)
        ' With the bars at 2 and 4, rows 2 to 4 are marked and plotted at x = row + 1.
        Assert.Equal({3.0, 4.0, 5.0}, s.Chart2.Series(1).Points.Select(Function(p) p.XValue).ToArray())

        Press("OK")
        s.Button1.PerformClick()
        Assert.Equal(0, Pending())
        Assert.Equal(2, f.DataGridView5.Rows.Count)
        ' Rows 2 to 4 of the selection are the fourth to sixth days of the file, with values 6, 5
        ' and 4.
        Assert.Equal(#1/4/2000#.ToShortDateString(), f.DataGridView5.Rows(0).Cells(0).Value)
        Assert.Equal(#1/6/2000#.ToShortDateString(), f.DataGridView5.Rows(0).Cells(1).Value)
        Assert.Equal(1, f.DataGridView6.Columns.Count)
        Assert.Equal({"6", "5", "4", Nothing}, f.DataGridView6.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value).ToArray())

        ' The 257th curve is refused.
        For i As Integer = 2 To 256
            f.DataGridView6.Columns.Add("A", CStr(i))
        Next
        Press("OK")
        ' With 256 curve columns already there, adding another still ends with the OK message but
        ' adds neither a column nor a date row.
        s.Button1.PerformClick()
        Assert.Equal(0, Pending())
        Assert.Equal(256, f.DataGridView6.Columns.Count)
        Assert.Equal(2, f.DataGridView5.Rows.Count)
    End Sub

    <Fact>
    Public Sub TableResultsListsTheGaMrcInTimeOrderAndSavesIt()
        Dim f As Form1 = Fresh()
        f.TypMRC = "Gen"
        With f.DataGridView13
            .Columns.Clear()
            For i As Integer = 0 To 2
                .Columns.Add("A", CStr(i))
            Next
            .Rows.Add(1.5, 4, 2)
            .Rows.Add(2.2, 1, Nothing)
            .Rows.Add(1.8, 3, 0.5)
            .Rows.Add(4, 0, Nothing)
        End With
        f.MRCToolStripMenuItem.PerformClick()
        Dim t As DataGridView = Forms.TableResults.DataGridView1
        ' Five time entries plus the new-row line; the time 4 of the last input row is not among
        ' them.
        Assert.Equal(6, t.Rows.Count)
        ' Times less than a day apart are in order too.
        Assert.Equal({1.5, 1.8, 2.2, 2.5, 2.8}, Enumerable.Range(0, 5).Select(Function(k) CDbl(t.Rows(k).Cells(0).Value)))

        Dim path As String = TempFile(".txt")
        PickFile(path)
        Forms.TableResults.Button1.PerformClick()
        Assert.Equal(0, Pending())
        ' A header line of the first two column titles, then one tab-separated line per entry,
        ' without the new-row line.
        Dim expected As New List(Of String) From {t.Columns(0).HeaderText & vbTab & t.Columns(1).HeaderText}
        For k As Integer = 0 To 4
            expected.Add(t.Rows(k).Cells(0).Value & vbTab & t.Rows(k).Cells(1).Value)
        Next
        Assert.Equal(expected, IO.File.ReadAllLines(path))
    End Sub

    <Fact>
    Public Sub GraphSettingsShowsTheChartThatGrafNames()
        Dim f As Form1 = Fresh()
        f.SettingsToolStripMenuItem.PerformClick()
        Assert.Same(f.Chart2, Forms.GraphSettings.PropertyGrid1.SelectedObject)
        ' Shown again while open, for the rainfall chart.
        f.ToolStripMenuItem31.PerformClick()
        Assert.Same(f.Chart1, Forms.GraphSettings.PropertyGrid1.SelectedObject)
    End Sub

    <Fact>
    Public Sub ManualIsBesideTheProgram()
        ' CodeBase, not Location: the test runner runs a shadow copy of the program.
        Dim dir As String = IO.Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath)
        Dim pdf As String = IO.Path.Combine(dir, "RC 4.0 User's Manual.pdf")
        Assert.True(IO.File.Exists(pdf), pdf)
        ' The first four characters of a PDF file are its %PDF signature.
        Assert.Equal("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
    End Sub

End Class
