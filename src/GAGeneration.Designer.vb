Partial Class GAGeneration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Chart7 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LinearAxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExponentialAxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearValueLowerThanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ClearConstantSegmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearConstantValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearEmptyRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SortDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.SegmentsCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResizeColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 560)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TrackBar1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TrackBar2)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Chart2)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(792, 534)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1. Recession parts"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Cutting of recessions"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Automatic cutting"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Manual cutting"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Length of parts:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(98, 69)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(45, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "15"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(155, 67)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Cut"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Column:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(60, 127)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Start:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(60, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "1"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(8, 178)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(240, 45)
        Me.TrackBar1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "End:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(60, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "1"
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(8, 244)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(240, 45)
        Me.TrackBar2.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 296)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Add segment"
        '
        'Chart2
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.Location = New System.Drawing.Point(256, 6)
        Me.Chart2.Name = "Chart2"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(528, 480)
        Me.Chart2.TabIndex = 10
        Me.Chart2.Text = "Chart2"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(628, 496)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Next >"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(709, 496)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Close"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Controls.Add(Me.Button24)
        Me.TabPage2.Controls.Add(Me.Button25)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.DataGridView4)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(792, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. Segments"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart7)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 486)
        Me.SplitContainer1.SplitterDistance = 430
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(430, 486)
        Me.DataGridView1.TabIndex = 0
        '
        'Chart1
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series1"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(358, 486)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'Chart7
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart7.ChartAreas.Add(ChartArea3)
        Me.Chart7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart7.Location = New System.Drawing.Point(0, 0)
        Me.Chart7.Name = "Chart7"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        Series3.Name = "Series1"
        Me.Chart7.Series.Add(Series3)
        Me.Chart7.Size = New System.Drawing.Size(358, 486)
        Me.Chart7.TabIndex = 1
        Me.Chart7.Text = "Chart7"
        Me.Chart7.Visible = False
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(8, 496)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(75, 23)
        Me.Button24.TabIndex = 1
        Me.Button24.Text = "Tools"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(89, 496)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, 23)
        Me.Button25.TabIndex = 2
        Me.Button25.Text = "Histogram"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(170, 496)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Clear table"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(251, 496)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Remove row"
        '
        'DataGridView4
        '
        Me.DataGridView4.Location = New System.Drawing.Point(340, 496)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(100, 23)
        Me.DataGridView4.TabIndex = 5
        Me.DataGridView4.Visible = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(547, 496)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "< Back"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(628, 496)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Next >"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(709, 496)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Close"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.CheckBox3)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.DataGridView2)
        Me.TabPage3.Controls.Add(Me.RadioButton3)
        Me.TabPage3.Controls.Add(Me.RadioButton4)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.Chart3)
        Me.TabPage3.Controls.Add(Me.Chart4)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Button17)
        Me.TabPage3.Controls.Add(Me.Button18)
        Me.TabPage3.Controls.Add(Me.Button12)
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(792, 534)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3. Evolution"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 200)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Parameters of the evolution"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Generations:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(150, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "800"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Population size:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(150, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "100"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Chance of crossover:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(150, 71)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 5
        Me.TextBox5.Text = CStr(0.6)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Highest position:"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(150, 97)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 7
        Me.TextBox6.Text = "100"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Progress:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 142)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(220, 20)
        Me.ProgressBar1.TabIndex = 9
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(74, 168)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 10
        Me.Button11.Visible = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(155, 168)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 11
        Me.Button10.Text = "Cancel"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 216)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Own mutation step"
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.Location = New System.Drawing.Point(173, 212)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "Settings"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 244)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Positions of the segments:"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DataGridView2.Location = New System.Drawing.Point(8, 260)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(240, 226)
        Me.DataGridView2.TabIndex = 4
        '
        'Column1
        '
        Me.Column1.HeaderText = "Position"
        Me.Column1.Name = "Column1"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(256, 8)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton3.TabIndex = 5
        Me.RadioButton3.Text = "Fitness"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(340, 8)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.Text = "Best MRC"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Chart5)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Button16)
        Me.GroupBox3.Location = New System.Drawing.Point(256, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(528, 456)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.Text = "Mutation step by generation"
        Me.GroupBox3.Visible = False
        '
        'Chart5
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea4)
        Me.Chart5.Location = New System.Drawing.Point(6, 19)
        Me.Chart5.Name = "Chart5"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series1"
        Me.Chart5.Series.Add(Series4)
        Me.Chart5.Size = New System.Drawing.Size(516, 336)
        Me.Chart5.TabIndex = 0
        Me.Chart5.Text = "Chart5"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 366)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(190, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "Hyperbolic: a / (1 + b * generation)"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(10, 389)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(196, 17)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.Text = "Exponential: a * exp(-b * generation)"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(280, 368)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "a:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(300, 365)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(60, 20)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "5"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(280, 394)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "b:"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(300, 391)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 20)
        Me.TextBox7.TabIndex = 6
        Me.TextBox7.Text = CStr(0.01)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 421)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(190, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Press Enter in a box to redraw the step."
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(447, 421)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "OK"
        '
        'Chart3
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea5)
        Legend1.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend1)
        Me.Chart3.Location = New System.Drawing.Point(256, 30)
        Me.Chart3.Name = "Chart3"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Best fitness"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Average fitness"
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Series.Add(Series6)
        Me.Chart3.Size = New System.Drawing.Size(528, 456)
        Me.Chart3.TabIndex = 8
        Me.Chart3.Text = "Chart3"
        '
        'Chart4
        '
        ChartArea6.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea6)
        Me.Chart4.Location = New System.Drawing.Point(256, 30)
        Me.Chart4.Name = "Chart4"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series7.Name = "Series1"
        Me.Chart4.Series.Add(Series7)
        Me.Chart4.Size = New System.Drawing.Size(528, 456)
        Me.Chart4.TabIndex = 9
        Me.Chart4.Text = "Chart4"
        Me.Chart4.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 501)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Evolution:"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(70, 496)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 11
        Me.Button17.Text = "Start"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(151, 496)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(97, 23)
        Me.Button18.TabIndex = 12
        Me.Button18.Text = "Save solution"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(547, 496)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 13
        Me.Button12.Text = "< Back"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(628, 496)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 14
        Me.Button14.Text = "Next >"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(709, 496)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 15
        Me.Button13.Text = "Close"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.Chart6)
        Me.TabPage4.Controls.Add(Me.DataGridView3)
        Me.TabPage4.Controls.Add(Me.Button23)
        Me.TabPage4.Controls.Add(Me.Button19)
        Me.TabPage4.Controls.Add(Me.Button20)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(792, 534)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4. Solutions"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBox1)
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.Button21)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 300)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "Saved solutions"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(188, 238)
        Me.ListBox1.TabIndex = 0
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(6, 268)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(60, 20)
        Me.TextBox8.TabIndex = 1
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(119, 266)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.TabIndex = 2
        Me.Button21.Text = "Remove"
        '
        'Chart6
        '
        ChartArea7.Name = "ChartArea1"
        Me.Chart6.ChartAreas.Add(ChartArea7)
        Me.Chart6.ContextMenuStrip = Me.ContextMenuStrip4
        Me.Chart6.Location = New System.Drawing.Point(216, 6)
        Me.Chart6.Name = "Chart6"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series8.Name = "Series1"
        Me.Chart6.Series.Add(Series8)
        Me.Chart6.Size = New System.Drawing.Size(568, 300)
        Me.Chart6.TabIndex = 1
        Me.Chart6.Text = "Chart6"
        '
        'DataGridView3
        '
        Me.DataGridView3.Location = New System.Drawing.Point(8, 312)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(776, 174)
        Me.DataGridView3.TabIndex = 2
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(8, 496)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(150, 23)
        Me.Button23.TabIndex = 3
        Me.Button23.Text = "Import to main program"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(628, 496)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "< Back"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(709, 496)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 5
        Me.Button20.Text = "Close"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinearAxisToolStripMenuItem, Me.ExponentialAxisToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveChartToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'LinearAxisToolStripMenuItem
        '
        Me.LinearAxisToolStripMenuItem.Checked = True
        Me.LinearAxisToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LinearAxisToolStripMenuItem.Name = "LinearAxisToolStripMenuItem"
        Me.LinearAxisToolStripMenuItem.Text = "Linear axis"
        '
        'ExponentialAxisToolStripMenuItem
        '
        Me.ExponentialAxisToolStripMenuItem.Name = "ExponentialAxisToolStripMenuItem"
        Me.ExponentialAxisToolStripMenuItem.Text = "Logarithmic axis"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'SaveChartToolStripMenuItem
        '
        Me.SaveChartToolStripMenuItem.Name = "SaveChartToolStripMenuItem"
        Me.SaveChartToolStripMenuItem.Text = "Save chart"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ClearValueLowerThanToolStripMenuItem, Me.ToolStripSeparator4, Me.ClearConstantSegmentsToolStripMenuItem, Me.ClearConstantValuesToolStripMenuItem, Me.ClearEmptyRowsToolStripMenuItem, Me.ToolStripSeparator5, Me.SortDataToolStripMenuItem, Me.ToolStripSeparator6, Me.SegmentsCountToolStripMenuItem, Me.ResizeColumnsToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Clear zero values"
        '
        'ClearValueLowerThanToolStripMenuItem
        '
        Me.ClearValueLowerThanToolStripMenuItem.Name = "ClearValueLowerThanToolStripMenuItem"
        Me.ClearValueLowerThanToolStripMenuItem.Text = "Clear values lower than..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ClearConstantSegmentsToolStripMenuItem
        '
        Me.ClearConstantSegmentsToolStripMenuItem.Name = "ClearConstantSegmentsToolStripMenuItem"
        Me.ClearConstantSegmentsToolStripMenuItem.Text = "Clear constant segments"
        '
        'ClearConstantValuesToolStripMenuItem
        '
        Me.ClearConstantValuesToolStripMenuItem.Name = "ClearConstantValuesToolStripMenuItem"
        Me.ClearConstantValuesToolStripMenuItem.Text = "Clear constant values"
        '
        'ClearEmptyRowsToolStripMenuItem
        '
        Me.ClearEmptyRowsToolStripMenuItem.Name = "ClearEmptyRowsToolStripMenuItem"
        Me.ClearEmptyRowsToolStripMenuItem.Text = "Clear empty rows"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'SortDataToolStripMenuItem
        '
        Me.SortDataToolStripMenuItem.Name = "SortDataToolStripMenuItem"
        Me.SortDataToolStripMenuItem.Text = "Sort segments"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'SegmentsCountToolStripMenuItem
        '
        Me.SegmentsCountToolStripMenuItem.Name = "SegmentsCountToolStripMenuItem"
        Me.SegmentsCountToolStripMenuItem.Text = "Segments count"
        '
        'ResizeColumnsToolStripMenuItem
        '
        Me.ResizeColumnsToolStripMenuItem.Name = "ResizeColumnsToolStripMenuItem"
        Me.ResizeColumnsToolStripMenuItem.Text = "Resize columns"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator7, Me.ToolStripMenuItem4})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Checked = True
        Me.ToolStripMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Linear axis"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "Logarithmic axis"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Save chart"
        '
        'GAGeneration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "GAGeneration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MRC Creating by Genetic Algorithm"
        Me.RadioButton1.Checked = True
        Me.RadioButton3.Checked = True
        Me.RadioButton5.Checked = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LinearAxisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExponentialAxisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Chart6 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Chart7 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearValueLowerThanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearConstantSegmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearConstantValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearEmptyRowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SegmentsCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents ResizeColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
End Class
