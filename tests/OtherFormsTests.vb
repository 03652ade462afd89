Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Each test drives a secondary form through its buttons and menus, mostly on the three curves that
''' Selected picks from a short daily series.
''' </summary>
Public Class OtherFormsTests

    ''' <summary>Form1 with three recession curves selected automatically (minimal length 3):
    ''' 90 80 80 80 50, then 95 85 70 60 60, then 99 91 88 75 62 51.</summary>
    Private Function Selected() As Form1
        Dim f As Form1 = Fresh()
        ' The rises after 50, 60 and 51 end the three falling runs, and the closing 97, 98 starts
        ' no curve; with constant values allowed, the flat 80s and 60s stay inside their curves.
        PickFile(SeriesFile({90, 80, 80, 80, 50, 95, 85, 70, 60, 60, 99, 91, 88, 75, 62, 51, 97, 98}))
        f.OpenDataToolStripMenuItem.PerformClick()
        Type("3")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Assert.Equal(3, f.DataGridView6.Columns.Count)
        Return f
    End Function

    ''' <summary>Saves a result table again to the file that <paramref name="save"/> has just
    ''' written, confirming the overwrite, then to a file that another program holds open.
    ''' Returns the message of the last save.</summary>
    Private Function SaveAgain(ByVal path As String, ByVal save As Action) As String
        ' The OK answers the overwrite question for the file the first save has just written.
        PickFile(path) : Press("OK")
        save()
        Dim said As New List(Of String)
        ' The file is opened with FileShare.None, so the second save cannot write it and raises a
        ' message, which Note collects.
        Dim held As String = TempFile(".txt")
        IO.File.WriteAllText(held, "")
        Using IO.File.Open(held, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            PickFile(held) : Press("OK")
            Note(said)
            save()
        End Using
        ' FirstOrDefault gives Nothing if the failed save raised no message.
        Return said.FirstOrDefault()
    End Function

    ''' <summary>
    ''' Ys reads the first Y value of every point, the form the assertions compare against.
    ''' </summary>
    Private Function Ys(ByVal s As Series) As Double()
        Return s.Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    <Fact>
    Public Sub ViewSelectedRecessionBrowsesTheCurves()
        Dim f As Form1 = Selected()
        f.ViewSelectedRecessionToolStripMenuItem.PerformClick()
        Dim v As ViewSelectedRecession = Forms.ViewSelectedRecession
        Assert.Equal({90.0, 80, 80, 80, 50}, Ys(v.Chart2.Series(0)))
        ' Three steps forward over three curves leave curve 3 current, so the form stops at the
        ' last curve.
        v.Button2.PerformClick() : v.Button2.PerformClick() : v.Button2.PerformClick()
        Assert.Equal("3", v.Label1.Text)
        v.Button1.PerformClick()
        Assert.Equal("2", v.Label1.Text)
        Assert.True(v.DataGridView1.Rows(1).Selected)
        Assert.Equal({95.0, 85, 70, 60, 60}, Ys(v.Chart2.Series(0)))
        ' Setting the current row of the curve list also switches the chart, here to curve 3.
        v.DataGridView1.CurrentCell = v.DataGridView1.Rows(2).Cells(0)
        Assert.Equal({99.0, 91, 88, 75, 62, 51}, Ys(v.Chart2.Series(0)))
        ' Curve 3 starts at data row 10, and its table's row 1 shows the following day.
        Assert.Equal(#1/12/2000#.ToShortDateString(), v.DataGridView4.Rows(1).Cells(1).Value)

        ' Button5 shows the side panel, and a second click hides it.
        v.Button5.PerformClick()
        Assert.False(v.SplitContainer1.Panel2Collapsed)
        ' The Data button opens its menu at the button.
        v.Button6.PerformClick()
        Assert.True(v.Button6.RectangleToScreen(v.Button6.ClientRectangle).Contains(v.ContextMenuStrip1.Bounds.Location))
        v.ContextMenuStrip1.Close()
        v.Button5.PerformClick()
        Assert.True(v.SplitContainer1.Panel2Collapsed)

        ' The static maximum is 99, the highest value among the curves; the dynamic one returns
        ' NaN so the chart scales itself.
        v.StaticMaxYaxisValueToolStripMenuItem.PerformClick()
        Assert.Equal(99.0, v.Chart2.ChartAreas(0).AxisY.Maximum)
        v.DynamicMaxYaxisValueToolStripMenuItem.PerformClick()
        Assert.True(Double.IsNaN(v.Chart2.ChartAreas(0).AxisY.Maximum))
        ' Button4 closes the form and disposes it.
        v.Button4.PerformClick()
        Assert.True(v.IsDisposed)
    End Sub

    <Fact>
    Public Sub ViewSelectedRecessionEditsSavesAndApplies()
        Dim f As Form1 = Selected()
        f.ViewSelectedRecessionToolStripMenuItem.PerformClick()
        Dim v As ViewSelectedRecession = Forms.ViewSelectedRecession
        Assert.Equal(True, v.DataGridView1.Rows(0).Cells(1).FormattedValue)
        ' The flat 80s between 90 and 50 become a straight line from 80 down to 50 in three steps:
        ' 80, 70, 60, 50.
        v.InterpolateConstantToolStripMenuItem.PerformClick()
        Assert.Equal({90.0, 80, 70, 60, 50}, Ys(v.Chart2.Series(0)))
        v.SaveToolStripMenuItem.PerformClick()
        ' Save writes the edited curve back into Form1's first curve column, so row 2 now reads
        ' 70.
        Assert.Equal(70.0, CDbl(f.DataGridView6.Rows(2).Cells(0).Value))

        ' A flat run at the end of a curve has no value after it and stays as it is.
        v.Button2.PerformClick()
        v.InterpolateConstantToolStripMenuItem.PerformClick()
        Assert.Equal({95.0, 85, 70, 60, 60}, Ys(v.Chart2.Series(0)))
        ' RToolStripMenuItem drops the last value, and deleting row 1 of the data table then
        ' removes 85.
        v.RToolStripMenuItem.PerformClick()
        Assert.Equal({95.0, 85, 70, 60}, Ys(v.Chart2.Series(0)))
        v.DataGridView4.CurrentCell = v.DataGridView4.Rows(1).Cells(0)
        v.DeleteRowToolStripMenuItem.PerformClick()
        Assert.Equal({95.0, 70, 60}, Ys(v.Chart2.Series(0)))
        v.SaveToolStripMenuItem.PerformClick()

        ' Emptying curve 3 also clears its check box in the curve list.
        v.Button2.PerformClick()
        v.EaToolStripMenuItem.PerformClick()
        Assert.Empty(v.Chart2.Series(0).Points)
        Assert.Equal(False, v.DataGridView1.Rows(2).Cells(1).FormattedValue)
        ' Apply, confirmed with Yes, closes the form and rebuilds Form1's lists from the two
        ' curves left. Curve 2 now starts at data row 5 and its column is renumbered 2, holding
        ' 95, 70, 60 and then a blank.
        Press("Yes")
        v.Button3.PerformClick()
        Assert.Equal(0, Pending())
        Assert.True(v.IsDisposed)
        Assert.Equal(3, f.DataGridView5.Rows.Count)
        Assert.Equal(f.DataGridView1.Rows(5).Cells(0).Value, f.DataGridView5.Rows(1).Cells(0).Value)
        Assert.Equal({"1", "2"}, f.DataGridView6.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        Assert.Equal({"95", "70", "60", ""}, Enumerable.Range(0, 4).Select(Function(r) f.DataGridView6.Rows(r).Cells(1).Value & ""))
    End Sub

    <Fact>
    Public Sub CumulativeSlidingSlidesTheCurvesAndApplies()
        Dim f As Form1 = Selected()
        f.SlidingOfRecessionCurvesToolStripMenuItem.PerformClick()
        Dim s As CumulativeSliding = Forms.CumulativeSliding
        ' There is one series per curve; Button2 makes curve 2 current, drawn red while the others
        ' stay blue.
        Assert.Equal(3, s.Chart4.Series.Count)
        s.Button2.PerformClick()
        Assert.Equal(Color.Red, s.Chart4.Series(1).Color)
        Assert.Equal(Color.Blue, s.Chart4.Series(0).Color)
        s.HScrollBar1.Value = 3
        ' Setting the value alone draws nothing. The raised scroll event applies a shift of 3,
        ' which moves curve 2's first point to x = 4, one more than the shift.
        Raise(s.HScrollBar1, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 3))
        Assert.Equal(4.0, s.Chart4.Series(1).Points(0).XValue)
        s.NumericUpDown1.Value = -1
        ' Button9 adds the step of −1 to the shift, 3 − 1 = 2, which the table shows and the chart
        ' follows with x = 3.
        s.Button9.PerformClick()
        Assert.Equal(2, s.DataGridView1.Rows(1).Cells(1).Value)
        Assert.Equal(3.0, s.Chart4.Series(1).Points(0).XValue)
        ' Back on curve 1, the scroll bar shows that curve's own shift, 0.
        s.Button1.PerformClick()
        Assert.Equal(0, s.HScrollBar1.Value)

        ' Curve 2 off and on again while curve 1 is current: it comes back with its own shift.
        Raise(s.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Empty(s.Chart4.Series(1).Points)
        Raise(s.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Equal(3.0, s.Chart4.Series(1).Points(0).XValue)
        ' Unticking curve 1 leaves only curves 2 and 3 to apply.
        Raise(s.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal({False, True, True}, s.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).FormattedValue))
        ' Made current, curve 3 is labelled 3 and turns red.
        s.DataGridView1.CurrentCell = s.DataGridView1.Rows(2).Cells(0)
        Assert.Equal("3", s.Label2.Text)
        Assert.Equal(Color.Red, s.Chart4.Series(2).Color)

        ' Each axis needs its own item, and the linear items return both.
        s.LogarithmicToolStripMenuItem1.PerformClick()
        s.LogarithmicToolStripMenuItem.PerformClick()
        Assert.True(s.Chart4.ChartAreas(0).AxisY.IsLogarithmic And s.Chart4.ChartAreas(0).AxisX.IsLogarithmic)
        s.LinearToolStripMenuItem1.PerformClick()
        s.LinearToolStripMenuItem.PerformClick()
        Assert.False(s.Chart4.ChartAreas(0).AxisY.IsLogarithmic Or s.Chart4.ChartAreas(0).AxisX.IsLogarithmic)

        ' Apply: curves 2 (shifted by 2, the first column) and 3, then the columns A to D.
        Press("Yes")
        s.Button6.PerformClick()
        ' Apply hands Form1 a manual MRC, with its flag and menu item turned on.
        Assert.Equal("Manual", f.TypMRC)
        Assert.True(f.NacitanaSkladana And f.ManualCreatedToolStripMenuItem.Enabled)
        Assert.Equal({"2", "3", "A", "B", "C", "D"}, f.DataGridView11.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        ' Curve 2's shift of 2 leaves the cells above row 2 empty, so 95 lands in row 2 and the
        ' chart's first point sits at x = 3.
        Assert.Null(f.DataGridView11.Rows(1).Cells(0).Value)
        Assert.Equal("95", f.DataGridView11.Rows(2).Cells(0).Value)
        Assert.Equal({95.0, 85, 70, 60, 60}, Ys(f.Chart4.Series(0)))
        Assert.Equal(3.0, f.Chart4.Series(0).Points(0).XValue)
        ' Curve 3, unshifted, is drawn as the second series.
        Assert.Equal({99.0, 91, 88, 75, 62, 51}, Ys(f.Chart4.Series(1)))
        ' Button7 closes the sliding form.
        s.Button7.PerformClick()
        Assert.True(s.IsDisposed)
    End Sub

    <Fact>
    Public Sub SingleModelSelectionSetsTheSeriesOfTheSubRegimes()
        Dim f As Form1 = Fresh()
        ' Inside the modal dialog, the callback turns sub-regime 1 off, turns 3 on with model
        ' index 3, ticks and unticks 4, then confirms.
        Answer(Sub(m)
                   Dim d As SingleModelSelection = CType(m, SingleModelSelection)
                   d.CheckBox1.Checked = False
                   d.CheckBox3.Checked = True
                   d.ComboBox3.SelectedIndex = 3
                   d.CheckBox4.Checked = True
                   d.CheckBox4.Checked = False
                   d.Button1.PerformClick()
               End Sub)
        f.ModelSelectionToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        Assert.True(f.Enabled)
        With Forms.SingleModelSelection
            ' After the dialog closes, sub-regime 1 reads checked again, and only the combo boxes
            ' of sub-regimes 1 and 3 are enabled.
            Assert.False(.Visible)
            Assert.True(.CheckBox1.Checked And .ComboBox1.Enabled And .ComboBox3.Enabled)
            Assert.False(.ComboBox2.Enabled Or .ComboBox4.Enabled)
        End With
        Assert.True(Forms.SingleParameterCalibration.TabControl4.Enabled)
        ' Sub-regime 3's model index picks page 3 of its calibration tab; sub-regime 4's tab stays
        ' disabled.
        Assert.Equal(3, Forms.SingleParameterCalibration.TabControl4.SelectedIndex)
        Assert.False(Forms.SingleParameterCalibration.TabControl5.Enabled)
        ' Sub-regime 3 without 2 still gets its own style.
        Assert.Equal({"Discharge", "1. Linear reservoir", "3. model Padilla "}, f.Chart3.Series.Select(Function(x) x.Name))
        Assert.Equal(SeriesChartType.Line, f.Chart3.Series(2).ChartType)
        Assert.Equal(Color.Red, f.Chart3.Series(2).Color)
    End Sub

    <Fact>
    Public Sub SingleResultTableListsAndSavesTheParameters()
        Dim f As Form1 = Selected()
        ' Yes confirms importing the three curves into the calibration table.
        Press("Yes")
        f.ImportDataToAnalyseToolStripMenuItem.PerformClick()
        ' Sub-regime 1 gets model 0, Linear reservoir, and sub-regime 2 gets model 3, model
        ' Padilla, as the table headings show.
        Forms.SingleModelSelection.ComboBox1.SelectedIndex = 0
        Forms.SingleModelSelection.CheckBox2.Checked = True
        Forms.SingleModelSelection.ComboBox2.SelectedIndex = 3
        ' Curve r gets Q_0 = 100 + r, k = 0.5 and Padilla values 10r to 10r + 3, so curve 3 (r =
        ' 2) carries 102 and 20 to 23.
        For r As Integer = 0 To 2
            Forms.SingleParameterCalibration.DataGridView1.Rows(r).Cells(0).Value = CStr(100 + r)
            Forms.SingleParameterCalibration.DataGridView1.Rows(r).Cells(1).Value = "0.5"
            For c As Integer = 0 To 3
                Forms.SingleParameterCalibration.DataGridView18.Rows(r).Cells(c).Value = CStr(10 * r + c)
            Next
        Next
        Dim path As String = TempFile(".txt")
        Dim heads As String = ""
        Dim message As String = ""
        ' Inside the modal table, the callback reads the headings, saves, saves again through
        ' SaveAgain, and closes the table with Button2.
        Answer(Sub(m)
                   Dim t As SingleResultTable = CType(m, SingleResultTable)
                   heads = String.Join(" ", t.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                   PickFile(path)
                   t.Button1.PerformClick()
                   message = SaveAgain(path, AddressOf t.Button1.PerformClick)
                   t.Button2.PerformClick()
               End Sub)
        f.CreateToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        Assert.StartsWith("The table was not saved to ", message)
        Assert.Equal("Nr. Start End Days 1.subregime Q_0 k 2.subregime Q_0 Q_c α0 n", heads)
        Dim lines() As String = IO.File.ReadAllLines(path)
        ' The file holds one heading line plus one line per curve.
        Assert.Equal(4, lines.Length)
        ' Curve 3 runs from data row 10 to 15, six values over 5 days, and every cell is followed
        ' by a tab.
        Assert.Equal("3" & vbTab & #1/11/2000#.ToShortDateString() & vbTab & #1/16/2000#.ToShortDateString() & vbTab & "5" & vbTab &
                     "Linear reservoir" & vbTab & "102" & vbTab & "0.5" & vbTab & "model Padilla " & vbTab & "20" & vbTab & "21" & vbTab & "22" & vbTab & "23" & vbTab, lines(3))
    End Sub

    <Fact>
    Public Sub CumulativeModelSelectionAddsTheSubRegimesToTheMrcChart()
        Dim f As Form1 = Selected()
        ' The sliding is applied with Yes first, so Form1's MRC chart holds the curves.
        f.SlidingOfRecessionCurvesToolStripMenuItem.PerformClick()
        Press("Yes")
        Forms.CumulativeSliding.Button6.PerformClick()
        ' The callback turns sub-regime 1 off with model 5, turns sub-regime 2 on with model 3,
        ' and confirms.
        Answer(Sub(m)
                   Dim d As CumulativeModelSelection = CType(m, CumulativeModelSelection)
                   d.CheckBox1.Checked = False
                   d.ComboBox1.SelectedIndex = 5
                   d.CheckBox2.Checked = True
                   d.ComboBox2.SelectedIndex = 3
                   d.Button1.PerformClick()
               End Sub)
        f.ModelSelectionToolStripMenuItem1.PerformClick()
        Assert.Equal(0, Pending())
        Assert.True(f.Enabled)
        Assert.False(Forms.CumulativeModelSelection.Visible)
        Assert.True(Forms.CumulativeModelSelection.CheckBox1.Checked)
        ' The calibration tabs follow the choices: page 5 for sub-regime 1 and page 3 for
        ' sub-regime 2.
        Assert.Equal(5, Forms.CumulativeParameterCalibration.TabControl2.SelectedIndex)
        Assert.True(Forms.CumulativeParameterCalibration.TabControl3.Enabled)
        Assert.Equal(3, Forms.CumulativeParameterCalibration.TabControl3.SelectedIndex)
        ' The three curve series come first, then the sub-regime series, with the second
        ' sub-regime added before the first, which is drawn as an area.
        Assert.Equal({"R.C. 1", "R.C. 2", "R.C. 3", "2. model Padilla ", "1. Exponential reservoir"}, f.Chart4.Series.Select(Function(x) x.Name))
        Assert.Equal(90.0, f.Chart4.Series(0).Points(0).YValues(0))
        Assert.Equal(SeriesChartType.Area, f.Chart4.Series(4).ChartType)
    End Sub

    <Fact>
    Public Sub CumulativeResultTableListsAndSavesTheParameters()
        Dim f As Form1 = Fresh()
        ' No dialog is used here: the selection form is set directly, giving sub-regimes 1, 2 and
        ' 4 the models 5, 3 and 3.
        Forms.CumulativeModelSelection.ComboBox1.SelectedIndex = 5
        Forms.CumulativeModelSelection.CheckBox2.Checked = True
        Forms.CumulativeModelSelection.ComboBox2.SelectedIndex = 3
        Forms.CumulativeModelSelection.CheckBox4.Checked = True
        Forms.CumulativeModelSelection.ComboBox4.SelectedIndex = 3
        ' Sub-regime 1 takes 100 and 0.5; sub-regime 2 takes 1 to 4 and sub-regime 4 takes 5 to 8,
        ' in the order the boxes are listed, which is Q_0, Q_c, α0, n.
        With Forms.CumulativeParameterCalibration
            .TextBox15.Text = "100" : .TextBox14.Text = "0.5"
            .TextBox46.Text = "1" : .TextBox43.Text = "2" : .TextBox45.Text = "3" : .TextBox44.Text = "4"
            .TextBox114.Text = "5" : .TextBox111.Text = "6" : .TextBox113.Text = "7" : .TextBox112.Text = "8" : .TextBox110.Text = "9"
        End With
        Dim path As String = TempFile(".txt")
        Dim message As String = ""
        ' The callback saves, saves again through SaveAgain, then closes the table.
        Answer(Sub(m)
                   PickFile(path)
                   CType(m, CumulativeResultTable).Button1.PerformClick()
                   message = SaveAgain(path, AddressOf CType(m, CumulativeResultTable).Button1.PerformClick)
                   CType(m, CumulativeResultTable).Button2.PerformClick()
               End Sub)
        f.CreateResultTableToolStripMenuItem.PerformClick()
        Assert.Equal(0, Pending())
        Assert.StartsWith("The table was not saved to ", message)
        ' The heading line gives each chosen sub-regime its name and parameter labels, and the
        ' value line gives its model name then its values, each cell followed by a tab; sub-regime
        ' 3, not chosen, is absent.
        Dim padilla As String = "Q_0" & vbTab & "Q_c" & vbTab & "α0" & vbTab & "n" & vbTab
        Assert.Equal({"1.subregime" & vbTab & "Q_0" & vbTab & "ø" & vbTab & "2.subregime" & vbTab & padilla & "4.subregime" & vbTab & padilla,
                      "Exponential reservoir" & vbTab & "100" & vbTab & 0.5 & vbTab & "model Padilla " & vbTab & "1" & vbTab & "2" & vbTab & "3" & vbTab & "4" & vbTab &
                      "model Padilla " & vbTab & "5" & vbTab & "6" & vbTab & "7" & vbTab & "8" & vbTab},
                     IO.File.ReadAllLines(path))
    End Sub

End Class
