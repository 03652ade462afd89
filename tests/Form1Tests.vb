' Form1's own jobs, driven through its menus and buttons as a user drives them.
Public Class Form1Tests

    ''' <summary>Four recessions of 12 falling days (20 down to about 3.4), each after a
    ''' two-day rise, and a last rise; 57 days in all.</summary>
    Private Shared Function Flow() As Double()
        ' Each of the four blocks adds 14 values, a rise of 2 then 8 and a falling run of 12, so
        ' the list holds 56 values before the closing one.
        Dim v As New List(Of Double)
        For k As Integer = 0 To 3
            v.Add(2) : v.Add(8)
            For i As Integer = 0 To 11
                ' Rounding to two places makes i = 0 give 20 and i = 11 give 20·0.85^11 ≈ 3.347,
                ' stored as 3.35, the last value of each falling run.
                v.Add(Math.Round(20 * 0.85 ^ i, 2))
            Next
        Next
        ' After the fourth run's 3.35 this 8 is a rise, so that run ends on a rise like the
        ' others; the first three runs each fall once more, to the 2 that opens the next block.
        v.Add(8)
        Return v.ToArray()
    End Function

    ''' <summary>
    ''' Loaded returns a new Form1 that has read the 57 Flow values through Open Data; its outflow
    ''' grid then counts 58 rows, the last being the blank row for new entries.
    ''' </summary>
    Private Shared Function Loaded() As Form1
        Dim f As Form1 = Fresh()
        PickFile(SeriesFile(Flow()))
        f.OpenDataToolStripMenuItem.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub RainfallIsOpenedShownAndDeleted()
        Dim f As Form1 = Loaded()
        ' There is one rainfall value of 1.5 per outflow day, so the rainfall grid also counts 57
        ' rows plus its row for new entries.
        PickFile(SeriesFile(Enumerable.Repeat(1.5, 57)))
        f.OpenRainfallDataToolStripMenuItem.PerformClick()
        Assert.Equal(58, f.DataGridView2.Rows.Count)
        Assert.Equal("30", f.TextBox2.Text)
        ' The assertion compares the menu's check mark with the panel's state, so it holds
        ' whichever way this click toggles it.
        f.UseRainfallDataToolStripMenuItem.PerformClick()
        Assert.Equal(f.UseRainfallDataToolStripMenuItem.Checked, Not f.SplitContainer3.Panel1Collapsed)
        f.Button6.PerformClick()
        ' Once Button6 redraws the window, the rainfall chart has one point for each point of the
        ' outflow window.
        Assert.Equal(f.Chart2.Series(0).Points.Count, f.Chart1.Series(0).Points.Count)

        ' The answer is set before the click so the delete's confirmation is met with Yes;
        ' afterwards only the new-entry row and an empty chart remain.
        Press("Yes")
        f.DeleteRainfallDataToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        Assert.Equal(0, f.Chart1.Series(0).Points.Count)
        ' Outflow is deleted the same way, which empties its grid and the window chart.
        Press("Yes")
        f.DeleteOutflowDataToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal(0, f.Chart2.Series(0).Points.Count)
    End Sub

    <Fact>
    Public Sub NewProjectAndDeleteAllClearTheData()
        Dim f As Form1 = Loaded()
        ' Answering No keeps the project, so all 57 values and the new-entry row stay.
        Press("No")
        f.NewProjectToolStripMenuItem.PerformClick()
        Assert.Equal(58, f.DataGridView1.Rows.Count)
        Press("Yes")
        f.NewProjectToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal(0, f.Chart2.Series(0).Points.Count)

        f = Loaded()
        ' Five is the shortest curve length to select, so curves are found before Delete All
        ' clears both the outflow and the curve list.
        Type("5")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Press("Yes")
        f.DeleteAllDataToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal(1, f.DataGridView5.Rows.Count)
        ' Delete All also puts the window title back to the program's bare name.
        Assert.Equal("RC 4.0", f.Text)
    End Sub

    <Fact>
    Public Sub WindowIsBrowsed()
        Dim f As Form1 = Loaded()
        ' TextBox2 holds the window length in days and TextBox5 the step; the window starts at the
        ' date of row 3.
        f.TextBox2.Text = "10"
        f.TextBox5.Text = "7"
        f.TextBox3.Text = f.DataGridView1.Rows(3).Cells(0).Value
        f.Button6.PerformClick()
        ' A 10-day window from row 3 spans rows 3 to 13, which is 11 points, and it ends on row
        ' 13's date.
        Assert.Equal(11, f.Chart2.Series(0).Points.Count)
        Assert.Equal(f.DataGridView1.Rows(13).Cells(0).Value, f.TextBox4.Text)
        ' A forward step of 7 moves the start from row 3 to row 10, and the backward button brings
        ' it back to row 3.
        f.Button2.PerformClick()
        Assert.Equal(f.DataGridView1.Rows(10).Cells(0).Value, f.TextBox3.Text)
        f.Button1.PerformClick()
        Assert.Equal(f.DataGridView1.Rows(3).Cells(0).Value, f.TextBox3.Text)
        ' The scroll bar moves the window to its value.
        Raise(f.HScrollBar1, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 20))
        Assert.Equal(f.DataGridView1.Rows(20).Cells(0).Value, f.TextBox3.Text)
        ' The chart's first point then carries the outflow of row 20.
        Assert.Equal(CDbl(f.DataGridView1.Rows(20).Cells(1).Value), f.Chart2.Series(0).Points(0).YValues(0))

        f.StaticYaxisToolStripMenuItem.PerformClick()
        ' The static axis is fixed at 20, the largest value Flow holds.
        Assert.Equal(20.0, f.Chart2.ChartAreas(0).AxisY.Maximum)
        f.HideInputDataToolStripMenuItem.PerformClick()
        Assert.True(f.SplitContainer1.Panel1Collapsed)
        f.ShowInputDataToolStripMenuItem.PerformClick()
        Assert.False(f.SplitContainer1.Panel1Collapsed)
        f.DynamicYaxisToolStripMenuItem.PerformClick()
        ' The dynamic axis sets Maximum back to NaN, which lets the chart scale itself.
        Assert.True(Double.IsNaN(f.Chart2.ChartAreas(0).AxisY.Maximum))

        ' A step that would end the window on the blank new row (row 57) is refused.
        f.TextBox3.Text = f.DataGridView1.Rows(40).Cells(0).Value
        ' From row 40 the 10-day window ends on row 50. A step of 7 would give rows 47 to 57, and
        ' row 57 is the new-entry row, so both dates stay.
        f.Button6.PerformClick()
        f.Button2.PerformClick()
        Assert.Equal(f.DataGridView1.Rows(40).Cells(0).Value, f.TextBox3.Text)
        Assert.Equal(f.DataGridView1.Rows(50).Cells(0).Value, f.TextBox4.Text)
        ' The step box takes focus with no number in it, and the scroll bar keeps its step.
        Raise(f.TextBox5, "OnGotFocus", EventArgs.Empty)
        f.TextBox5.Text = ""
        Raise(f.TextBox5, "OnGotFocus", EventArgs.Empty)
        Assert.Equal(7, f.HScrollBar1.LargeChange)
    End Sub

    <Fact>
    Public Sub RecessionsAreSelectedAutomatically()
        Dim f As Form1 = Loaded()
        ' An empty answer to the length prompt selects no curve, leaving only the new-entry row in
        ' the curve list.
        Type("")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.DataGridView5.Rows.Count)

        Type("10")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        ' With a minimal length of 10 every block's falling run qualifies, giving one column per
        ' block.
        Assert.Equal(4, f.DataGridView6.Columns.Count)
        ' A curve runs from the peak to the first rise: 20 down to the last falling value.
        Assert.Equal(f.DataGridView1.Rows(2).Cells(0).Value, f.DataGridView5.Rows(0).Cells(0).Value)
        ' The first column starts with 20 in row 0 and reaches 3.35 in row 11, the twelve values
        ' of the first falling run.
        Assert.Equal("20", f.DataGridView6.Rows(0).Cells(0).Value)
        Assert.Equal("3.35", f.DataGridView6.Rows(11).Cells(0).Value)

        ' Without constant values a flat step ends the curve.
        f.DataGridView1.Rows(8).Cells(1).Value = f.DataGridView1.Rows(7).Cells(1).Value
        Type("10")
        f.WithoutConstantValuesToolStripMenuItem.PerformClick()
        Assert.Equal(3, f.DataGridView6.Columns.Count)

        f.ResizeColumnsToolStripMenuItem.PerformClick()
        Press("Yes")
        ' The deletion is confirmed with Yes; afterwards no curve column is left and the curve
        ' list holds only its new-entry row.
        f.DeleteSelectedRecessionToolStripMenuItem.PerformClick()
        Assert.Equal(0, f.DataGridView6.Columns.Count)
        Assert.Equal(1, f.DataGridView5.Rows.Count)

        ' A later curve one value longer than the first comes back whole from a saved project.
        f.DataGridView1.Rows(15).Cells(1).Value = "21"
        Type("10")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Dim project As String = TempFile(".xml")
        PickFile(project)
        f.SaveProjectToolStripMenuItem.PerformClick()
        ' A new Form1 ensures that what is checked next comes from the saved file.
        f = Fresh()
        PickFile(project)
        f.OpenProjectToolStripMenuItem.PerformClick()
        ' Fourteen values plus the new-entry row make 15 rows, and row 13 of the second column is
        ' the trailing 2, so the longer column is restored whole.
        Assert.Equal(15, f.DataGridView6.Rows.Count)
        Assert.Equal("2", f.DataGridView6.Rows(13).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub CurvesAreImportedToAnalysis()
        Dim f As Form1 = Loaded()
        Type("10")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Press("Yes")
        f.ImportDataToAnalyseToolStripMenuItem.PerformClick()
        ' Four curves plus the new-entry row; row 3's second cell carries over unchanged from the
        ' curve list.
        Assert.Equal(5, f.DataGridView7.Rows.Count)
        Assert.Equal(f.DataGridView5.Rows(3).Cells(1).Value, f.DataGridView7.Rows(3).Cells(1).Value)
        ' The single-curve calibration gets one row per imported curve.
        Assert.Equal(4, Forms.SingleParameterCalibration.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ChartOptionsAndWindowKeys()
        Dim f As Form1 = Fresh()
        ' Together, the two Logarithmic items and ToolStripMenuItem6 and 9 make both axes of
        ' Chart3 and Chart4 logarithmic; the linear items below undo it.
        f.LogarithmicToolStripMenuItem.PerformClick()
        f.LogarithmicToolStripMenuItem1.PerformClick()
        f.ToolStripMenuItem6.PerformClick()
        f.ToolStripMenuItem9.PerformClick()
        Assert.True(f.Chart3.ChartAreas(0).AxisX.IsLogarithmic And f.Chart3.ChartAreas(0).AxisY.IsLogarithmic)
        Assert.True(f.Chart4.ChartAreas(0).AxisX.IsLogarithmic And f.Chart4.ChartAreas(0).AxisY.IsLogarithmic)
        f.LinearToolStripMenuItem.PerformClick()
        f.ToolStripMenuItem8.PerformClick()
        Assert.False(f.Chart3.ChartAreas(0).AxisX.IsLogarithmic Or f.Chart4.ChartAreas(0).AxisY.IsLogarithmic)

        ' SPLine switches Chart3's series to SplineArea and Normal switches it back to Area;
        ' ToolStripMenuItem12 and 11 do the same for Chart4's series.
        f.SPLineToolStripMenuItem.PerformClick()
        Assert.Equal(DataVisualization.Charting.SeriesChartType.SplineArea, f.Chart3.Series(0).ChartType)
        f.NormalToolStripMenuItem.PerformClick()
        Assert.Equal(DataVisualization.Charting.SeriesChartType.Area, f.Chart3.Series(0).ChartType)
        f.ToolStripMenuItem12.PerformClick()
        Assert.Equal(DataVisualization.Charting.SeriesChartType.Spline, f.Chart4.Series(1).ChartType)
        f.ToolStripMenuItem11.PerformClick()
        Assert.Equal(DataVisualization.Charting.SeriesChartType.Area, f.Chart4.Series(0).ChartType)
        f.HideToolStripMenuItem.PerformClick()
        f.ToolStripMenuItem15.PerformClick()
        Assert.False(f.Chart3.Legends(0).Enabled Or f.Chart4.Legends(0).Enabled)

        ' Each image goes to a file picked in advance; the checked sizes show which chart each
        ' menu item draws.
        Dim one As String = TempFile(".png"), mrc As String = TempFile(".bmp")
        PickFile(one)
        f.SaveGraphToolStripMenuItem.PerformClick()
        PickFile(mrc)
        f.ToolStripMenuItem3.PerformClick()
        Assert.Equal(f.Chart3.Width, Image.FromFile(one).Width)
        Assert.Equal(f.Chart4.Height, Image.FromFile(mrc).Height)

        Dim about As String = Nothing
        ' The callback receives the dialog, records its title and closes it with its first button,
        ' so the click below can return.
        Answer(Sub(d)
                   about = d.Text
                   d.Controls.OfType(Of Button)().First().PerformClick()
               End Sub)
        f.AboutARC20ToolStripMenuItem.PerformClick()
        Assert.Equal("About RC 4.0", about)

        ' F8 is bound to the cumulative page, the fourth tab; Show Selected RC returns to the
        ' second tab.
        f.CumulativeAnalysesToolStripMenuItem.PerformClick()
        Assert.Equal(3, f.TabControl1.SelectedIndex)
        f.ShowSelectedRCToolStripMenuItem.PerformClick()
        Assert.Equal(1, f.TabControl1.SelectedIndex)
        Assert.Equal(Keys.F8, f.CumulativeAnalysesToolStripMenuItem.ShortcutKeys)
    End Sub

    <Fact>
    Public Sub WeeklyDataIsDatedByWeeks()
        Dim f As Form1 = Fresh()
        ' The 7 spaces the values a week apart, as the last check on the results table confirms.
        PickFile(SeriesFile(Flow(), 7))
        f.OpenDataToolStripMenuItem.PerformClick()
        ' Switching to weeks retitles the time axis; Daily later does the same for Chart3.
        f.WeeToolStripMenuItem.PerformClick()
        Assert.Equal("Time (weeks)", f.Chart2.ChartAreas(0).AxisX.Title)
        Type("10")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Press("Yes")
        f.ImportDataToAnalyseToolStripMenuItem.PerformClick()
        ' Parameters 20 and 6 are entered directly and the calculation is run, so the results
        ' table has values to export.
        With Forms.SingleParameterCalibration
            .TextBox1.Text = "20"
            .TextBox2.Text = "6"
            .Vypocitaj()
        End With
        f.ToolStripMenuItem24.PerformClick()
        Dim t As DataGridView = Forms.TableResults.DataGridView1
        ' Consecutive result rows lie seven days apart, which is the data's own spacing.
        Assert.Equal(CDate(t.Rows(0).Cells(0).Value).AddDays(7), CDate(t.Rows(1).Cells(0).Value))
        f.DailyToolStripMenuItem.PerformClick()
        Assert.Equal("Time (days)", f.Chart3.ChartAreas(0).AxisX.Title)
    End Sub

    <Fact>
    Public Sub ProjectIsSavedAndOpenedAgain()
        Dim f As Form1 = Loaded()
        Dim rain As String = SeriesFile(Enumerable.Repeat(1.5, 57))
        PickFile(rain)
        f.OpenRainfallDataToolStripMenuItem.PerformClick()
        Type("10")
        f.WithConstantValuesToolStripMenuItem.PerformClick()
        Press("Yes")
        f.ImportDataToAnalyseToolStripMenuItem.PerformClick()
        f.SlidingOfRecessionCurvesToolStripMenuItem.PerformClick()
        Press("Yes")
        Forms.CumulativeSliding.Button6.PerformClick()
        Forms.CumulativeSliding.Close()
        ' These choices and the parameter are checked again after the project is reopened.
        Forms.CumulativeModelSelection.CheckBox2.Checked = True
        Forms.CumulativeModelSelection.CheckBox3.Checked = True
        Forms.CumulativeModelSelection.CheckBox4.Checked = True
        Forms.CumulativeModelSelection.ComboBox4.SelectedIndex = 3
        Forms.CumulativeParameterCalibration.TextBox111.Text = "0.5"

        ' Save Project on a project never saved asks for the name and writes there; cancelled,
        ' it saves nothing.
        Dim title As String = f.Text
        Press("Cancel")
        f.ToolStripMenuItem26.PerformClick()
        Assert.Equal(title, f.Text)
        Dim project As String = TempFile(".xml")
        PickFile(project)
        f.ToolStripMenuItem26.PerformClick()
        Assert.True(File.Exists(project))
        ' Save Project writes to a second name while the first file stays on disk, so both can be
        ' opened below.
        Dim other As String = TempFile(".xml")
        PickFile(other)
        f.SaveProjectToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(other))

        ' A folder that is not there: the user is told that nothing was saved.
        Dim said As New List(Of String)
        PickFile(Path.Combine(TempFile(""), "p.xml"))
        Note(said)
        f.SaveProjectToolStripMenuItem.PerformClick()
        ' Exactly one message is raised, and it reports the failed save.
        Assert.StartsWith("The project cannot be saved", said.Single())

        f = Fresh()
        PickFile(project)
        ' Opened through ToolStripMenuItem25, the first file restores outflow, rainfall, the
        ' imported curves and the calibration parameter.
        f.ToolStripMenuItem25.PerformClick()
        Assert.Equal(58, f.DataGridView1.Rows.Count)
        Assert.Equal(58, f.DataGridView2.Rows.Count)
        Assert.Equal(5, f.DataGridView7.Rows.Count)
        Assert.Equal("0.5", Forms.CumulativeParameterCalibration.TextBox111.Text)

        f = Fresh()
        PickFile(other)
        f.OpenProjectToolStripMenuItem.PerformClick()
        ' Opened through the other menu, the second file gives back the curve list and the model
        ' choice, but an outflow grid holding only its new-entry row.
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal(5, f.DataGridView5.Rows.Count)
        Assert.Equal(3, Forms.CumulativeModelSelection.ComboBox4.SelectedIndex)

        ' A file that is no project is refused, and Save then keeps to the project still open.
        Dim bad As String = TempFile(".xml")
        File.WriteAllText(bad, "not a project")
        PickFile(bad)
        ' OK answers the refusal; Save then writes to the project still open, so the bad file's
        ' text is untouched.
        Press("OK")
        f.OpenProjectToolStripMenuItem.PerformClick()
        f.ToolStripMenuItem26.PerformClick()
        Assert.Equal("not a project", File.ReadAllText(bad))
        ' No queued answer is left over, so every expected dialog appeared.
        Assert.Equal(0, Pending())
    End Sub

    <Fact>
    Public Sub CalculatedRecessionsOfGeneticMrcAreExported()
        ' A genetic-algorithm MRC (offset, value): there is no manual MRC.
        Dim f As Form1 = Fresh()
        ' The Time column holds offsets in days and N 1 holds the curve's values 9, 5 and 3.
        With f.DataGridView13
            .Columns.Add("Time", "Time")
            .Columns.Add("N 1", "N 1")
            .Rows.Add(0, 9)
            .Rows.Add(1, 5)
            .Rows.Add(2, 3)
        End With
        f.CreatedByGeneticAlgorithmToolStripMenuItem.PerformClick()
        ' Model 0 is calculated with parameters 10 and 2. The exported second row, at offset 1, is
        ' then expected to read 10·exp(−1/2) ≈ 6.07 in scientific format.
        Forms.CumulativeModelSelection.ComboBox1.SelectedIndex = 0
        Forms.CumulativeParameterCalibration.TextBox1.Text = "10"
        Forms.CumulativeParameterCalibration.TextBox2.Text = "2"
        Forms.CumulativeParameterCalibration.VypocitajHodnoty()
        f.CalculatedRecessionToolStripMenuItem.PerformClick()
        Dim t As DataGridView = Forms.TableResults.DataGridView1
        Assert.Equal(Format(10 * Math.Exp(-1 / 2), "Scientific"), t.Rows(1).Cells(1).Value)
    End Sub

End Class
