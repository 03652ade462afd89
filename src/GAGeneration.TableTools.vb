' Event handlers for a form that cleans, sorts and plots a table of numeric rows in DataGridView1,
' where each row is a segment of values read left to right until the first blank or zero cell. The
' context-menu items rewrite that table in place: blanking zeros, clearing values under a
' threshold, dropping constant rows or non-decreasing steps, removing empty rows, and sorting rows
' by their first value through the scratch grid DataGridView4. Button18 stores the first column of
' DataGridView2 as a new column of DataGridView3 and a name in ListBox1, shifted so that its first
' row is zero. List index and column index stay paired, and selecting a list item plots the
' DataGridView1 rows on Chart6, offset by that column. Button25 swaps Chart1 for a histogram of
' all table values on Chart7, and the longer handlers run under On Error Resume Next, so a failing
' statement is skipped and the handler carries on.
Partial Public Class GAGeneration
    Inherits System.Windows.Forms.Form

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        Dim d, FirstValue As Object
        Dim z As Integer
        Dim run_number As Integer
        Dim Solution_Name As String

        ' The next run number is one more than the count of saved solutions; it feeds the default
        ' name and becomes the new DataGridView3 column.
        run_number = Me.ListBox1.Items.Count + 1

        ' InputBox returns an empty string both on Cancel and on a cleared entry, and either one
        ' leads to the error message below.
        Solution_Name = InputBox("Insert the solution name for saving.", , "Solution_" & run_number)

        If Solution_Name <> "" Then

            'normalization:

            If Me.DataGridView2.Rows.Item(0).Cells(0).Value < 0 Then
                ' Adding the magnitude of a negative first value brings row 0 to zero and shifts
                ' every other row by the same amount. Example: -3, 2, 5 becomes 0, 5, 8, and the
                ' step below then finds a first value of 0 and does nothing.
                d = Math.Abs(Me.DataGridView2.Rows.Item(0).Cells(0).Value)

                For z = 0 To Me.DataGridView2.Rows.Count - 1
                    Me.DataGridView2.Rows.Item(z).Cells(0).Value = Me.DataGridView2.Rows.Item(z).Cells(0).Value + d
                Next
            End If

            'normalizacia
            If Me.DataGridView2.Rows.Item(0).Cells(0).Value > 0 Then
                ' Reached only for a positive first value. Subtracting it makes row 0 the origin,
                ' so 4, 6 becomes 0, 2.
                FirstValue = Math.Abs(Me.DataGridView2.Rows.Item(0).Cells(0).Value)
                For z = 0 To Me.DataGridView2.Rows.Count - 1
                    Me.DataGridView2.Rows.Item(z).Cells(0).Value = Me.DataGridView2.Rows.Item(z).Cells(0).Value - FirstValue
                Next

            End If

            'rada
            Me.ListBox1.Items.Add(Solution_Name)

            ' Both the key and the header are the run number. The column is appended last, which
            ' is why the copy below writes to index Columns.Count - 1.
            Me.DataGridView3.Columns.Add(run_number, run_number)

            'add rows
            If Me.DataGridView3.Rows.Count - 1 < Me.DataGridView1.Rows.Count - 1 Then
                ' Runs DataGridView1.Rows.Count - DataGridView3.Rows.Count + 1 times. With 1 and 5
                ' rows it adds 5, leaving DataGridView3 at least as tall as DataGridView1 for the
                ' per-row offsets that the plot reads.
                For z = 0 To Me.DataGridView1.Rows.Count - Me.DataGridView3.Rows.Count
                    Me.DataGridView3.Rows.Add()
                Next
            End If

            For z = 0 To Me.DataGridView2.Rows.Count - 1
                ' Each row's shifted value becomes that row's x offset for this solution in
                ' ListBox1_SelectedIndexChanged.
                Me.DataGridView3.Rows.Item(z).Cells(Me.DataGridView3.Columns.Count - 1).Value = Me.DataGridView2.Rows.Item(z).Cells(0).Value
            Next

            ' When this changes the selection, ListBox1_SelectedIndexChanged runs and redraws
            ' Chart6 for the first saved solution.
            Me.ListBox1.SelectedIndex = 0


        Else
            MsgBox("Solution name error! The solution was not saved.", MsgBoxStyle.Exclamation)

        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' This button, like Button20, Button5 and Button3, only closes the form.
        Me.Close()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>


        Me.Cursor = Cursors.WaitCursor

        ' The same button toggles. While Chart1 shows, it builds the histogram and switches to
        ' Chart7; otherwise it switches back without recomputing.
        If Me.Chart1.Visible = True Then
            Dim max_value, min_value, scal, actual_scal As Decimal
            Dim j, x, z, new_count As Integer

            ' A count that is zero, negative or fails to convert leaves the binning out, yet
            ' Chart1 is still swapped for Chart7 below.
            Dim interval_count As Integer = InputBox("Insert the interval count.", , 10)

            If interval_count > 0 Then

                max_value = 0 : min_value = 1000000

                With Me.DataGridView1
                    For x = 0 To .Rows.Count - 1
                        For j = 0 To .Columns.Count - 1
                            If .Rows(x).Cells(j).Value > max_value Then max_value = .Rows(x).Cells(j).Value
                            If .Rows(x).Cells(j).Value < min_value Then min_value = .Rows(x).Cells(j).Value
                        Next
                    Next
                End With

                ' Bins are equal slices of the range. Example: min 2, max 12 and 10 intervals give
                ' a width of 1, so bin 3 counts values above 5 and up to 6 and is labelled "> 5".
                scal = (max_value - min_value) / interval_count

                Me.Chart7.Series.Item(0).Points.Clear()

                For j = 0 To interval_count - 1
                    new_count = 0
                    actual_scal = min_value + (scal * j)

                    For x = 0 To Me.DataGridView1.Rows.Count - 1
                        For z = 0 To Me.DataGridView1.Columns.Count - 1
                            ' Each bin is open at its lower edge and closed at its upper edge, so
                            ' a value lying on a shared edge is counted once, in the lower bin.
                            If Me.DataGridView1.Rows.Item(x).Cells(z).Value > actual_scal And Me.DataGridView1.Rows.Item(x).Cells(z).Value <= actual_scal + scal Then new_count = new_count + 1

                        Next
                    Next

                    ' Points are added in bin order, so point j is the one labelled on the next
                    ' line.
                    Me.Chart7.Series.Item(0).Points.AddY(new_count)
                    Me.Chart7.Series.Item(0).Points.Item(j).Label = "> " & Math.Round(actual_scal, 3)

                Next
            End If
            Me.Chart1.Visible = False
            Me.Chart7.Visible = True
        Else
            Me.Chart1.Visible = True
            Me.Chart7.Visible = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Opens the same table menu that a right click on DataGridView1 opens.
        Me.ContextMenuStrip3.Show(Me.Button24, Me.Button24.Left, Me.Button24.Top)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor
        Dim j, z As Integer

        With Me.DataGridView1

            For j = 0 To .Rows.Count - 1

                For z = 0 To .Columns.Count - 1

                    ' Blank cells are what the segment routines and the plot treat as the end of a
                    ' row. An empty cell is blank to all of them, where "" fails their number tests.
                    If .Rows.Item(j).Cells(z).Value = 0 Then .Rows.Item(j).Cells(z).Value = Nothing

                Next

            Next

        End With

        MsgBox("The process was finished.", MsgBoxStyle.Information)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SortDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortDataToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor
        Dim j, z As Integer

        ' DataGridView4 serves only as scratch space. It is rebuilt here with one column per
        ' DataGridView1 column and cleared again at the end.
        Me.DataGridView4.Columns.Clear()

        For j = 0 To Me.DataGridView1.Columns.Count - 1
            Me.DataGridView4.Columns.Add("N " & j + 1, "N " & j + 1)

        Next
        ' The row count matches DataGridView1, so values can be copied cell by cell by index in
        ' both directions.
        For j = 0 To Me.DataGridView1.Rows.Count - 1
            Me.DataGridView4.Rows.Add()
        Next

        For j = 0 To Me.DataGridView1.Columns.Count - 1

            For z = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView4.Rows.Item(z).Cells(j).Value = Me.DataGridView1.Rows.Item(z).Cells(j).Value

            Next

        Next

        ' With a programmatic sort mode, a header click does not reorder this column; only the
        ' Sort call below does.
        Me.DataGridView4.Columns(0).ValueType = GetType(Decimal)
        Me.DataGridView4.Columns.Item(0).SortMode = DataGridViewColumnSortMode.Programmatic

        ' Rows are sorted descending by the first column, empty rows after them, then copied back
        ' so DataGridView1 takes the same order. The comparer does so on Mono too, whose column sort
        ' puts empty cells first and takes numbers less than 1 apart as equal.
        Me.DataGridView4.Sort(Comparer(Of DataGridViewRow).Create(Function(a, b) If(IsNumeric(b.Cells(0).Value), CDbl(b.Cells(0).Value), Double.MinValue).CompareTo(
                              If(IsNumeric(a.Cells(0).Value), CDbl(a.Cells(0).Value), Double.MinValue))))

        ' Copying back in the same index order gives DataGridView1 the sorted order. Example:
        ' first values 3, blank, 7 come back as 7, 3, blank, and each row keeps its other cells.
        For j = 0 To Me.DataGridView1.Columns.Count - 1

            For z = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView1.Rows.Item(z).Cells(j).Value = Me.DataGridView4.Rows.Item(z).Cells(j).Value
            Next

        Next

        Me.DataGridView4.Columns.Clear()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ClearValueLowerThanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearValueLowerThanToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        Dim j, z, counter As Integer

        Dim threshold_value As Decimal

        ' Only a threshold above zero does anything. Zero, a negative value or Cancel leaves the
        ' table unchanged.
        threshold_value = InputBox("Insert threshold level value.", , 0)

        If threshold_value > 0 Then

            With Me.DataGridView1

                ' The test is strict: with a threshold of 5, a cell holding 3 is blanked and one
                ' holding 5 is kept.
                For j = 0 To .Rows.Count - 1
                    For z = 0 To .Columns.Count - 1

                        'RIADKOVY FILTER
                        If .Rows.Item(j).Cells(z).Value < threshold_value Then

                            'VSETKO POD PRAHOVOU HODNOTOU JE NAHRADENE PRAZDNYMI HODNOTAMI
                            .Rows.Item(j).Cells(z).Value = Nothing
                            counter = counter + 1

                        End If

                    Next

                Next

            End With

            MsgBox("The process was finished." & vbNewLine & counter & " point(s) was removed.", MsgBoxStyle.Information)

        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The menu opens at the click point, in coordinates relative to the grid.
            Me.ContextMenuStrip3.Show(Me.DataGridView1, e.X, e.Y)
        End If

    End Sub

    Private Sub ClearConstantSegmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearConstantSegmentsToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        Dim j, z, RemovedSegments As Integer
        Dim pomocna As Boolean

        With Me.DataGridView1
            For j = 0 To .Rows.Count - 1
                pomocna = True
                ' The loop starts at column 1 because each cell is compared with the one to its
                ' left.
                For z = 1 To .Columns.Count - 1

                    ' Multiplying by 1 makes the comparison numeric even when the cells hold text.
                    If .Rows.Item(j).Cells(z).Value * 1 <> .Rows.Item(j).Cells(z - 1).Value * 1 Then pomocna = False

                    ' A blank next cell ends the row, so only the values up to there decide.
                    ' Example: 4, 4, 4 then a blank stays equal and the row is removed, while 4, 5
                    ' clears the flag and the row is kept.
                    If .Rows.Item(j).Cells(z + 1).Value = "" Then
                        Exit For
                    End If
                Next
                ' The empty row for new entries cannot be removed, so it is left out.
                If pomocna = True AndAlso Not .Rows(j).IsNewRow Then

                    .Rows.RemoveAt(j)
                    ' Stepping back one makes the row that moved up into index j the next one
                    ' checked.
                    j = j - 1
                    RemovedSegments = RemovedSegments + 1

                End If
            Next

        End With

        Me.Cursor = Cursors.Default
        MsgBox("The process was finished." & vbNewLine & "(" & RemovedSegments & " segment(s) was removed.)", MsgBoxStyle.Information)
    End Sub

    Private Sub ClearConstantValuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearConstantValuesToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor
        Dim s As String
        Dim j, z, w, k, RemovedSegments, RepairedPoints As Integer

        Dim pomocna As Boolean

        With Me.DataGridView1

            'remove constant rows:

            For j = 0 To .Rows.Count - 1
                ' This first pass matches ClearConstantSegments: rows whose values are all equal
                ' are removed before any single values are dropped.
                pomocna = True

                For z = 1 To .Columns.Count - 1

                    If .Rows.Item(j).Cells(z).Value * 1 <> .Rows.Item(j).Cells(z - 1).Value * 1 Then pomocna = False

                    If .Rows.Item(j).Cells(z + 1).Value = "" Then
                        Exit For
                    End If
                Next
                If pomocna = True AndAlso Not .Rows(j).IsNewRow Then

                    .Rows.RemoveAt(j)
                    j = j - 1
                    RemovedSegments = RemovedSegments + 1

                End If
            Next

            ' The whole row pass repeats once per column. After a shift, w moves on, so the value
            ' pulled into position w is not compared again until the next pass; z itself is not
            ' used inside.
            For z = 0 To .Columns.Count - 1
                For j = 0 To .Rows.Count - 1
                    pomocna = True

                    For w = 1 To .Columns.Count - 1

                        ' Assigning the cell to a String turns an empty cell into an empty string,
                        ' so blank cells are skipped.
                        s = .Rows.Item(j).Cells(w).Value

                        If s <> "" Then


                            ' A value greater than or equal to the one on its left is dropped by
                            ' shifting the rest of the row one cell left and blanking the last
                            ' cell, which leaves each row strictly decreasing. Example: 9, 10, 7,
                            ' 7, 5 ends as 9, 7, 5 followed by blanks, with 2 points repaired.
                            If s * 1 > .Rows.Item(j).Cells(w - 1).Value * 1 Or s * 1 = .Rows.Item(j).Cells(w - 1).Value * 1 Then
                                pomocna = False
                                For k = w To .Columns.Count - 2
                                    .Rows.Item(j).Cells(k).Value = .Rows.Item(j).Cells(k + 1).Value
                                Next
                                .Rows.Item(j).Cells(.Columns.Count - 1).Value = Nothing
                                ' RepairedPoints counts dropped values, and RemovedSegments counts
                                ' removed rows.
                                RepairedPoints = RepairedPoints + 1

                            End If
                        End If
                    Next

                Next

            Next
        End With

        Me.Cursor = Cursors.Default
        MsgBox("The process was finished." & vbNewLine & "(" & RepairedPoints & " point(s) was repaired and " & RemovedSegments & " segment(s) was removed.)", MsgBoxStyle.Information)

    End Sub

    Private Sub ClearEmptyRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEmptyRowsToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        Dim j, z, pomocna2 As Integer
        Dim pomocna As Boolean

        With Me.DataGridView1

            For j = 0 To .Rows.Count - 1
                pomocna = True

                ' Column 0 is not checked, so a row counts as empty when every cell after the
                ' first is blank, whatever its first cell holds.
                For z = 1 To .Columns.Count - 1

                    If .Rows.Item(j).Cells(z).Value <> "" Then pomocna = False

                Next
                ' The new-entry row is kept, and j steps back so that the row moving up into index
                ' j is checked too.
                If pomocna = True AndAlso Not .Rows(j).IsNewRow Then

                    .Rows.RemoveAt(j)
                    j = j - 1
                    pomocna2 = pomocna2 + 1

                End If
            Next

        End With

        Me.Cursor = Cursors.Default
        MsgBox("The process was finished." & vbNewLine & "(" & pomocna2 & " empty row(s) was removed.)", MsgBoxStyle.Information)
    End Sub

    Private Sub SegmentsCountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SegmentsCountToolStripMenuItem.Click
        ' One is subtracted to leave out the empty row for new entries.
        MsgBox("In the table is " & Me.DataGridView1.Rows.Count - 1 & " selected segment(s)", MsgBoxStyle.Information)
    End Sub

    Private Sub Chart7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart7.Click
        ' A click on the histogram returns to Chart1, like a second press of Button25.
        Me.Chart7.Visible = False
        Me.Chart1.Visible = True
    End Sub

    Private Sub ResizeColumnsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeColumnsToolStripMenuItem.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        ' Header height then follows the header text, and every column is sized to its content.
        Me.DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.AutoResizeColumns()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.Cursor = Cursors.WaitCursor

        If Me.ListBox1.Items.Count > 0 Then
            ' The selected index picks the DataGridView3 column of the same solution, because
            ' Button18 and Button21 add and remove list items and columns together.
            Dim SolutionIndex As Integer = Me.ListBox1.SelectedIndex
            Dim w, j As Integer
            Dim l As Decimal

            Me.TextBox8.Text = SolutionIndex

            With Me.Chart6.Series.Item(0).Points
                .Clear()

                For j = 0 To Me.DataGridView1.Rows.Count - 1
                    For w = 0 To Me.DataGridView1.Columns.Count - 1

                        ' Converting to Decimal makes a blank cell read as 0, and the test below
                        ' then ends the row.
                        l = Me.DataGridView1.Rows.Item(j).Cells(w).Value

                        If l = 0 Then
                            Exit For
                        ElseIf Me.DataGridView1.Rows.Item(j).Cells(w).Value > 0 Or Me.DataGridView1.Rows.Item(j).Cells(w).Value <> "" Then
                            ' Each point's x is the row's offset in the selected solution column
                            ' plus the cell position w, and its y is the cell value; rows with no
                            ' offset are not drawn. Example: offset 3 with values 10, 12, 0 gives
                            ' the points (3, 10) and (4, 12).
                            If Me.DataGridView3.Rows.Item(j).Cells(SolutionIndex).Value <> "" Then .AddXY(Me.DataGridView3.Rows.Item(j).Cells(SolutionIndex).Value + (w), Me.DataGridView1.Rows.Item(j).Cells(w).Value)
                        End If

                        ' Resetting l means that a cell failing to convert on the next step leaves
                        ' l at 0, which also ends the row.
                        l = Nothing

                    Next

                Next
            End With

        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        If Me.ListBox1.Items.Count > 0 Then
            Dim s As String = MsgBox("Can you really remove selected solution?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If s = MsgBoxResult.Yes Then
                Dim index As Integer = Me.ListBox1.SelectedIndex
                ' Column and list item are removed at the same index, so the remaining items keep
                ' matching their columns.
                Me.DataGridView3.Columns.RemoveAt(index)
                Me.ListBox1.Items.RemoveAt(index)
                Me.ListBox1.Refresh()
                ' The plot of the removed solution is cleared rather than redrawn for another one.
                Me.Chart6.Series.Item(0).Points.Clear()

            End If

        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.ToolStripMenuItem2.Checked = True
        ' Items 2 and 3 work as a linear/log pair for the Y axis of Chart6, and the check mark
        ' shows the active scale.
        Me.ToolStripMenuItem3.Checked = False
        Me.Chart6.ChartAreas.Item(0).AxisY.IsLogarithmic = False
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Me.ToolStripMenuItem2.Checked = False
        Me.ToolStripMenuItem3.Checked = True
        Me.Chart6.ChartAreas.Item(0).AxisY.IsLogarithmic = True
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        '<EhHeader>
        On Error Resume Next
        '</EhHeader>

        Dim s As System.Windows.Forms.SaveFileDialog
        Dim imgSuf As String

        s = New System.Windows.Forms.SaveFileDialog
        s.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat (*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File Format (*.tiff)|*.tiff"
        s.CheckPathExists = True
        s.Title = "Save Graph"
        s.FileName = ""

        s.ShowDialog()

        ' Cancel leaves the file name empty, so the block below does nothing.
        imgSuf = System.IO.Path.GetExtension(s.FileName)

        If s.FileName <> "" Then
            Me.Cursor = Cursors.WaitCursor
            ' The image format is chosen from the exact extension, so a name ending in .jpg
            ' matches no case and nothing is written.
            Select Case imgSuf.ToString
                Case ".bmp"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                Case ".emf"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Emf)
                Case ".gif"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Gif)
                Case ".jpeg"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                Case ".png"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                Case ".tiff"
                    Me.Chart3.SaveImage(s.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Tiff)

            End Select
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
