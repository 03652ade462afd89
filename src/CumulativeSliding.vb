''' <summary>
''' Lets the user slide recession curves sideways against each other and build a master recession
''' curve from the ones kept. On load, each column of Form1.DataGridView6 is copied into a column of
''' DataGridView2. DataGridView1 gets one row per curve (number, shift, use flag), and Chart4 gets
''' one line series per curve. The step buttons, row entry, shift button and scrollbar all act on
''' the curve named in Label2: they redraw it at its shift from DataGridView1 column 1 and mark it
''' red. Button6 writes the kept curves, shifted, into Form1.DataGridView11 and redraws
''' Form1.Chart4.
''' </summary>
Public Class CumulativeSliding

    Private Sub CumulativeSliding_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any statement that raises an error is skipped and the handler carries on with the next
        ' one, so a failed cell read leaves that step undone instead of stopping the load.
        On Error Resume Next
        Dim a, i, pom As Integer

        Me.Cursor = Cursors.WaitCursor
        DataGridView2.Columns.Clear()

        With DataGridView1
            .Rows.Clear()
            ' Each source column gives one DataGridView1 row and one DataGridView2 column. A
            ' curve's shift starts at 0 and its use flag at True, so every curve is drawn and kept
            ' until the user changes it.
            For i = 0 To Form1.DataGridView6.Columns.Count - 1
                ' Every column gets the name "A" and its 0-based index as header text, so the rest
                ' of the form reaches columns only by index.
                DataGridView2.Columns.Add("A", i)
                .Rows.Add()
                .Rows.Item(i).Cells(0).Value = i + 1
                .Rows.Item(i).Cells(1).Value = 0
                .Rows.Item(i).Cells(2).Value = True
            Next
        End With
        With DataGridView2.Rows
            ' Adds one row fewer than the source's row count; with 10 source rows, a runs 0 to 8
            ' and nine rows are added.
            For a = 0 To Form1.DataGridView6.Rows.Count - 2
                .Add()
            Next
        End With
        With Form1.DataGridView6
            For i = 0 To .Columns.Count - 1
                ' A curve is copied only up to its first zero, negative or empty cell. Exit For
                ' leaves only the row loop, so the next column is still copied; for a column 5, 3,
                ' 0, 4 only 5 and 3 arrive.
                For a = 0 To .Rows.Count - 1
                    If .Rows(a).Cells(i).Value > 0 And .Rows(a).Cells(i).Value <> "" Then
                        DataGridView2.Rows(a).Cells(i).Value = .Rows(a).Cells(i).Value
                    Else
                        Exit For
                    End If
                Next
            Next
        End With

        ' Label2 holds the 1-based number of the current curve, which the handlers that step, shift
        ' or redraw the current curve read. Series i, row i of DataGridView1 and column i of
        ' DataGridView2 all belong to curve i + 1.
        Label2.Text = 1
        ' Builds one blue line series per DataGridView1 row. Series are renamed "RC n" so the
        ' tooltip shows the curve number next to X and Y.
        With Chart4
            .Series.Clear()
            For pom = 1 To DataGridView1.Rows.Count
                .Series.Add(pom)
                .Series.Item(pom - 1).Color = Color.Blue
                .Series.Item(pom - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series.Item(pom - 1).Name = "RC " & pom
                .Series.Item(pom - 1).ToolTip = "ID:  #SERIESNAME\nX:   #VALX\nY:   #VAL"
            Next
        End With
        ' Plots each curve at x = row + 1 without any shift, since all shifts are still 0, using
        ' the same stop-at-first-gap rule as the copy above.
        With DataGridView2
            For i = 0 To .Columns.Count - 1
                For a = 0 To .Rows.Count - 1
                    If .Rows(a).Cells(i).Value > 0 And .Rows(a).Cells(i).Value <> "" Then
                        Chart4.Series.Item(i).Points.AddXY(a + 1, .Rows(a).Cells(i).Value)
                    Else
                        Exit For
                    End If
                Next
            Next
        End With
        ' Series 0 is drawn red and thicker to match Label2 = 1, the highlight the other handlers
        ' move from curve to curve.
        Chart4.Series.Item(0).Color = Color.Red
        Chart4.Series.Item(0).BorderWidth = 2
        Chart4.Series.Item(0).ChartType = DataVisualization.Charting.SeriesChartType.Line

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Steps to the previous curve, doing nothing when curve 1 is already current.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Dim a, b As Integer
        If CDbl(Label2.Text) > 1 Then
            Me.Cursor = Cursors.WaitCursor
            ' Keeps the old curve number so its series can be reset to thin blue after Label2
            ' changes.
            a = CDbl(Label2.Text)
            Label2.Text = CDbl(Label2.Text) - 1
            With DataGridView1
                .FirstDisplayedScrollingRowIndex = CDbl(Label2.Text) - 1
                For b = 0 To .Rows.Count
                    .Rows.Item(b).Selected = False
                Next
                .Rows.Item(CDbl(Label2.Text) - 1).Selected = True
            End With
            Chart4.Series.Item(a - 1).Color = Color.Blue
            Chart4.Series.Item(a - 1).BorderWidth = 1
            b = CDbl(Label2.Text) - 1
            Chart4.Series.Item(b).Color = Color.Red
            Chart4.Series.Item(b).BorderWidth = 2
            ' The scrollbar takes the new curve's shift. For example, Label2 3 becomes 2, series 2
            ' goes blue, series 1 goes red, and the scrollbar shows row 1's shift.
            HScrollBar1.Value = DataGridView1.Rows(b).Cells(1).Value
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Steps to the next curve, doing nothing when the last DataGridView1 row is already current;
    ''' otherwise it mirrors Button1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        Dim a, b As Integer
        If CDbl(Label2.Text) < DataGridView1.Rows.Count Then
            Me.Cursor = Cursors.WaitCursor
            a = CDbl(Label2.Text)
            Label2.Text = CDbl(Label2.Text) + 1
            With DataGridView1
                .FirstDisplayedScrollingRowIndex = CDbl(Label2.Text) - 1
                For b = 0 To .Rows.Count
                    .Rows.Item(b).Selected = False
                Next
                .Rows.Item(CDbl(Label2.Text) - 1).Selected = True
            End With
            Chart4.Series.Item(a - 1).Color = Color.Blue
            Chart4.Series.Item(a - 1).BorderWidth = 1
            b = CDbl(Label2.Text) - 1
            Chart4.Series.Item(b).Color = Color.Red
            Chart4.Series.Item(b).BorderWidth = 2
            HScrollBar1.Value = DataGridView1.Rows(b).Cells(1).Value
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the master curve only after the user confirms with Yes, replacing whatever
    ''' Form1.DataGridView11 held.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Dim RadaPrvok As Integer
        Dim UseCurve As Boolean = False
        Dim i As Integer
        Dim a As Integer
        Dim answer As String
        answer = MsgBox("Can you use manually created master recession curve?", MsgBoxStyle.YesNo)
        If answer = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Form1.NacitanaSkladana = True
            With Form1.DataGridView11
                .Columns.Clear()
            End With
            With DataGridView2
                RadaPrvok = 0
                ' Only curves whose use flag in column 2 is True get a column, so output columns
                ' hold just the kept curves, in order, headed by their curve numbers.
                For i = 0 To DataGridView1.Rows.Count - 1
                    UseCurve = DataGridView1.Rows(i).Cells(2).Value
                    If UseCurve = True Then
                        Form1.DataGridView11.Columns.Add(i + 1, i + 1)
                        ' Multiplying by 1 turns the shift cell into a number before it is used as
                        ' a row offset.
                        RadaPrvok = DataGridView1.Rows(i).Cells(1).Value * 1
                        ' Copies every row of the curve, empty cells included, into output row a +
                        ' shift. With shift 3, the curve's first value lands in row 3 and rows 0
                        ' to 2 of that column stay empty.
                        For a = 0 To .Rows.Count - 1
                            ' Adds rows until index a + shift exists with one row to spare; for a
                            ' = 0 and shift 3, the grid grows to at least 5 rows.
                            Do While Form1.DataGridView11.Rows.Count - 1 <= a + RadaPrvok
                                Form1.DataGridView11.Rows.Add()
                            Loop
                            ' Writes into the last column, which is the one just added for this
                            ' curve.
                            Form1.DataGridView11.Rows(a + RadaPrvok).Cells(Form1.DataGridView11.Columns.Count - 1).Value = .Rows(a).Cells(i).Value
                        Next
                    End If
                Next
            End With
            ' Four extra columns follow the curve columns. The series loop stops at Count - 5 so
            ' that they get no series, which leaves one series per kept curve.
            With Form1.DataGridView11.Columns
                .Add("A", "A")
                .Add("B", "B")
                .Add("C", "C")
                .Add("D", "D")
            End With
            With Form1.Chart4
                .Series.Clear()
                For a = 0 To Form1.DataGridView11.Columns.Count - 5
                    .Series.Add("R.C. " & a + 1)
                    .Series.Item(a).ChartType = DataVisualization.Charting.SeriesChartType.Line
                    .Series.Item(a).Color = Color.Blue
                    .Legends.Item(a).Enabled = True
                    For i = 0 To Form1.DataGridView11.Rows.Count - 1
                        ' Only positive values are plotted, so empty rows ahead of a shifted curve
                        ' give no points, and a curve with shift s starts at x = s + 1.
                        If Form1.DataGridView11.Rows(i).Cells(a).Value > 0 Then
                            .Series.Item(a).Points.AddXY(i + 1, Form1.DataGridView11.Rows(i).Cells(a).Value)
                        End If
                    Next
                Next
            End With
            ' Marks the master curve on Form1 as manually built and enables its menu item.
            Form1.TypMRC = "Manual"
            Form1.ManualCreatedToolStripMenuItem.Enabled = True
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
    End Sub

    ''' <summary>
    ''' Moves the current curve by the NumericUpDown1 amount (negative moves it left), stores the
    ''' new shift and redraws only that series.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error Resume Next
        Dim RadaPrvok, i, a As Integer
        If NumericUpDown1.Value <> 0 Then
            a = CDbl(Label2.Text) - 1
            RadaPrvok = DataGridView1.Rows(a).Cells(1).Value
            If NumericUpDown1.Value > 0 Then
                RadaPrvok = RadaPrvok + NumericUpDown1.Value
            Else
                RadaPrvok = RadaPrvok + NumericUpDown1.Value
            End If
            ' A shift never goes below zero; shift 2 moved by -5 gives -3, which becomes 0.
            If RadaPrvok < 0 Then
                RadaPrvok = 0
            End If
            DataGridView1.Rows(a).Cells(1).Value = RadaPrvok
            ' Setting Value in code does not raise the Scroll event, so the redraw below runs only
            ' once.
            HScrollBar1.Value = RadaPrvok
            With DataGridView2
                ' Redraws at x = row + 1 + shift and stops at the first non-positive or empty
                ' value, as on load.
                Chart4.Series.Item(a).Points.Clear()
                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(a).Value > 0 Then
                        Chart4.Series.Item(a).Points.AddXY(i + 1 + RadaPrvok, .Rows(i).Cells(a).Value)
                    Else
                        Exit For
                    End If
                Next
            End With
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Dragging the scrollbar sets the current curve's shift to the bar's value and redraws it,
    ''' whether or not its use flag is set.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        On Error Resume Next
        Dim a, i As Integer
        a = CDbl(Label2.Text) - 1
        Me.Cursor = Cursors.WaitCursor
        DataGridView1.Rows(a).Cells(1).Value = HScrollBar1.Value
        With DataGridView2
            Chart4.Series.Item(a).Points.Clear()
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(a).Value > 0 Then
                    Chart4.Series.Item(a).Points.AddXY(i + 1 + HScrollBar1.Value, .Rows(i).Cells(a).Value)
                Else
                    Exit For
                End If
            Next
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' When TextBox2 gets focus, it is reset to 100 if it is below TextBox1 or above 500.
    ''' </summary>
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        If CDbl(TextBox2.Text) < CDbl(TextBox1.Text) Or TextBox2.Text > 500 Then
            TextBox2.Text = 100
        End If
    End Sub

    ''' <summary>
    ''' When TextBox1 gets focus, it is reset to 0 if it is above TextBox2 or negative.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        If CDbl(TextBox2.Text) < CDbl(TextBox1.Text) Or TextBox1.Text < 0 Then
            TextBox1.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Switches the Y axis to linear and keeps the two Y menu checks exclusive. Every point this
    ''' form plots has Y &gt; 0, so the logarithmic option below can draw all of them.
    ''' </summary>
    Private Sub LinearToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem1.Click
        Chart4.ChartAreas(0).AxisY.IsLogarithmic = False
        LinearToolStripMenuItem1.Checked = True
        LogarithmicToolStripMenuItem1.Checked = False
    End Sub

    Private Sub LogarithmicToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem1.Click
        Chart4.ChartAreas(0).AxisY.IsLogarithmic = True
        LinearToolStripMenuItem1.Checked = False
        LogarithmicToolStripMenuItem1.Checked = True
    End Sub

    ''' <summary>
    ''' Same pair of choices for the X axis. X values start at 1, so a logarithmic X axis also gets
    ''' only positive values.
    ''' </summary>
    Private Sub LinearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem.Click
        Chart4.ChartAreas(0).AxisX.IsLogarithmic = False
        LinearToolStripMenuItem.Checked = True
        LogarithmicToolStripMenuItem.Checked = False
    End Sub

    Private Sub LogarithmicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem.Click
        Chart4.ChartAreas(0).AxisX.IsLogarithmic = True
        LinearToolStripMenuItem.Checked = False
        LogarithmicToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' A right click opens ContextMenuStrip1 at the pointer position inside the chart.
    ''' </summary>
    Private Sub Chart4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(Chart4, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' A click on the use-flag box toggles the flag. An unchecked curve loses its points, and a
    ''' checked one is redrawn at its stored shift. Button6 reads this flag to decide which curves
    ''' go into the master curve.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        On Error Resume Next
        Dim a, i As Integer
        a = CDbl(Label2.Text) - 1
        If e.ColumnIndex = 2 Then
            Dim use As Boolean = False
            ' The handler reads the stored value and writes the opposite value itself, so the
            ' series and the flag change together.
            use = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If use = True Then
                Chart4.Series.Item(e.RowIndex).Points.Clear()
                DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                With DataGridView2
                    Chart4.Series.Item(e.RowIndex).Points.Clear()
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(e.RowIndex).Value > 0 Then
                            ' Redraws at x = row + 1 + that row's shift, stopping at the first
                            ' non-positive or empty value.
                            Chart4.Series.Item(e.RowIndex).Points.AddXY(i + 1 + DataGridView1.Rows(e.RowIndex).Cells(1).Value, .Rows(i).Cells(e.RowIndex).Value)
                        Else
                            Exit For
                        End If
                    Next
                End With
                DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
    End Sub


    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
    End Sub

    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
    End Sub

    Private Sub DataGridView1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValidated
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
    End Sub

    ''' <summary>
    ''' Entering a row makes that row the current curve. The previous series goes back to thin blue,
    ''' the new one turns red, and the scrollbar takes the new row's shift.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        On Error Resume Next
        Dim a, i As Integer
        Dim b As Object

        Me.Cursor = Cursors.WaitCursor
        b = e.RowIndex
        ' Reads the old curve number before Label2 is overwritten, because the old series must
        ' still be reset.
        a = CDbl(Label2.Text)
        Label2.Text = b + 1

        With DataGridView1
            For i = 0 To .Rows.Count
                .Rows.Item(i).Selected = False
            Next
            .Rows.Item(CDbl(Label2.Text) - 1).Selected = True
        End With
        Chart4.Series.Item(a - 1).Color = Color.Blue
        Chart4.Series.Item(a - 1).BorderWidth = 1
        a = CDbl(Label2.Text) - 1
        Chart4.Series.Item(a).Color = Color.Red
        Chart4.Series.Item(a).BorderWidth = 2
        HScrollBar1.Value = DataGridView1.Rows(b).Cells(1).Value

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

End Class
