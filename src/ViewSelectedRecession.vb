' Lets the user review and edit one stored recession curve at a time, then write the changes back
' to Form1's grids. On load, the form copies Form1.DataGridView5 rows into DataGridView2, every
' Form1.DataGridView6 column into DataGridView3, and adds one Use row per curve to DataGridView1.
' Label1 holds the 1-based number of the shown curve. Button1, Button2 and row entry in
' DataGridView1 change that number, reload DataGridView4 from the matching DataGridView3 column
' and redraw Series(0) of Chart2. Save writes DataGridView4 back into both column stores, and
' Button3 rebuilds Form1's grids from the checked curves only.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class ViewSelectedRecession

    ''' <summary>
    ''' Index of the DataGridView4 row last entered, set in DataGridView4_RowEnter and read by
    ''' DeleteRowToolStripMenuItem_Click. Until a row is entered it holds 99999, which matches no
    ''' row, so RemoveAt raises an error and On Error Resume Next skips it.
    ''' </summary>
    Dim AktualnyRiadok As Integer = 99999

    Private Sub ViewSelectedRecession_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Form1.Cursor = Cursors.WaitCursor

        Button5.Text = "&Show Data"

        ' DataGridView4 is fitted over the chart area and the data panel starts hidden;
        ' Button5_Click toggles the panel and keeps the same fit.
        DataGridView4.Top = Chart2.Top
        DataGridView4.Height = Chart2.Height
        SplitContainer1.Panel2Collapsed = True

        Me.Cursor = Cursors.WaitCursor

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        DataGridView3.Rows.Clear()
        DataGridView3.Columns.Clear()

        DataGridView4.Rows.Clear()


        Dim iRowDGV2, iRowDGV3, iCol As Integer
        Dim maxi As Decimal


        With DataGridView2
            ' Rows.Count - 2 leaves out the grid's last row; Button3_Click likewise writes to the
            ' row just above the last one when it refills Form1.DataGridView5.
            For iRowDGV2 = 0 To Form1.DataGridView5.Rows.Count - 2
                .Rows.Add()
                .Rows(iRowDGV2).Cells(0).Value = Form1.DataGridView5.Rows(iRowDGV2).Cells(0).Value
                .Rows(iRowDGV2).Cells(1).Value = Form1.DataGridView5.Rows(iRowDGV2).Cells(1).Value
            Next iRowDGV2
        End With

        With DataGridView3 'vypln DGV3 hodnotami z DGV6
            For iCol = 0 To Form1.DataGridView6.Columns.Count - 1
                ' The second argument is header text, so columns are headed 1, 2, 3 and so on,
                ' which matches the curve numbers shown in Label1.
                .Columns.Add("A", iCol + 1)
            Next
            .Rows.Add(Form1.DataGridView6.Rows.Count - 1)
            For iCol = 0 To .Columns.Count
                For iRowDGV3 = 0 To .Rows.Count
                    .Rows(iRowDGV3).Cells(iCol).Value = Form1.DataGridView6.Rows(iRowDGV3).Cells(iCol).Value
                Next

            Next iCol
        End With

        With DataGridView1
            ' One row per curve. The Use cell starts as True, so every curve is kept unless it is
            ' unchecked or deleted.
            .Rows.Add(DataGridView2.Rows.Count - 1)
            For iRowDGV2 = 0 To .Rows.Count
                .Rows(iRowDGV2).Cells(0).Value = iRowDGV2 + 1
                .Rows(iRowDGV2).Cells(1).Value = True
            Next iRowDGV2
        End With

        With DataGridView3
            maxi = .Rows(0).Cells(0).Value * 1
            For iCol = 1 To .Columns.Count - 1
                If .Rows(0).Cells(iCol).Value * 1 > maxi Then
                    maxi = .Rows(0).Cells(iCol).Value * 1
                End If

            Next
        End With


        ' Label1 must already hold a curve number when the form loads; multiplying by 1 turns its
        ' text into a number, and the column used below is that number minus 1.
        Dim hodnota_selectID As Integer = Label1.Text * 1

        With DataGridView4

            .Rows.Clear()

            .Rows(0).Cells(0).Value = ""
            .Rows(0).Cells(1).Value = ""

            Dim i As Integer
            For i = 0 To DataGridView3.Rows.Count
                ' Copying stops at the first blank cell, so a curve shorter than its column ends
                ' where the column goes blank.
                If DataGridView3.Rows(i).Cells(hodnota_selectID - 1).Value = "" Then Exit For
                .Rows.Add()
                .Rows(i).Cells(0).Value = DataGridView3.Rows(i).Cells(hodnota_selectID - 1).Value.ToString
            Next i

        End With

        With Chart2
            .Series(0).Points.Clear()
            Dim i As Integer
            ' Only values greater than zero are plotted, but X stays the 1-based row number. For
            ' example, values 5, 0 and 3 give the points (1,5) and (3,3), which leaves a gap at X
            ' = 2.
            For i = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

        Me.Cursor = Cursors.Default

        Form1.Cursor = Cursors.Default

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        On Error Resume Next

        ' The branch is chosen by comparing against the caption, so the captions here must match
        ' the one set in the Load handler exactly.
        If Button5.Text = "&Show Data" Then
            SplitContainer1.Panel2Collapsed = False
            Button5.Text = "&Hide Data"
        Else
            SplitContainer1.Panel2Collapsed = True
            DataGridView4.Top = Chart2.Top
            DataGridView4.Height = Chart2.Height
            Button5.Text = "&Show Data"
        End If

    End Sub


    ''' <summary>
    ''' Moves to the previous curve. For example, with Label1 showing 3, the label becomes 2, column
    ''' index 1 of DataGridView3 is loaded, and row 1 of DataGridView1 is scrolled to the top and
    ''' selected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next

        Dim hodnota_selectID As Integer = Label1.Text * 1
        Dim hodnota2 As Integer = hodnota_selectID - 1

        If hodnota_selectID > 1 Then

            Label1.Text = (hodnota_selectID - 1)

            With DataGridView4

                .Rows.Clear()

                .Rows(0).Cells(0).Value = ""
                .Rows(0).Cells(1).Value = ""

                Dim i As Integer
                For i = 0 To DataGridView3.Rows.Count - 2
                    If DataGridView3.Rows(i).Cells(hodnota2 - 1).Value = "" Then Exit For
                    .Rows.Add()
                    .Rows(i).Cells(0).Value = DataGridView3.Rows(i).Cells(hodnota2 - 1).Value
                Next i

            End With

            With Chart2
                .Series(0).Points.Clear()
                Dim i As Integer
                For i = 0 To (DataGridView4.Rows.Count - 1)
                    If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                        .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                    End If
                Next i
            End With

            With DataGridView1
                ' Scrolls DataGridView1 so that the row of the newly shown curve is the first one
                ' visible.
                .FirstDisplayedScrollingRowIndex = hodnota2 - 1
                Dim i As Integer
                For i = 0 To (.Rows.Count - 1)
                    .Rows(i).Selected = False
                Next i
                .Rows(hodnota2 - 1).Selected = True
            End With

        End If


    End Sub


    ''' <summary>
    ''' Moves to the next curve. The check against DataGridView3.Columns.Count stops the move at the
    ''' last stored curve.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next

        Dim hodnota_selectID As Integer = Label1.Text * 1
        Dim hodnota2 As Integer = hodnota_selectID + 1

        If hodnota_selectID < DataGridView3.Columns.Count Then

            Label1.Text = hodnota_selectID + 1

            With DataGridView4

                .Rows.Clear()

                .Rows(0).Cells(0).Value = ""
                .Rows(0).Cells(1).Value = ""

                Dim i As Integer
                For i = 0 To DataGridView3.Rows.Count
                    If DataGridView3.Rows(i).Cells(hodnota2 - 1).Value = "" Then Exit For
                    .Rows.Add()
                    .Rows(i).Cells(0).Value = DataGridView3.Rows(i).Cells(hodnota2 - 1).Value
                Next i

            End With

            With Chart2
                .Series(0).Points.Clear()
                Dim i As Integer
                For i = 0 To (DataGridView4.Rows.Count - 1)
                    If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                        .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                    End If
                Next i
            End With

            With DataGridView1
                .FirstDisplayedScrollingRowIndex = hodnota2 - 1
                Dim i As Integer
                For i = 0 To (DataGridView1.Rows.Count - 1)
                    .Rows(i).Selected = False
                Next i
                .Rows(hodnota2 - 1).Selected = True
            End With

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        On Error Resume Next

        Dim Answer As String

        Answer = MsgBox("Can you really detele unneeded recession curves.", MsgBoxStyle.YesNo)

        If Answer = vbYes Then

            Me.Cursor = Cursors.WaitCursor

            ' Form1.DataGridView5 and Form1.DataGridView6 are emptied and then refilled with only
            ' those curves whose Use cell in DataGridView1 compares equal to "1", in their current
            ' order.
            With Form1.DataGridView5

                .Rows.Clear()
                Form1.DataGridView6.Columns.Clear()

                Dim iRowDGV3, iCol As Integer
                For iCol = 0 To DataGridView1.Rows.Count - 1
                    If DataGridView1.Rows(iCol).Cells(1).Value = "1" Then
                        .Rows.Add()
                        ' After Rows.Add, Rows.Count - 2 addresses the row just added, which sits
                        ' above the grid's last row.
                        .Rows(.Rows.Count - 2).Cells(0).Value = DataGridView2.Rows(iCol).Cells(0).Value.ToString
                        .Rows(.Rows.Count - 2).Cells(1).Value = DataGridView2.Rows(iCol).Cells(1).Value.ToString

                        ' For now the header holds the curve's old number; the loop after the
                        ' confirmation renumbers all headers.
                        Form1.DataGridView6.Columns.Add("A", iCol + 1)


                        ' Rows.Count equals 2 only for the first kept curve, so the data rows of
                        ' Form1.DataGridView6 are created once, sized from DataGridView3, and
                        ' later columns reuse them.
                        If .Rows.Count = 2 Then Form1.DataGridView6.Rows.Add(DataGridView3.Rows.Count - 1)

                        For iRowDGV3 = 0 To Form1.DataGridView6.Rows.Count
                            ' Columns.Count - 1 is the column added just above, so each kept curve
                            ' fills its own new column.
                            Form1.DataGridView6.Rows(iRowDGV3).Cells(Form1.DataGridView6.Columns.Count - 1).Value = _
                                                                        DataGridView3.Rows(iRowDGV3).Cells(iCol).Value.ToString
                        Next

                    End If

                Next iCol

            End With

            Me.Cursor = Cursors.Default

        End If

        ' This renumbering runs whether or not the user confirmed, giving consecutive headers 1..n
        ' before the form closes.
        With Form1.DataGridView6
            Dim iCol As Integer
            For iCol = 0 To .Columns.Count
                .Columns(iCol).HeaderText = iCol + 1
            Next
        End With

        Me.Close()

    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
    End Sub


    ''' <summary>
    ''' Click can also come from the keyboard, where there is no mouse location, so here the menu
    ''' opens at the button's centre.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim loc As Point = New Point()
        loc.X = Me.Button6.Width / 2
        loc.Y = Me.Button6.Height / 2
        ContextMenuStrip1.Show(Me.Button6, loc)
    End Sub

    Private Sub Button6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseClick
        ' For a mouse click, the menu opens at the point where the button was pressed.
        ContextMenuStrip1.Show(Me.Button6, e.Location)
    End Sub

    Private Sub RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RToolStripMenuItem.Click

        'ViewSelectedRecession opravovat riadky DataGridView4

        On Error Resume Next

        ' Repeated neighbouring values are removed by shifting the rows below up by one and
        ' blanking the last row, so the row count stays the same. For example, 5, 5, 4 becomes 5,
        ' 4 followed by a blank.
        Me.Cursor = Cursors.WaitCursor

        Dim i As Integer
        Dim j As Integer = 1
        Dim k As Integer

        Do

            k = k + 1
            ' k steps back by one after each shift, so the same position is compared again with
            ' the value that moved into it.
            If DataGridView4.Rows(k).Cells(0).Value = DataGridView4.Rows(k - 1).Cells(0).Value Then
                For i = k + 1 To DataGridView4.Rows.Count - 1
                    DataGridView4.Rows(i - 1).Cells(0).Value = DataGridView4.Rows(i).Cells(0).Value
                    DataGridView4.Rows(i - 1).Cells(1).Value = DataGridView4.Rows(i).Cells(1).Value
                Next
                DataGridView4.Rows((DataGridView4.Rows.Count - 1)).Cells(0).Value = ""
                DataGridView4.Rows((DataGridView4.Rows.Count - 1)).Cells(1).Value = ""

                k = k - 1

            End If

            ' j limits the loop to 4000 passes, whatever the data.
            If k = DataGridView4.Rows.Count - 1 Then Exit Do

            j += 1

        Loop While j <= 4000

        With Chart2
            .Series(0).Points.Clear()
            For k = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(k).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(k + 1, DataGridView4.Rows(k).Cells(0).Value)
                End If
            Next k
        End With

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub EaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EaToolStripMenuItem.Click
        On Error Resume Next
        ' Clears the Use flag of the shown curve, so that Button3_Click later drops it, and
        ' empties the plotted line.
        Dim k As Integer = Label1.Text - 1
        DataGridView1.Rows(k).Cells(1).Value = False

        With Chart2
            .Series(0).Points.Clear()
        End With

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' The column index is the curve number minus 1.
        Dim hodnota_selectID As Integer = Label1.Text - 1

        Dim i As Integer
        ' The loop counts the rows of Form1.DataGridView6 but also indexes DataGridView3, so both
        ' grids are expected to have the same number of rows. Blanking first means that if an
        ' edited curve is shorter, for example 7 values where the column held 10, rows 7 to 9 stay
        ' blank.
        For i = 0 To Form1.DataGridView6.Rows.Count - 1
            Form1.DataGridView6.Rows(i).Cells(hodnota_selectID).Value = ""
            DataGridView3.Rows(i).Cells(hodnota_selectID).Value = ""
        Next

        ' Rows are added to both grids when the edited curve has grown longer than they are.
        For i = Form1.DataGridView6.Rows.Count To DataGridView4.Rows.Count - 1
            Form1.DataGridView6.Rows.Add()
            DataGridView3.Rows.Add()
        Next
        ' Each DataGridView4 value is written to the same row of both column stores, so the local
        ' copy and Form1 stay in step.
        For i = 0 To DataGridView4.Rows.Count - 1
            Form1.DataGridView6.Rows(i).Cells(hodnota_selectID).Value = DataGridView4.Rows(i).Cells(0).Value
            DataGridView3.Rows(i).Cells(hodnota_selectID).Value = DataGridView4.Rows(i).Cells(0).Value
        Next i


        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Redraws the curve after each cell edit so the chart follows typed values.
    ''' </summary>
    Private Sub DataGridView4_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellEndEdit

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        With Chart2
            .Series(0).Points.Clear()
            Dim i As Integer
            For i = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' The chart is also redrawn by DataGridView4_RowsRemoved, which fires for this removal.
        DataGridView4.Rows.RemoveAt(AktualnyRiadok)


        With Chart2
            .Series(0).Points.Clear()
            Dim i As Integer
            For i = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Only a right click opens the editing menu over the grid.
    ''' </summary>
    Private Sub DataGridView4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView4.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ContextMenuStrip1.Show(Me.DataGridView4, e.Location)
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter

        On Error Resume Next


        ' Entering a row selects its curve: the label becomes the row index plus 1, and the rest
        ' of this handler reloads DataGridView4 and the chart.
        Label1.Text = e.RowIndex + 1
        Dim hodnota_selectID As Integer = Label1.Text * 1
        Dim i, j As Integer

        With DataGridView4

            .Rows.Clear()

            .Rows(0).Cells(0).Value = ""
            .Rows(0).Cells(1).Value = ""

            For i = 0 To DataGridView3.Rows.Count
                If DataGridView3.Rows(i).Cells(hodnota_selectID - 1).Value = "" Then Exit For
                .Rows.Add()
                .Rows(i).Cells(0).Value = DataGridView3.Rows(i).Cells(hodnota_selectID - 1).Value.ToString
            Next i

            ' Column 0 of the curve's row in Form1.DataGridView5 is read as the curve's start
            ' date.
            Dim startdate As Date = Form1.DataGridView5.Rows(hodnota_selectID - 1).Cells(0).Value
            Dim daystep As Integer

            ' The step is 1 day when Form1's Daily item is checked and 7 days otherwise. For
            ' example, with the weekly step, row 3 is dated 21 days after the start.
            If Form1.DailyToolStripMenuItem.Checked Then daystep = 1 Else daystep = 7

            Dim RowDate As Date

            ' Rows.Count - 2 leaves the grid's last row without a date.
            For j = 0 To .Rows.Count - 2
                RowDate = startdate.AddDays(daystep * j)
                .Rows(j).Cells(1).Value = RowDate.ToShortDateString()
            Next

            ' Column widths and header height are recalculated after the date strings are filled
            ' in.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .AutoResizeColumns()

        End With

        With Chart2
            .Series(0).Points.Clear()
            For i = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

        With DataGridView1
            For j = 0 To (.Rows.Count - 1)
                .Rows(j).Selected = False
            Next j
            .Rows(hodnota_selectID - 1).Selected = True
        End With


    End Sub




    Private Sub DataGridView4_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.RowEnter

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        With Chart2
            ' Series(1) marks only the entered row. For example, for row index 4 it shows the
            ' single point (5, value), which lines up with that row's point in Series(0).
            Dim i As Decimal = e.RowIndex + 1
            Dim amount As Decimal = DataGridView4.Rows(i - 1).Cells(0).Value
            .Series(1).Points.Clear()
            .Series(1).Points.AddXY(i, amount)
        End With

        AktualnyRiadok = e.RowIndex

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The marker is cleared when the grid gains focus and redrawn on the next row entry.
    ''' </summary>
    Private Sub DataGridView4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView4.GotFocus
        With Chart2
            .Series(1).Points.Clear()
        End With
    End Sub


    Private Sub StaticMaxYaxisValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaticMaxYaxisValueToolStripMenuItem.Click

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Dim i, j As Integer
        Dim maxi As Double = 0

        ' Scans every cell of every curve in DataGridView3. Because maxi starts at 0, the axis
        ' maximum is at least 0.
        For j = 0 To DataGridView3.Columns.Count - 1
            For i = 0 To DataGridView3.Rows.Count - 1
                If DataGridView3.Rows(i).Cells(j).Value > maxi Then
                    maxi = DataGridView3.Rows(i).Cells(j).Value
                End If
            Next
        Next

        DynamicMaxYaxisValueToolStripMenuItem.Checked = False
        StaticMaxYaxisValueToolStripMenuItem.Checked = True
        ' A fixed Y maximum keeps the same scale while moving between curves.
        Chart2.ChartAreas(0).AxisY.Maximum = maxi

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub DynamicMaxYaxisValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynamicMaxYaxisValueToolStripMenuItem.Click

        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        DynamicMaxYaxisValueToolStripMenuItem.Checked = True
        StaticMaxYaxisValueToolStripMenuItem.Checked = False
        ' Setting the maximum to NaN returns the Y axis to automatic scaling in the charting
        ' library.
        Chart2.ChartAreas(0).AxisY.Maximum = System.Double.NaN

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Chart2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart2.MouseClick
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            ContextMenuStrip2.Show(Me.Chart2, e.Location)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Closes without rebuilding Form1's grids; only changes already written by Save remain in
    ''' Form1.DataGridView6.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DataGridView4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick

    End Sub

    ''' <summary>
    ''' Redraws after any row removal, which includes the Rows.Clear calls in the other handlers.
    ''' </summary>
    Private Sub DataGridView4_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView4.RowsRemoved

        On Error Resume Next

        With Chart2
            .Series(0).Points.Clear()
            Dim i As Integer = 0
            For i = 0 To (DataGridView4.Rows.Count - 1)
                If DataGridView4.Rows(i).Cells(0).Value > 0 Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

    End Sub

    Private Sub InterpolateConstantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InterpolateConstantToolStripMenuItem.Click

        On Error Resume Next

        Dim i As Integer = 0
        Dim j As Integer
        Dim pom2 As Integer
        ' pom2 becomes the index of the first blank row, which is the curve length; if there is no
        ' blank row it stays 0 and nothing is interpolated.
        For i = 0 To (DataGridView4.Rows.Count - 1)
            If DataGridView4.Rows(i).Cells(0).Value = "" Then
                pom2 = i
                Exit For
            End If
        Next i

        ' A plateau is detected at its last row i, where that row equals the row before it but
        ' differs from the row after it. Stopping at pom2 - 2 keeps row i + 1 within the curve.
        For i = 1 To pom2 - 2
            If DataGridView4.Rows(i).Cells(0).Value = DataGridView4.Rows(i - 1).Cells(0).Value And _
                DataGridView4.Rows(i).Cells(0).Value <> DataGridView4.Rows(i + 1).Cells(0).Value Then
                Dim pom3 As Integer
                Dim pomz As Decimal
                Dim pomk As Decimal
                Dim pomz_index As Integer
                pom3 = i + 1
                ' Walking back from i finds pomz_index, the last row before the plateau starts,
                ' which holds the value before the plateau.
                For j = 0 To pom2
                    If DataGridView4.Rows(i - j).Cells(0).Value <> _
                        DataGridView4.Rows(i - j - 1).Cells(0).Value Then
                        pomz_index = i - j - 1
                        Exit For
                    End If
                Next j
                pomz = DataGridView4.Rows(pomz_index).Cells(0).Value
                pomk = DataGridView4.Rows(pom3).Cells(0).Value
                ' Rows from pomz_index to pom3 are set on the straight line between the values on
                ' either side of the plateau. For example, 10, 8, 8, 8, 4 gives i = 3, pomz_index
                ' = 0 and pom3 = 4, so the curve becomes 10, 8.5, 7, 5.5, 4.
                For j = pomz_index To pom3
                    DataGridView4.Rows(j).Cells(0).Value = pomz + (pomk - pomz) / (pom3 - pomz_index) * (j - pomz_index)
                Next
            End If

        Next i

        With Chart2
            .Series(0).Points.Clear()
            For i = 0 To (DataGridView4.Rows.Count - 1)
                ' Unlike the other redraws, this one plots every non-blank value, zero included.
                If (DataGridView4.Rows(i).Cells(0).Value) <> "" Then
                    .Series(0).Points.AddXY(i + 1, DataGridView4.Rows(i).Cells(0).Value)
                End If
            Next i
        End With

    End Sub
End Class
