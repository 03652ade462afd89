' Copies the chosen solution into the main form, taking times from the DataGridView3 column picked
' in ListBox1 and values from DataGridView1 into Form1.DataGridView13, then plots those values on
' Form1.Chart4. Form1 flags and a menu item are then set so the main program treats the data as
' imported.
Partial Public Class GAGeneration
    Inherits System.Windows.Forms.Form

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Errors are skipped, except while the time values are read: there a missing selection or
        ' a time that is no number stops the import with a message.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        ' With no columns in DataGridView3, nothing is imported and only the cursor is reset.
        If DataGridView3.Columns.Count > 0 Then

            Dim i As Integer
            Dim j As Integer
            Dim xs As Decimal
            Dim ys As Decimal
            Dim p As Integer


            With Form1.DataGridView13
                .Columns.Clear()
                .Columns.Add("Time", "Time")
                For i = 0 To DataGridView1.Columns.Count - 1
                    .Columns.Add("N " & i + 1, "N " & i + 1)
                Next
                ' With no selection p is -1, so reading that column fails and jumps to
                ' ImportFailed.
                p = ListBox1.SelectedIndex
                On Error GoTo ImportFailed
                ' DataGridView1 sets the row count, so DataGridView3 needs at least as many rows,
                ' or the import stops at ImportFailed.
                For j = 0 To DataGridView1.Rows.Count - 1
                    .Rows.Add()
                    .Rows(j).Cells(0).Value = DataGridView3.Rows(j).Cells(p).Value * 1
                    For i = 0 To DataGridView1.Columns.Count - 1
                        .Rows(j).Cells(i + 1).Value = DataGridView1.Rows(j).Cells(i).Value
                    Next
                Next
                ' Errors after the copy, such as in the menu handler or the chart, are skipped
                ' again.
                On Error Resume Next
            End With

            ' Runs Form1's menu handler as a user click would, before the flags below are set.
            Form1.CumulativeAnalysesToolStripMenuItem.PerformClick()
            Form1.NacitanaEvolucna = True

            With Form1.Chart4
                .Series.Clear()
                .Series.Add("Evolution MRC")
                .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                .Series(0).Color = Color.Blue
                .Legends(0).Enabled = True
                For j = 0 To Form1.DataGridView13.Rows.Count - 1
                    xs = Form1.DataGridView13.Rows(j).Cells(0).Value
                    ' Each value lands at x = time + 1 + i. For example, time 3 with values 5, 7,
                    ' 0 gives points (4,5) and (5,7), and the 0 ends that row.
                    For i = 0 To Form1.DataGridView13.Columns.Count - 2
                        ys = Form1.DataGridView13.Rows(j).Cells(i + 1).Value
                        If ys <= 0 Then Exit For
                        If ys > 0 Then
                            .Series(0).Points.AddXY(xs + 1 + i, ys)
                        End If
                        ys = 0
                    Next
                Next
            End With

            Form1.NacitanaSkladana = True
            Form1.TypMRC = "Gen"
            MsgBox("The selected solution was imported to main program.", MsgBoxStyle.Information)

            Form1.CreatedByGeneticAlgorithmToolStripMenuItem.Enabled = True

        End If
        Me.Cursor = Cursors.Default
        Exit Sub
ImportFailed:
        Me.Cursor = Cursors.Default
        MsgBox("The solution was not imported: select a saved solution whose values are numbers.", MsgBoxStyle.Exclamation)
    End Sub

End Class
