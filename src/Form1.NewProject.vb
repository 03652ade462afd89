' Keeps the main window's toolbar and menu state in step with the selected tab, and handles the
' New and Open project actions. On a tab change, every tab-specific item is first hidden and
' unchecked, and then only the group for the selected index is shown and checked. For indices 0 to
' 3, one menu item and one toolbar button are checked per tab. Three toolbar buttons have no logic
' of their own and forward to a menu item with PerformClick, so each action has one handler. New
' Project, after a Yes answer, empties the shared project fields, this form's grids and charts,
' and the text boxes of SingleParameterCalibration and CumulativeParameterCalibration. Open
' Project passes the chosen path to OpenProject only through the shared Project field, so that
' field must be set before the call.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Vypocty

    Friend WithEvents CloseARC20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripButton1 and ToolStripButton2 fire this menu item and CloseARC20ToolStripMenuItem
    ''' from code, so the menu items' Click handlers also serve the toolbar.
    ''' </summary>
    Friend WithEvents UsersManualForARC20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripButton7 to 10 only have their Checked state set in this file. Tab index n checks
    ''' button 7+n, so 0 checks 7 and 3 checks 10.
    ''' </summary>
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' These four menu items are checked one per tab, index 0 to 3 in declaration order, matching
    ''' ToolStripButton7 to 10.
    ''' </summary>
    Friend WithEvents ShowInputDataToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSelectedRCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSingleAnalysesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CumulativeAnalysesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Drop-downs 1 to 4 are shown only on tab 2 and 5 to 8 only on tab 3. Tabs 0 and 1 show none.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton6 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton7 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton8 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' ToolStripButton24 is shown only on tab 3 and ToolStripButton25 only on tab 1.
    ''' </summary>
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Made visible only by OpenProjectToolStripMenuItem_Click once an existing file is chosen.
    ''' Nothing in this file hides it again.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Runs on every tab change. Everything is reset before the Select Case so that the previous
    ''' tab's group never stays visible; putting the reset after the Select Case would hide the new
    ''' tab's items too. An index outside 0 to 3, such as -1 when no tab is selected, leaves
    ''' everything hidden and unchecked. Under On Error Resume Next, a failing assignment is skipped
    ''' and the rest still runs.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        On Error Resume Next
        ShowInputDataToolStripMenuItem1.Checked = False
        ShowSelectedRCToolStripMenuItem.Checked = False
        ShowSingleAnalysesToolStripMenuItem.Checked = False
        CumulativeAnalysesToolStripMenuItem.Checked = False

        ' Unchecking all four buttons first makes them behave as a radio group: at most one stays
        ' checked after the Select Case.
        ToolStripButton7.Checked = False
        ToolStripButton8.Checked = False
        ToolStripButton9.Checked = False
        ToolStripButton10.Checked = False


        ' The items come in per-tab groups: separator 16 with buttons 11 to 13 for tab 0,
        ' separator 18 with buttons 14 and 15 for tab 1, separator 19 with buttons 16 to 19 for
        ' tab 2, and separator 20 with buttons 20 to 23 for tab 3.
        ToolStripSeparator16.Visible = False
        ToolStripButton11.Visible = False
        ToolStripButton12.Visible = False
        ToolStripButton13.Visible = False
        ToolStripSeparator18.Visible = False
        ToolStripButton14.Visible = False
        ToolStripButton15.Visible = False
        ToolStripSeparator19.Visible = False
        ToolStripButton16.Visible = False
        ToolStripButton17.Visible = False
        ToolStripButton18.Visible = False
        ToolStripButton19.Visible = False
        ToolStripSeparator20.Visible = False
        ToolStripButton20.Visible = False
        ToolStripButton21.Visible = False
        ToolStripButton22.Visible = False
        ToolStripButton23.Visible = False
        ToolStripButton25.Visible = False

        ToolStripDropDownButton1.Visible = False
        ToolStripDropDownButton2.Visible = False
        ToolStripDropDownButton3.Visible = False
        ToolStripDropDownButton4.Visible = False
        ToolStripDropDownButton5.Visible = False
        ToolStripDropDownButton6.Visible = False
        ToolStripDropDownButton7.Visible = False
        ToolStripDropDownButton8.Visible = False

        ToolStripButton24.Visible = False

        Select Case TabControl1.SelectedIndex
            ' For example, when coming back from tab 3, its ten items were hidden above, and only
            ' separator 16 with buttons 11, 12 and 13 reappear, along with the checks on the first
            ' menu item and ToolStripButton7.
            Case 0
                ShowInputDataToolStripMenuItem1.Checked = True

                ToolStripSeparator16.Visible = True
                ToolStripButton11.Visible = True
                ToolStripButton12.Visible = True
                ToolStripButton13.Visible = True

                ToolStripButton7.Checked = True

            Case 1
                ShowSelectedRCToolStripMenuItem.Checked = True

                ToolStripSeparator18.Visible = True
                ToolStripButton14.Visible = True
                ToolStripButton15.Visible = True

                ToolStripButton8.Checked = True

                ' The one tab-1 item outside the separator group.
                ToolStripButton25.Visible = True


            Case 2
                ShowSingleAnalysesToolStripMenuItem.Checked = True

                ToolStripSeparator19.Visible = True
                ToolStripButton16.Visible = True
                ToolStripButton17.Visible = True
                ToolStripButton18.Visible = True
                ToolStripButton19.Visible = True

                ToolStripButton9.Checked = True

                ' Tab 2 is the only tab that shows drop-downs 1 to 4.
                ToolStripDropDownButton1.Visible = True
                ToolStripDropDownButton2.Visible = True
                ToolStripDropDownButton3.Visible = True
                ToolStripDropDownButton4.Visible = True


            Case 3
                CumulativeAnalysesToolStripMenuItem.Checked = True

                ToolStripSeparator20.Visible = True
                ToolStripButton20.Visible = True
                ToolStripButton21.Visible = True
                ToolStripButton22.Visible = True
                ToolStripButton23.Visible = True

                ToolStripButton10.Checked = True

                ToolStripDropDownButton5.Visible = True
                ToolStripDropDownButton6.Visible = True
                ToolStripDropDownButton7.Visible = True
                ToolStripDropDownButton8.Visible = True

                ' ToolStripButton24 appears only on tab 3.
                ToolStripButton24.Visible = True

        End Select

    End Sub


    ''' <summary>
    ''' No logic of its own. It triggers the manual menu item's Click handler, so a change there
    ''' applies to both entry points.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        UsersManualForARC20ToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Forwards to the close menu item in the same way, so closing has a single handler.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CloseARC20ToolStripMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' Resets the whole application to an empty project, but only after the user confirms. Under On
    ''' Error Resume Next, a step that throws is skipped and the remaining resets still run, so the
    ''' clearing continues past a single failure.
    ''' </summary>
    Private Sub NewProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewProjectToolStripMenuItem.Click
        On Error Resume Next
        Dim Question As String
        ' MsgBox returns a MsgBoxResult, which is stored in a String and compared with vbYes. Yes
        ' continues; No leaves every field, grid and chart as it was.
        Question = MsgBox("Can you really create new project and delete all data from application?", MsgBoxStyle.YesNo)

        If Question = vbYes Then
            ' ZatvorimOdtok and ZatvorimZrazky run before the path fields are emptied, so they
            ' still see the current Cesta_Zrazky and Cesta_Outflow values.
            ZatvorimOdtok()
            ZatvorimZrazky()

            ' After this, Project is empty. A later Open whose file OpenProject refuses then puts
            ' back this empty string as the previous path.
            Project = ""
            ZaciatocnyRiadok = Nothing
            KonecnyRiadok = Nothing
            Cesta_Zrazky = ""
            Cesta_Outflow = ""

            ' Setting these to Nothing returns each shared field to its type's default value, like
            ' the row fields above.
            NacitanaSkladana = Nothing
            NacitanaEvolucna = Nothing

            TypMRC = ""

            ' Rows.Clear keeps each grid's columns, so these grids keep their layout for the next
            ' project.
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            DataGridView3.Rows.Clear()
            DataGridView4.Rows.Clear()
            DataGridView5.Rows.Clear()
            ' DataGridView6 and DataGridView13 lose their columns, not just their rows. A
            ' DataGridView with no columns cannot take rows, so whatever fills them must add
            ' columns first.
            DataGridView6.Columns.Clear()
            DataGridView7.Rows.Clear()
            DataGridView8.Rows.Clear()
            DataGridView9.Rows.Clear()
            DataGridView10.Rows.Clear()
            DataGridView11.Rows.Clear()
            DataGridView12.Rows.Clear()
            DataGridView13.Columns.Clear()

            ' The window title goes back to a fixed text.
            Me.Text = "RC 4.0"

            'Vymena Udaje Z ZRAZOK
            ZaciatocnyRiadok = Nothing
            KonecnyRiadok = Nothing
            Cesta_Zrazky = ""
            Cesta_Outflow = ""


            ' On SingleParameterCalibration, the rows of grids 1 to 56 are removed and the text of
            ' boxes 1 to 136 is emptied. The grids keep their columns.
            With SingleParameterCalibration
                .DataGridView1.Rows.Clear()
                .DataGridView2.Rows.Clear()
                .DataGridView3.Rows.Clear()
                .DataGridView4.Rows.Clear()
                .DataGridView5.Rows.Clear()
                .DataGridView6.Rows.Clear()
                .DataGridView7.Rows.Clear()
                .DataGridView8.Rows.Clear()
                .DataGridView9.Rows.Clear()
                .DataGridView10.Rows.Clear()
                .DataGridView11.Rows.Clear()
                .DataGridView12.Rows.Clear()
                .DataGridView13.Rows.Clear()
                .DataGridView14.Rows.Clear()
                .DataGridView15.Rows.Clear()
                .DataGridView16.Rows.Clear()
                .DataGridView17.Rows.Clear()
                .DataGridView18.Rows.Clear()
                .DataGridView19.Rows.Clear()
                .DataGridView20.Rows.Clear()
                .DataGridView21.Rows.Clear()
                .DataGridView22.Rows.Clear()
                .DataGridView23.Rows.Clear()
                .DataGridView24.Rows.Clear()
                .DataGridView25.Rows.Clear()
                .DataGridView26.Rows.Clear()
                .DataGridView27.Rows.Clear()
                .DataGridView28.Rows.Clear()
                .DataGridView29.Rows.Clear()
                .DataGridView30.Rows.Clear()
                .DataGridView31.Rows.Clear()
                .DataGridView32.Rows.Clear()
                .DataGridView33.Rows.Clear()
                .DataGridView34.Rows.Clear()
                .DataGridView35.Rows.Clear()
                .DataGridView36.Rows.Clear()
                .DataGridView37.Rows.Clear()
                .DataGridView38.Rows.Clear()
                .DataGridView39.Rows.Clear()
                .DataGridView40.Rows.Clear()
                .DataGridView41.Rows.Clear()
                .DataGridView42.Rows.Clear()
                .DataGridView43.Rows.Clear()
                .DataGridView44.Rows.Clear()
                .DataGridView45.Rows.Clear()
                .DataGridView46.Rows.Clear()
                .DataGridView47.Rows.Clear()
                .DataGridView48.Rows.Clear()
                .DataGridView49.Rows.Clear()
                .DataGridView50.Rows.Clear()
                .DataGridView51.Rows.Clear()
                .DataGridView52.Rows.Clear()
                .DataGridView53.Rows.Clear()
                .DataGridView54.Rows.Clear()
                .DataGridView55.Rows.Clear()
                .DataGridView56.Rows.Clear()


                ' All 136 boxes get an empty string, so any code that reads them as numbers must
                ' handle empty text before the next calibration.
                .TextBox1.Text = ""
                .TextBox2.Text = ""
                .TextBox3.Text = ""
                .TextBox4.Text = ""
                .TextBox5.Text = ""
                .TextBox6.Text = ""
                .TextBox7.Text = ""
                .TextBox8.Text = ""
                .TextBox9.Text = ""
                .TextBox10.Text = ""
                .TextBox11.Text = ""
                .TextBox12.Text = ""
                .TextBox13.Text = ""
                .TextBox14.Text = ""
                .TextBox15.Text = ""
                .TextBox16.Text = ""
                .TextBox17.Text = ""
                .TextBox18.Text = ""
                .TextBox19.Text = ""
                .TextBox20.Text = ""
                .TextBox21.Text = ""
                .TextBox22.Text = ""
                .TextBox23.Text = ""
                .TextBox24.Text = ""
                .TextBox25.Text = ""
                .TextBox26.Text = ""
                .TextBox27.Text = ""
                .TextBox28.Text = ""
                .TextBox29.Text = ""
                .TextBox30.Text = ""
                .TextBox31.Text = ""
                .TextBox32.Text = ""
                .TextBox33.Text = ""
                .TextBox34.Text = ""
                .TextBox35.Text = ""
                .TextBox36.Text = ""
                .TextBox37.Text = ""
                .TextBox38.Text = ""
                .TextBox39.Text = ""
                .TextBox40.Text = ""
                .TextBox41.Text = ""
                .TextBox42.Text = ""
                .TextBox43.Text = ""
                .TextBox44.Text = ""
                .TextBox45.Text = ""
                .TextBox46.Text = ""
                .TextBox47.Text = ""
                .TextBox48.Text = ""
                .TextBox49.Text = ""
                .TextBox50.Text = ""
                .TextBox51.Text = ""
                .TextBox52.Text = ""
                .TextBox53.Text = ""
                .TextBox54.Text = ""
                .TextBox55.Text = ""
                .TextBox56.Text = ""
                .TextBox57.Text = ""
                .TextBox58.Text = ""
                .TextBox59.Text = ""
                .TextBox60.Text = ""
                .TextBox61.Text = ""
                .TextBox62.Text = ""
                .TextBox63.Text = ""
                .TextBox64.Text = ""
                .TextBox65.Text = ""
                .TextBox66.Text = ""
                .TextBox67.Text = ""
                .TextBox68.Text = ""
                .TextBox69.Text = ""
                .TextBox70.Text = ""
                .TextBox71.Text = ""
                .TextBox72.Text = ""
                .TextBox73.Text = ""
                .TextBox74.Text = ""
                .TextBox75.Text = ""
                .TextBox76.Text = ""
                .TextBox77.Text = ""
                .TextBox78.Text = ""
                .TextBox79.Text = ""
                .TextBox80.Text = ""
                .TextBox81.Text = ""
                .TextBox82.Text = ""
                .TextBox83.Text = ""
                .TextBox84.Text = ""
                .TextBox85.Text = ""
                .TextBox86.Text = ""
                .TextBox87.Text = ""
                .TextBox88.Text = ""
                .TextBox89.Text = ""
                .TextBox90.Text = ""
                .TextBox91.Text = ""
                .TextBox92.Text = ""
                .TextBox93.Text = ""
                .TextBox94.Text = ""
                .TextBox95.Text = ""
                .TextBox96.Text = ""
                .TextBox97.Text = ""
                .TextBox98.Text = ""
                .TextBox99.Text = ""
                .TextBox100.Text = ""
                .TextBox101.Text = ""
                .TextBox102.Text = ""
                .TextBox103.Text = ""
                .TextBox104.Text = ""
                .TextBox105.Text = ""
                .TextBox106.Text = ""
                .TextBox107.Text = ""
                .TextBox108.Text = ""
                .TextBox109.Text = ""
                .TextBox110.Text = ""
                .TextBox111.Text = ""
                .TextBox112.Text = ""
                .TextBox113.Text = ""
                .TextBox114.Text = ""
                .TextBox115.Text = ""
                .TextBox116.Text = ""
                .TextBox117.Text = ""
                .TextBox118.Text = ""
                .TextBox119.Text = ""
                .TextBox120.Text = ""
                .TextBox121.Text = ""
                .TextBox122.Text = ""
                .TextBox123.Text = ""
                .TextBox124.Text = ""
                .TextBox125.Text = ""
                .TextBox126.Text = ""
                .TextBox127.Text = ""
                .TextBox128.Text = ""
                .TextBox129.Text = ""
                .TextBox130.Text = ""
                .TextBox131.Text = ""
                .TextBox132.Text = ""
                .TextBox133.Text = ""
                .TextBox134.Text = ""
                .TextBox135.Text = ""
                .TextBox136.Text = ""

            End With

            ' On CumulativeParameterCalibration, only text boxes 1 to 136 are emptied. No grid on
            ' that form is touched here, so any rows it holds remain.
            With CumulativeParameterCalibration

                .TextBox1.Text = ""
                .TextBox2.Text = ""
                .TextBox3.Text = ""
                .TextBox4.Text = ""
                .TextBox5.Text = ""
                .TextBox6.Text = ""
                .TextBox7.Text = ""
                .TextBox8.Text = ""
                .TextBox9.Text = ""
                .TextBox10.Text = ""
                .TextBox11.Text = ""
                .TextBox12.Text = ""
                .TextBox13.Text = ""
                .TextBox14.Text = ""
                .TextBox15.Text = ""
                .TextBox16.Text = ""
                .TextBox17.Text = ""
                .TextBox18.Text = ""
                .TextBox19.Text = ""
                .TextBox20.Text = ""
                .TextBox21.Text = ""
                .TextBox22.Text = ""
                .TextBox23.Text = ""
                .TextBox24.Text = ""
                .TextBox25.Text = ""
                .TextBox26.Text = ""
                .TextBox27.Text = ""
                .TextBox28.Text = ""
                .TextBox29.Text = ""
                .TextBox30.Text = ""
                .TextBox31.Text = ""
                .TextBox32.Text = ""
                .TextBox33.Text = ""
                .TextBox34.Text = ""
                .TextBox35.Text = ""
                .TextBox36.Text = ""
                .TextBox37.Text = ""
                .TextBox38.Text = ""
                .TextBox39.Text = ""
                .TextBox40.Text = ""
                .TextBox41.Text = ""
                .TextBox42.Text = ""
                .TextBox43.Text = ""
                .TextBox44.Text = ""
                .TextBox45.Text = ""
                .TextBox46.Text = ""
                .TextBox47.Text = ""
                .TextBox48.Text = ""
                .TextBox49.Text = ""
                .TextBox50.Text = ""
                .TextBox51.Text = ""
                .TextBox52.Text = ""
                .TextBox53.Text = ""
                .TextBox54.Text = ""
                .TextBox55.Text = ""
                .TextBox56.Text = ""
                .TextBox57.Text = ""
                .TextBox58.Text = ""
                .TextBox59.Text = ""
                .TextBox60.Text = ""
                .TextBox61.Text = ""
                .TextBox62.Text = ""
                .TextBox63.Text = ""
                .TextBox64.Text = ""
                .TextBox65.Text = ""
                .TextBox66.Text = ""
                .TextBox67.Text = ""
                .TextBox68.Text = ""
                .TextBox69.Text = ""
                .TextBox70.Text = ""
                .TextBox71.Text = ""
                .TextBox72.Text = ""
                .TextBox73.Text = ""
                .TextBox74.Text = ""
                .TextBox75.Text = ""
                .TextBox76.Text = ""
                .TextBox77.Text = ""
                .TextBox78.Text = ""
                .TextBox79.Text = ""
                .TextBox80.Text = ""
                .TextBox81.Text = ""
                .TextBox82.Text = ""
                .TextBox83.Text = ""
                .TextBox84.Text = ""
                .TextBox85.Text = ""
                .TextBox86.Text = ""
                .TextBox87.Text = ""
                .TextBox88.Text = ""
                .TextBox89.Text = ""
                .TextBox90.Text = ""
                .TextBox91.Text = ""
                .TextBox92.Text = ""
                .TextBox93.Text = ""
                .TextBox94.Text = ""
                .TextBox95.Text = ""
                .TextBox96.Text = ""
                .TextBox97.Text = ""
                .TextBox98.Text = ""
                .TextBox99.Text = ""
                .TextBox100.Text = ""
                .TextBox101.Text = ""
                .TextBox102.Text = ""
                .TextBox103.Text = ""
                .TextBox104.Text = ""
                .TextBox105.Text = ""
                .TextBox106.Text = ""
                .TextBox107.Text = ""
                .TextBox108.Text = ""
                .TextBox109.Text = ""
                .TextBox110.Text = ""
                .TextBox111.Text = ""
                .TextBox112.Text = ""
                .TextBox113.Text = ""
                .TextBox114.Text = ""
                .TextBox115.Text = ""
                .TextBox116.Text = ""
                .TextBox117.Text = ""
                .TextBox118.Text = ""
                .TextBox119.Text = ""
                .TextBox120.Text = ""
                .TextBox121.Text = ""
                .TextBox122.Text = ""
                .TextBox123.Text = ""
                .TextBox124.Text = ""
                .TextBox125.Text = ""
                .TextBox126.Text = ""
                .TextBox127.Text = ""
                .TextBox128.Text = ""
                .TextBox129.Text = ""
                .TextBox130.Text = ""
                .TextBox131.Text = ""
                .TextBox132.Text = ""
                .TextBox133.Text = ""
                .TextBox134.Text = ""
                .TextBox135.Text = ""
                .TextBox136.Text = ""


            End With

            ' Chart4 and Chart3 are set back to linear axes, with an X minimum of 1, whatever
            ' scale they had before.
            Chart4.ChartAreas(0).AxisX.Minimum = 1
            Chart4.ChartAreas(0).AxisX.IsLogarithmic = False
            Chart4.ChartAreas(0).AxisY.IsLogarithmic = False


            Chart3.ChartAreas(0).AxisX.Minimum = 1
            Chart3.ChartAreas(0).AxisX.IsLogarithmic = False
            Chart3.ChartAreas(0).AxisY.IsLogarithmic = False


            ' Chart1 and Chart2 keep their first series and lose only its points, while Chart3 and
            ' Chart4 lose every series. Code that later plots on Chart3 or Chart4 must add a
            ' series before adding points.
            Chart1.Series(0).Points.Clear()
            Chart2.Series(0).Points.Clear()

            Chart3.Series.Clear()
            Chart4.Series.Clear()

        End If
    End Sub

    ''' <summary>
    ''' Forwards to the New Project menu item, so the confirmation prompt and the reset run the same
    ''' way from both places.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        NewProjectToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Lets the user pick an .xml project file and loads it through OpenProject. Nothing changes if
    ''' no existing file is chosen.
    ''' </summary>
    Private Sub OpenProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProjectToolStripMenuItem.Click
        On Error Resume Next

        OpenFileDialog1.Filter = "RC project (*.xml)|*.xml"
        OpenFileDialog1.Title = "Open RC Project"
        ' FileName is emptied before ShowDialog, and the dialog result is not read. An empty
        ' FileName afterwards is how a cancel is detected, and the handler then exits.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        ElseIf Not OpenFileDialog1.FileName = "" And IO.File.Exists(OpenFileDialog1.FileName) Then
            ' At this point FileName cannot be empty, so only IO.File.Exists decides this branch,
            ' and a path that does not exist does nothing. ToolStripMenuItem26 is shown before
            ' OpenProject runs, so it stays visible whatever OpenProject does with the file.
            ToolStripMenuItem26.Visible = True
            ' OpenProject takes no argument, so the chosen path reaches it only through Project.
            ' Project must be set before the call. A file that OpenProject refuses leaves the
            ' data as it was, so the path of that data is put back.
            Dim Predosly As String = Project
            Project = OpenFileDialog1.FileName
            OpenProject()
            ' Only an empty Project is put back, and any non-empty value left by OpenProject is
            ' kept. For example, after New Project, Predosly is empty, so a refused file leaves
            ' Project empty again.
            If Project = "" Then Project = Predosly
        End If
    End Sub

End Class
