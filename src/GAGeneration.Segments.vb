' Fills DataGridView1 with parts taken from the value columns of Form1.DataGridView6, either split
' automatically into rows of one typed length or picked by hand between two track bars over a
' chart of one chosen column. Load fills ComboBox1 with column numbers, and later handlers read
' ComboBox1.Text back as a column index, so it must hold a selection before the manual path works.
' Selecting a row of DataGridView1 plots it on Chart1, and a parameter panel plots one of two
' decay curves on Chart5 from text boxes. The remaining handlers move between tabs, switch which
' chart is shown, set logarithmic axes, save a chart image and request cancellation of
' BackgroundWorker1.
Partial Public Class GAGeneration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds DataGridView1 and splits each column of Form1.DataGridView6 into rows of equal
    ''' length. Each column is read from the top down to its first value that is not positive, and
    ''' anything below that value is ignored.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Lengths under 2 are rejected before any column or row is touched, so the table keeps its
        ' earlier contents.
        If CDbl(TextBox1.Text) < 2 Then
            MsgBox("The minimal lenght of recession parts is 2", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Return
        End If
        Dim i As Integer
        Dim g As Integer
        Dim h As Integer
        ' LastColumn is the last column index, one less than the segment length typed in TextBox1.
        Dim LastColumn As Integer = CDbl(TextBox1.Text) - 1
        ' Clearing the columns also drops every row, so each run replaces all parts made before.
        DataGridView1.Columns.Clear()
        Dim n As Integer
        For i = 0 To LastColumn
            Me.DataGridView1.Columns.Add("N " & CStr(i + 1), "N " & CStr(i + 1))
        Next
        ' n is the row being filled and h the next cell in it; h starts at 0 as an Integer
        ' default, so the first column does not add a row.
        n = 0
        Me.DataGridView1.Rows.Add()
        With Form1.DataGridView6
            For g = 0 To .Columns.Count - 1
                ' Each column starts at cell 0 of a row of its own: a part left unfinished by the
                ' previous column keeps its row, and the next row is added for this column.
                If h > 0 Then
                    n = n + 1
                    Me.DataGridView1.Rows.Add()
                End If
                h = 0
                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(g).Value > 0 Then
                        ' The product with 1 stores a numeric result in the cell, not the source
                        ' cell's object.
                        Me.DataGridView1.Rows(n).Cells(h).Value = (.Rows(i).Cells(g).Value * 1)
                        h = h + 1
                        ' A row is full after LastColumn + 1 values, and the next values go into a
                        ' freshly added row. Example: length 3 and 7 positive values give rows of 3
                        ' and 3, and a third row holding 1 value.
                        If h = LastColumn + 1 Then
                            n = n + 1
                            Me.DataGridView1.Rows.Add()
                            h = 0
                        End If
                    Else
                        ' A zero, negative or empty cell ends this column: values 4, 3, 0, 5 give
                        ' only 4 and 3.
                        Exit For
                    End If
                Next
            Next
        End With
        ' When a column ends exactly on a full row, the row added for the next values stays empty.
        MsgBox("The process was completed.")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' RadioButton1 enables the automatic split controls and disables the manual selection ones,
    ''' and RadioButton2 does the reverse, so only one way of filling DataGridView1 is usable at a
    ''' time.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Label4.Enabled = True
            TextBox1.Enabled = True
            Button4.Enabled = True
            Label3.Enabled = False
            ComboBox1.Enabled = False
            Button1.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
            Label5.Enabled = False
            Label6.Enabled = False
            TrackBar1.Enabled = False
            TrackBar2.Enabled = False
            Chart2.Enabled = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Label4.Enabled = False
            TextBox1.Enabled = False
            Button4.Enabled = False
            Label3.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
            Label1.Enabled = True
            Label2.Enabled = True
            Label5.Enabled = True
            Label6.Enabled = True
            TrackBar1.Enabled = True
            TrackBar2.Enabled = True
            Chart2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Plots the chosen column on Chart2 as points (row number, value) up to its first non-positive
    ''' value, then fits both track bars to that point count and redraws the overlay.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' ComboBox1 items are the numbers from 1 up, added on Load, so g - 1 is a zero-based
        ' column index.
        Dim g As Integer = ComboBox1.Text
        Dim i As Integer
        Chart2.Series(0).Points.Clear()
        With Form1.DataGridView6
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(g - 1).Value > 0 Then
                    Chart2.Series(0).Points.AddXY((i + 1), (.Rows(i).Cells(g - 1).Value))
                Else
                    Exit For
                End If
            Next
        End With
        ' Both bars run from 1 to Count - 1; with 10 plotted points the range is 1 to 9, and a bar
        ' at v refers to the point at x = v, which is row v - 1.
        TrackBar1.SetRange(1, Chart2.Series(0).Points.Count - 1)
        TrackBar2.SetRange(1, Chart2.Series(0).Points.Count - 1)
        Label5.Text = TrackBar1.Value
        Label6.Text = TrackBar2.Value
        VykresliSegment()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Appends the values between the two bars, both ends included, of the column chosen in
    ''' ComboBox1 as a new row of DataGridView1, widening the table first when it has too few
    ''' columns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim k As Integer
        Dim i As Integer
        Dim g As Integer
        Dim h As Integer
        ' h is the part length minus one; the scroll handlers keep TrackBar2 at least one step
        ' above TrackBar1, so after scrolling h is at least 1.
        h = TrackBar2.Value - TrackBar1.Value
        If Me.DataGridView1.Columns.Count <= h Then
            ' Adds h - Count + 1 columns, so the h + 1 values fit. Example: 3 columns, bars at 2
            ' and 7, give h = 5, so 3 columns are added and the 6 values from rows 1 to 6 fit.
            For i = 0 To h - Me.DataGridView1.Columns.Count
                ' The header number is taken from the current count on each pass, so the new
                ' columns continue the "N 1", "N 2" sequence.
                Me.DataGridView1.Columns.Add("N " & CStr(Me.DataGridView1.Columns.Count + 1), "N " & CStr(Me.DataGridView1.Columns.Count + 1))
            Next
        End If
        ' Each click appends one new row for the segment marked by the two bars, once the table
        ' has its columns. The row goes before the empty row for new entries.
        Dim r As Integer = Me.DataGridView1.Rows.Add()
        g = ComboBox1.Text
        Dim s As Integer = TrackBar1.Value - 1
        For i = s To (TrackBar2.Value - 1)
            ' Copies rows TrackBar1-1 through TrackBar2-1 of the chosen column, i.e. h+1 values,
            ' into the added row; k starts at 0.
            Me.DataGridView1.Rows(r).Cells(k).Value = Form1.DataGridView6.Rows(i).Cells(g - 1).Value
            k = k + 1
        Next
        ' The copied cells are a snapshot; later bar moves only redraw the overlay and leave the
        ' row unchanged.
        VykresliSegment()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the numbers 1 to N, one for each column of Form1.DataGridView6, when the form loads.
    ''' </summary>
    Private Sub GAGeneration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ComboBox1.Items.Clear()
        With ComboBox1
            For i = 0 To Form1.DataGridView6.Columns.Count - 1
                .Items.Add(i + 1)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Keeps TrackBar2 at least one step to the right of TrackBar1: moving TrackBar1 to 5 while
    ''' TrackBar2 is at 4 pushes TrackBar2 to 6.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        On Error Resume Next
        If TrackBar2.Value - TrackBar1.Value < 1 Then
            TrackBar2.Value = TrackBar1.Value + 1
            Label6.Text = TrackBar2.Value
            Label5.Text = TrackBar1.Value
        End If
        Label5.Text = TrackBar1.Value
        VykresliSegment()
    End Sub

    ''' <summary>
    ''' Keeps TrackBar1 at least one step to the left: moving TrackBar2 to 3 while TrackBar1 is at 3
    ''' pulls TrackBar1 down to 2.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        On Error Resume Next
        If TrackBar2.Value - TrackBar1.Value < 1 Then
            TrackBar1.Value = TrackBar2.Value - 1
            Label5.Text = TrackBar1.Value
            Label6.Text = TrackBar2.Value
        End If
        Label6.Text = TrackBar2.Value
        VykresliSegment()
    End Sub

    ''' <summary>
    ''' Draws the part between the bars as a thick red line over Chart2. The x values are the bar
    ''' positions k to l and the y values come from rows k - 1 to l - 1 of the chosen column, so the
    ''' line lies on the points the first series plots at row number plus one. When k is not below l
    ''' nothing is redrawn, and the previous line stays.
    ''' </summary>
    Private Sub VykresliSegment()
        On Error Resume Next
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Me.Cursor = Cursors.WaitCursor
        k = TrackBar1.Value
        l = TrackBar2.Value
        With Chart2
            If k < l Then
                ' The second series is created on the first call and reused after that; later
                ' calls only clear its points.
                If Chart2.Series.Count < 2 Then
                    Chart2.Series.Add("2")
                    Chart2.Series(1).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                    Chart2.Series(1).Color = Color.Red
                End If
                Chart2.Series(1).BorderWidth = 3
                Chart2.Series(1).Points.Clear()
                j = ComboBox1.Text - 1
                For i = k To l
                    Chart2.Series(1).Points.AddXY(i, (Form1.DataGridView6.Rows(i - 1).Cells(j).Value))
                Next
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        TabControl1.SelectedIndex = 1
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Plots the edited row of DataGridView1 on Chart1 as points (cell number, value), stopping at
    ''' the first zero or empty cell, and shows Chart1 in place of Chart7.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim j As Decimal
        Chart1.Series(0).Points.Clear()
        For i = 0 To (DataGridView1.Columns.Count - 1)
            j = (DataGridView1.Rows(e.RowIndex).Cells(i).Value)
            If j = 0 Then Exit For
            Chart1.Series(0).Points.AddXY((i + 1), j)
            ' Resetting j makes a cell whose conversion fails leave 0 behind, which ends the loop
            ' instead of plotting the previous value again.
            j = 0
        Next
        If Chart7.Visible = True Then
            Chart7.Visible = False
            Chart1.Visible = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Does the same plotting as the edit handler, but when the user moves to a row, so Chart1
    ''' follows the current row.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim j As Decimal
        Chart1.Series(0).Points.Clear()
        For i = 0 To (DataGridView1.Columns.Count - 1)
            j = (DataGridView1.Rows(e.RowIndex).Cells(i).Value)
            If j = 0 Then Exit For
            Chart1.Series(0).Points.AddXY((i + 1), j)
            j = 0
        Next
        If Chart7.Visible = True Then
            Chart7.Visible = False
            Chart1.Visible = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' After confirmation, clears the columns, which also removes every row, and empties Chart1.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MsgBox("Can you really clear table of selected recession parts?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
            Me.DataGridView1.Columns.Clear()
            Chart1.Series(0).Points.Clear()
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' An empty table has no current row, or only the empty row for new entries, which stays.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        Me.DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

    ''' <summary>
    ''' CancelAsync only sets the worker's CancellationPending flag; the work stops when the
    ''' worker's own code reads that flag.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If MsgBox("Can you really cancel the evolution?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = vbYes Then BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' RadioButton3 and RadioButton4 pick which of Chart3 and Chart4 is visible, and Button16 and
    ''' the save command read the same choice.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Chart3.Visible = True
            Chart4.Visible = False
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            Chart3.Visible = False
            Chart4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Draws the curve on Chart5 before the panel appears, so the panel opens with current values.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        VykresliParameter()
        ' The parameter panel replaces Chart3 and Chart4 while it is shown. Button16 shows again
        ' the one that RadioButton3 and RadioButton4 select.
        GroupBox3.Visible = True
        Chart3.Visible = False
        Chart4.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hides the panel and checks CheckBox3, whose handler enables Button15 when the check state
    ''' changes.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        GroupBox3.Visible = False
        Chart3.Visible = RadioButton3.Checked
        Chart4.Visible = RadioButton4.Checked
        CheckBox3.Checked = True
    End Sub

    ''' <summary>
    ''' Redrawing on focus and on Enter keeps Chart5 in step with the values in TextBox4 and
    ''' TextBox7.
    ''' </summary>
    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        VykresliParameter()
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4.KeyPress
        On Error Resume Next
        ' vbCr is the character the Enter key produces.
        If e.KeyChar = vbCr Then
            VykresliParameter()
        End If
    End Sub

    Private Sub TextBox7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.GotFocus
        VykresliParameter()
    End Sub

    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox7.KeyPress
        On Error Resume Next
        If e.KeyChar = vbCr Then
            VykresliParameter()
        End If
    End Sub

    ''' <summary>
    ''' Plots points for i from 0 to the value in TextBox2: TextBox4 / (1 + TextBox7 * i) when
    ''' RadioButton5 is checked, otherwise TextBox4 * Exp(-TextBox7 * i). With TextBox4 = 10,
    ''' TextBox7 = 1 and TextBox2 = 2, the first formula gives 10, 5 and 3.33 and the second gives
    ''' 10, 3.68 and 1.35.
    ''' </summary>
    Public Sub VykresliParameter()
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Chart5.Series(0).Points.Clear()
        If RadioButton5.Checked = True Then
            For i = 0 To CDbl(TextBox2.Text)
                Chart5.Series(0).Points.AddXY(i, (CDbl(TextBox4.Text) / (1 + (CDbl(TextBox7.Text) * i))))
            Next
        Else
            For i = 0 To CDbl(TextBox2.Text)
                Chart5.Series(0).Points.AddXY(i, (CDbl(TextBox4.Text) * Math.Exp(-CDbl(TextBox7.Text) * i)))
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Button15 can open the parameter panel only while CheckBox3 is checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            Button15.Enabled = True
        Else
            Button15.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching between RadioButton5 and RadioButton6 raises both handlers, and each one redraws
    ''' Chart5.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        VykresliParameter()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        VykresliParameter()
    End Sub

    ''' <summary>
    ''' A right click on Chart3 or Chart4 shows ContextMenuStrip1 with its third item visible; a
    ''' right click on Chart5 leaves that item as it was last set.
    ''' </summary>
    Private Sub Chart4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart4.MouseClick
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items(2).Visible = True
            ContextMenuStrip1.Show(Chart4, e.Location)
        End If
    End Sub

    Private Sub Chart3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart3.MouseClick
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items(2).Visible = True
            ContextMenuStrip1.Show(Chart3, e.Location)
        End If
    End Sub

    Private Sub Chart5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart5.MouseClick
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Show(Chart5, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' The axis choice applies to Chart3, Chart4 and Chart5 together, and the two menu checks are
    ''' set so that only one is on.
    ''' </summary>
    Private Sub LinearAxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearAxisToolStripMenuItem.Click
        On Error Resume Next
        Me.LinearAxisToolStripMenuItem.Checked = True
        Me.ExponentialAxisToolStripMenuItem.Checked = False
        Me.Chart3.ChartAreas(0).AxisY.IsLogarithmic = False
        Me.Chart4.ChartAreas(0).AxisY.IsLogarithmic = False
        Me.Chart5.ChartAreas(0).AxisY.IsLogarithmic = False
    End Sub

    ''' <summary>
    ''' Switches the Y axes of all three charts to a logarithmic scale at once.
    ''' </summary>
    Private Sub ExponentialAxisToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExponentialAxisToolStripMenuItem.Click
        On Error Resume Next
        Me.LinearAxisToolStripMenuItem.Checked = False
        Me.ExponentialAxisToolStripMenuItem.Checked = True
        Me.Chart3.ChartAreas(0).AxisY.IsLogarithmic = True
        Me.Chart4.ChartAreas(0).AxisY.IsLogarithmic = True
        Me.Chart5.ChartAreas(0).AxisY.IsLogarithmic = True
    End Sub

    ''' <summary>
    ''' Saves Chart3 if RadioButton3 is checked, otherwise Chart4, in the image format chosen by the
    ''' file extension. The saved chart depends only on that radio button, not on which chart opened
    ''' the menu.
    ''' </summary>
    Private Sub SaveChartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveChartToolStripMenuItem.Click
        On Error Resume Next
        Dim Format As String
        Dim DBox As New SaveFileDialog()
        DBox.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|" + _
        "Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat " + _
        "(*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File " + _
        "Format (*.tiff)|*.tiff"
        DBox.CheckPathExists = True
        DBox.Title = "Save Graph"
        DBox.FileName = ""
        DBox.ShowDialog()
        ' An extension outside the six cases, such as .jpg, matches no Case, and no file is
        ' written.
        Format = System.IO.Path.GetExtension(DBox.FileName)
        ' Cancelling the dialog leaves FileName empty, so the method returns before the cursor
        ' changes.
        If DBox.FileName = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If RadioButton3.Checked = True Then
            Select Case Format.ToString
                Case ".bmp"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                Case ".emf"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Emf)
                Case ".gif"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Gif)
                Case ".jpeg"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                Case ".png"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                Case ".tiff"
                    Chart3.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Tiff)
            End Select
        Else
            Select Case Format.ToString
                Case ".bmp"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                Case ".emf"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Emf)
                Case ".gif"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Gif)
                Case ".jpeg"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                Case ".png"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                Case ".tiff"
                    Chart4.SaveImage(DBox.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Tiff)
            End Select
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prepares the next step: it gives DataGridView2 one empty row for each row of DataGridView1,
    ''' offers to clear DataGridView3, disables Button18, runs the sort menu item's handler and
    ''' moves to the next tab.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer
        Dim j As String
        DataGridView2.Rows.Clear()
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView2.Rows.Add()
        Next
        If DataGridView3.Rows.Count > 0 Then
            j = MsgBox("Can you really remove exist solutions?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            ' Answering No keeps the existing columns and solutions of DataGridView3.
            If j = vbYes Then
                DataGridView3.Columns.Clear()
            End If
        End If
        Button18.Enabled = False
        ' PerformClick runs the sort item's click handler as if the user had clicked it, before
        ' the tab changes.
        SortDataToolStripMenuItem.PerformClick()
        TabControl1.SelectedIndex = TabControl1.SelectedIndex + 1
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Button9, Button12 and Button19 each step back one tab and Button14 steps forward one,
    ''' counted from the current tab.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectedIndex = TabControl1.SelectedIndex - 1
    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        TabControl1.SelectedIndex = TabControl1.SelectedIndex - 1
    End Sub

    Private Sub Button19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click
        TabControl1.SelectedIndex = TabControl1.SelectedIndex - 1
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        TabControl1.SelectedIndex = TabControl1.SelectedIndex + 1
    End Sub

End Class
