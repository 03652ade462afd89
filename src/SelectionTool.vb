''' <summary>
''' Picks part of the outflow that Form1 (Button4, "Selection Tool...") copies into DataGridView1
''' and draws as Chart2 Series(0). TrackBar2 is the first and TrackBar1 the last row of the part,
''' which Series(1) shows; Button1 adds that part to Form1 as a new recession curve.
''' </summary>
Public Class SelectionTool

    ''' <summary>
    ''' A bar moved past the other one pushes it along, so start never passes end. Both are then
    ''' held to the data rows: Form1 sets the maxima to Rows.Count - 1, which is the new-row line,
    ''' so Rows.Count - 2 is the last data row. Series(1) is redrawn at x = i + 1 as Form1 draws it.
    ''' </summary>
    Private Sub TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar2.Scroll
        On Error Resume Next
        Dim i As Integer
        If TrackBar2.Value > TrackBar1.Value Then
            If sender Is TrackBar2 Then TrackBar1.Value = TrackBar2.Value Else TrackBar2.Value = TrackBar1.Value
        End If
        If TrackBar1.Value > DataGridView1.Rows.Count - 2 Then TrackBar1.Value = DataGridView1.Rows.Count - 2
        If TrackBar2.Value > DataGridView1.Rows.Count - 2 Then TrackBar2.Value = DataGridView1.Rows.Count - 2

        Chart2.Series(1).Points.Clear()
        For i = TrackBar2.Value To TrackBar1.Value
            Chart2.Series(1).Points.AddXY(i + 1, DataGridView1.Rows(i).Cells(1).Value)
        Next
    End Sub

    ''' <summary>
    ''' Adds the selected part as Select RC (Form1.Button3_Click) does: its first and last dates go
    ''' to a new row of Form1.DataGridView5, its values down a new column of Form1.DataGridView6
    ''' from row 0, adding rows where earlier curves are shorter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Dim i, Riadok, Koniec As Integer
        ' Form1 puts the end bar at row 3 even when that is the new-row line, so the end is held to
        ' the last data row here too. With no data rows nothing is selected.
        Koniec = Math.Min(TrackBar1.Value, DataGridView1.Rows.Count - 2)
        If Koniec < TrackBar2.Value Then MsgBox("No data are selected.", MsgBoxStyle.Exclamation) : Exit Sub
        If Form1.DataGridView6.Columns.Count >= 256 Then MsgBox("The maximal count of selected recession curves is 256.", MsgBoxStyle.Information) : Exit Sub

        With Form1
            .DataGridView5.Rows.Add()
            .DataGridView5.Rows(.DataGridView5.Rows.Count - 2).Cells(0).Value = DataGridView1.Rows(TrackBar2.Value).Cells(0).Value
            .DataGridView5.Rows(.DataGridView5.Rows.Count - 2).Cells(1).Value = DataGridView1.Rows(Koniec).Cells(0).Value
            .DataGridView6.Columns.Add("A", CStr(.DataGridView6.Columns.Count + 1))
            For i = TrackBar2.Value To Koniec
                If Riadok > .DataGridView6.Rows.Count - 2 Then .DataGridView6.Rows.Add()
                .DataGridView6.Rows(Riadok).Cells(.DataGridView6.Columns.Count - 1).Value = DataGridView1.Rows(i).Cells(1).Value
                Riadok = Riadok + 1
            Next
        End With

        MsgBox("Recession curve was selected.", MsgBoxStyle.Information)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
