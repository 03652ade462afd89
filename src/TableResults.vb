''' <summary>
''' Table that Form1's export menus (Single > Export Calculated Recessions..., MRC > Export Data)
''' fill and show. Save writes it to a text file.
''' </summary>
Public Class TableResults

    ''' <summary>
    ''' Writes the table as tab-separated text: a line of column headers, then one line per row,
    ''' leaving out the grid's new-row line. An existing file is replaced.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim streamw As System.IO.StreamWriter
        Dim i, k As Integer
        Dim line As String
        Dim sfd As New SaveFileDialog

        On Error Resume Next
        sfd.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        sfd.Title = "Save data"
        If sfd.ShowDialog() <> DialogResult.OK Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        streamw = System.IO.File.CreateText(sfd.FileName)
        line = DataGridView1.Columns(0).HeaderText
        For i = 1 To DataGridView1.Columns.Count - 1
            line = line & vbTab & DataGridView1.Columns(i).HeaderText
        Next
        streamw.WriteLine(line)

        For k = 0 To DataGridView1.Rows.Count - 2
            line = "" & DataGridView1.Rows(k).Cells(0).Value
            For i = 1 To DataGridView1.Columns.Count - 1
                line = line & vbTab & DataGridView1.Rows(k).Cells(i).Value
            Next
            streamw.WriteLine(line)
        Next
        streamw.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
