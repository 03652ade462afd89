Imports System.Reflection

Public Class StartTests

    <Fact>
    Public Sub StartsWithForm1AndOpensOutflowData()
        Dim f As Form1 = Fresh()
        ' The program starts as My.Application starts it: its main form is My.Forms' Form1.
        Dim app As New My.MyApplication()
        ' OnCreateMainForm is protected, so it is invoked by reflection as the application
        ' framework does at startup; MainForm must then be the default Form1 that Fresh showed.
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Assert.Same(f, GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app))
        Assert.True(f.MenuStrip1.Items.Count > 5)

        PickFile(SeriesFile({5, 4, 3.5, 3, 2.8, 2.6, 6, 5.5}))
        f.OpenDataToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        ' Eight data lines plus the new-row line; the values are kept as text.
        Assert.Equal(9, f.DataGridView1.Rows.Count)
        Assert.Equal("3.5", f.DataGridView1.Rows(2).Cells(1).Value)
        Assert.Equal(8, f.Chart2.Series(0).Points.Count)
        Assert.Equal(5.5, f.Chart2.Series(0).Points(7).YValues(0))
    End Sub

End Class
