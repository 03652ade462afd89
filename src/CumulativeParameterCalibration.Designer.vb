<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CumulativeParameterCalibration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.TabPage36 = New System.Windows.Forms.TabPage
        Me.TabPage37 = New System.Windows.Forms.TabPage
        Me.TabPage38 = New System.Windows.Forms.TabPage
        Me.TabPage39 = New System.Windows.Forms.TabPage
        Me.TabPage40 = New System.Windows.Forms.TabPage
        Me.TabPage41 = New System.Windows.Forms.TabPage
        Me.TabPage42 = New System.Windows.Forms.TabPage
        Me.TabPage43 = New System.Windows.Forms.TabPage
        Me.TabPage44 = New System.Windows.Forms.TabPage
        Me.TabPage45 = New System.Windows.Forms.TabPage
        Me.TabPage46 = New System.Windows.Forms.TabPage
        Me.TabPage47 = New System.Windows.Forms.TabPage
        Me.TabPage48 = New System.Windows.Forms.TabPage
        Me.TabPage49 = New System.Windows.Forms.TabPage
        Me.TabPage50 = New System.Windows.Forms.TabPage
        Me.TabPage51 = New System.Windows.Forms.TabPage
        Me.TabPage52 = New System.Windows.Forms.TabPage
        Me.TabPage53 = New System.Windows.Forms.TabPage
        Me.TabPage54 = New System.Windows.Forms.TabPage
        Me.TabPage55 = New System.Windows.Forms.TabPage
        Me.TabPage56 = New System.Windows.Forms.TabPage
        Me.TabPage57 = New System.Windows.Forms.TabPage
        Me.TabPage58 = New System.Windows.Forms.TabPage
        Me.TabPage59 = New System.Windows.Forms.TabPage
        Me.TabPage60 = New System.Windows.Forms.TabPage
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.TextBox80 = New System.Windows.Forms.TextBox
        Me.TextBox77 = New System.Windows.Forms.TextBox
        Me.TextBox79 = New System.Windows.Forms.TextBox
        Me.TextBox78 = New System.Windows.Forms.TextBox
        Me.TextBox82 = New System.Windows.Forms.TextBox
        Me.TextBox81 = New System.Windows.Forms.TextBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.TextBox93 = New System.Windows.Forms.TextBox
        Me.TextBox92 = New System.Windows.Forms.TextBox
        Me.TextBox96 = New System.Windows.Forms.TextBox
        Me.TextBox95 = New System.Windows.Forms.TextBox
        Me.TextBox94 = New System.Windows.Forms.TextBox
        Me.TextBox97 = New System.Windows.Forms.TextBox
        Me.TextBox99 = New System.Windows.Forms.TextBox
        Me.TextBox98 = New System.Windows.Forms.TextBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox110 = New System.Windows.Forms.TextBox
        Me.TextBox109 = New System.Windows.Forms.TextBox
        Me.TextBox108 = New System.Windows.Forms.TextBox
        Me.TextBox114 = New System.Windows.Forms.TextBox
        Me.TextBox111 = New System.Windows.Forms.TextBox
        Me.TextBox113 = New System.Windows.Forms.TextBox
        Me.TextBox112 = New System.Windows.Forms.TextBox
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.TextBox115 = New System.Windows.Forms.TextBox
        Me.TextBox118 = New System.Windows.Forms.TextBox
        Me.TextBox117 = New System.Windows.Forms.TextBox
        Me.TextBox121 = New System.Windows.Forms.TextBox
        Me.TextBox120 = New System.Windows.Forms.TextBox
        Me.TextBox119 = New System.Windows.Forms.TextBox
        Me.TextBox123 = New System.Windows.Forms.TextBox
        Me.TextBox122 = New System.Windows.Forms.TextBox
        Me.TextBox125 = New System.Windows.Forms.TextBox
        Me.TextBox124 = New System.Windows.Forms.TextBox
        Me.TextBox127 = New System.Windows.Forms.TextBox
        Me.TextBox126 = New System.Windows.Forms.TextBox
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.TextBox129 = New System.Windows.Forms.TextBox
        Me.TextBox128 = New System.Windows.Forms.TextBox
        Me.TextBox131 = New System.Windows.Forms.TextBox
        Me.TextBox133 = New System.Windows.Forms.TextBox
        Me.TextBox132 = New System.Windows.Forms.TextBox
        Me.TextBox136 = New System.Windows.Forms.TextBox
        Me.TextBox135 = New System.Windows.Forms.TextBox
        Me.TextBox134 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(406, 230)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Subregime 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Subregime 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControl4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Subregime 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabControl5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Subregime 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Controls.Add(Me.TabPage13)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Controls.Add(Me.TabPage16)
        Me.TabControl2.Controls.Add(Me.TabPage17)
        Me.TabControl2.Controls.Add(Me.TabPage18)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Controls.Add(Me.TextBox2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Linear reservoir"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Q_0"
        Me.TextBox1.Location = New System.Drawing.Point(80, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "k"
        Me.TextBox2.Location = New System.Drawing.Point(80, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label3)
        Me.TabPage6.Controls.Add(Me.TextBox4)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.TextBox3)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.TextBox5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Horton double exponential"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Q_0"
        Me.TextBox4.Location = New System.Drawing.Point(80, 20)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabIndex = 0
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "α2"
        Me.TextBox3.Location = New System.Drawing.Point(80, 50)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TabIndex = 1
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "m"
        Me.TextBox5.Location = New System.Drawing.Point(80, 80)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 2
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label6)
        Me.TabPage7.Controls.Add(Me.TextBox8)
        Me.TabPage7.Controls.Add(Me.Label7)
        Me.TabPage7.Controls.Add(Me.TextBox7)
        Me.TabPage7.Controls.Add(Me.Label8)
        Me.TabPage7.Controls.Add(Me.TextBox6)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "model Coutagne"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Q_0"
        Me.TextBox8.Location = New System.Drawing.Point(80, 20)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.TabIndex = 0
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "α0"
        Me.TextBox7.Location = New System.Drawing.Point(80, 50)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabIndex = 1
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "n"
        Me.TextBox6.Location = New System.Drawing.Point(80, 80)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.TabIndex = 2
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label9)
        Me.TabPage8.Controls.Add(Me.TextBox11)
        Me.TabPage8.Controls.Add(Me.Label10)
        Me.TabPage8.Controls.Add(Me.TextBox12)
        Me.TabPage8.Controls.Add(Me.Label11)
        Me.TabPage8.Controls.Add(Me.TextBox10)
        Me.TabPage8.Controls.Add(Me.Label12)
        Me.TabPage8.Controls.Add(Me.TextBox9)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "model Padilla"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Q_0"
        Me.TextBox11.Location = New System.Drawing.Point(80, 20)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.TabIndex = 0
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Q_c"
        Me.TextBox12.Location = New System.Drawing.Point(80, 50)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.TabIndex = 1
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "α0"
        Me.TextBox10.Location = New System.Drawing.Point(80, 80)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.TabIndex = 2
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "n"
        Me.TextBox9.Location = New System.Drawing.Point(80, 110)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.TabIndex = 3
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label13)
        Me.TabPage9.Controls.Add(Me.TextBox16)
        Me.TabPage9.Controls.Add(Me.Label14)
        Me.TabPage9.Controls.Add(Me.TextBox13)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "Chanel bank storage"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "α"
        Me.TextBox16.Location = New System.Drawing.Point(80, 20)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.TabIndex = 0
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "k"
        Me.TextBox13.Location = New System.Drawing.Point(80, 50)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.TabIndex = 1
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label15)
        Me.TabPage10.Controls.Add(Me.TextBox15)
        Me.TabPage10.Controls.Add(Me.Label16)
        Me.TabPage10.Controls.Add(Me.TextBox14)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.TabIndex = 5
        Me.TabPage10.Text = "Exponential reservoir"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Q_0"
        Me.TextBox15.Location = New System.Drawing.Point(80, 20)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.TabIndex = 0
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "ø"
        Me.TextBox14.Location = New System.Drawing.Point(80, 50)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.TabIndex = 1
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label17)
        Me.TabPage11.Controls.Add(Me.TextBox18)
        Me.TabPage11.Controls.Add(Me.Label18)
        Me.TabPage11.Controls.Add(Me.TextBox17)
        Me.TabPage11.Controls.Add(Me.Label19)
        Me.TabPage11.Controls.Add(Me.TextBox19)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.TabIndex = 6
        Me.TabPage11.Text = "Power-law reservoir"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Q_0"
        Me.TextBox18.Location = New System.Drawing.Point(80, 20)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.TabIndex = 0
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "α"
        Me.TextBox17.Location = New System.Drawing.Point(80, 50)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.TabIndex = 1
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 83)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "β"
        Me.TextBox19.Location = New System.Drawing.Point(80, 80)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.TabIndex = 2
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label20)
        Me.TabPage12.Controls.Add(Me.TextBox22)
        Me.TabPage12.Controls.Add(Me.Label21)
        Me.TabPage12.Controls.Add(Me.TextBox21)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.TabIndex = 7
        Me.TabPage12.Text = "Deput - Boussinesq aquifer storage"
        Me.TabPage12.UseVisualStyleBackColor = True
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Q_0"
        Me.TextBox22.Location = New System.Drawing.Point(80, 20)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.TabIndex = 0
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "α_3"
        Me.TextBox21.Location = New System.Drawing.Point(80, 50)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.TabIndex = 1
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label22)
        Me.TabPage13.Controls.Add(Me.TextBox23)
        Me.TabPage13.Controls.Add(Me.Label23)
        Me.TabPage13.Controls.Add(Me.TextBox20)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.TabIndex = 8
        Me.TabPage13.Text = "Depresion storage - Detention storage"
        Me.TabPage13.UseVisualStyleBackColor = True
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "α_1"
        Me.TextBox23.Location = New System.Drawing.Point(80, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.TabIndex = 0
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "α_2"
        Me.TextBox20.Location = New System.Drawing.Point(80, 50)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.TabIndex = 1
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.TextBox25)
        Me.TabPage14.Controls.Add(Me.Label25)
        Me.TabPage14.Controls.Add(Me.TextBox24)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.TabIndex = 9
        Me.TabPage14.Text = "Cavern storage"
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "α_1"
        Me.TextBox25.Location = New System.Drawing.Point(80, 20)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.TabIndex = 0
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "α_2"
        Me.TextBox24.Location = New System.Drawing.Point(80, 50)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.TabIndex = 1
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label26)
        Me.TabPage15.Controls.Add(Me.TextBox27)
        Me.TabPage15.Controls.Add(Me.Label27)
        Me.TabPage15.Controls.Add(Me.TextBox26)
        Me.TabPage15.Controls.Add(Me.Label28)
        Me.TabPage15.Controls.Add(Me.TextBox28)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.TabIndex = 10
        Me.TabPage15.Text = "Hyperbola reservoir"
        Me.TabPage15.UseVisualStyleBackColor = True
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "α_1"
        Me.TextBox27.Location = New System.Drawing.Point(80, 20)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.TabIndex = 0
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 53)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "υ"
        Me.TextBox26.Location = New System.Drawing.Point(80, 50)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.TabIndex = 1
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "b"
        Me.TextBox28.Location = New System.Drawing.Point(80, 80)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.TabIndex = 2
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.TextBox31)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.TabIndex = 11
        Me.TabPage16.Text = "Constant reservoir"
        Me.TabPage16.UseVisualStyleBackColor = True
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "α"
        Me.TextBox31.Location = New System.Drawing.Point(80, 20)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.TabIndex = 0
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.Label30)
        Me.TabPage17.Controls.Add(Me.TextBox30)
        Me.TabPage17.Controls.Add(Me.Label31)
        Me.TabPage17.Controls.Add(Me.TextBox29)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.TabIndex = 12
        Me.TabPage17.Text = "Turbulent flow model"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Q_0"
        Me.TextBox30.Location = New System.Drawing.Point(80, 20)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.TabIndex = 0
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 53)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "β"
        Me.TextBox29.Location = New System.Drawing.Point(80, 50)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.TabIndex = 1
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Label32)
        Me.TabPage18.Controls.Add(Me.TextBox33)
        Me.TabPage18.Controls.Add(Me.Label33)
        Me.TabPage18.Controls.Add(Me.TextBox32)
        Me.TabPage18.Controls.Add(Me.Label34)
        Me.TabPage18.Controls.Add(Me.TextBox34)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.TabIndex = 13
        Me.TabPage18.Text = "Hyperbolic function model"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Q_0"
        Me.TextBox33.Location = New System.Drawing.Point(80, 20)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.TabIndex = 0
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "α"
        Me.TextBox32.Location = New System.Drawing.Point(80, 50)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.TabIndex = 1
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "n"
        Me.TextBox34.Location = New System.Drawing.Point(80, 80)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.TabIndex = 2
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage19)
        Me.TabControl3.Controls.Add(Me.TabPage20)
        Me.TabControl3.Controls.Add(Me.TabPage21)
        Me.TabControl3.Controls.Add(Me.TabPage22)
        Me.TabControl3.Controls.Add(Me.TabPage23)
        Me.TabControl3.Controls.Add(Me.TabPage24)
        Me.TabControl3.Controls.Add(Me.TabPage25)
        Me.TabControl3.Controls.Add(Me.TabPage26)
        Me.TabControl3.Controls.Add(Me.TabPage27)
        Me.TabControl3.Controls.Add(Me.TabPage28)
        Me.TabControl3.Controls.Add(Me.TabPage29)
        Me.TabControl3.Controls.Add(Me.TabPage30)
        Me.TabControl3.Controls.Add(Me.TabPage31)
        Me.TabControl3.Controls.Add(Me.TabPage32)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Enabled = False
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.TabIndex = 0
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.Label35)
        Me.TabPage19.Controls.Add(Me.TextBox36)
        Me.TabPage19.Controls.Add(Me.Label36)
        Me.TabPage19.Controls.Add(Me.TextBox35)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Linear reservoir"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Q_0"
        Me.TextBox36.Location = New System.Drawing.Point(80, 20)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.TabIndex = 0
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(20, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "k"
        Me.TextBox35.Location = New System.Drawing.Point(80, 50)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.TabIndex = 1
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label37)
        Me.TabPage20.Controls.Add(Me.TextBox39)
        Me.TabPage20.Controls.Add(Me.Label38)
        Me.TabPage20.Controls.Add(Me.TextBox38)
        Me.TabPage20.Controls.Add(Me.Label39)
        Me.TabPage20.Controls.Add(Me.TextBox37)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.TabIndex = 1
        Me.TabPage20.Text = "Horton double exponential"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(20, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Q_0"
        Me.TextBox39.Location = New System.Drawing.Point(80, 20)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.TabIndex = 0
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "α2"
        Me.TextBox38.Location = New System.Drawing.Point(80, 50)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.TabIndex = 1
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(20, 83)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "m"
        Me.TextBox37.Location = New System.Drawing.Point(80, 80)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.TabIndex = 2
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Label40)
        Me.TabPage21.Controls.Add(Me.TextBox42)
        Me.TabPage21.Controls.Add(Me.Label41)
        Me.TabPage21.Controls.Add(Me.TextBox41)
        Me.TabPage21.Controls.Add(Me.Label42)
        Me.TabPage21.Controls.Add(Me.TextBox40)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "model Coutagne"
        Me.TabPage21.UseVisualStyleBackColor = True
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(20, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Q_0"
        Me.TextBox42.Location = New System.Drawing.Point(80, 20)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.TabIndex = 0
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 53)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "α0"
        Me.TextBox41.Location = New System.Drawing.Point(80, 50)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.TabIndex = 1
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(20, 83)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "n"
        Me.TextBox40.Location = New System.Drawing.Point(80, 80)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.TabIndex = 2
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.Label43)
        Me.TabPage22.Controls.Add(Me.TextBox46)
        Me.TabPage22.Controls.Add(Me.Label44)
        Me.TabPage22.Controls.Add(Me.TextBox43)
        Me.TabPage22.Controls.Add(Me.Label45)
        Me.TabPage22.Controls.Add(Me.TextBox45)
        Me.TabPage22.Controls.Add(Me.Label46)
        Me.TabPage22.Controls.Add(Me.TextBox44)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.TabIndex = 3
        Me.TabPage22.Text = "model Padilla"
        Me.TabPage22.UseVisualStyleBackColor = True
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(20, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Q_0"
        Me.TextBox46.Location = New System.Drawing.Point(80, 20)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.TabIndex = 0
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(20, 53)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Q_c"
        Me.TextBox43.Location = New System.Drawing.Point(80, 50)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.TabIndex = 1
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(20, 83)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "α0"
        Me.TextBox45.Location = New System.Drawing.Point(80, 80)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.TabIndex = 2
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(20, 113)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "n"
        Me.TextBox44.Location = New System.Drawing.Point(80, 110)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.TabIndex = 3
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Label47)
        Me.TabPage23.Controls.Add(Me.TextBox48)
        Me.TabPage23.Controls.Add(Me.Label48)
        Me.TabPage23.Controls.Add(Me.TextBox47)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.TabIndex = 4
        Me.TabPage23.Text = "Chanel bank storage"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(20, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "α"
        Me.TextBox48.Location = New System.Drawing.Point(80, 20)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.TabIndex = 0
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(20, 53)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "k"
        Me.TextBox47.Location = New System.Drawing.Point(80, 50)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.TabIndex = 1
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.Label49)
        Me.TabPage24.Controls.Add(Me.TextBox50)
        Me.TabPage24.Controls.Add(Me.Label50)
        Me.TabPage24.Controls.Add(Me.TextBox49)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.TabIndex = 5
        Me.TabPage24.Text = "Exponential reservoir"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 23)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Q_0"
        Me.TextBox50.Location = New System.Drawing.Point(80, 20)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.TabIndex = 0
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(20, 53)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "ø"
        Me.TextBox49.Location = New System.Drawing.Point(80, 50)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.TabIndex = 1
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.Label51)
        Me.TabPage25.Controls.Add(Me.TextBox53)
        Me.TabPage25.Controls.Add(Me.Label52)
        Me.TabPage25.Controls.Add(Me.TextBox52)
        Me.TabPage25.Controls.Add(Me.Label53)
        Me.TabPage25.Controls.Add(Me.TextBox51)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.TabIndex = 6
        Me.TabPage25.Text = "Power-law reservoir"
        Me.TabPage25.UseVisualStyleBackColor = True
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(20, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Q_0"
        Me.TextBox53.Location = New System.Drawing.Point(80, 20)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.TabIndex = 0
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(20, 53)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "α"
        Me.TextBox52.Location = New System.Drawing.Point(80, 50)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.TabIndex = 1
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(20, 83)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "β"
        Me.TextBox51.Location = New System.Drawing.Point(80, 80)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.TabIndex = 2
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Label54)
        Me.TabPage26.Controls.Add(Me.TextBox55)
        Me.TabPage26.Controls.Add(Me.Label55)
        Me.TabPage26.Controls.Add(Me.TextBox54)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.TabIndex = 7
        Me.TabPage26.Text = "Deput - Boussinesq aquifer storage"
        Me.TabPage26.UseVisualStyleBackColor = True
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(20, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Q_0"
        Me.TextBox55.Location = New System.Drawing.Point(80, 20)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.TabIndex = 0
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(20, 53)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "α_3"
        Me.TextBox54.Location = New System.Drawing.Point(80, 50)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.TabIndex = 1
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Label56)
        Me.TabPage27.Controls.Add(Me.TextBox57)
        Me.TabPage27.Controls.Add(Me.Label57)
        Me.TabPage27.Controls.Add(Me.TextBox56)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.TabIndex = 8
        Me.TabPage27.Text = "Depresion storage - Detention storage"
        Me.TabPage27.UseVisualStyleBackColor = True
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(20, 23)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "α_1"
        Me.TextBox57.Location = New System.Drawing.Point(80, 20)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.TabIndex = 0
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(20, 53)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "α_2"
        Me.TextBox56.Location = New System.Drawing.Point(80, 50)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.TabIndex = 1
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Label58)
        Me.TabPage28.Controls.Add(Me.TextBox59)
        Me.TabPage28.Controls.Add(Me.Label59)
        Me.TabPage28.Controls.Add(Me.TextBox58)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.TabIndex = 9
        Me.TabPage28.Text = "Cavern storage"
        Me.TabPage28.UseVisualStyleBackColor = True
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 23)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "α_1"
        Me.TextBox59.Location = New System.Drawing.Point(80, 20)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.TabIndex = 0
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(20, 53)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "α_2"
        Me.TextBox58.Location = New System.Drawing.Point(80, 50)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.TabIndex = 1
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Label60)
        Me.TabPage29.Controls.Add(Me.TextBox62)
        Me.TabPage29.Controls.Add(Me.Label61)
        Me.TabPage29.Controls.Add(Me.TextBox61)
        Me.TabPage29.Controls.Add(Me.Label62)
        Me.TabPage29.Controls.Add(Me.TextBox60)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.TabIndex = 10
        Me.TabPage29.Text = "Hyperbola reservoir"
        Me.TabPage29.UseVisualStyleBackColor = True
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(20, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "α_1"
        Me.TextBox62.Location = New System.Drawing.Point(80, 20)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.TabIndex = 0
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(20, 53)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "υ"
        Me.TextBox61.Location = New System.Drawing.Point(80, 50)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.TabIndex = 1
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(20, 83)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "b"
        Me.TextBox60.Location = New System.Drawing.Point(80, 80)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.TabIndex = 2
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Label63)
        Me.TabPage30.Controls.Add(Me.TextBox63)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.TabIndex = 11
        Me.TabPage30.Text = "Constant reservoir"
        Me.TabPage30.UseVisualStyleBackColor = True
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(20, 23)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "α"
        Me.TextBox63.Location = New System.Drawing.Point(80, 20)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.TabIndex = 0
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.Label64)
        Me.TabPage31.Controls.Add(Me.TextBox65)
        Me.TabPage31.Controls.Add(Me.Label65)
        Me.TabPage31.Controls.Add(Me.TextBox64)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.TabIndex = 12
        Me.TabPage31.Text = "Turbulent flow model"
        Me.TabPage31.UseVisualStyleBackColor = True
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(20, 23)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Q_0"
        Me.TextBox65.Location = New System.Drawing.Point(80, 20)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.TabIndex = 0
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(20, 53)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "β"
        Me.TextBox64.Location = New System.Drawing.Point(80, 50)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.TabIndex = 1
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.Label66)
        Me.TabPage32.Controls.Add(Me.TextBox68)
        Me.TabPage32.Controls.Add(Me.Label67)
        Me.TabPage32.Controls.Add(Me.TextBox67)
        Me.TabPage32.Controls.Add(Me.Label68)
        Me.TabPage32.Controls.Add(Me.TextBox66)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.TabIndex = 13
        Me.TabPage32.Text = "Hyperbolic function model"
        Me.TabPage32.UseVisualStyleBackColor = True
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(20, 23)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Q_0"
        Me.TextBox68.Location = New System.Drawing.Point(80, 20)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.TabIndex = 0
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(20, 53)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "α"
        Me.TextBox67.Location = New System.Drawing.Point(80, 50)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.TabIndex = 1
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(20, 83)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "n"
        Me.TextBox66.Location = New System.Drawing.Point(80, 80)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.TabIndex = 2
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage33)
        Me.TabControl4.Controls.Add(Me.TabPage34)
        Me.TabControl4.Controls.Add(Me.TabPage35)
        Me.TabControl4.Controls.Add(Me.TabPage36)
        Me.TabControl4.Controls.Add(Me.TabPage37)
        Me.TabControl4.Controls.Add(Me.TabPage38)
        Me.TabControl4.Controls.Add(Me.TabPage39)
        Me.TabControl4.Controls.Add(Me.TabPage40)
        Me.TabControl4.Controls.Add(Me.TabPage41)
        Me.TabControl4.Controls.Add(Me.TabPage42)
        Me.TabControl4.Controls.Add(Me.TabPage43)
        Me.TabControl4.Controls.Add(Me.TabPage44)
        Me.TabControl4.Controls.Add(Me.TabPage45)
        Me.TabControl4.Controls.Add(Me.TabPage46)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Enabled = False
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.TabIndex = 0
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.Label69)
        Me.TabPage33.Controls.Add(Me.TextBox70)
        Me.TabPage33.Controls.Add(Me.Label70)
        Me.TabPage33.Controls.Add(Me.TextBox69)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.TabIndex = 0
        Me.TabPage33.Text = "Linear reservoir"
        Me.TabPage33.UseVisualStyleBackColor = True
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(20, 23)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Q_0"
        Me.TextBox70.Location = New System.Drawing.Point(80, 20)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.TabIndex = 0
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(20, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "k"
        Me.TextBox69.Location = New System.Drawing.Point(80, 50)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.TabIndex = 1
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.Label71)
        Me.TabPage34.Controls.Add(Me.TextBox73)
        Me.TabPage34.Controls.Add(Me.Label72)
        Me.TabPage34.Controls.Add(Me.TextBox72)
        Me.TabPage34.Controls.Add(Me.Label73)
        Me.TabPage34.Controls.Add(Me.TextBox71)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.TabIndex = 1
        Me.TabPage34.Text = "Horton double exponential"
        Me.TabPage34.UseVisualStyleBackColor = True
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(20, 23)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Q_0"
        Me.TextBox73.Location = New System.Drawing.Point(80, 20)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.TabIndex = 0
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(20, 53)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "α2"
        Me.TextBox72.Location = New System.Drawing.Point(80, 50)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.TabIndex = 1
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(20, 83)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "m"
        Me.TextBox71.Location = New System.Drawing.Point(80, 80)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.TabIndex = 2
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Label74)
        Me.TabPage35.Controls.Add(Me.TextBox76)
        Me.TabPage35.Controls.Add(Me.Label75)
        Me.TabPage35.Controls.Add(Me.TextBox75)
        Me.TabPage35.Controls.Add(Me.Label76)
        Me.TabPage35.Controls.Add(Me.TextBox74)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.TabIndex = 2
        Me.TabPage35.Text = "model Coutagne"
        Me.TabPage35.UseVisualStyleBackColor = True
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(20, 23)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "Q_0"
        Me.TextBox76.Location = New System.Drawing.Point(80, 20)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.TabIndex = 0
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(20, 53)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "α0"
        Me.TextBox75.Location = New System.Drawing.Point(80, 50)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.TabIndex = 1
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(20, 83)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "n"
        Me.TextBox74.Location = New System.Drawing.Point(80, 80)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.TabIndex = 2
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.Label77)
        Me.TabPage36.Controls.Add(Me.TextBox80)
        Me.TabPage36.Controls.Add(Me.Label78)
        Me.TabPage36.Controls.Add(Me.TextBox77)
        Me.TabPage36.Controls.Add(Me.Label79)
        Me.TabPage36.Controls.Add(Me.TextBox79)
        Me.TabPage36.Controls.Add(Me.Label80)
        Me.TabPage36.Controls.Add(Me.TextBox78)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.TabIndex = 3
        Me.TabPage36.Text = "model Padilla"
        Me.TabPage36.UseVisualStyleBackColor = True
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(20, 23)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "Q_0"
        Me.TextBox80.Location = New System.Drawing.Point(80, 20)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.TabIndex = 0
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(20, 53)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Q_c"
        Me.TextBox77.Location = New System.Drawing.Point(80, 50)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.TabIndex = 1
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(20, 83)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "α0"
        Me.TextBox79.Location = New System.Drawing.Point(80, 80)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.TabIndex = 2
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(20, 113)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "n"
        Me.TextBox78.Location = New System.Drawing.Point(80, 110)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.TabIndex = 3
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.Label81)
        Me.TabPage37.Controls.Add(Me.TextBox82)
        Me.TabPage37.Controls.Add(Me.Label82)
        Me.TabPage37.Controls.Add(Me.TextBox81)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.TabIndex = 4
        Me.TabPage37.Text = "Chanel bank storage"
        Me.TabPage37.UseVisualStyleBackColor = True
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(20, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "α"
        Me.TextBox82.Location = New System.Drawing.Point(80, 20)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.TabIndex = 0
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(20, 53)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "k"
        Me.TextBox81.Location = New System.Drawing.Point(80, 50)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.TabIndex = 1
        '
        'TabPage38
        '
        Me.TabPage38.Controls.Add(Me.Label83)
        Me.TabPage38.Controls.Add(Me.TextBox84)
        Me.TabPage38.Controls.Add(Me.Label84)
        Me.TabPage38.Controls.Add(Me.TextBox83)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.TabIndex = 5
        Me.TabPage38.Text = "Exponential reservoir"
        Me.TabPage38.UseVisualStyleBackColor = True
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(20, 23)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "Q_0"
        Me.TextBox84.Location = New System.Drawing.Point(80, 20)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.TabIndex = 0
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(20, 53)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "ø"
        Me.TextBox83.Location = New System.Drawing.Point(80, 50)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.TabIndex = 1
        '
        'TabPage39
        '
        Me.TabPage39.Controls.Add(Me.Label85)
        Me.TabPage39.Controls.Add(Me.TextBox87)
        Me.TabPage39.Controls.Add(Me.Label86)
        Me.TabPage39.Controls.Add(Me.TextBox86)
        Me.TabPage39.Controls.Add(Me.Label87)
        Me.TabPage39.Controls.Add(Me.TextBox85)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.TabIndex = 6
        Me.TabPage39.Text = "Power-law reservoir"
        Me.TabPage39.UseVisualStyleBackColor = True
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(20, 23)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "Q_0"
        Me.TextBox87.Location = New System.Drawing.Point(80, 20)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.TabIndex = 0
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(20, 53)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "α"
        Me.TextBox86.Location = New System.Drawing.Point(80, 50)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.TabIndex = 1
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(20, 83)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "β"
        Me.TextBox85.Location = New System.Drawing.Point(80, 80)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.TabIndex = 2
        '
        'TabPage40
        '
        Me.TabPage40.Controls.Add(Me.Label88)
        Me.TabPage40.Controls.Add(Me.TextBox89)
        Me.TabPage40.Controls.Add(Me.Label89)
        Me.TabPage40.Controls.Add(Me.TextBox88)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.TabIndex = 7
        Me.TabPage40.Text = "Deput - Boussinesq aquifer storage"
        Me.TabPage40.UseVisualStyleBackColor = True
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(20, 23)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "Q_0"
        Me.TextBox89.Location = New System.Drawing.Point(80, 20)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.TabIndex = 0
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(20, 53)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "α_3"
        Me.TextBox88.Location = New System.Drawing.Point(80, 50)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.TabIndex = 1
        '
        'TabPage41
        '
        Me.TabPage41.Controls.Add(Me.Label90)
        Me.TabPage41.Controls.Add(Me.TextBox91)
        Me.TabPage41.Controls.Add(Me.Label91)
        Me.TabPage41.Controls.Add(Me.TextBox90)
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.TabIndex = 8
        Me.TabPage41.Text = "Depresion storage - Detention storage"
        Me.TabPage41.UseVisualStyleBackColor = True
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(20, 23)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "α_1"
        Me.TextBox91.Location = New System.Drawing.Point(80, 20)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.TabIndex = 0
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(20, 53)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "α_2"
        Me.TextBox90.Location = New System.Drawing.Point(80, 50)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.TabIndex = 1
        '
        'TabPage42
        '
        Me.TabPage42.Controls.Add(Me.Label92)
        Me.TabPage42.Controls.Add(Me.TextBox93)
        Me.TabPage42.Controls.Add(Me.Label93)
        Me.TabPage42.Controls.Add(Me.TextBox92)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.TabIndex = 9
        Me.TabPage42.Text = "Cavern storage"
        Me.TabPage42.UseVisualStyleBackColor = True
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(20, 23)
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "α_1"
        Me.TextBox93.Location = New System.Drawing.Point(80, 20)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.TabIndex = 0
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(20, 53)
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "α_2"
        Me.TextBox92.Location = New System.Drawing.Point(80, 50)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.TabIndex = 1
        '
        'TabPage43
        '
        Me.TabPage43.Controls.Add(Me.Label94)
        Me.TabPage43.Controls.Add(Me.TextBox96)
        Me.TabPage43.Controls.Add(Me.Label95)
        Me.TabPage43.Controls.Add(Me.TextBox95)
        Me.TabPage43.Controls.Add(Me.Label96)
        Me.TabPage43.Controls.Add(Me.TextBox94)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.TabIndex = 10
        Me.TabPage43.Text = "Hyperbola reservoir"
        Me.TabPage43.UseVisualStyleBackColor = True
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(20, 23)
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "α_1"
        Me.TextBox96.Location = New System.Drawing.Point(80, 20)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.TabIndex = 0
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(20, 53)
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "υ"
        Me.TextBox95.Location = New System.Drawing.Point(80, 50)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.TabIndex = 1
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(20, 83)
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "b"
        Me.TextBox94.Location = New System.Drawing.Point(80, 80)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.TabIndex = 2
        '
        'TabPage44
        '
        Me.TabPage44.Controls.Add(Me.Label97)
        Me.TabPage44.Controls.Add(Me.TextBox97)
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.TabIndex = 11
        Me.TabPage44.Text = "Constant reservoir"
        Me.TabPage44.UseVisualStyleBackColor = True
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(20, 23)
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "α"
        Me.TextBox97.Location = New System.Drawing.Point(80, 20)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.TabIndex = 0
        '
        'TabPage45
        '
        Me.TabPage45.Controls.Add(Me.Label98)
        Me.TabPage45.Controls.Add(Me.TextBox99)
        Me.TabPage45.Controls.Add(Me.Label99)
        Me.TabPage45.Controls.Add(Me.TextBox98)
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.TabIndex = 12
        Me.TabPage45.Text = "Turbulent flow model"
        Me.TabPage45.UseVisualStyleBackColor = True
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(20, 23)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Q_0"
        Me.TextBox99.Location = New System.Drawing.Point(80, 20)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.TabIndex = 0
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(20, 53)
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "β"
        Me.TextBox98.Location = New System.Drawing.Point(80, 50)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.TabIndex = 1
        '
        'TabPage46
        '
        Me.TabPage46.Controls.Add(Me.Label100)
        Me.TabPage46.Controls.Add(Me.TextBox102)
        Me.TabPage46.Controls.Add(Me.Label101)
        Me.TabPage46.Controls.Add(Me.TextBox101)
        Me.TabPage46.Controls.Add(Me.Label102)
        Me.TabPage46.Controls.Add(Me.TextBox100)
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.TabIndex = 13
        Me.TabPage46.Text = "Hyperbolic function model"
        Me.TabPage46.UseVisualStyleBackColor = True
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(20, 23)
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "Q_0"
        Me.TextBox102.Location = New System.Drawing.Point(80, 20)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.TabIndex = 0
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(20, 53)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "α"
        Me.TextBox101.Location = New System.Drawing.Point(80, 50)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.TabIndex = 1
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(20, 83)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "n"
        Me.TextBox100.Location = New System.Drawing.Point(80, 80)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.TabIndex = 2
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage47)
        Me.TabControl5.Controls.Add(Me.TabPage48)
        Me.TabControl5.Controls.Add(Me.TabPage49)
        Me.TabControl5.Controls.Add(Me.TabPage50)
        Me.TabControl5.Controls.Add(Me.TabPage51)
        Me.TabControl5.Controls.Add(Me.TabPage52)
        Me.TabControl5.Controls.Add(Me.TabPage53)
        Me.TabControl5.Controls.Add(Me.TabPage54)
        Me.TabControl5.Controls.Add(Me.TabPage55)
        Me.TabControl5.Controls.Add(Me.TabPage56)
        Me.TabControl5.Controls.Add(Me.TabPage57)
        Me.TabControl5.Controls.Add(Me.TabPage58)
        Me.TabControl5.Controls.Add(Me.TabPage59)
        Me.TabControl5.Controls.Add(Me.TabPage60)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Enabled = False
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.TabIndex = 0
        '
        'TabPage47
        '
        Me.TabPage47.Controls.Add(Me.Label103)
        Me.TabPage47.Controls.Add(Me.TextBox104)
        Me.TabPage47.Controls.Add(Me.Label104)
        Me.TabPage47.Controls.Add(Me.TextBox103)
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.TabIndex = 0
        Me.TabPage47.Text = "Linear reservoir"
        Me.TabPage47.UseVisualStyleBackColor = True
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(20, 23)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "Q_0"
        Me.TextBox104.Location = New System.Drawing.Point(80, 20)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.TabIndex = 0
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(20, 53)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "k"
        Me.TextBox103.Location = New System.Drawing.Point(80, 50)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.TabIndex = 1
        '
        'TabPage48
        '
        Me.TabPage48.Controls.Add(Me.Label105)
        Me.TabPage48.Controls.Add(Me.TextBox107)
        Me.TabPage48.Controls.Add(Me.Label106)
        Me.TabPage48.Controls.Add(Me.TextBox106)
        Me.TabPage48.Controls.Add(Me.Label107)
        Me.TabPage48.Controls.Add(Me.TextBox105)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.TabIndex = 1
        Me.TabPage48.Text = "Horton double exponential"
        Me.TabPage48.UseVisualStyleBackColor = True
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(20, 23)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "Q_0"
        Me.TextBox107.Location = New System.Drawing.Point(80, 20)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.TabIndex = 0
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(20, 53)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "α2"
        Me.TextBox106.Location = New System.Drawing.Point(80, 50)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.TabIndex = 1
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(20, 83)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "m"
        Me.TextBox105.Location = New System.Drawing.Point(80, 80)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.TabIndex = 2
        '
        'TabPage49
        '
        Me.TabPage49.Controls.Add(Me.Label108)
        Me.TabPage49.Controls.Add(Me.TextBox110)
        Me.TabPage49.Controls.Add(Me.Label109)
        Me.TabPage49.Controls.Add(Me.TextBox109)
        Me.TabPage49.Controls.Add(Me.Label110)
        Me.TabPage49.Controls.Add(Me.TextBox108)
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.TabIndex = 2
        Me.TabPage49.Text = "model Coutagne"
        Me.TabPage49.UseVisualStyleBackColor = True
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(20, 23)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "Q_0"
        Me.TextBox110.Location = New System.Drawing.Point(80, 20)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.TabIndex = 0
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(20, 53)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "α0"
        Me.TextBox109.Location = New System.Drawing.Point(80, 50)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.TabIndex = 1
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(20, 83)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "n"
        Me.TextBox108.Location = New System.Drawing.Point(80, 80)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.TabIndex = 2
        '
        'TabPage50
        '
        Me.TabPage50.Controls.Add(Me.Label111)
        Me.TabPage50.Controls.Add(Me.TextBox114)
        Me.TabPage50.Controls.Add(Me.Label112)
        Me.TabPage50.Controls.Add(Me.TextBox111)
        Me.TabPage50.Controls.Add(Me.Label113)
        Me.TabPage50.Controls.Add(Me.TextBox113)
        Me.TabPage50.Controls.Add(Me.Label114)
        Me.TabPage50.Controls.Add(Me.TextBox112)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.TabIndex = 3
        Me.TabPage50.Text = "model Padilla"
        Me.TabPage50.UseVisualStyleBackColor = True
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(20, 23)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Q_0"
        Me.TextBox114.Location = New System.Drawing.Point(80, 20)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.TabIndex = 0
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(20, 53)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "Q_c"
        Me.TextBox111.Location = New System.Drawing.Point(80, 50)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.TabIndex = 1
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(20, 83)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "α0"
        Me.TextBox113.Location = New System.Drawing.Point(80, 80)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.TabIndex = 2
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(20, 113)
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "n"
        Me.TextBox112.Location = New System.Drawing.Point(80, 110)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.TabIndex = 3
        '
        'TabPage51
        '
        Me.TabPage51.Controls.Add(Me.Label115)
        Me.TabPage51.Controls.Add(Me.TextBox116)
        Me.TabPage51.Controls.Add(Me.Label116)
        Me.TabPage51.Controls.Add(Me.TextBox115)
        Me.TabPage51.Name = "TabPage51"
        Me.TabPage51.TabIndex = 4
        Me.TabPage51.Text = "Chanel bank storage"
        Me.TabPage51.UseVisualStyleBackColor = True
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(20, 23)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "α"
        Me.TextBox116.Location = New System.Drawing.Point(80, 20)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.TabIndex = 0
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(20, 53)
        Me.Label116.Name = "Label116"
        Me.Label116.Text = "k"
        Me.TextBox115.Location = New System.Drawing.Point(80, 50)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.TabIndex = 1
        '
        'TabPage52
        '
        Me.TabPage52.Controls.Add(Me.Label117)
        Me.TabPage52.Controls.Add(Me.TextBox118)
        Me.TabPage52.Controls.Add(Me.Label118)
        Me.TabPage52.Controls.Add(Me.TextBox117)
        Me.TabPage52.Name = "TabPage52"
        Me.TabPage52.TabIndex = 5
        Me.TabPage52.Text = "Exponential reservoir"
        Me.TabPage52.UseVisualStyleBackColor = True
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(20, 23)
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "Q_0"
        Me.TextBox118.Location = New System.Drawing.Point(80, 20)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.TabIndex = 0
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(20, 53)
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "ø"
        Me.TextBox117.Location = New System.Drawing.Point(80, 50)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.TabIndex = 1
        '
        'TabPage53
        '
        Me.TabPage53.Controls.Add(Me.Label119)
        Me.TabPage53.Controls.Add(Me.TextBox121)
        Me.TabPage53.Controls.Add(Me.Label120)
        Me.TabPage53.Controls.Add(Me.TextBox120)
        Me.TabPage53.Controls.Add(Me.Label121)
        Me.TabPage53.Controls.Add(Me.TextBox119)
        Me.TabPage53.Name = "TabPage53"
        Me.TabPage53.TabIndex = 6
        Me.TabPage53.Text = "Power-law reservoir"
        Me.TabPage53.UseVisualStyleBackColor = True
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(20, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "Q_0"
        Me.TextBox121.Location = New System.Drawing.Point(80, 20)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.TabIndex = 0
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(20, 53)
        Me.Label120.Name = "Label120"
        Me.Label120.Text = "α"
        Me.TextBox120.Location = New System.Drawing.Point(80, 50)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.TabIndex = 1
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(20, 83)
        Me.Label121.Name = "Label121"
        Me.Label121.Text = "β"
        Me.TextBox119.Location = New System.Drawing.Point(80, 80)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.TabIndex = 2
        '
        'TabPage54
        '
        Me.TabPage54.Controls.Add(Me.Label122)
        Me.TabPage54.Controls.Add(Me.TextBox123)
        Me.TabPage54.Controls.Add(Me.Label123)
        Me.TabPage54.Controls.Add(Me.TextBox122)
        Me.TabPage54.Name = "TabPage54"
        Me.TabPage54.TabIndex = 7
        Me.TabPage54.Text = "Deput - Boussinesq aquifer storage"
        Me.TabPage54.UseVisualStyleBackColor = True
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(20, 23)
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "Q_0"
        Me.TextBox123.Location = New System.Drawing.Point(80, 20)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.TabIndex = 0
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(20, 53)
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "α_3"
        Me.TextBox122.Location = New System.Drawing.Point(80, 50)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.TabIndex = 1
        '
        'TabPage55
        '
        Me.TabPage55.Controls.Add(Me.Label124)
        Me.TabPage55.Controls.Add(Me.TextBox125)
        Me.TabPage55.Controls.Add(Me.Label125)
        Me.TabPage55.Controls.Add(Me.TextBox124)
        Me.TabPage55.Name = "TabPage55"
        Me.TabPage55.TabIndex = 8
        Me.TabPage55.Text = "Depresion storage - Detention storage"
        Me.TabPage55.UseVisualStyleBackColor = True
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(20, 23)
        Me.Label124.Name = "Label124"
        Me.Label124.Text = "α_1"
        Me.TextBox125.Location = New System.Drawing.Point(80, 20)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.TabIndex = 0
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(20, 53)
        Me.Label125.Name = "Label125"
        Me.Label125.Text = "α_2"
        Me.TextBox124.Location = New System.Drawing.Point(80, 50)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.TabIndex = 1
        '
        'TabPage56
        '
        Me.TabPage56.Controls.Add(Me.Label126)
        Me.TabPage56.Controls.Add(Me.TextBox127)
        Me.TabPage56.Controls.Add(Me.Label127)
        Me.TabPage56.Controls.Add(Me.TextBox126)
        Me.TabPage56.Name = "TabPage56"
        Me.TabPage56.TabIndex = 9
        Me.TabPage56.Text = "Cavern storage"
        Me.TabPage56.UseVisualStyleBackColor = True
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(20, 23)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "α_1"
        Me.TextBox127.Location = New System.Drawing.Point(80, 20)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.TabIndex = 0
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(20, 53)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "α_2"
        Me.TextBox126.Location = New System.Drawing.Point(80, 50)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.TabIndex = 1
        '
        'TabPage57
        '
        Me.TabPage57.Controls.Add(Me.Label128)
        Me.TabPage57.Controls.Add(Me.TextBox130)
        Me.TabPage57.Controls.Add(Me.Label129)
        Me.TabPage57.Controls.Add(Me.TextBox129)
        Me.TabPage57.Controls.Add(Me.Label130)
        Me.TabPage57.Controls.Add(Me.TextBox128)
        Me.TabPage57.Name = "TabPage57"
        Me.TabPage57.TabIndex = 10
        Me.TabPage57.Text = "Hyperbola reservoir"
        Me.TabPage57.UseVisualStyleBackColor = True
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(20, 23)
        Me.Label128.Name = "Label128"
        Me.Label128.Text = "α_1"
        Me.TextBox130.Location = New System.Drawing.Point(80, 20)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.TabIndex = 0
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(20, 53)
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "υ"
        Me.TextBox129.Location = New System.Drawing.Point(80, 50)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.TabIndex = 1
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(20, 83)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "b"
        Me.TextBox128.Location = New System.Drawing.Point(80, 80)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.TabIndex = 2
        '
        'TabPage58
        '
        Me.TabPage58.Controls.Add(Me.Label131)
        Me.TabPage58.Controls.Add(Me.TextBox131)
        Me.TabPage58.Name = "TabPage58"
        Me.TabPage58.TabIndex = 11
        Me.TabPage58.Text = "Constant reservoir"
        Me.TabPage58.UseVisualStyleBackColor = True
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(20, 23)
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "α"
        Me.TextBox131.Location = New System.Drawing.Point(80, 20)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.TabIndex = 0
        '
        'TabPage59
        '
        Me.TabPage59.Controls.Add(Me.Label132)
        Me.TabPage59.Controls.Add(Me.TextBox133)
        Me.TabPage59.Controls.Add(Me.Label133)
        Me.TabPage59.Controls.Add(Me.TextBox132)
        Me.TabPage59.Name = "TabPage59"
        Me.TabPage59.TabIndex = 12
        Me.TabPage59.Text = "Turbulent flow model"
        Me.TabPage59.UseVisualStyleBackColor = True
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(20, 23)
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "Q_0"
        Me.TextBox133.Location = New System.Drawing.Point(80, 20)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.TabIndex = 0
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(20, 53)
        Me.Label133.Name = "Label133"
        Me.Label133.Text = "β"
        Me.TextBox132.Location = New System.Drawing.Point(80, 50)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.TabIndex = 1
        '
        'TabPage60
        '
        Me.TabPage60.Controls.Add(Me.Label134)
        Me.TabPage60.Controls.Add(Me.TextBox136)
        Me.TabPage60.Controls.Add(Me.Label135)
        Me.TabPage60.Controls.Add(Me.TextBox135)
        Me.TabPage60.Controls.Add(Me.Label136)
        Me.TabPage60.Controls.Add(Me.TextBox134)
        Me.TabPage60.Name = "TabPage60"
        Me.TabPage60.TabIndex = 13
        Me.TabPage60.Text = "Hyperbolic function model"
        Me.TabPage60.UseVisualStyleBackColor = True
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(20, 23)
        Me.Label134.Name = "Label134"
        Me.Label134.Text = "Q_0"
        Me.TextBox136.Location = New System.Drawing.Point(80, 20)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.TabIndex = 0
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(20, 53)
        Me.Label135.Name = "Label135"
        Me.Label135.Text = "α"
        Me.TextBox135.Location = New System.Drawing.Point(80, 50)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.TabIndex = 1
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(20, 83)
        Me.Label136.Name = "Label136"
        Me.Label136.Text = "n"
        Me.TextBox134.Location = New System.Drawing.Point(80, 80)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(262, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Calculate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(343, 252)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "C&lose"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CumulativeParameterCalibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(430, 287)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CumulativeParameterCalibration"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MRC Parameter Calibration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage32 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage34 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage35 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage37 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage38 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage41 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage42 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage43 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage44 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage45 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage46 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage47 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage48 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage49 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage50 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage51 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage52 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage53 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage54 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage55 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage56 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage57 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage58 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage59 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage60 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox121 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox120 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox124 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox129 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox131 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox133 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox132 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox136 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox135 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
