<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SingleParameterCalibration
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
        Me.TabControl1 = New TabControl
        Me.TabPage1 = New TabPage
        Me.TabPage2 = New TabPage
        Me.TabPage3 = New TabPage
        Me.TabPage4 = New TabPage
        Me.TabControl2 = New TabControl
        Me.TabControl3 = New TabControl
        Me.TabControl4 = New TabControl
        Me.TabControl5 = New TabControl
        Me.TabPage5 = New TabPage
        Me.DataGridView1 = New DataGridView
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn
        Me.Label1 = New Label
        Me.TextBox1 = New TextBox
        Me.Label2 = New Label
        Me.TextBox2 = New TextBox
        Me.TabPage6 = New TabPage
        Me.DataGridView2 = New DataGridView
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn
        Me.Label4 = New Label
        Me.TextBox4 = New TextBox
        Me.Label3 = New Label
        Me.TextBox3 = New TextBox
        Me.Label5 = New Label
        Me.TextBox5 = New TextBox
        Me.TabPage7 = New TabPage
        Me.DataGridView3 = New DataGridView
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn
        Me.Label8 = New Label
        Me.TextBox8 = New TextBox
        Me.Label7 = New Label
        Me.TextBox7 = New TextBox
        Me.Label6 = New Label
        Me.TextBox6 = New TextBox
        Me.TabPage8 = New TabPage
        Me.DataGridView4 = New DataGridView
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn
        Me.Label11 = New Label
        Me.TextBox11 = New TextBox
        Me.Label12 = New Label
        Me.TextBox12 = New TextBox
        Me.Label10 = New Label
        Me.TextBox10 = New TextBox
        Me.Label9 = New Label
        Me.TextBox9 = New TextBox
        Me.TabPage9 = New TabPage
        Me.DataGridView5 = New DataGridView
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn
        Me.Label16 = New Label
        Me.TextBox16 = New TextBox
        Me.Label13 = New Label
        Me.TextBox13 = New TextBox
        Me.TabPage10 = New TabPage
        Me.DataGridView6 = New DataGridView
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn
        Me.Label15 = New Label
        Me.TextBox15 = New TextBox
        Me.Label14 = New Label
        Me.TextBox14 = New TextBox
        Me.TabPage11 = New TabPage
        Me.DataGridView7 = New DataGridView
        Me.DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn
        Me.Label18 = New Label
        Me.TextBox18 = New TextBox
        Me.Label17 = New Label
        Me.TextBox17 = New TextBox
        Me.Label19 = New Label
        Me.TextBox19 = New TextBox
        Me.TabPage12 = New TabPage
        Me.DataGridView8 = New DataGridView
        Me.DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn
        Me.Label22 = New Label
        Me.TextBox22 = New TextBox
        Me.Label21 = New Label
        Me.TextBox21 = New TextBox
        Me.TabPage13 = New TabPage
        Me.DataGridView9 = New DataGridView
        Me.DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New DataGridViewTextBoxColumn
        Me.Label23 = New Label
        Me.TextBox23 = New TextBox
        Me.Label20 = New Label
        Me.TextBox20 = New TextBox
        Me.TabPage14 = New TabPage
        Me.DataGridView10 = New DataGridView
        Me.DataGridViewTextBoxColumn24 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New DataGridViewTextBoxColumn
        Me.Label25 = New Label
        Me.TextBox25 = New TextBox
        Me.Label24 = New Label
        Me.TextBox24 = New TextBox
        Me.TabPage15 = New TabPage
        Me.DataGridView11 = New DataGridView
        Me.DataGridViewTextBoxColumn26 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New DataGridViewTextBoxColumn
        Me.Label27 = New Label
        Me.TextBox27 = New TextBox
        Me.Label26 = New Label
        Me.TextBox26 = New TextBox
        Me.Label28 = New Label
        Me.TextBox28 = New TextBox
        Me.TabPage16 = New TabPage
        Me.DataGridView12 = New DataGridView
        Me.DataGridViewTextBoxColumn29 = New DataGridViewTextBoxColumn
        Me.Label31 = New Label
        Me.TextBox31 = New TextBox
        Me.TabPage17 = New TabPage
        Me.DataGridView13 = New DataGridView
        Me.DataGridViewTextBoxColumn30 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New DataGridViewTextBoxColumn
        Me.Label30 = New Label
        Me.TextBox30 = New TextBox
        Me.Label29 = New Label
        Me.TextBox29 = New TextBox
        Me.TabPage18 = New TabPage
        Me.DataGridView14 = New DataGridView
        Me.DataGridViewTextBoxColumn32 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New DataGridViewTextBoxColumn
        Me.Label33 = New Label
        Me.TextBox33 = New TextBox
        Me.Label32 = New Label
        Me.TextBox32 = New TextBox
        Me.Label34 = New Label
        Me.TextBox34 = New TextBox
        Me.TabPage19 = New TabPage
        Me.DataGridView15 = New DataGridView
        Me.DataGridViewTextBoxColumn35 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New DataGridViewTextBoxColumn
        Me.Label36 = New Label
        Me.TextBox36 = New TextBox
        Me.Label35 = New Label
        Me.TextBox35 = New TextBox
        Me.TabPage20 = New TabPage
        Me.DataGridView16 = New DataGridView
        Me.DataGridViewTextBoxColumn37 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New DataGridViewTextBoxColumn
        Me.Label39 = New Label
        Me.TextBox39 = New TextBox
        Me.Label38 = New Label
        Me.TextBox38 = New TextBox
        Me.Label37 = New Label
        Me.TextBox37 = New TextBox
        Me.TabPage21 = New TabPage
        Me.DataGridView17 = New DataGridView
        Me.DataGridViewTextBoxColumn40 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New DataGridViewTextBoxColumn
        Me.Label42 = New Label
        Me.TextBox42 = New TextBox
        Me.Label41 = New Label
        Me.TextBox41 = New TextBox
        Me.Label40 = New Label
        Me.TextBox40 = New TextBox
        Me.TabPage22 = New TabPage
        Me.DataGridView18 = New DataGridView
        Me.DataGridViewTextBoxColumn43 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New DataGridViewTextBoxColumn
        Me.Label46 = New Label
        Me.TextBox46 = New TextBox
        Me.Label43 = New Label
        Me.TextBox43 = New TextBox
        Me.Label45 = New Label
        Me.TextBox45 = New TextBox
        Me.Label44 = New Label
        Me.TextBox44 = New TextBox
        Me.TabPage23 = New TabPage
        Me.DataGridView19 = New DataGridView
        Me.DataGridViewTextBoxColumn47 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New DataGridViewTextBoxColumn
        Me.Label48 = New Label
        Me.TextBox48 = New TextBox
        Me.Label47 = New Label
        Me.TextBox47 = New TextBox
        Me.TabPage24 = New TabPage
        Me.DataGridView20 = New DataGridView
        Me.DataGridViewTextBoxColumn49 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New DataGridViewTextBoxColumn
        Me.Label50 = New Label
        Me.TextBox50 = New TextBox
        Me.Label49 = New Label
        Me.TextBox49 = New TextBox
        Me.TabPage25 = New TabPage
        Me.DataGridView21 = New DataGridView
        Me.DataGridViewTextBoxColumn51 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New DataGridViewTextBoxColumn
        Me.Label53 = New Label
        Me.TextBox53 = New TextBox
        Me.Label52 = New Label
        Me.TextBox52 = New TextBox
        Me.Label51 = New Label
        Me.TextBox51 = New TextBox
        Me.TabPage26 = New TabPage
        Me.DataGridView22 = New DataGridView
        Me.DataGridViewTextBoxColumn54 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New DataGridViewTextBoxColumn
        Me.Label55 = New Label
        Me.TextBox55 = New TextBox
        Me.Label54 = New Label
        Me.TextBox54 = New TextBox
        Me.TabPage27 = New TabPage
        Me.DataGridView23 = New DataGridView
        Me.DataGridViewTextBoxColumn56 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New DataGridViewTextBoxColumn
        Me.Label57 = New Label
        Me.TextBox57 = New TextBox
        Me.Label56 = New Label
        Me.TextBox56 = New TextBox
        Me.TabPage28 = New TabPage
        Me.DataGridView24 = New DataGridView
        Me.DataGridViewTextBoxColumn58 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New DataGridViewTextBoxColumn
        Me.Label59 = New Label
        Me.TextBox59 = New TextBox
        Me.Label58 = New Label
        Me.TextBox58 = New TextBox
        Me.TabPage29 = New TabPage
        Me.DataGridView25 = New DataGridView
        Me.DataGridViewTextBoxColumn60 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New DataGridViewTextBoxColumn
        Me.Label62 = New Label
        Me.TextBox62 = New TextBox
        Me.Label61 = New Label
        Me.TextBox61 = New TextBox
        Me.Label60 = New Label
        Me.TextBox60 = New TextBox
        Me.TabPage30 = New TabPage
        Me.DataGridView26 = New DataGridView
        Me.DataGridViewTextBoxColumn63 = New DataGridViewTextBoxColumn
        Me.Label63 = New Label
        Me.TextBox63 = New TextBox
        Me.TabPage31 = New TabPage
        Me.DataGridView27 = New DataGridView
        Me.DataGridViewTextBoxColumn64 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New DataGridViewTextBoxColumn
        Me.Label65 = New Label
        Me.TextBox65 = New TextBox
        Me.Label64 = New Label
        Me.TextBox64 = New TextBox
        Me.TabPage32 = New TabPage
        Me.DataGridView28 = New DataGridView
        Me.DataGridViewTextBoxColumn66 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New DataGridViewTextBoxColumn
        Me.Label68 = New Label
        Me.TextBox68 = New TextBox
        Me.Label67 = New Label
        Me.TextBox67 = New TextBox
        Me.Label66 = New Label
        Me.TextBox66 = New TextBox
        Me.TabPage33 = New TabPage
        Me.DataGridView29 = New DataGridView
        Me.DataGridViewTextBoxColumn69 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New DataGridViewTextBoxColumn
        Me.Label70 = New Label
        Me.TextBox70 = New TextBox
        Me.Label69 = New Label
        Me.TextBox69 = New TextBox
        Me.TabPage34 = New TabPage
        Me.DataGridView30 = New DataGridView
        Me.DataGridViewTextBoxColumn71 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New DataGridViewTextBoxColumn
        Me.Label73 = New Label
        Me.TextBox73 = New TextBox
        Me.Label72 = New Label
        Me.TextBox72 = New TextBox
        Me.Label71 = New Label
        Me.TextBox71 = New TextBox
        Me.TabPage35 = New TabPage
        Me.DataGridView31 = New DataGridView
        Me.DataGridViewTextBoxColumn74 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New DataGridViewTextBoxColumn
        Me.Label76 = New Label
        Me.TextBox76 = New TextBox
        Me.Label75 = New Label
        Me.TextBox75 = New TextBox
        Me.Label74 = New Label
        Me.TextBox74 = New TextBox
        Me.TabPage36 = New TabPage
        Me.DataGridView32 = New DataGridView
        Me.DataGridViewTextBoxColumn77 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn78 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn79 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn80 = New DataGridViewTextBoxColumn
        Me.Label80 = New Label
        Me.TextBox80 = New TextBox
        Me.Label77 = New Label
        Me.TextBox77 = New TextBox
        Me.Label79 = New Label
        Me.TextBox79 = New TextBox
        Me.Label78 = New Label
        Me.TextBox78 = New TextBox
        Me.TabPage37 = New TabPage
        Me.DataGridView33 = New DataGridView
        Me.DataGridViewTextBoxColumn81 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn82 = New DataGridViewTextBoxColumn
        Me.Label81 = New Label
        Me.TextBox81 = New TextBox
        Me.Label82 = New Label
        Me.TextBox82 = New TextBox
        Me.TabPage38 = New TabPage
        Me.DataGridView34 = New DataGridView
        Me.DataGridViewTextBoxColumn83 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn84 = New DataGridViewTextBoxColumn
        Me.Label84 = New Label
        Me.TextBox84 = New TextBox
        Me.Label83 = New Label
        Me.TextBox83 = New TextBox
        Me.TabPage39 = New TabPage
        Me.DataGridView35 = New DataGridView
        Me.DataGridViewTextBoxColumn85 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn86 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn87 = New DataGridViewTextBoxColumn
        Me.Label87 = New Label
        Me.TextBox87 = New TextBox
        Me.Label86 = New Label
        Me.TextBox86 = New TextBox
        Me.Label85 = New Label
        Me.TextBox85 = New TextBox
        Me.TabPage40 = New TabPage
        Me.DataGridView36 = New DataGridView
        Me.DataGridViewTextBoxColumn88 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn89 = New DataGridViewTextBoxColumn
        Me.Label89 = New Label
        Me.TextBox89 = New TextBox
        Me.Label88 = New Label
        Me.TextBox88 = New TextBox
        Me.TabPage41 = New TabPage
        Me.DataGridView37 = New DataGridView
        Me.DataGridViewTextBoxColumn90 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn91 = New DataGridViewTextBoxColumn
        Me.Label91 = New Label
        Me.TextBox91 = New TextBox
        Me.Label90 = New Label
        Me.TextBox90 = New TextBox
        Me.TabPage42 = New TabPage
        Me.DataGridView38 = New DataGridView
        Me.DataGridViewTextBoxColumn92 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn93 = New DataGridViewTextBoxColumn
        Me.Label93 = New Label
        Me.TextBox93 = New TextBox
        Me.Label92 = New Label
        Me.TextBox92 = New TextBox
        Me.TabPage43 = New TabPage
        Me.DataGridView39 = New DataGridView
        Me.DataGridViewTextBoxColumn94 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn95 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn96 = New DataGridViewTextBoxColumn
        Me.Label96 = New Label
        Me.TextBox96 = New TextBox
        Me.Label95 = New Label
        Me.TextBox95 = New TextBox
        Me.Label94 = New Label
        Me.TextBox94 = New TextBox
        Me.TabPage44 = New TabPage
        Me.DataGridView40 = New DataGridView
        Me.DataGridViewTextBoxColumn97 = New DataGridViewTextBoxColumn
        Me.Label97 = New Label
        Me.TextBox97 = New TextBox
        Me.TabPage45 = New TabPage
        Me.DataGridView41 = New DataGridView
        Me.DataGridViewTextBoxColumn98 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn99 = New DataGridViewTextBoxColumn
        Me.Label99 = New Label
        Me.TextBox99 = New TextBox
        Me.Label98 = New Label
        Me.TextBox98 = New TextBox
        Me.TabPage46 = New TabPage
        Me.DataGridView42 = New DataGridView
        Me.DataGridViewTextBoxColumn100 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn101 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn102 = New DataGridViewTextBoxColumn
        Me.Label102 = New Label
        Me.TextBox102 = New TextBox
        Me.Label101 = New Label
        Me.TextBox101 = New TextBox
        Me.Label100 = New Label
        Me.TextBox100 = New TextBox
        Me.TabPage47 = New TabPage
        Me.DataGridView43 = New DataGridView
        Me.DataGridViewTextBoxColumn103 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn104 = New DataGridViewTextBoxColumn
        Me.Label104 = New Label
        Me.TextBox104 = New TextBox
        Me.Label103 = New Label
        Me.TextBox103 = New TextBox
        Me.TabPage48 = New TabPage
        Me.DataGridView44 = New DataGridView
        Me.DataGridViewTextBoxColumn105 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn106 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn107 = New DataGridViewTextBoxColumn
        Me.Label107 = New Label
        Me.TextBox107 = New TextBox
        Me.Label106 = New Label
        Me.TextBox106 = New TextBox
        Me.Label105 = New Label
        Me.TextBox105 = New TextBox
        Me.TabPage49 = New TabPage
        Me.DataGridView45 = New DataGridView
        Me.DataGridViewTextBoxColumn108 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn109 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn110 = New DataGridViewTextBoxColumn
        Me.Label110 = New Label
        Me.TextBox110 = New TextBox
        Me.Label109 = New Label
        Me.TextBox109 = New TextBox
        Me.Label108 = New Label
        Me.TextBox108 = New TextBox
        Me.TabPage50 = New TabPage
        Me.DataGridView46 = New DataGridView
        Me.DataGridViewTextBoxColumn111 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn112 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn113 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn114 = New DataGridViewTextBoxColumn
        Me.Label114 = New Label
        Me.TextBox114 = New TextBox
        Me.Label111 = New Label
        Me.TextBox111 = New TextBox
        Me.Label113 = New Label
        Me.TextBox113 = New TextBox
        Me.Label112 = New Label
        Me.TextBox112 = New TextBox
        Me.TabPage51 = New TabPage
        Me.DataGridView47 = New DataGridView
        Me.DataGridViewTextBoxColumn115 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn116 = New DataGridViewTextBoxColumn
        Me.Label116 = New Label
        Me.TextBox116 = New TextBox
        Me.Label115 = New Label
        Me.TextBox115 = New TextBox
        Me.TabPage52 = New TabPage
        Me.DataGridView48 = New DataGridView
        Me.DataGridViewTextBoxColumn117 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn118 = New DataGridViewTextBoxColumn
        Me.Label118 = New Label
        Me.TextBox118 = New TextBox
        Me.Label117 = New Label
        Me.TextBox117 = New TextBox
        Me.TabPage53 = New TabPage
        Me.DataGridView49 = New DataGridView
        Me.DataGridViewTextBoxColumn119 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn120 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn121 = New DataGridViewTextBoxColumn
        Me.Label121 = New Label
        Me.TextBox121 = New TextBox
        Me.Label120 = New Label
        Me.TextBox120 = New TextBox
        Me.Label119 = New Label
        Me.TextBox119 = New TextBox
        Me.TabPage54 = New TabPage
        Me.DataGridView50 = New DataGridView
        Me.DataGridViewTextBoxColumn122 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn123 = New DataGridViewTextBoxColumn
        Me.Label123 = New Label
        Me.TextBox123 = New TextBox
        Me.Label122 = New Label
        Me.TextBox122 = New TextBox
        Me.TabPage55 = New TabPage
        Me.DataGridView51 = New DataGridView
        Me.DataGridViewTextBoxColumn124 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn125 = New DataGridViewTextBoxColumn
        Me.Label125 = New Label
        Me.TextBox125 = New TextBox
        Me.Label124 = New Label
        Me.TextBox124 = New TextBox
        Me.TabPage56 = New TabPage
        Me.DataGridView52 = New DataGridView
        Me.DataGridViewTextBoxColumn126 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn127 = New DataGridViewTextBoxColumn
        Me.Label127 = New Label
        Me.TextBox127 = New TextBox
        Me.Label126 = New Label
        Me.TextBox126 = New TextBox
        Me.TabPage57 = New TabPage
        Me.DataGridView53 = New DataGridView
        Me.DataGridViewTextBoxColumn128 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn129 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn130 = New DataGridViewTextBoxColumn
        Me.Label130 = New Label
        Me.TextBox130 = New TextBox
        Me.Label129 = New Label
        Me.TextBox129 = New TextBox
        Me.Label128 = New Label
        Me.TextBox128 = New TextBox
        Me.TabPage58 = New TabPage
        Me.DataGridView54 = New DataGridView
        Me.DataGridViewTextBoxColumn131 = New DataGridViewTextBoxColumn
        Me.Label131 = New Label
        Me.TextBox131 = New TextBox
        Me.TabPage59 = New TabPage
        Me.DataGridView55 = New DataGridView
        Me.DataGridViewTextBoxColumn132 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn133 = New DataGridViewTextBoxColumn
        Me.Label133 = New Label
        Me.TextBox133 = New TextBox
        Me.Label132 = New Label
        Me.TextBox132 = New TextBox
        Me.TabPage60 = New TabPage
        Me.DataGridView56 = New DataGridView
        Me.DataGridViewTextBoxColumn134 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn135 = New DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn136 = New DataGridViewTextBoxColumn
        Me.Label136 = New Label
        Me.TextBox136 = New TextBox
        Me.Label135 = New Label
        Me.TextBox135 = New TextBox
        Me.Label134 = New Label
        Me.TextBox134 = New TextBox
        Me.Label193 = New Label
        Me.Label194 = New Label
        Me.Button2 = New Button
        Me.Button3 = New Button
        Me.Button1 = New Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView56, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
        Me.TabControl1.Location = New Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New Size(516, 330)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Subregime 1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Subregime 2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControl4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Subregime 3"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabControl5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Subregime 4"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.AddRange(New Control() {Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.TabPage8, Me.TabPage9, Me.TabPage10, Me.TabPage11, Me.TabPage12, Me.TabPage13, Me.TabPage14, Me.TabPage15, Me.TabPage16, Me.TabPage17, Me.TabPage18})
        Me.TabControl2.Dock = DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.TabIndex = 0
        '
        'TabControl3
        '
        Me.TabControl3.Controls.AddRange(New Control() {Me.TabPage19, Me.TabPage20, Me.TabPage21, Me.TabPage22, Me.TabPage23, Me.TabPage24, Me.TabPage25, Me.TabPage26, Me.TabPage27, Me.TabPage28, Me.TabPage29, Me.TabPage30, Me.TabPage31, Me.TabPage32})
        Me.TabControl3.Dock = DockStyle.Fill
        Me.TabControl3.Enabled = False
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.TabIndex = 0
        '
        'TabControl4
        '
        Me.TabControl4.Controls.AddRange(New Control() {Me.TabPage33, Me.TabPage34, Me.TabPage35, Me.TabPage36, Me.TabPage37, Me.TabPage38, Me.TabPage39, Me.TabPage40, Me.TabPage41, Me.TabPage42, Me.TabPage43, Me.TabPage44, Me.TabPage45, Me.TabPage46})
        Me.TabControl4.Dock = DockStyle.Fill
        Me.TabControl4.Enabled = False
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.TabIndex = 0
        '
        'TabControl5
        '
        Me.TabControl5.Controls.AddRange(New Control() {Me.TabPage47, Me.TabPage48, Me.TabPage49, Me.TabPage50, Me.TabPage51, Me.TabPage52, Me.TabPage53, Me.TabPage54, Me.TabPage55, Me.TabPage56, Me.TabPage57, Me.TabPage58, Me.TabPage59, Me.TabPage60})
        Me.TabControl5.Dock = DockStyle.Fill
        Me.TabControl5.Enabled = False
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New Control() {Me.DataGridView1, Me.Label1, Me.TextBox1, Me.Label2, Me.TextBox2})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Linear reservoir"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.DataGridView1.Location = New Point(6, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New Size(300, 266)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "k"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(320, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Q_0"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Point(360, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(320, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "k"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Point(360, 37)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.Controls.AddRange(New Control() {Me.DataGridView2, Me.Label4, Me.TextBox4, Me.Label3, Me.TextBox3, Me.Label5, Me.TextBox5})
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Horton double exponential"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridView2.Location = New Point(6, 6)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New Size(300, 266)
        Me.DataGridView2.TabIndex = 0
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "α2"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "m"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(320, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Q_0"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New Point(360, 9)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(320, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "α2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Point(360, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(320, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "m"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Point(360, 65)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 3
        '
        'TabPage7
        '
        Me.TabPage7.Controls.AddRange(New Control() {Me.DataGridView3, Me.Label8, Me.TextBox8, Me.Label7, Me.TextBox7, Me.Label6, Me.TextBox6})
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "model Coutagne "
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DataGridView3.Location = New Point(6, 6)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New Size(300, 266)
        Me.DataGridView3.TabIndex = 0
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "n"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(320, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Q_0"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New Point(360, 9)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(320, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "α0"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New Point(360, 37)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(320, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "n"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Point(360, 65)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.TabIndex = 3
        '
        'TabPage8
        '
        Me.TabPage8.Controls.AddRange(New Control() {Me.DataGridView4, Me.Label11, Me.TextBox11, Me.Label12, Me.TextBox12, Me.Label10, Me.TextBox10, Me.Label9, Me.TextBox9})
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "model Padilla "
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.DataGridView4.Location = New Point(6, 6)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New Size(300, 266)
        Me.DataGridView4.TabIndex = 0
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Q_c"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "n"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New Point(320, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Q_0"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New Point(360, 9)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New Point(320, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Q_c"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Point(360, 37)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New Point(320, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "α0"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New Point(360, 65)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New Point(320, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "n"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New Point(360, 93)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.TabIndex = 4
        '
        'TabPage9
        '
        Me.TabPage9.Controls.AddRange(New Control() {Me.DataGridView5, Me.Label16, Me.TextBox16, Me.Label13, Me.TextBox13})
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "Chanel bank storage"
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.DataGridView5.Location = New Point(6, 6)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New Size(300, 266)
        Me.DataGridView5.TabIndex = 0
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "k"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New Point(320, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "α"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New Point(360, 9)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New Point(320, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "k"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New Point(360, 37)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.TabIndex = 2
        '
        'TabPage10
        '
        Me.TabPage10.Controls.AddRange(New Control() {Me.DataGridView6, Me.Label15, Me.TextBox15, Me.Label14, Me.TextBox14})
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.TabIndex = 5
        Me.TabPage10.Text = "Exponential reservoir"
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.DataGridView6.Location = New Point(6, 6)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New Size(300, 266)
        Me.DataGridView6.TabIndex = 0
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "ø"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New Point(320, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Q_0"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New Point(360, 9)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New Point(320, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "ø"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New Point(360, 37)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.TabIndex = 2
        '
        'TabPage11
        '
        Me.TabPage11.Controls.AddRange(New Control() {Me.DataGridView7, Me.Label18, Me.TextBox18, Me.Label17, Me.TextBox17, Me.Label19, Me.TextBox19})
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.TabIndex = 6
        Me.TabPage11.Text = "Power-law reservoir"
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.DataGridView7.Location = New Point(6, 6)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New Size(300, 266)
        Me.DataGridView7.TabIndex = 0
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "β"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New Point(320, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Q_0"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New Point(360, 9)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New Point(320, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "α"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New Point(360, 37)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New Point(320, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "β"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New Point(360, 65)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.TabIndex = 3
        '
        'TabPage12
        '
        Me.TabPage12.Controls.AddRange(New Control() {Me.DataGridView8, Me.Label22, Me.TextBox22, Me.Label21, Me.TextBox21})
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.TabIndex = 7
        Me.TabPage12.Text = "Deput - Boussinesq aquifer storage"
        '
        'DataGridView8
        '
        Me.DataGridView8.AllowUserToAddRows = False
        Me.DataGridView8.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        Me.DataGridView8.Location = New Point(6, 6)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.Size = New Size(300, 266)
        Me.DataGridView8.TabIndex = 0
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "α_3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New Point(320, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Q_0"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New Point(360, 9)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New Point(320, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "α_3"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New Point(360, 37)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.TabIndex = 2
        '
        'TabPage13
        '
        Me.TabPage13.Controls.AddRange(New Control() {Me.DataGridView9, Me.Label23, Me.TextBox23, Me.Label20, Me.TextBox20})
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.TabIndex = 8
        Me.TabPage13.Text = "Depresion storage - Detention storage"
        '
        'DataGridView9
        '
        Me.DataGridView9.AllowUserToAddRows = False
        Me.DataGridView9.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23})
        Me.DataGridView9.Location = New Point(6, 6)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.Size = New Size(300, 266)
        Me.DataGridView9.TabIndex = 0
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "α_2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New Point(320, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "α_1"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New Point(360, 9)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New Point(320, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "α_2"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New Point(360, 37)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.TabIndex = 2
        '
        'TabPage14
        '
        Me.TabPage14.Controls.AddRange(New Control() {Me.DataGridView10, Me.Label25, Me.TextBox25, Me.Label24, Me.TextBox24})
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.TabIndex = 9
        Me.TabPage14.Text = "Cavern storage"
        '
        'DataGridView10
        '
        Me.DataGridView10.AllowUserToAddRows = False
        Me.DataGridView10.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25})
        Me.DataGridView10.Location = New Point(6, 6)
        Me.DataGridView10.Name = "DataGridView10"
        Me.DataGridView10.Size = New Size(300, 266)
        Me.DataGridView10.TabIndex = 0
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "α_2"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New Point(320, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "α_1"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New Point(360, 9)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New Point(320, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "α_2"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New Point(360, 37)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.TabIndex = 2
        '
        'TabPage15
        '
        Me.TabPage15.Controls.AddRange(New Control() {Me.DataGridView11, Me.Label27, Me.TextBox27, Me.Label26, Me.TextBox26, Me.Label28, Me.TextBox28})
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.TabIndex = 10
        Me.TabPage15.Text = "Hyperbola reservoir"
        '
        'DataGridView11
        '
        Me.DataGridView11.AllowUserToAddRows = False
        Me.DataGridView11.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        Me.DataGridView11.Location = New Point(6, 6)
        Me.DataGridView11.Name = "DataGridView11"
        Me.DataGridView11.Size = New Size(300, 266)
        Me.DataGridView11.TabIndex = 0
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "υ"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "b"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New Point(320, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "α_1"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New Point(360, 9)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New Point(320, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "υ"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New Point(360, 37)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New Point(320, 68)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "b"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New Point(360, 65)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.TabIndex = 3
        '
        'TabPage16
        '
        Me.TabPage16.Controls.AddRange(New Control() {Me.DataGridView12, Me.Label31, Me.TextBox31})
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.TabIndex = 11
        Me.TabPage16.Text = "Constant reservoir"
        '
        'DataGridView12
        '
        Me.DataGridView12.AllowUserToAddRows = False
        Me.DataGridView12.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn29})
        Me.DataGridView12.Location = New Point(6, 6)
        Me.DataGridView12.Name = "DataGridView12"
        Me.DataGridView12.Size = New Size(300, 266)
        Me.DataGridView12.TabIndex = 0
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "α"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New Point(320, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "α"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New Point(360, 9)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.TabIndex = 1
        '
        'TabPage17
        '
        Me.TabPage17.Controls.AddRange(New Control() {Me.DataGridView13, Me.Label30, Me.TextBox30, Me.Label29, Me.TextBox29})
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.TabIndex = 12
        Me.TabPage17.Text = "Turbulent flow model"
        '
        'DataGridView13
        '
        Me.DataGridView13.AllowUserToAddRows = False
        Me.DataGridView13.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.DataGridView13.Location = New Point(6, 6)
        Me.DataGridView13.Name = "DataGridView13"
        Me.DataGridView13.Size = New Size(300, 266)
        Me.DataGridView13.TabIndex = 0
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "β"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New Point(320, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Q_0"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New Point(360, 9)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New Point(320, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "β"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New Point(360, 37)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.TabIndex = 2
        '
        'TabPage18
        '
        Me.TabPage18.Controls.AddRange(New Control() {Me.DataGridView14, Me.Label33, Me.TextBox33, Me.Label32, Me.TextBox32, Me.Label34, Me.TextBox34})
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.TabIndex = 13
        Me.TabPage18.Text = "Hyperbolic function model"
        '
        'DataGridView14
        '
        Me.DataGridView14.AllowUserToAddRows = False
        Me.DataGridView14.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        Me.DataGridView14.Location = New Point(6, 6)
        Me.DataGridView14.Name = "DataGridView14"
        Me.DataGridView14.Size = New Size(300, 266)
        Me.DataGridView14.TabIndex = 0
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "n"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New Point(320, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Q_0"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New Point(360, 9)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New Point(320, 40)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "α"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New Point(360, 37)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New Point(320, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "n"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New Point(360, 65)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.TabIndex = 3
        '
        'TabPage19
        '
        Me.TabPage19.Controls.AddRange(New Control() {Me.DataGridView15, Me.Label36, Me.TextBox36, Me.Label35, Me.TextBox35})
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Linear reservoir"
        '
        'DataGridView15
        '
        Me.DataGridView15.AllowUserToAddRows = False
        Me.DataGridView15.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.DataGridView15.Location = New Point(6, 6)
        Me.DataGridView15.Name = "DataGridView15"
        Me.DataGridView15.Size = New Size(300, 266)
        Me.DataGridView15.TabIndex = 0
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "k"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New Point(320, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Q_0"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New Point(360, 9)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New Point(320, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "k"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New Point(360, 37)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.TabIndex = 2
        '
        'TabPage20
        '
        Me.TabPage20.Controls.AddRange(New Control() {Me.DataGridView16, Me.Label39, Me.TextBox39, Me.Label38, Me.TextBox38, Me.Label37, Me.TextBox37})
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.TabIndex = 1
        Me.TabPage20.Text = "Horton double exponential"
        '
        'DataGridView16
        '
        Me.DataGridView16.AllowUserToAddRows = False
        Me.DataGridView16.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39})
        Me.DataGridView16.Location = New Point(6, 6)
        Me.DataGridView16.Name = "DataGridView16"
        Me.DataGridView16.Size = New Size(300, 266)
        Me.DataGridView16.TabIndex = 0
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "α2"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "m"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New Point(320, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Q_0"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New Point(360, 9)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New Point(320, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "α2"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New Point(360, 37)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New Point(320, 68)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "m"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New Point(360, 65)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.TabIndex = 3
        '
        'TabPage21
        '
        Me.TabPage21.Controls.AddRange(New Control() {Me.DataGridView17, Me.Label42, Me.TextBox42, Me.Label41, Me.TextBox41, Me.Label40, Me.TextBox40})
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "model Coutagne "
        '
        'DataGridView17
        '
        Me.DataGridView17.AllowUserToAddRows = False
        Me.DataGridView17.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.DataGridView17.Location = New Point(6, 6)
        Me.DataGridView17.Name = "DataGridView17"
        Me.DataGridView17.Size = New Size(300, 266)
        Me.DataGridView17.TabIndex = 0
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "n"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New Point(320, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Q_0"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New Point(360, 9)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New Point(320, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "α0"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New Point(360, 37)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New Point(320, 68)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "n"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New Point(360, 65)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.TabIndex = 3
        '
        'TabPage22
        '
        Me.TabPage22.Controls.AddRange(New Control() {Me.DataGridView18, Me.Label46, Me.TextBox46, Me.Label43, Me.TextBox43, Me.Label45, Me.TextBox45, Me.Label44, Me.TextBox44})
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.TabIndex = 3
        Me.TabPage22.Text = "model Padilla "
        '
        'DataGridView18
        '
        Me.DataGridView18.AllowUserToAddRows = False
        Me.DataGridView18.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46})
        Me.DataGridView18.Location = New Point(6, 6)
        Me.DataGridView18.Name = "DataGridView18"
        Me.DataGridView18.Size = New Size(300, 266)
        Me.DataGridView18.TabIndex = 0
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Q_c"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "n"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New Point(320, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Q_0"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New Point(360, 9)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New Point(320, 40)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Q_c"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New Point(360, 37)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.TabIndex = 2
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New Point(320, 68)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "α0"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New Point(360, 65)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.TabIndex = 3
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New Point(320, 96)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "n"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New Point(360, 93)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.TabIndex = 4
        '
        'TabPage23
        '
        Me.TabPage23.Controls.AddRange(New Control() {Me.DataGridView19, Me.Label48, Me.TextBox48, Me.Label47, Me.TextBox47})
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.TabIndex = 4
        Me.TabPage23.Text = "Chanel bank storage"
        '
        'DataGridView19
        '
        Me.DataGridView19.AllowUserToAddRows = False
        Me.DataGridView19.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48})
        Me.DataGridView19.Location = New Point(6, 6)
        Me.DataGridView19.Name = "DataGridView19"
        Me.DataGridView19.Size = New Size(300, 266)
        Me.DataGridView19.TabIndex = 0
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "k"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New Point(320, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "α"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New Point(360, 9)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New Point(320, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "k"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New Point(360, 37)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.TabIndex = 2
        '
        'TabPage24
        '
        Me.TabPage24.Controls.AddRange(New Control() {Me.DataGridView20, Me.Label50, Me.TextBox50, Me.Label49, Me.TextBox49})
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.TabIndex = 5
        Me.TabPage24.Text = "Exponential reservoir"
        '
        'DataGridView20
        '
        Me.DataGridView20.AllowUserToAddRows = False
        Me.DataGridView20.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
        Me.DataGridView20.Location = New Point(6, 6)
        Me.DataGridView20.Name = "DataGridView20"
        Me.DataGridView20.Size = New Size(300, 266)
        Me.DataGridView20.TabIndex = 0
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "ø"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New Point(320, 12)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Q_0"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New Point(360, 9)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New Point(320, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "ø"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New Point(360, 37)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.TabIndex = 2
        '
        'TabPage25
        '
        Me.TabPage25.Controls.AddRange(New Control() {Me.DataGridView21, Me.Label53, Me.TextBox53, Me.Label52, Me.TextBox52, Me.Label51, Me.TextBox51})
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.TabIndex = 6
        Me.TabPage25.Text = "Power-law reservoir"
        '
        'DataGridView21
        '
        Me.DataGridView21.AllowUserToAddRows = False
        Me.DataGridView21.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53})
        Me.DataGridView21.Location = New Point(6, 6)
        Me.DataGridView21.Name = "DataGridView21"
        Me.DataGridView21.Size = New Size(300, 266)
        Me.DataGridView21.TabIndex = 0
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "β"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New Point(320, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Q_0"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New Point(360, 9)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.TabIndex = 1
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New Point(320, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "α"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New Point(360, 37)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.TabIndex = 2
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New Point(320, 68)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "β"
        '
        'TextBox51
        '
        Me.TextBox51.Location = New Point(360, 65)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.TabIndex = 3
        '
        'TabPage26
        '
        Me.TabPage26.Controls.AddRange(New Control() {Me.DataGridView22, Me.Label55, Me.TextBox55, Me.Label54, Me.TextBox54})
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.TabIndex = 7
        Me.TabPage26.Text = "Deput - Boussinesq aquifer storage"
        '
        'DataGridView22
        '
        Me.DataGridView22.AllowUserToAddRows = False
        Me.DataGridView22.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55})
        Me.DataGridView22.Location = New Point(6, 6)
        Me.DataGridView22.Name = "DataGridView22"
        Me.DataGridView22.Size = New Size(300, 266)
        Me.DataGridView22.TabIndex = 0
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "α_3"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New Point(320, 12)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Q_0"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New Point(360, 9)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New Point(320, 40)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "α_3"
        '
        'TextBox54
        '
        Me.TextBox54.Location = New Point(360, 37)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.TabIndex = 2
        '
        'TabPage27
        '
        Me.TabPage27.Controls.AddRange(New Control() {Me.DataGridView23, Me.Label57, Me.TextBox57, Me.Label56, Me.TextBox56})
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.TabIndex = 8
        Me.TabPage27.Text = "Depresion storage - Detention storage"
        '
        'DataGridView23
        '
        Me.DataGridView23.AllowUserToAddRows = False
        Me.DataGridView23.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57})
        Me.DataGridView23.Location = New Point(6, 6)
        Me.DataGridView23.Name = "DataGridView23"
        Me.DataGridView23.Size = New Size(300, 266)
        Me.DataGridView23.TabIndex = 0
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "α_2"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New Point(320, 12)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "α_1"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New Point(360, 9)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.TabIndex = 1
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New Point(320, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "α_2"
        '
        'TextBox56
        '
        Me.TextBox56.Location = New Point(360, 37)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.TabIndex = 2
        '
        'TabPage28
        '
        Me.TabPage28.Controls.AddRange(New Control() {Me.DataGridView24, Me.Label59, Me.TextBox59, Me.Label58, Me.TextBox58})
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.TabIndex = 9
        Me.TabPage28.Text = "Cavern storage"
        '
        'DataGridView24
        '
        Me.DataGridView24.AllowUserToAddRows = False
        Me.DataGridView24.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59})
        Me.DataGridView24.Location = New Point(6, 6)
        Me.DataGridView24.Name = "DataGridView24"
        Me.DataGridView24.Size = New Size(300, 266)
        Me.DataGridView24.TabIndex = 0
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "α_2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New Point(320, 12)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "α_1"
        '
        'TextBox59
        '
        Me.TextBox59.Location = New Point(360, 9)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New Point(320, 40)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "α_2"
        '
        'TextBox58
        '
        Me.TextBox58.Location = New Point(360, 37)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.TabIndex = 2
        '
        'TabPage29
        '
        Me.TabPage29.Controls.AddRange(New Control() {Me.DataGridView25, Me.Label62, Me.TextBox62, Me.Label61, Me.TextBox61, Me.Label60, Me.TextBox60})
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.TabIndex = 10
        Me.TabPage29.Text = "Hyperbola reservoir"
        '
        'DataGridView25
        '
        Me.DataGridView25.AllowUserToAddRows = False
        Me.DataGridView25.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        Me.DataGridView25.Location = New Point(6, 6)
        Me.DataGridView25.Name = "DataGridView25"
        Me.DataGridView25.Size = New Size(300, 266)
        Me.DataGridView25.TabIndex = 0
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "υ"
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "b"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New Point(320, 12)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "α_1"
        '
        'TextBox62
        '
        Me.TextBox62.Location = New Point(360, 9)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.TabIndex = 1
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New Point(320, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "υ"
        '
        'TextBox61
        '
        Me.TextBox61.Location = New Point(360, 37)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New Point(320, 68)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "b"
        '
        'TextBox60
        '
        Me.TextBox60.Location = New Point(360, 65)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.TabIndex = 3
        '
        'TabPage30
        '
        Me.TabPage30.Controls.AddRange(New Control() {Me.DataGridView26, Me.Label63, Me.TextBox63})
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.TabIndex = 11
        Me.TabPage30.Text = "Constant reservoir"
        '
        'DataGridView26
        '
        Me.DataGridView26.AllowUserToAddRows = False
        Me.DataGridView26.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn63})
        Me.DataGridView26.Location = New Point(6, 6)
        Me.DataGridView26.Name = "DataGridView26"
        Me.DataGridView26.Size = New Size(300, 266)
        Me.DataGridView26.TabIndex = 0
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "α"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New Point(320, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "α"
        '
        'TextBox63
        '
        Me.TextBox63.Location = New Point(360, 9)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.TabIndex = 1
        '
        'TabPage31
        '
        Me.TabPage31.Controls.AddRange(New Control() {Me.DataGridView27, Me.Label65, Me.TextBox65, Me.Label64, Me.TextBox64})
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.TabIndex = 12
        Me.TabPage31.Text = "Turbulent flow model"
        '
        'DataGridView27
        '
        Me.DataGridView27.AllowUserToAddRows = False
        Me.DataGridView27.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65})
        Me.DataGridView27.Location = New Point(6, 6)
        Me.DataGridView27.Name = "DataGridView27"
        Me.DataGridView27.Size = New Size(300, 266)
        Me.DataGridView27.TabIndex = 0
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "β"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New Point(320, 12)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Q_0"
        '
        'TextBox65
        '
        Me.TextBox65.Location = New Point(360, 9)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New Point(320, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "β"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New Point(360, 37)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.TabIndex = 2
        '
        'TabPage32
        '
        Me.TabPage32.Controls.AddRange(New Control() {Me.DataGridView28, Me.Label68, Me.TextBox68, Me.Label67, Me.TextBox67, Me.Label66, Me.TextBox66})
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.TabIndex = 13
        Me.TabPage32.Text = "Hyperbolic function model"
        '
        'DataGridView28
        '
        Me.DataGridView28.AllowUserToAddRows = False
        Me.DataGridView28.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68})
        Me.DataGridView28.Location = New Point(6, 6)
        Me.DataGridView28.Name = "DataGridView28"
        Me.DataGridView28.Size = New Size(300, 266)
        Me.DataGridView28.TabIndex = 0
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.HeaderText = "n"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New Point(320, 12)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Q_0"
        '
        'TextBox68
        '
        Me.TextBox68.Location = New Point(360, 9)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.TabIndex = 1
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New Point(320, 40)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "α"
        '
        'TextBox67
        '
        Me.TextBox67.Location = New Point(360, 37)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.TabIndex = 2
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New Point(320, 68)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "n"
        '
        'TextBox66
        '
        Me.TextBox66.Location = New Point(360, 65)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.TabIndex = 3
        '
        'TabPage33
        '
        Me.TabPage33.Controls.AddRange(New Control() {Me.DataGridView29, Me.Label70, Me.TextBox70, Me.Label69, Me.TextBox69})
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.TabIndex = 0
        Me.TabPage33.Text = "Linear reservoir"
        '
        'DataGridView29
        '
        Me.DataGridView29.AllowUserToAddRows = False
        Me.DataGridView29.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70})
        Me.DataGridView29.Location = New Point(6, 6)
        Me.DataGridView29.Name = "DataGridView29"
        Me.DataGridView29.Size = New Size(300, 266)
        Me.DataGridView29.TabIndex = 0
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "k"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New Point(320, 12)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Q_0"
        '
        'TextBox70
        '
        Me.TextBox70.Location = New Point(360, 9)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New Point(320, 40)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "k"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New Point(360, 37)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.TabIndex = 2
        '
        'TabPage34
        '
        Me.TabPage34.Controls.AddRange(New Control() {Me.DataGridView30, Me.Label73, Me.TextBox73, Me.Label72, Me.TextBox72, Me.Label71, Me.TextBox71})
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.TabIndex = 1
        Me.TabPage34.Text = "Horton double exponential"
        '
        'DataGridView30
        '
        Me.DataGridView30.AllowUserToAddRows = False
        Me.DataGridView30.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73})
        Me.DataGridView30.Location = New Point(6, 6)
        Me.DataGridView30.Name = "DataGridView30"
        Me.DataGridView30.Size = New Size(300, 266)
        Me.DataGridView30.TabIndex = 0
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "α2"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.HeaderText = "m"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New Point(320, 12)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Q_0"
        '
        'TextBox73
        '
        Me.TextBox73.Location = New Point(360, 9)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.TabIndex = 1
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New Point(320, 40)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "α2"
        '
        'TextBox72
        '
        Me.TextBox72.Location = New Point(360, 37)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.TabIndex = 2
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New Point(320, 68)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "m"
        '
        'TextBox71
        '
        Me.TextBox71.Location = New Point(360, 65)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.TabIndex = 3
        '
        'TabPage35
        '
        Me.TabPage35.Controls.AddRange(New Control() {Me.DataGridView31, Me.Label76, Me.TextBox76, Me.Label75, Me.TextBox75, Me.Label74, Me.TextBox74})
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.TabIndex = 2
        Me.TabPage35.Text = "model Coutagne "
        '
        'DataGridView31
        '
        Me.DataGridView31.AllowUserToAddRows = False
        Me.DataGridView31.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76})
        Me.DataGridView31.Location = New Point(6, 6)
        Me.DataGridView31.Name = "DataGridView31"
        Me.DataGridView31.Size = New Size(300, 266)
        Me.DataGridView31.TabIndex = 0
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "n"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New Point(320, 12)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Q_0"
        '
        'TextBox76
        '
        Me.TextBox76.Location = New Point(360, 9)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New Point(320, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "α0"
        '
        'TextBox75
        '
        Me.TextBox75.Location = New Point(360, 37)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.TabIndex = 2
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New Point(320, 68)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "n"
        '
        'TextBox74
        '
        Me.TextBox74.Location = New Point(360, 65)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.TabIndex = 3
        '
        'TabPage36
        '
        Me.TabPage36.Controls.AddRange(New Control() {Me.DataGridView32, Me.Label80, Me.TextBox80, Me.Label77, Me.TextBox77, Me.Label79, Me.TextBox79, Me.Label78, Me.TextBox78})
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.TabIndex = 3
        Me.TabPage36.Text = "model Padilla "
        '
        'DataGridView32
        '
        Me.DataGridView32.AllowUserToAddRows = False
        Me.DataGridView32.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80})
        Me.DataGridView32.Location = New Point(6, 6)
        Me.DataGridView32.Name = "DataGridView32"
        Me.DataGridView32.Size = New Size(300, 266)
        Me.DataGridView32.TabIndex = 0
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.HeaderText = "Q_c"
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "n"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New Point(320, 12)
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "Q_0"
        '
        'TextBox80
        '
        Me.TextBox80.Location = New Point(360, 9)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.TabIndex = 1
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New Point(320, 40)
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "Q_c"
        '
        'TextBox77
        '
        Me.TextBox77.Location = New Point(360, 37)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New Point(320, 68)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "α0"
        '
        'TextBox79
        '
        Me.TextBox79.Location = New Point(360, 65)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.TabIndex = 3
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New Point(320, 96)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "n"
        '
        'TextBox78
        '
        Me.TextBox78.Location = New Point(360, 93)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.TabIndex = 4
        '
        'TabPage37
        '
        Me.TabPage37.Controls.AddRange(New Control() {Me.DataGridView33, Me.Label81, Me.TextBox81, Me.Label82, Me.TextBox82})
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.TabIndex = 4
        Me.TabPage37.Text = "Chanel bank storage"
        '
        'DataGridView33
        '
        Me.DataGridView33.AllowUserToAddRows = False
        Me.DataGridView33.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82})
        Me.DataGridView33.Location = New Point(6, 6)
        Me.DataGridView33.Name = "DataGridView33"
        Me.DataGridView33.Size = New Size(300, 266)
        Me.DataGridView33.TabIndex = 0
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.HeaderText = "k"
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "α"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New Point(320, 12)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "k"
        '
        'TextBox81
        '
        Me.TextBox81.Location = New Point(360, 9)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.TabIndex = 1
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New Point(320, 40)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "α"
        '
        'TextBox82
        '
        Me.TextBox82.Location = New Point(360, 37)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.TabIndex = 2
        '
        'TabPage38
        '
        Me.TabPage38.Controls.AddRange(New Control() {Me.DataGridView34, Me.Label84, Me.TextBox84, Me.Label83, Me.TextBox83})
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.TabIndex = 5
        Me.TabPage38.Text = "Exponential reservoir"
        '
        'DataGridView34
        '
        Me.DataGridView34.AllowUserToAddRows = False
        Me.DataGridView34.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84})
        Me.DataGridView34.Location = New Point(6, 6)
        Me.DataGridView34.Name = "DataGridView34"
        Me.DataGridView34.Size = New Size(300, 266)
        Me.DataGridView34.TabIndex = 0
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "ø"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New Point(320, 12)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "Q_0"
        '
        'TextBox84
        '
        Me.TextBox84.Location = New Point(360, 9)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.TabIndex = 1
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New Point(320, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "ø"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New Point(360, 37)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.TabIndex = 2
        '
        'TabPage39
        '
        Me.TabPage39.Controls.AddRange(New Control() {Me.DataGridView35, Me.Label87, Me.TextBox87, Me.Label86, Me.TextBox86, Me.Label85, Me.TextBox85})
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.TabIndex = 6
        Me.TabPage39.Text = "Power-law reservoir"
        '
        'DataGridView35
        '
        Me.DataGridView35.AllowUserToAddRows = False
        Me.DataGridView35.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87})
        Me.DataGridView35.Location = New Point(6, 6)
        Me.DataGridView35.Name = "DataGridView35"
        Me.DataGridView35.Size = New Size(300, 266)
        Me.DataGridView35.TabIndex = 0
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.HeaderText = "β"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New Point(320, 12)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = "Q_0"
        '
        'TextBox87
        '
        Me.TextBox87.Location = New Point(360, 9)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.TabIndex = 1
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New Point(320, 40)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "α"
        '
        'TextBox86
        '
        Me.TextBox86.Location = New Point(360, 37)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.TabIndex = 2
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New Point(320, 68)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "β"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New Point(360, 65)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.TabIndex = 3
        '
        'TabPage40
        '
        Me.TabPage40.Controls.AddRange(New Control() {Me.DataGridView36, Me.Label89, Me.TextBox89, Me.Label88, Me.TextBox88})
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.TabIndex = 7
        Me.TabPage40.Text = "Deput - Boussinesq aquifer storage"
        '
        'DataGridView36
        '
        Me.DataGridView36.AllowUserToAddRows = False
        Me.DataGridView36.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89})
        Me.DataGridView36.Location = New Point(6, 6)
        Me.DataGridView36.Name = "DataGridView36"
        Me.DataGridView36.Size = New Size(300, 266)
        Me.DataGridView36.TabIndex = 0
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.HeaderText = "α_3"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New Point(320, 12)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = "Q_0"
        '
        'TextBox89
        '
        Me.TextBox89.Location = New Point(360, 9)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.TabIndex = 1
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New Point(320, 40)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = "α_3"
        '
        'TextBox88
        '
        Me.TextBox88.Location = New Point(360, 37)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.TabIndex = 2
        '
        'TabPage41
        '
        Me.TabPage41.Controls.AddRange(New Control() {Me.DataGridView37, Me.Label91, Me.TextBox91, Me.Label90, Me.TextBox90})
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.TabIndex = 8
        Me.TabPage41.Text = "Depresion storage - Detention storage"
        '
        'DataGridView37
        '
        Me.DataGridView37.AllowUserToAddRows = False
        Me.DataGridView37.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91})
        Me.DataGridView37.Location = New Point(6, 6)
        Me.DataGridView37.Name = "DataGridView37"
        Me.DataGridView37.Size = New Size(300, 266)
        Me.DataGridView37.TabIndex = 0
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.HeaderText = "α_2"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New Point(320, 12)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "α_1"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New Point(360, 9)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New Point(320, 40)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "α_2"
        '
        'TextBox90
        '
        Me.TextBox90.Location = New Point(360, 37)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.TabIndex = 2
        '
        'TabPage42
        '
        Me.TabPage42.Controls.AddRange(New Control() {Me.DataGridView38, Me.Label93, Me.TextBox93, Me.Label92, Me.TextBox92})
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.TabIndex = 9
        Me.TabPage42.Text = "Cavern storage"
        '
        'DataGridView38
        '
        Me.DataGridView38.AllowUserToAddRows = False
        Me.DataGridView38.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93})
        Me.DataGridView38.Location = New Point(6, 6)
        Me.DataGridView38.Name = "DataGridView38"
        Me.DataGridView38.Size = New Size(300, 266)
        Me.DataGridView38.TabIndex = 0
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.HeaderText = "α_2"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New Point(320, 12)
        Me.Label93.Name = "Label93"
        Me.Label93.Text = "α_1"
        '
        'TextBox93
        '
        Me.TextBox93.Location = New Point(360, 9)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.TabIndex = 1
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New Point(320, 40)
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "α_2"
        '
        'TextBox92
        '
        Me.TextBox92.Location = New Point(360, 37)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.TabIndex = 2
        '
        'TabPage43
        '
        Me.TabPage43.Controls.AddRange(New Control() {Me.DataGridView39, Me.Label96, Me.TextBox96, Me.Label95, Me.TextBox95, Me.Label94, Me.TextBox94})
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.TabIndex = 10
        Me.TabPage43.Text = "Hyperbola reservoir"
        '
        'DataGridView39
        '
        Me.DataGridView39.AllowUserToAddRows = False
        Me.DataGridView39.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96})
        Me.DataGridView39.Location = New Point(6, 6)
        Me.DataGridView39.Name = "DataGridView39"
        Me.DataGridView39.Size = New Size(300, 266)
        Me.DataGridView39.TabIndex = 0
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.HeaderText = "υ"
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.HeaderText = "b"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New Point(320, 12)
        Me.Label96.Name = "Label96"
        Me.Label96.Text = "α_1"
        '
        'TextBox96
        '
        Me.TextBox96.Location = New Point(360, 9)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.TabIndex = 1
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New Point(320, 40)
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "υ"
        '
        'TextBox95
        '
        Me.TextBox95.Location = New Point(360, 37)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.TabIndex = 2
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New Point(320, 68)
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "b"
        '
        'TextBox94
        '
        Me.TextBox94.Location = New Point(360, 65)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.TabIndex = 3
        '
        'TabPage44
        '
        Me.TabPage44.Controls.AddRange(New Control() {Me.DataGridView40, Me.Label97, Me.TextBox97})
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.TabIndex = 11
        Me.TabPage44.Text = "Constant reservoir"
        '
        'DataGridView40
        '
        Me.DataGridView40.AllowUserToAddRows = False
        Me.DataGridView40.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn97})
        Me.DataGridView40.Location = New Point(6, 6)
        Me.DataGridView40.Name = "DataGridView40"
        Me.DataGridView40.Size = New Size(300, 266)
        Me.DataGridView40.TabIndex = 0
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.HeaderText = "α"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New Point(320, 12)
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "α"
        '
        'TextBox97
        '
        Me.TextBox97.Location = New Point(360, 9)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.TabIndex = 1
        '
        'TabPage45
        '
        Me.TabPage45.Controls.AddRange(New Control() {Me.DataGridView41, Me.Label99, Me.TextBox99, Me.Label98, Me.TextBox98})
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.TabIndex = 12
        Me.TabPage45.Text = "Turbulent flow model"
        '
        'DataGridView41
        '
        Me.DataGridView41.AllowUserToAddRows = False
        Me.DataGridView41.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99})
        Me.DataGridView41.Location = New Point(6, 6)
        Me.DataGridView41.Name = "DataGridView41"
        Me.DataGridView41.Size = New Size(300, 266)
        Me.DataGridView41.TabIndex = 0
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.HeaderText = "β"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New Point(320, 12)
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Q_0"
        '
        'TextBox99
        '
        Me.TextBox99.Location = New Point(360, 9)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.TabIndex = 1
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New Point(320, 40)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "β"
        '
        'TextBox98
        '
        Me.TextBox98.Location = New Point(360, 37)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.TabIndex = 2
        '
        'TabPage46
        '
        Me.TabPage46.Controls.AddRange(New Control() {Me.DataGridView42, Me.Label102, Me.TextBox102, Me.Label101, Me.TextBox101, Me.Label100, Me.TextBox100})
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.TabIndex = 13
        Me.TabPage46.Text = "Hyperbolic function model"
        '
        'DataGridView42
        '
        Me.DataGridView42.AllowUserToAddRows = False
        Me.DataGridView42.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102})
        Me.DataGridView42.Location = New Point(6, 6)
        Me.DataGridView42.Name = "DataGridView42"
        Me.DataGridView42.Size = New Size(300, 266)
        Me.DataGridView42.TabIndex = 0
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.HeaderText = "n"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New Point(320, 12)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Q_0"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New Point(360, 9)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.TabIndex = 1
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New Point(320, 40)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "α"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New Point(360, 37)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.TabIndex = 2
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New Point(320, 68)
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "n"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New Point(360, 65)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.TabIndex = 3
        '
        'TabPage47
        '
        Me.TabPage47.Controls.AddRange(New Control() {Me.DataGridView43, Me.Label104, Me.TextBox104, Me.Label103, Me.TextBox103})
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.TabIndex = 0
        Me.TabPage47.Text = "Linear reservoir"
        '
        'DataGridView43
        '
        Me.DataGridView43.AllowUserToAddRows = False
        Me.DataGridView43.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104})
        Me.DataGridView43.Location = New Point(6, 6)
        Me.DataGridView43.Name = "DataGridView43"
        Me.DataGridView43.Size = New Size(300, 266)
        Me.DataGridView43.TabIndex = 0
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.HeaderText = "k"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New Point(320, 12)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "Q_0"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New Point(360, 9)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.TabIndex = 1
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New Point(320, 40)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "k"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New Point(360, 37)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.TabIndex = 2
        '
        'TabPage48
        '
        Me.TabPage48.Controls.AddRange(New Control() {Me.DataGridView44, Me.Label107, Me.TextBox107, Me.Label106, Me.TextBox106, Me.Label105, Me.TextBox105})
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.TabIndex = 1
        Me.TabPage48.Text = "Horton double exponential"
        '
        'DataGridView44
        '
        Me.DataGridView44.AllowUserToAddRows = False
        Me.DataGridView44.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107})
        Me.DataGridView44.Location = New Point(6, 6)
        Me.DataGridView44.Name = "DataGridView44"
        Me.DataGridView44.Size = New Size(300, 266)
        Me.DataGridView44.TabIndex = 0
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.HeaderText = "α2"
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.HeaderText = "m"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New Point(320, 12)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "Q_0"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New Point(360, 9)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.TabIndex = 1
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New Point(320, 40)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "α2"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New Point(360, 37)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.TabIndex = 2
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New Point(320, 68)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "m"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New Point(360, 65)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.TabIndex = 3
        '
        'TabPage49
        '
        Me.TabPage49.Controls.AddRange(New Control() {Me.DataGridView45, Me.Label110, Me.TextBox110, Me.Label109, Me.TextBox109, Me.Label108, Me.TextBox108})
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.TabIndex = 2
        Me.TabPage49.Text = "model Coutagne "
        '
        'DataGridView45
        '
        Me.DataGridView45.AllowUserToAddRows = False
        Me.DataGridView45.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110})
        Me.DataGridView45.Location = New Point(6, 6)
        Me.DataGridView45.Name = "DataGridView45"
        Me.DataGridView45.Size = New Size(300, 266)
        Me.DataGridView45.TabIndex = 0
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.HeaderText = "n"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New Point(320, 12)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "Q_0"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New Point(360, 9)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.TabIndex = 1
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New Point(320, 40)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "α0"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New Point(360, 37)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.TabIndex = 2
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New Point(320, 68)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "n"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New Point(360, 65)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.TabIndex = 3
        '
        'TabPage50
        '
        Me.TabPage50.Controls.AddRange(New Control() {Me.DataGridView46, Me.Label114, Me.TextBox114, Me.Label111, Me.TextBox111, Me.Label113, Me.TextBox113, Me.Label112, Me.TextBox112})
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.TabIndex = 3
        Me.TabPage50.Text = "model Padilla "
        '
        'DataGridView46
        '
        Me.DataGridView46.AllowUserToAddRows = False
        Me.DataGridView46.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114})
        Me.DataGridView46.Location = New Point(6, 6)
        Me.DataGridView46.Name = "DataGridView46"
        Me.DataGridView46.Size = New Size(300, 266)
        Me.DataGridView46.TabIndex = 0
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.HeaderText = "Q_c"
        '
        'DataGridViewTextBoxColumn113
        '
        Me.DataGridViewTextBoxColumn113.HeaderText = "α0"
        '
        'DataGridViewTextBoxColumn114
        '
        Me.DataGridViewTextBoxColumn114.HeaderText = "n"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New Point(320, 12)
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "Q_0"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New Point(360, 9)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.TabIndex = 1
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New Point(320, 40)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Q_c"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New Point(360, 37)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.TabIndex = 2
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New Point(320, 68)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "α0"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New Point(360, 65)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.TabIndex = 3
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New Point(320, 96)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "n"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New Point(360, 93)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.TabIndex = 4
        '
        'TabPage51
        '
        Me.TabPage51.Controls.AddRange(New Control() {Me.DataGridView47, Me.Label116, Me.TextBox116, Me.Label115, Me.TextBox115})
        Me.TabPage51.Name = "TabPage51"
        Me.TabPage51.TabIndex = 4
        Me.TabPage51.Text = "Chanel bank storage"
        '
        'DataGridView47
        '
        Me.DataGridView47.AllowUserToAddRows = False
        Me.DataGridView47.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn115, Me.DataGridViewTextBoxColumn116})
        Me.DataGridView47.Location = New Point(6, 6)
        Me.DataGridView47.Name = "DataGridView47"
        Me.DataGridView47.Size = New Size(300, 266)
        Me.DataGridView47.TabIndex = 0
        '
        'DataGridViewTextBoxColumn115
        '
        Me.DataGridViewTextBoxColumn115.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn116
        '
        Me.DataGridViewTextBoxColumn116.HeaderText = "k"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New Point(320, 12)
        Me.Label116.Name = "Label116"
        Me.Label116.Text = "α"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New Point(360, 9)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.TabIndex = 1
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New Point(320, 40)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "k"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New Point(360, 37)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.TabIndex = 2
        '
        'TabPage52
        '
        Me.TabPage52.Controls.AddRange(New Control() {Me.DataGridView48, Me.Label118, Me.TextBox118, Me.Label117, Me.TextBox117})
        Me.TabPage52.Name = "TabPage52"
        Me.TabPage52.TabIndex = 5
        Me.TabPage52.Text = "Exponential reservoir"
        '
        'DataGridView48
        '
        Me.DataGridView48.AllowUserToAddRows = False
        Me.DataGridView48.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118})
        Me.DataGridView48.Location = New Point(6, 6)
        Me.DataGridView48.Name = "DataGridView48"
        Me.DataGridView48.Size = New Size(300, 266)
        Me.DataGridView48.TabIndex = 0
        '
        'DataGridViewTextBoxColumn117
        '
        Me.DataGridViewTextBoxColumn117.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn118
        '
        Me.DataGridViewTextBoxColumn118.HeaderText = "ø"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New Point(320, 12)
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "Q_0"
        '
        'TextBox118
        '
        Me.TextBox118.Location = New Point(360, 9)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.TabIndex = 1
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New Point(320, 40)
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "ø"
        '
        'TextBox117
        '
        Me.TextBox117.Location = New Point(360, 37)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.TabIndex = 2
        '
        'TabPage53
        '
        Me.TabPage53.Controls.AddRange(New Control() {Me.DataGridView49, Me.Label121, Me.TextBox121, Me.Label120, Me.TextBox120, Me.Label119, Me.TextBox119})
        Me.TabPage53.Name = "TabPage53"
        Me.TabPage53.TabIndex = 6
        Me.TabPage53.Text = "Power-law reservoir"
        '
        'DataGridView49
        '
        Me.DataGridView49.AllowUserToAddRows = False
        Me.DataGridView49.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121})
        Me.DataGridView49.Location = New Point(6, 6)
        Me.DataGridView49.Name = "DataGridView49"
        Me.DataGridView49.Size = New Size(300, 266)
        Me.DataGridView49.TabIndex = 0
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn121
        '
        Me.DataGridViewTextBoxColumn121.HeaderText = "β"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New Point(320, 12)
        Me.Label121.Name = "Label121"
        Me.Label121.Text = "Q_0"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New Point(360, 9)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.TabIndex = 1
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New Point(320, 40)
        Me.Label120.Name = "Label120"
        Me.Label120.Text = "α"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New Point(360, 37)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.TabIndex = 2
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New Point(320, 68)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "β"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New Point(360, 65)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.TabIndex = 3
        '
        'TabPage54
        '
        Me.TabPage54.Controls.AddRange(New Control() {Me.DataGridView50, Me.Label123, Me.TextBox123, Me.Label122, Me.TextBox122})
        Me.TabPage54.Name = "TabPage54"
        Me.TabPage54.TabIndex = 7
        Me.TabPage54.Text = "Deput - Boussinesq aquifer storage"
        '
        'DataGridView50
        '
        Me.DataGridView50.AllowUserToAddRows = False
        Me.DataGridView50.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123})
        Me.DataGridView50.Location = New Point(6, 6)
        Me.DataGridView50.Name = "DataGridView50"
        Me.DataGridView50.Size = New Size(300, 266)
        Me.DataGridView50.TabIndex = 0
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn123
        '
        Me.DataGridViewTextBoxColumn123.HeaderText = "α_3"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New Point(320, 12)
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "Q_0"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New Point(360, 9)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.TabIndex = 1
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New Point(320, 40)
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "α_3"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New Point(360, 37)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.TabIndex = 2
        '
        'TabPage55
        '
        Me.TabPage55.Controls.AddRange(New Control() {Me.DataGridView51, Me.Label125, Me.TextBox125, Me.Label124, Me.TextBox124})
        Me.TabPage55.Name = "TabPage55"
        Me.TabPage55.TabIndex = 8
        Me.TabPage55.Text = "Depresion storage - Detention storage"
        '
        'DataGridView51
        '
        Me.DataGridView51.AllowUserToAddRows = False
        Me.DataGridView51.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125})
        Me.DataGridView51.Location = New Point(6, 6)
        Me.DataGridView51.Name = "DataGridView51"
        Me.DataGridView51.Size = New Size(300, 266)
        Me.DataGridView51.TabIndex = 0
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.HeaderText = "α_2"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New Point(320, 12)
        Me.Label125.Name = "Label125"
        Me.Label125.Text = "α_1"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New Point(360, 9)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.TabIndex = 1
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New Point(320, 40)
        Me.Label124.Name = "Label124"
        Me.Label124.Text = "α_2"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New Point(360, 37)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.TabIndex = 2
        '
        'TabPage56
        '
        Me.TabPage56.Controls.AddRange(New Control() {Me.DataGridView52, Me.Label127, Me.TextBox127, Me.Label126, Me.TextBox126})
        Me.TabPage56.Name = "TabPage56"
        Me.TabPage56.TabIndex = 9
        Me.TabPage56.Text = "Cavern storage"
        '
        'DataGridView52
        '
        Me.DataGridView52.AllowUserToAddRows = False
        Me.DataGridView52.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127})
        Me.DataGridView52.Location = New Point(6, 6)
        Me.DataGridView52.Name = "DataGridView52"
        Me.DataGridView52.Size = New Size(300, 266)
        Me.DataGridView52.TabIndex = 0
        '
        'DataGridViewTextBoxColumn126
        '
        Me.DataGridViewTextBoxColumn126.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.HeaderText = "α_2"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New Point(320, 12)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "α_1"
        '
        'TextBox127
        '
        Me.TextBox127.Location = New Point(360, 9)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.TabIndex = 1
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New Point(320, 40)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "α_2"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New Point(360, 37)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.TabIndex = 2
        '
        'TabPage57
        '
        Me.TabPage57.Controls.AddRange(New Control() {Me.DataGridView53, Me.Label130, Me.TextBox130, Me.Label129, Me.TextBox129, Me.Label128, Me.TextBox128})
        Me.TabPage57.Name = "TabPage57"
        Me.TabPage57.TabIndex = 10
        Me.TabPage57.Text = "Hyperbola reservoir"
        '
        'DataGridView53
        '
        Me.DataGridView53.AllowUserToAddRows = False
        Me.DataGridView53.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130})
        Me.DataGridView53.Location = New Point(6, 6)
        Me.DataGridView53.Name = "DataGridView53"
        Me.DataGridView53.Size = New Size(300, 266)
        Me.DataGridView53.TabIndex = 0
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.HeaderText = "α_1"
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.HeaderText = "υ"
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.HeaderText = "b"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New Point(320, 12)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "α_1"
        '
        'TextBox130
        '
        Me.TextBox130.Location = New Point(360, 9)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.TabIndex = 1
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New Point(320, 40)
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "υ"
        '
        'TextBox129
        '
        Me.TextBox129.Location = New Point(360, 37)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.TabIndex = 2
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New Point(320, 68)
        Me.Label128.Name = "Label128"
        Me.Label128.Text = "b"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New Point(360, 65)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.TabIndex = 3
        '
        'TabPage58
        '
        Me.TabPage58.Controls.AddRange(New Control() {Me.DataGridView54, Me.Label131, Me.TextBox131})
        Me.TabPage58.Name = "TabPage58"
        Me.TabPage58.TabIndex = 11
        Me.TabPage58.Text = "Constant reservoir"
        '
        'DataGridView54
        '
        Me.DataGridView54.AllowUserToAddRows = False
        Me.DataGridView54.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn131})
        Me.DataGridView54.Location = New Point(6, 6)
        Me.DataGridView54.Name = "DataGridView54"
        Me.DataGridView54.Size = New Size(300, 266)
        Me.DataGridView54.TabIndex = 0
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.HeaderText = "α"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New Point(320, 12)
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "α"
        '
        'TextBox131
        '
        Me.TextBox131.Location = New Point(360, 9)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.TabIndex = 1
        '
        'TabPage59
        '
        Me.TabPage59.Controls.AddRange(New Control() {Me.DataGridView55, Me.Label133, Me.TextBox133, Me.Label132, Me.TextBox132})
        Me.TabPage59.Name = "TabPage59"
        Me.TabPage59.TabIndex = 12
        Me.TabPage59.Text = "Turbulent flow model"
        '
        'DataGridView55
        '
        Me.DataGridView55.AllowUserToAddRows = False
        Me.DataGridView55.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133})
        Me.DataGridView55.Location = New Point(6, 6)
        Me.DataGridView55.Name = "DataGridView55"
        Me.DataGridView55.Size = New Size(300, 266)
        Me.DataGridView55.TabIndex = 0
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn133
        '
        Me.DataGridViewTextBoxColumn133.HeaderText = "β"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New Point(320, 12)
        Me.Label133.Name = "Label133"
        Me.Label133.Text = "Q_0"
        '
        'TextBox133
        '
        Me.TextBox133.Location = New Point(360, 9)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.TabIndex = 1
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New Point(320, 40)
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "β"
        '
        'TextBox132
        '
        Me.TextBox132.Location = New Point(360, 37)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.TabIndex = 2
        '
        'TabPage60
        '
        Me.TabPage60.Controls.AddRange(New Control() {Me.DataGridView56, Me.Label136, Me.TextBox136, Me.Label135, Me.TextBox135, Me.Label134, Me.TextBox134})
        Me.TabPage60.Name = "TabPage60"
        Me.TabPage60.TabIndex = 13
        Me.TabPage60.Text = "Hyperbolic function model"
        '
        'DataGridView56
        '
        Me.DataGridView56.AllowUserToAddRows = False
        Me.DataGridView56.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136})
        Me.DataGridView56.Location = New Point(6, 6)
        Me.DataGridView56.Name = "DataGridView56"
        Me.DataGridView56.Size = New Size(300, 266)
        Me.DataGridView56.TabIndex = 0
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.HeaderText = "Q_0"
        '
        'DataGridViewTextBoxColumn135
        '
        Me.DataGridViewTextBoxColumn135.HeaderText = "α"
        '
        'DataGridViewTextBoxColumn136
        '
        Me.DataGridViewTextBoxColumn136.HeaderText = "n"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New Point(320, 12)
        Me.Label136.Name = "Label136"
        Me.Label136.Text = "Q_0"
        '
        'TextBox136
        '
        Me.TextBox136.Location = New Point(360, 9)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.TabIndex = 1
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New Point(320, 40)
        Me.Label135.Name = "Label135"
        Me.Label135.Text = "α"
        '
        'TextBox135
        '
        Me.TextBox135.Location = New Point(360, 37)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.TabIndex = 2
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New Point(320, 68)
        Me.Label134.Name = "Label134"
        Me.Label134.Text = "n"
        '
        'TextBox134
        '
        Me.TextBox134.Location = New Point(360, 65)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.TabIndex = 3
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New Point(12, 357)
        Me.Label193.Name = "Label193"
        Me.Label193.Text = "Recession curve:"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New Point(105, 357)
        Me.Label194.Name = "Label194"
        Me.Label194.Text = "1"
        '
        'Button2
        '
        Me.Button2.Location = New Point(140, 352)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New Size(30, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New Point(176, 352)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New Size(30, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New Point(453, 352)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&Calculate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SingleParameterCalibration
        '
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(540, 387)
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.Label193, Me.Label194, Me.Button2, Me.Button3, Me.Button1})
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.Name = "SingleParameterCalibration"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Parameter calibration - Single Recession Curve"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView56, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabControl3 As TabControl
    Friend WithEvents TabControl4 As TabControl
    Friend WithEvents TabControl5 As TabControl
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents DataGridView6 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TabPage11 As TabPage
    Friend WithEvents DataGridView7 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TabPage12 As TabPage
    Friend WithEvents DataGridView8 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TabPage13 As TabPage
    Friend WithEvents DataGridView9 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TabPage14 As TabPage
    Friend WithEvents DataGridView10 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TabPage15 As TabPage
    Friend WithEvents DataGridView11 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents Label27 As Label
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TabPage16 As TabPage
    Friend WithEvents DataGridView12 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TabPage17 As TabPage
    Friend WithEvents DataGridView13 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents Label30 As Label
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TabPage18 As TabPage
    Friend WithEvents DataGridView14 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents Label33 As Label
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TabPage19 As TabPage
    Friend WithEvents DataGridView15 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn35 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As DataGridViewTextBoxColumn
    Friend WithEvents Label36 As Label
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TabPage20 As TabPage
    Friend WithEvents DataGridView16 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn37 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn
    Friend WithEvents Label39 As Label
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TabPage21 As TabPage
    Friend WithEvents DataGridView17 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents Label42 As Label
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TabPage22 As TabPage
    Friend WithEvents DataGridView18 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn43 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As DataGridViewTextBoxColumn
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TabPage23 As TabPage
    Friend WithEvents DataGridView19 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn47 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As DataGridViewTextBoxColumn
    Friend WithEvents Label48 As Label
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TabPage24 As TabPage
    Friend WithEvents DataGridView20 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn49 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TabPage25 As TabPage
    Friend WithEvents DataGridView21 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As DataGridViewTextBoxColumn
    Friend WithEvents Label53 As Label
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TabPage26 As TabPage
    Friend WithEvents DataGridView22 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn54 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As DataGridViewTextBoxColumn
    Friend WithEvents Label55 As Label
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TabPage27 As TabPage
    Friend WithEvents DataGridView23 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn56 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As DataGridViewTextBoxColumn
    Friend WithEvents Label57 As Label
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TabPage28 As TabPage
    Friend WithEvents DataGridView24 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn58 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As DataGridViewTextBoxColumn
    Friend WithEvents Label59 As Label
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TabPage29 As TabPage
    Friend WithEvents DataGridView25 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn60 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As DataGridViewTextBoxColumn
    Friend WithEvents Label62 As Label
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TabPage30 As TabPage
    Friend WithEvents DataGridView26 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn63 As DataGridViewTextBoxColumn
    Friend WithEvents Label63 As Label
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TabPage31 As TabPage
    Friend WithEvents DataGridView27 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn64 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As DataGridViewTextBoxColumn
    Friend WithEvents Label65 As Label
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents Label64 As Label
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TabPage32 As TabPage
    Friend WithEvents DataGridView28 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn66 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As DataGridViewTextBoxColumn
    Friend WithEvents Label68 As Label
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents Label66 As Label
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TabPage33 As TabPage
    Friend WithEvents DataGridView29 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn69 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As DataGridViewTextBoxColumn
    Friend WithEvents Label70 As Label
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TabPage34 As TabPage
    Friend WithEvents DataGridView30 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn71 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As DataGridViewTextBoxColumn
    Friend WithEvents Label73 As Label
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TabPage35 As TabPage
    Friend WithEvents DataGridView31 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn74 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As DataGridViewTextBoxColumn
    Friend WithEvents Label76 As Label
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents Label75 As Label
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents TextBox74 As TextBox
    Friend WithEvents TabPage36 As TabPage
    Friend WithEvents DataGridView32 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn77 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn78 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn79 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn80 As DataGridViewTextBoxColumn
    Friend WithEvents Label80 As Label
    Friend WithEvents TextBox80 As TextBox
    Friend WithEvents Label77 As Label
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents TabPage37 As TabPage
    Friend WithEvents DataGridView33 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn81 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As DataGridViewTextBoxColumn
    Friend WithEvents Label81 As Label
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents Label82 As Label
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TabPage38 As TabPage
    Friend WithEvents DataGridView34 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn83 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn84 As DataGridViewTextBoxColumn
    Friend WithEvents Label84 As Label
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents Label83 As Label
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TabPage39 As TabPage
    Friend WithEvents DataGridView35 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn85 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn86 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn87 As DataGridViewTextBoxColumn
    Friend WithEvents Label87 As Label
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents Label86 As Label
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents Label85 As Label
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TabPage40 As TabPage
    Friend WithEvents DataGridView36 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn88 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn89 As DataGridViewTextBoxColumn
    Friend WithEvents Label89 As Label
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents Label88 As Label
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents TabPage41 As TabPage
    Friend WithEvents DataGridView37 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn90 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn91 As DataGridViewTextBoxColumn
    Friend WithEvents Label91 As Label
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents Label90 As Label
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TabPage42 As TabPage
    Friend WithEvents DataGridView38 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn92 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn93 As DataGridViewTextBoxColumn
    Friend WithEvents Label93 As Label
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents Label92 As Label
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TabPage43 As TabPage
    Friend WithEvents DataGridView39 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn94 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn95 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn96 As DataGridViewTextBoxColumn
    Friend WithEvents Label96 As Label
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents Label95 As Label
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents Label94 As Label
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TabPage44 As TabPage
    Friend WithEvents DataGridView40 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn97 As DataGridViewTextBoxColumn
    Friend WithEvents Label97 As Label
    Friend WithEvents TextBox97 As TextBox
    Friend WithEvents TabPage45 As TabPage
    Friend WithEvents DataGridView41 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn98 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn99 As DataGridViewTextBoxColumn
    Friend WithEvents Label99 As Label
    Friend WithEvents TextBox99 As TextBox
    Friend WithEvents Label98 As Label
    Friend WithEvents TextBox98 As TextBox
    Friend WithEvents TabPage46 As TabPage
    Friend WithEvents DataGridView42 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn100 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn101 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn102 As DataGridViewTextBoxColumn
    Friend WithEvents Label102 As Label
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TabPage47 As TabPage
    Friend WithEvents DataGridView43 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn103 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn104 As DataGridViewTextBoxColumn
    Friend WithEvents Label104 As Label
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents Label103 As Label
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TabPage48 As TabPage
    Friend WithEvents DataGridView44 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn105 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn106 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn107 As DataGridViewTextBoxColumn
    Friend WithEvents Label107 As Label
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents Label106 As Label
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents Label105 As Label
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TabPage49 As TabPage
    Friend WithEvents DataGridView45 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn108 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn109 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn110 As DataGridViewTextBoxColumn
    Friend WithEvents Label110 As Label
    Friend WithEvents TextBox110 As TextBox
    Friend WithEvents Label109 As Label
    Friend WithEvents TextBox109 As TextBox
    Friend WithEvents Label108 As Label
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents TabPage50 As TabPage
    Friend WithEvents DataGridView46 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn111 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn112 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn113 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn114 As DataGridViewTextBoxColumn
    Friend WithEvents Label114 As Label
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents Label111 As Label
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents Label113 As Label
    Friend WithEvents TextBox113 As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents TabPage51 As TabPage
    Friend WithEvents DataGridView47 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn115 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn116 As DataGridViewTextBoxColumn
    Friend WithEvents Label116 As Label
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents Label115 As Label
    Friend WithEvents TextBox115 As TextBox
    Friend WithEvents TabPage52 As TabPage
    Friend WithEvents DataGridView48 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn117 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn118 As DataGridViewTextBoxColumn
    Friend WithEvents Label118 As Label
    Friend WithEvents TextBox118 As TextBox
    Friend WithEvents Label117 As Label
    Friend WithEvents TextBox117 As TextBox
    Friend WithEvents TabPage53 As TabPage
    Friend WithEvents DataGridView49 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn119 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn120 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn121 As DataGridViewTextBoxColumn
    Friend WithEvents Label121 As Label
    Friend WithEvents TextBox121 As TextBox
    Friend WithEvents Label120 As Label
    Friend WithEvents TextBox120 As TextBox
    Friend WithEvents Label119 As Label
    Friend WithEvents TextBox119 As TextBox
    Friend WithEvents TabPage54 As TabPage
    Friend WithEvents DataGridView50 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn122 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn123 As DataGridViewTextBoxColumn
    Friend WithEvents Label123 As Label
    Friend WithEvents TextBox123 As TextBox
    Friend WithEvents Label122 As Label
    Friend WithEvents TextBox122 As TextBox
    Friend WithEvents TabPage55 As TabPage
    Friend WithEvents DataGridView51 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn124 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn125 As DataGridViewTextBoxColumn
    Friend WithEvents Label125 As Label
    Friend WithEvents TextBox125 As TextBox
    Friend WithEvents Label124 As Label
    Friend WithEvents TextBox124 As TextBox
    Friend WithEvents TabPage56 As TabPage
    Friend WithEvents DataGridView52 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn126 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn127 As DataGridViewTextBoxColumn
    Friend WithEvents Label127 As Label
    Friend WithEvents TextBox127 As TextBox
    Friend WithEvents Label126 As Label
    Friend WithEvents TextBox126 As TextBox
    Friend WithEvents TabPage57 As TabPage
    Friend WithEvents DataGridView53 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn128 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn129 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn130 As DataGridViewTextBoxColumn
    Friend WithEvents Label130 As Label
    Friend WithEvents TextBox130 As TextBox
    Friend WithEvents Label129 As Label
    Friend WithEvents TextBox129 As TextBox
    Friend WithEvents Label128 As Label
    Friend WithEvents TextBox128 As TextBox
    Friend WithEvents TabPage58 As TabPage
    Friend WithEvents DataGridView54 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn131 As DataGridViewTextBoxColumn
    Friend WithEvents Label131 As Label
    Friend WithEvents TextBox131 As TextBox
    Friend WithEvents TabPage59 As TabPage
    Friend WithEvents DataGridView55 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn132 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn133 As DataGridViewTextBoxColumn
    Friend WithEvents Label133 As Label
    Friend WithEvents TextBox133 As TextBox
    Friend WithEvents Label132 As Label
    Friend WithEvents TextBox132 As TextBox
    Friend WithEvents TabPage60 As TabPage
    Friend WithEvents DataGridView56 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn134 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn135 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn136 As DataGridViewTextBoxColumn
    Friend WithEvents Label136 As Label
    Friend WithEvents TextBox136 As TextBox
    Friend WithEvents Label135 As Label
    Friend WithEvents TextBox135 As TextBox
    Friend WithEvents Label134 As Label
    Friend WithEvents TextBox134 As TextBox
    Friend WithEvents Label193 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
End Class
