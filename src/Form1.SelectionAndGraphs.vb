' Implements the menu and mouse handlers that save the project, pick recession curves out of the
' imported outflow series and plot master recession curves and graphs. Both curve selection
' handlers scan the date and flow rows of DataGridView1 for runs of falling flow that are long
' enough. Each kept curve becomes one column of DataGridView6, and its first and last date go into
' a row of DataGridView5. The manual and genetic-algorithm handlers draw into Chart4 from
' DataGridView11 or DataGridView13, set NacitanaSkladana or NacitanaEvolucna and TypMRC, and then
' run the same three cumulative calculation steps in a fixed order. Graph saving and settings
' share the form-level Graf value, which tells SaveGraph and GraphSettings which of Chart1 to
' Chart4 to use.
Imports System.IO
Imports System.Math
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Xml


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clicked from code by TextBox2_KeyUp when Enter is pressed in TextBox2.
    ''' </summary>
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' Opened by a right click on Chart3 at the point of the click.
    ''' </summary>
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip


    ''' <summary>
    ''' Saves the project straight to the path in Project when that file already exists. Otherwise
    ''' it asks for a file name first and saves only after the dialog is confirmed with OK.
    ''' </summary>
    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click
        ' Any error raised while saving is skipped silently, so a failed save shows no message.
        On Error Resume Next
        ' VB's And does not short-circuit, so File.Exists is also called when Project is empty.
        If Project <> "" And File.Exists(Project) = True Then

            SaveProject()
        Else

            ' The wait cursor is set only on the dialog path and is reset on that path at the end.
            Cursor = Cursors.WaitCursor

            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "RC Project (*.xml)|*.xml"
            SaveFileDialog1.CheckPathExists = True
            SaveFileDialog1.Title = "Save RC project"

            ' A Project value whose file is missing still pre-fills the dialog, so the user can
            ' save again under the old name.
            If Project <> "" Then
                SaveFileDialog1.FileName = Project
            Else
                SaveFileDialog1.FileName = "Analyze_1.xml"
            End If

            ' Cancelling leaves the default name in place, so only OK saves.
            If SaveFileDialog1.ShowDialog() = DialogResult.OK And SaveFileDialog1.FileName <> "" Then
                Project = SaveFileDialog1.FileName
                SaveProject()
            End If


            Cursor = Cursors.Default

        End If



    End Sub

    ''' <summary>
    ''' Finds recession curves in which equal neighbouring flows do not end the curve, because a
    ''' step continues while flow(i) &gt;= flow(i + 1) and flow(i) &gt; 0. Each run of at least
    ''' Pocet such steps is copied as Dlzka + 1 values into a new column of DataGridView6.
    ''' </summary>
    Private Sub WithConstantValuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithConstantValuesToolStripMenuItem.Click
        On Error Resume Next

        TabControl1.SelectedIndex = 0

        Dim Pocet As Integer
        ' Cancelling or typing text that is not a number makes the conversion fail. Under On Error
        ' Resume Next the assignment is then skipped, Pocet stays 0 and the test below does
        ' nothing.
        Pocet = InputBox("Insert the minimal lenght (in days or weeks, if you have imported weekly time-series ofoutflow) of recession curves.", , 15)


        ' Lengths of 2 or less are ignored, so at least three falling steps are required.
        If Pocet > 2 Then

            Dim i As Integer
            Dim j As Integer

            Dim Stary As String

            ' The window title is kept in Stary and restored after the scan, while the title shows
            ' that processing is under way.
            Stary = Me.Text
            Me.Text = "RC 4.0 - Processing..."

            Cursor = Cursors.WaitCursor

            ' All outputs are cleared first, so each run rebuilds the curve set from scratch
            ' instead of adding to an earlier selection.
            DataGridView6.Columns.Clear()
            DataGridView5.Rows.Clear()
            DataGridView9.Rows.Clear()

            ' Dlzka counts falling steps in the current run. A run of Dlzka steps covers Dlzka + 1
            ' rows, from row i - Dlzka to row i.
            Dim Dlzka As Integer
            Dlzka = 0


            Dim Odoberaj As Boolean
            Odoberaj = False

            With DataGridView6

                ' The loop exits once i reaches Rows.Count - 2, so the last pair compared is rows
                ' Count - 3 and Count - 2. A run that is still falling when the loop ends is not
                ' stored, because storing happens only in the Else branch.
                For i = 0 To DataGridView1.Rows.Count - 2
                    If i >= DataGridView1.Rows.Count - 2 Then

                        Exit For
                    End If

                    ' The check runs before each row, so after the 256th column is added the next
                    ' row shows the message with that row's date and the scan stops.
                    If .Columns.Count >= 256 Then
                        MsgBox("The maximal count of selected recession curves is 256. Recession curves selection process was interupted " & DataGridView1.Rows(i).Cells(0).Value & ".", MsgBoxStyle.Information)
                        Exit For
                    End If

                    'odoberame len z klesajucej casti grafu

                    ' The cells hold the text read from the file, so they are compared as numbers.
                    If CDbl(DataGridView1.Rows(i).Cells(1).Value) >= CDbl(DataGridView1.Rows(i + 1).Cells(1).Value) And DataGridView1.Rows(i).Cells(1).Value > 0 Then
                        ' Example with Pocet = 3 and flows 10, 8, 8, 5, 7: steps at rows 0, 1 and
                        ' 2 give Dlzka = 3. At row 3 the rise to 7 reaches the Else branch, and
                        ' the four values 10, 8, 8, 5 are stored.
                        Odoberaj = True
                        Dlzka = Dlzka + 1
                    Else

                        'ulozime RC, ktore maju specificky pocet minimalnych hodnot

                        If Odoberaj = True And Dlzka >= Pocet Then


                            ' Only a run that was actually in progress and is at least Pocet steps
                            ' long is kept. A single rise after a short descent just resets the
                            ' counters.
                            DataGridView5.Rows.Add()

                            'zapisujeme text o tom z akeho datumu ... az po ktory datum sa data nacitaju
                            DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(0).Value = DataGridView1.Rows(i - Dlzka).Cells(0).Value
                            ' The start date comes from row i - Dlzka and the end date from row i,
                            ' the last and lowest value of the curve. Rows.Count - 2 addresses the
                            ' row just added, above the grid's trailing row.
                            DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(1).Value = DataGridView1.Rows(i).Cells(0).Value


                            ' The column's name and header are its ordinal number, so curves are
                            ' numbered 1, 2, 3 in the order they are found.
                            .Columns.Add(.Columns.Count + 1, .Columns.Count + 1)
                            .Columns(.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable

                            ' The grid grows only when the new curve is longer than any earlier
                            ' one, to Dlzka + 2 rows, so row index Dlzka exists. Shorter curves
                            ' leave their lower cells empty.
                            If .Rows.Count - 2 < Dlzka Then .Rows.Add(Dlzka - (.Rows.Count - 2))

                            ' Copies Dlzka + 1 flows starting at the curve's first row, so row 0
                            ' of every column holds the curve's first value.
                            For j = 0 To Dlzka
                                .Rows(j).Cells(.Columns.Count - 1).Value = DataGridView1.Rows(i - Dlzka + j).Cells(1).Value
                            Next

                        End If

                        ' Resetting here makes the next run start counting from zero at the next
                        ' falling step.
                        Dlzka = 0
                        Odoberaj = False
                    End If

                Next


            End With


            ' Switches to the second tab so the selected curves are shown once the scan finishes.
            TabControl1.SelectedIndex = 1

            Me.Text = Stary


            Cursor = Cursors.Default

        End If



    End Sub

    ''' <summary>
    ''' Uses the same scan as the constant-values handler, except that a step continues only while
    ''' flow strictly decreases. Any two equal neighbouring flows therefore end the curve.
    ''' </summary>
    Private Sub WithoutConstantValuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WithoutConstantValuesToolStripMenuItem.Click

        On Error Resume Next

        TabControl1.SelectedIndex = 0

        Dim Pocet As Integer
        Pocet = InputBox("Insert the minimal lenght (in days or weeks, if you have imported weekly time-series ofoutflow) of recession curves.", , 15)


        If Pocet > 2 Then

            Dim i As Integer
            Dim j As Integer

            Dim Stary As String

            Stary = Me.Text
            Me.Text = "RC 4.0 - Processing..."

            Cursor = Cursors.WaitCursor

            DataGridView6.Columns.Clear()
            DataGridView5.Rows.Clear()
            DataGridView9.Rows.Clear()

            Dim Dlzka As Integer
            Dlzka = 0


            Dim Odoberaj As Boolean
            Odoberaj = False

            With DataGridView6

                For i = 0 To DataGridView1.Rows.Count - 2
                    If i >= DataGridView1.Rows.Count - 2 Then

                        Exit For
                    End If

                    If .Columns.Count >= 256 Then
                        MsgBox("The maximal count of selected recession curves is 256. Recession curves selection process was interupted " & DataGridView1.Rows(i).Cells(0).Value & ".", MsgBoxStyle.Information)
                        Exit For
                    End If

                    'odoberame len z klesajucej casti grafu

                    ' The cells hold the text read from the file, so they are compared as numbers.
                    If CDbl(DataGridView1.Rows(i).Cells(1).Value) > CDbl(DataGridView1.Rows(i + 1).Cells(1).Value) And DataGridView1.Rows(i).Cells(1).Value > 0 Then
                        ' With flows 10, 8, 8, 5, 7 and Pocet = 3, the step from 8 to 8 ends the
                        ' first run at Dlzka = 1, which is too short. The next run, 8 to 5, also
                        ' gets only Dlzka = 1, so nothing is stored.
                        Odoberaj = True
                        Dlzka = Dlzka + 1
                    Else

                        'ulozime RC, ktore maju specificky pocet minimalnych hodnot

                        If Odoberaj = True And Dlzka >= Pocet Then


                            ' The start and end dates, the new numbered column and the row growth
                            ' work exactly as in the constant-values variant.
                            DataGridView5.Rows.Add()

                            'zapisujeme text o tom z akeho datumu ... az po ktory datum sa data nacitaju
                            DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(0).Value = DataGridView1.Rows(i - Dlzka).Cells(0).Value
                            DataGridView5.Rows(DataGridView5.Rows.Count - 2).Cells(1).Value = DataGridView1.Rows(i).Cells(0).Value


                            .Columns.Add(.Columns.Count + 1, .Columns.Count + 1)
                            .Columns(.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable

                            If .Rows.Count - 2 < Dlzka Then .Rows.Add(Dlzka - (.Rows.Count - 2))

                            For j = 0 To Dlzka
                                .Rows(j).Cells(.Columns.Count - 1).Value = DataGridView1.Rows(i - Dlzka + j).Cells(1).Value
                            Next

                        End If

                        Dlzka = 0
                        Odoberaj = False
                    End If

                Next


            End With


            TabControl1.SelectedIndex = 1

            Me.Text = Stary


            Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Plots every curve column of DataGridView11 as a blue line in Chart4, then marks the manual
    ''' master recession curve as loaded and runs the cumulative model selection, value calculation
    ''' and cumulative graph in that order.
    ''' </summary>
    Private Sub ManualCreatedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualCreatedToolStripMenuItem.Click
        On Error Resume Next
        Cursor = Cursors.WaitCursor

        With Chart4
            .Series.Clear()
            Dim i As Integer
            Dim j As Integer

            ' The last four columns of DataGridView11 are left out of the plot. With 10 columns,
            ' curves 0 to 5 are drawn.
            For i = 0 To DataGridView11.Columns.Count - 5
                .Series.Add("R.C. " & i + 1)
                .Series(.Series.Count - 1).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(.Series.Count - 1).Color = Color.Blue
                .Legends(.Series.Count - 1).Enabled = False
                For j = 0 To DataGridView11.Rows.Count - 1
                    ' Only positive cells become points, so empty or zero cells below a shorter
                    ' curve add nothing to the line.
                    If DataGridView11.Rows(j).Cells(i).Value > 0 Then
                        ' The X value is the 1-based row position, so every curve starts at X = 1.
                        .Series(.Series.Count - 1).Points.AddXY(j + 1, DataGridView11.Rows(j).Cells(i).Value)
                    End If

                Next
            Next
            ' Legend 0 is switched on again after the loop, whatever the per-series legend calls
            ' inside the loop did.
            .Legends(0).Enabled = True
        End With

        ' The flag and TypMRC are set before the three cumulative calls below run.
        NacitanaSkladana = True
        TypMRC = "Manual"

        CumulativeModelSelection.VyriesVyber()
        CumulativeParameterCalibration.VypocitajHodnoty()
        CumulativeParameterCalibration.VykreslitCumulativeGraf()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Plots the master recession curve from DataGridView13 as blue diamond points in Chart4, marks
    ''' it as loaded with TypMRC "Gen" and runs the same three cumulative steps as the manual
    ''' handler.
    ''' </summary>
    Private Sub CreatedByGeneticAlgorithmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatedByGeneticAlgorithmToolStripMenuItem.Click

        On Error Resume Next
        Cursor = Cursors.WaitCursor

        With Chart4
            .Series.Clear()

            .Series.Add("Evolution MRC")
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
            .Series(0).Color = Color.Blue
            .Legends(0).Enabled = True


            Dim i As Integer
            Dim X As Integer
            Dim Y As Decimal
            Dim Odpad As Decimal

            For X = 0 To DataGridView13.Rows.Count - 1
                ' Column 0 of each row is an offset that shifts that row's points along the X
                ' axis.
                Odpad = DataGridView13.Rows(X).Cells(0).Value
                For i = 0 To DataGridView13.Columns.Count - 2
                    Y = DataGridView13.Rows(X).Cells(i + 1).Value

                    ' Each row's values are read from left to right and stop at the first value
                    ' that is not positive. Example: offset 4 with values 2.0, 1.5, 0 gives the
                    ' points (5, 2.0) and (6, 1.5).
                    If Y <= 0 Then
                        Exit For
                    ElseIf Y > 0 Then
                        .Series(0).Points.AddXY(Odpad + 1 + i, Y)
                    End If
                    ' Y is cleared so that a cell that fails to convert under On Error Resume Next
                    ' reads as 0 and ends the row, instead of repeating the previous value.
                    Y = 0
                Next i
            Next X
        End With


        ' Uses a different flag from the manual handler but the same call order afterwards.
        NacitanaEvolucna = True
        TypMRC = "Gen"

        CumulativeModelSelection.VyriesVyber()
        CumulativeParameterCalibration.VypocitajHodnoty()
        CumulativeParameterCalibration.VykreslitCumulativeGraf()

        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Graf = 4 points GraphSettings at Chart4 before the settings window opens.
    ''' </summary>
    Private Sub GraphPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraphPropertiesToolStripMenuItem.Click

        Graf = 4

        GraphSettings.Show()

    End Sub

    ''' <summary>
    ''' Saves the chart chosen by Graf (1 to 4 map to Chart1 to Chart4) in the image format given by
    ''' the file extension. Any other Graf value, or an extension not in the list, writes nothing.
    ''' </summary>
    Sub SaveGraph()
        On Error Resume Next

        Dim SaveFileDialog1 As New SaveFileDialog

        Dim Pripona As String

        SaveFileDialog1.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat (*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File Format (*.tiff)|*.tiff"
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.Title = "Save Graph"
        SaveFileDialog1.FileName = ""


        ' The dialog result is not checked. Because FileName starts empty, cancelling leaves it
        ' empty and the test below skips saving.
        SaveFileDialog1.ShowDialog()

        Pripona = Path.GetExtension(SaveFileDialog1.FileName)

        If SaveFileDialog1.FileName <> "" Then
            Cursor = Cursors.WaitCursor
            ' Clearing Err first means the message at the end reports only an error from SaveImage
            ' itself.
            Err.Clear()


            Select Case Graf
                Case 1

                    ' The match is exact and case-sensitive, so ".jpg" or ".PNG" matches no case
                    ' and no file is written, with no message shown.
                    Select Case Pripona.ToString
                        Case ".bmp"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                        Case ".emf"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                        Case ".gif"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                        Case ".jpeg"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case ".png"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                        Case ".tiff"
                            Chart1.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)

                    End Select


                Case 2

                    Select Case Pripona.ToString
                        Case ".bmp"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                        Case ".emf"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                        Case ".gif"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                        Case ".jpeg"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case ".png"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                        Case ".tiff"
                            Chart2.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)

                    End Select

                Case 3

                    Select Case Pripona.ToString
                        Case ".bmp"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                        Case ".emf"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                        Case ".gif"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                        Case ".jpeg"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case ".png"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                        Case ".tiff"
                            Chart3.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)

                    End Select

                Case 4

                    Select Case Pripona.ToString
                        Case ".bmp"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                        Case ".emf"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                        Case ".gif"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                        Case ".jpeg"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                        Case ".png"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                        Case ".tiff"
                            Chart4.SaveImage(SaveFileDialog1.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)

                    End Select

            End Select


            Cursor = Cursors.Default
            ' A file that cannot be written (folder without rights, file in use) is named.
            If Err.Number <> 0 Then MsgBox("The graph cannot be saved!" & vbCrLf & "(" & Err.Description & ")", MsgBoxStyle.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Saves Chart4 through the shared SaveGraph routine.
    ''' </summary>
    Private Sub SaveGraphToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGraphToolStripMenuItem1.Click

        Graf = 4

        SaveGraph()

    End Sub

    ''' <summary>
    ''' Graf = 2 makes SaveGraph write Chart2.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        Graf = 2
        SaveGraph()

    End Sub

    ''' <summary>
    ''' Opens the settings window for Chart2.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Graf = 2
        GraphSettings.Show()

    End Sub

    ''' <summary>
    ''' Saves Chart1.
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        Graf = 1
        SaveGraph()

    End Sub

    ''' <summary>
    ''' Opens the settings window for Chart1.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        Graf = 1
        GraphSettings.Show()

    End Sub

    ''' <summary>
    ''' Saves Chart3.
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem34.Click

        Graf = 3
        SaveGraph()

    End Sub

    ''' <summary>
    ''' Opens the settings window for Chart3.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click

        Graf = 3
        GraphSettings.Show()

    End Sub

    ''' <summary>
    ''' Only the right button opens the menu, and its position is relative to Chart3.
    ''' </summary>
    Private Sub Chart3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart3.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip4.Show(Chart3, e.Location)

        End If

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress



    End Sub

    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        ' Pressing Enter in TextBox2 acts like clicking Button6.
        If e.KeyCode = Keys.Enter Then Button6.PerformClick()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

End Class
