' Event handlers of the main form that route toolbar buttons to menu commands, switch tabs, show
' or hide the input panel and step through records. Most of the handlers set how Chart3 and Chart4
' are displayed (axis scale, line style and legend) and save either chart as an image. Most
' display settings are offered twice, as a pair of menu items in two places. In each pair, the
' secondary item only calls PerformClick on the primary one. The primary handler changes the chart
' and sets the check marks and images of both items, so the two menus never disagree. Nearly every
' handler runs under On Error Resume Next, so a failing statement is skipped and the next one
' still runs.
Imports System.IO
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text.RegularExpressions


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each toolbar handler from here down to ToolStripButton23 only raises a menu item's Click
    ''' through PerformClick, so the button and the menu entry run the same code. Any change in what
    ''' a command does belongs in the menu item's handler, not here.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        SaveProjectToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        DeleteAllDataToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ShowInputDataToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ShowSelectedRCToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ShowSingleAnalysesToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        CumulativeAnalysesToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        OpenDataToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        OpenRainfallDataToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        WithConstantValuesToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        ViewSelectedRecessionToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        DeleteSelectedRecessionToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        ImportDataToAnalyseToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        ModelSelectionToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        ShowCalibrationFromToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        CreateToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        SlidingOfRecessionCurvesToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click
        ModelSelectionToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        CalibrationFormToolStripMenuItem.PerformClick()
    End Sub
    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click
        CreateResultTableToolStripMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' Shows the input panel by un-collapsing Panel1 of SplitContainer1. It then swaps which of the
    ''' Show and Hide items is visible, so the menu only ever offers the action that changes the
    ''' current state; the Hide handler below does the reverse.
    ''' </summary>
    Private Sub ShowInputDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInputDataToolStripMenuItem.Click
        On Error Resume Next
        On Error Resume Next
        SplitContainer1.Panel1Collapsed = False
        ShowInputDataToolStripMenuItem.Visible = False
        HideInputDataToolStripMenuItem.Visible = True
    End Sub
    Private Sub ShowInputDataToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInputDataToolStripMenuItem1.Click
        ' These four handlers select a tab by its position (0 to 3) in TabControl1, so reordering
        ' the tab pages changes which page each menu item opens.
        TabControl1.SelectedIndex = 0
    End Sub
    Private Sub ShowSelectedRCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSelectedRCToolStripMenuItem.Click
        TabControl1.SelectedIndex = 1
    End Sub
    Private Sub ShowSingleAnalysesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSingleAnalysesToolStripMenuItem.Click
        TabControl1.SelectedIndex = 2
    End Sub
    Private Sub CumulativeAnalysesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CumulativeAnalysesToolStripMenuItem.Click
        TabControl1.SelectedIndex = 3
    End Sub


    Private Sub HideInputDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideInputDataToolStripMenuItem.Click
        On Error Resume Next
        SplitContainer1.Panel1Collapsed = True
        ShowInputDataToolStripMenuItem.Visible = True
        HideInputDataToolStripMenuItem.Visible = False
    End Sub


    Public Sub OtvorimOdtok()


    End Sub
    Public Sub OtvorimZrazky()

    End Sub

    ''' <summary>
    ''' Clears only the points of the first series of Chart2; other series, axes and legends are
    ''' left as they are.
    ''' </summary>
    Public Sub ZatvorimOdtok()
        Chart2.Series(0).Points.Clear()
    End Sub
    ''' <summary>
    ''' Clears only the points of the first series of Chart1, in the same way as the method above
    ''' does for Chart2.
    ''' </summary>
    Public Sub ZatvorimZrazky()
        Chart1.Series(0).Points.Clear()
    End Sub

    ''' <summary>
    ''' The new scroll position is used as a row index into DataGridView1. The first cell of that
    ''' row is copied into TextBox3, and Button6 is then clicked, so its handler runs with the value
    ''' just placed in TextBox3. If the index has no row, the error skips only the copy, and Button6
    ''' still runs with the text that was already there. The wait cursor covers the click because
    ''' PerformClick runs the handler before returning.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        TextBox3.Text = DataGridView1.Rows(e.NewValue).Cells(0).Value
        Button6.PerformClick()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        ' Reads the text as it stands when the box gains focus, so a value typed afterwards
        ' takes effect on the next focus. Because the scroll value is a row index, this is the
        ' number of records one click in the track skips. By the usual scroll bar rule, user
        ' scrolling tops out at Maximum - LargeChange + 1, e.g. Maximum 99 with LargeChange 10
        ' stops at 90. Text that is no step (empty, not a number, negative) keeps the step before.
        On Error Resume Next
        HScrollBar1.LargeChange = TextBox5.Text
    End Sub


    ''' <summary>
    ''' Switches Chart3's X axis to linear. The primary X-axis item and its twin
    ''' LinearToolStripMenuItem2 get the same check state, and so do the two logarithmic items, so
    ''' both menus show one scale.
    ''' </summary>
    Private Sub LinearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' The minimum of 1 is kept in linear mode as well. Toggling between the two scales
        ' therefore leaves the axis starting at the same value, which is also a valid start for a
        ' logarithmic axis, since zero cannot be shown there.
        Chart3.ChartAreas(0).AxisX.Minimum = 1
        Chart3.ChartAreas(0).AxisX.IsLogarithmic = False

        ' Four items are set because the …2 twins only forward their clicks to the primary items.
        ' This handler and the logarithmic one are the only places that keep the pair in step.
        LinearToolStripMenuItem.Checked = True
        LogarithmicToolStripMenuItem.Checked = False
        LinearToolStripMenuItem2.Checked = True
        LogarithmicToolStripMenuItem2.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Switches Chart3's X axis to logarithmic. The minimum is set to 1 before the scale changes,
    ''' so the axis range is already positive when it becomes logarithmic.
    ''' </summary>
    Private Sub LogarithmicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.ChartAreas(0).AxisX.Minimum = 1
        Chart3.ChartAreas(0).AxisX.IsLogarithmic = True

        LinearToolStripMenuItem.Checked = False
        LogarithmicToolStripMenuItem.Checked = True
        LinearToolStripMenuItem2.Checked = False
        LogarithmicToolStripMenuItem2.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Twin item in the second menu; it forwards its click so that chart and check marks change in
    ''' one place.
    ''' </summary>
    Private Sub LinearToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem2.Click
        LinearToolStripMenuItem.PerformClick()
    End Sub
    Private Sub LogarithmicToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem2.Click
        LogarithmicToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Switches Chart3's Y axis to linear. Here the twins have the plain names ToolStripMenuItem1
    ''' (linear) and ToolStripMenuItem2 (logarithmic), and this handler keeps them matched with the
    ''' named items.
    ''' </summary>
    Private Sub LinearToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem1.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.ChartAreas(0).AxisY.IsLogarithmic = False

        LinearToolStripMenuItem1.Checked = True
        LogarithmicToolStripMenuItem1.Checked = False
        ToolStripMenuItem1.Checked = True
        ToolStripMenuItem2.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Unlike the X-axis handlers, the Y-axis handlers leave the axis minimum as it is. A
    ''' logarithmic Y scale therefore relies on the current minimum and the plotted values already
    ''' being positive.
    ''' </summary>
    Private Sub LogarithmicToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem1.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.ChartAreas(0).AxisY.IsLogarithmic = True

        LinearToolStripMenuItem1.Checked = False
        LogarithmicToolStripMenuItem1.Checked = True
        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Forwards to the linear Y item; ToolStripMenuItem2 below forwards to the logarithmic one.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        LinearToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        LogarithmicToolStripMenuItem1.PerformClick()
    End Sub

    ''' <summary>
    ''' Chart3's series are typed by position. Series 0 becomes a filled area and every later series
    ''' becomes a plain line, because the loop starts at index 1. Whichever series was added first
    ''' is therefore the one drawn as an area.
    ''' </summary>
    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
        For i = 1 To Chart3.Series.Count - 1
            Chart3.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Next

        ' The parent menu item and the toolbar drop-down take the image of the chosen entry, so
        ' the current style shows without opening the menu.
        LineTypeToolStripMenuItem.Image = NormalToolStripMenuItem.Image

        NormalToolStripMenuItem.Checked = True
        SPLineToolStripMenuItem.Checked = False

        ToolStripDropDownButton3.Image = NormalToolStripMenuItem1.Image

        NormalToolStripMenuItem1.Checked = True
        SPLineToolStripMenuItem1.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Spline counterpart of the handler above, with the same index rule. Series 0 becomes a spline
    ''' area and every other series becomes a spline.
    ''' </summary>
    Private Sub SPLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPLineToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
        For i = 1 To Chart3.Series.Count - 1
            Chart3.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Next

        LineTypeToolStripMenuItem.Image = SPLineToolStripMenuItem.Image

        NormalToolStripMenuItem.Checked = False
        SPLineToolStripMenuItem.Checked = True

        ToolStripDropDownButton3.Image = SPLineToolStripMenuItem1.Image

        NormalToolStripMenuItem1.Checked = False
        SPLineToolStripMenuItem1.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub NormalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem1.Click
        NormalToolStripMenuItem.PerformClick()
    End Sub
    Private Sub SPLineToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPLineToolStripMenuItem1.Click
        SPLineToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Turns on only the first legend of Chart3. It copies the chosen entry's image to the parent
    ''' item and to ToolStripDropDownButton4, and sets the check marks of both the menu pair and the
    ''' toolbar pair.
    ''' </summary>
    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.Legends(0).Enabled = True

        LegendToolStripMenuItem.Image = ShowToolStripMenuItem.Image

        ShowToolStripMenuItem.Checked = True
        HideToolStripMenuItem.Checked = False

        ToolStripDropDownButton4.Image = ShowToolStripMenuItem1.Image

        ShowToolStripMenuItem1.Checked = True
        HideToolStripMenuItem1.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Mirror of the Show handler: it disables Legends(0) and moves the images and check marks to
    ''' the Hide entries.
    ''' </summary>
    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart3.Legends(0).Enabled = False

        LegendToolStripMenuItem.Image = HideToolStripMenuItem.Image

        ShowToolStripMenuItem.Checked = False
        HideToolStripMenuItem.Checked = True

        ToolStripDropDownButton4.Image = HideToolStripMenuItem1.Image

        ShowToolStripMenuItem1.Checked = False
        HideToolStripMenuItem1.Checked = True

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Saves Chart3 as an image in a format chosen from the file name's extension, not from the
    ''' filter index. Matching is exact and case-sensitive, so ".jpg" or ".PNG" falls through every
    ''' Case. In that case no file is written, and because no error is raised, no message appears
    ''' either.
    ''' </summary>
    Private Sub SaveGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGraphToolStripMenuItem.Click
        On Error Resume Next
        Dim m_Extension As String
        Dim dialog As New System.Windows.Forms.SaveFileDialog
        dialog.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat (*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File Format (*.tiff)|*.tiff"

        dialog.CheckPathExists = True
        dialog.Title = "Save Graph"
        dialog.FileName = ""
        ' The dialog's result is not examined. A cancel leaves FileName as the empty string set
        ' just above, and that is what the test below checks.
        dialog.ShowDialog()

        ' GetExtension keeps the leading dot, for example "graph.png" gives ".png", which is the
        ' form the Case labels use.
        m_Extension = System.IO.Path.GetExtension(dialog.FileName)

        If dialog.FileName = "" Then
        Else
            Me.Cursor = Cursors.WaitCursor
            ' Clearing Err right before saving means the check after the Select reports only a
            ' failure from SaveImage. It cannot report an error that was skipped earlier in this
            ' handler under On Error Resume Next.
            Err.Clear()
            Select Case m_Extension.ToString
                Case ".bmp"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                Case ".emf"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                Case ".gif"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                Case ".jpeg"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                Case ".png"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                Case ".tiff"

                    Chart3.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)
            End Select
            Me.Cursor = Cursors.Default
            ' A file that cannot be written (folder without rights, file in use) is named.
            If Err.Number <> 0 Then MsgBox("The graph cannot be saved!" & vbCrLf & "(" & Err.Description & ")", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub ShowToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem1.Click
        ShowToolStripMenuItem.PerformClick()
    End Sub
    Private Sub HideToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem1.Click
        HideToolStripMenuItem.PerformClick()
    End Sub

    Private Sub XAxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XAxisToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Same export routine as the one for Chart3, but it writes Chart4. The format list and
    ''' extension rules exist in both places, so a change to one must be repeated in the other.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        On Error Resume Next
        Dim m_Extension As String
        Dim dialog As New System.Windows.Forms.SaveFileDialog
        dialog.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat (*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File Format (*.tiff)|*.tiff"

        dialog.CheckPathExists = True
        dialog.Title = "Save Graph"
        dialog.FileName = ""
        dialog.ShowDialog()

        m_Extension = System.IO.Path.GetExtension(dialog.FileName)

        If dialog.FileName = "" Then
        Else
            Me.Cursor = Cursors.WaitCursor
            Err.Clear()
            Select Case m_Extension.ToString
                Case ".bmp"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                Case ".emf"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                Case ".gif"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Gif)
                Case ".jpeg"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                Case ".png"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                Case ".tiff"

                    Chart4.SaveImage(dialog.FileName, DataVisualization.Charting.ChartImageFormat.Tiff)
            End Select
            Me.Cursor = Cursors.Default
            ' A file that cannot be written (folder without rights, file in use) is named.
            If Err.Number <> 0 Then MsgBox("The graph cannot be saved!" & vbCrLf & "(" & Err.Description & ")", MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Switches Chart4's X axis to logarithmic, with the minimum set to 1 first, as for Chart3.
    ''' ToolStripMenuItem5/6 are the primary linear/log items and 16/17 are their twins.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.ChartAreas(0).AxisX.Minimum = 1
        Chart4.ChartAreas(0).AxisX.IsLogarithmic = True

        ToolStripMenuItem5.Checked = False
        ToolStripMenuItem6.Checked = True
        ToolStripMenuItem16.Checked = False
        ToolStripMenuItem17.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Linear counterpart for Chart4's X axis. The minimum of 1 is kept, so toggling does not move
    ''' the start of the axis.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.ChartAreas(0).AxisX.Minimum = 1
        Chart4.ChartAreas(0).AxisX.IsLogarithmic = False

        ToolStripMenuItem5.Checked = True
        ToolStripMenuItem6.Checked = False
        ToolStripMenuItem16.Checked = True
        ToolStripMenuItem17.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Twin items 16 and 17 only forward to items 5 and 6, which set all four check marks.
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        ToolStripMenuItem5.PerformClick()
    End Sub
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        ToolStripMenuItem6.PerformClick()
    End Sub

    ''' <summary>
    ''' Switches Chart4's Y axis to linear. Items 8 (linear) and 9 (logarithmic) are primary, and
    ''' 18/19 are their forwarding twins.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.ChartAreas(0).AxisY.IsLogarithmic = False

        ToolStripMenuItem8.Checked = True
        ToolStripMenuItem9.Checked = False
        ToolStripMenuItem18.Checked = True
        ToolStripMenuItem19.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Switches Chart4's Y axis to logarithmic and moves the check marks of both the primary pair
    ''' and the twin pair to the logarithmic entries.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.ChartAreas(0).AxisY.Minimum = "Auto"
        Chart4.ChartAreas(0).AxisY.IsLogarithmic = True

        ToolStripMenuItem8.Checked = False
        ToolStripMenuItem9.Checked = True
        ToolStripMenuItem18.Checked = False
        ToolStripMenuItem19.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ToolStripMenuItem8.PerformClick()
    End Sub
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ToolStripMenuItem9.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows Chart4's first legend. Item 13 and ToolStripDropDownButton8 take the image of the
    ''' chosen entry; items 14/15 are the menu pair and 22/23 the toolbar pair.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.Legends(0).Enabled = True

        ToolStripMenuItem13.Image = ToolStripMenuItem14.Image

        ToolStripMenuItem14.Checked = True
        ToolStripMenuItem15.Checked = False

        ToolStripDropDownButton8.Image = ToolStripMenuItem22.Image

        ToolStripMenuItem22.Checked = True
        ToolStripMenuItem23.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Hides Chart4's first legend and moves images and check marks to items 15 and 23.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Chart4.Legends(0).Enabled = False

        ToolStripMenuItem13.Image = ToolStripMenuItem15.Image

        ToolStripMenuItem14.Checked = False
        ToolStripMenuItem15.Checked = True

        ToolStripDropDownButton8.Image = ToolStripMenuItem23.Image

        ToolStripMenuItem22.Checked = False
        ToolStripMenuItem23.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        ToolStripMenuItem14.PerformClick()
    End Sub
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ToolStripMenuItem15.PerformClick()
    End Sub

    ''' <summary>
    ''' Unlike the Chart3 version, this converts each series by its current type. Spline areas
    ''' become areas and splines become lines, while any other type is left alone, so a series keeps
    ''' its filled or unfilled look. The two tests run in sequence, but once a series has been
    ''' turned into Area it cannot match Spline, so no series is converted twice.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        For i = 0 To Chart4.Series.Count - 1
            If Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.SplineArea Then
                Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area
            End If
            If Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Spline Then
                Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Line
            End If
        Next

        ' Parent item 10 and ToolStripDropDownButton7 show the chosen style's image; items 11/12
        ' are the menu pair and 20/21 the toolbar pair.
        ToolStripMenuItem10.Image = ToolStripMenuItem11.Image

        ToolStripMenuItem11.Checked = True
        ToolStripMenuItem12.Checked = False

        ToolStripDropDownButton7.Image = ToolStripMenuItem20.Image

        ToolStripMenuItem20.Checked = True
        ToolStripMenuItem21.Checked = False

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reverse mapping: areas become spline areas and lines become splines. After the first test
    ''' turns a series into SplineArea, the second test (for Line) cannot match it, so each series
    ''' changes at most once.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        For i = 0 To Chart4.Series.Count - 1
            If Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area Then
                Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.SplineArea
            End If
            If Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Line Then
                Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            End If
        Next

        ToolStripMenuItem10.Image = ToolStripMenuItem12.Image

        ToolStripMenuItem11.Checked = False
        ToolStripMenuItem12.Checked = True

        ToolStripDropDownButton7.Image = ToolStripMenuItem21.Image

        ToolStripMenuItem20.Checked = False
        ToolStripMenuItem21.Checked = True

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        ToolStripMenuItem11.PerformClick()
    End Sub
    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        ToolStripMenuItem12.PerformClick()
    End Sub

    Private Sub ToolStripButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton24.Click
        GAGenerationToolStripMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached to an event with AddHandler. ShowDialog
    ''' opens CumulativeAutomatic modally, and this handler does not return until that window
    ''' closes.
    ''' </summary>
    Private Sub AutomaticCumulativeRCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CumulativeAutomatic.ShowDialog()
    End Sub

    ''' <summary>
    ''' Show opens GAGeneration without blocking, unlike the ShowDialog call above, so the main form
    ''' stays usable while it is open. Any error while opening is skipped.
    ''' </summary>
    Private Sub GAGenerationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GAGenerationToolStripMenuItem.Click
        On Error Resume Next

        GAGeneration.Show()
    End Sub

    ''' <summary>
    ''' Only a right click opens ContextMenuStrip1, placed at the pointer. e.Location is in Chart4's
    ''' client coordinates, which matches the control passed to Show. Other buttons do nothing here.
    ''' </summary>
    Private Sub Chart4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ContextMenuStrip1.Show(Chart4, e.Location)

        End If

    End Sub
End Class
