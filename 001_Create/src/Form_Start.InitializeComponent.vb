Namespace Create
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Start))
        Me.ImageList_C = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuItem_Meth = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel()
        Me.TabControl_Main = New System.Windows.Forms.TabControl()
        Me.TabPage_Start = New System.Windows.Forms.TabPage()
        Me.TabControl_Start = New System.Windows.Forms.TabControl()
        Me.TabPage_Main = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlZast1 = New System.Windows.Forms.Panel()
        Me.tb_PS_Main = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton_Sep1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton_Sep2 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_Main_Help = New System.Windows.Forms.ToolBarButton()
        Me.cm_PS_Main_Help = New System.Windows.Forms.ContextMenu()
        Me.MenuItem_About = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_Main_Exit = New System.Windows.Forms.ToolBarButton()
        Me.ImageList_24 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage_Ready_Models = New System.Windows.Forms.TabPage()
        Me.Panel_Urav = New System.Windows.Forms.Panel()
        Me.Panel_Create_ReMo = New System.Windows.Forms.Panel()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox_ModList = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_PS_ReMo = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_ReMo_Work = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_ReMo_Dele = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_ReMo_Refr = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_ReMo_Help = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_PS_ReMo_Exit = New System.Windows.Forms.ToolBarButton()
        Me.TabPage_Model_Create = New System.Windows.Forms.TabPage()
        Me.TabControl_Create = New System.Windows.Forms.TabControl()
        Me.TabPage_Start_Main = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tb_MC_Main = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Main_Help = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Main_Exit = New System.Windows.Forms.ToolBarButton()
        Me.TabPage_Equations = New System.Windows.Forms.TabPage()
        Me.gb_Anal = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.rb_Anal = New System.Windows.Forms.RadioButton()
        Me.Panel_Equa = New System.Windows.Forms.Panel()
        Me.Panel_Create_Equa = New System.Windows.Forms.Panel()
        Me.rtb_Equa = New System.Windows.Forms.RichTextBox()
        Me.txb_NParm = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txb_NComp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txb_NewModNam = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tb_MC_Equa = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton54 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Equa_PSPad = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Equa_Read = New System.Windows.Forms.ToolBarButton()
        Me.cm_MC_Equa_Read = New System.Windows.Forms.ContextMenu()
        Me.mi_MC_Equa_Temp = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Equa_Find = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Equa_EquaClear = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Equa_Save = New System.Windows.Forms.ToolBarButton()
        Me.cm_MC_Equa_Save = New System.Windows.Forms.ContextMenu()
        Me.mi_Syntax = New System.Windows.Forms.MenuItem()
        Me.mi_Solve = New System.Windows.Forms.MenuItem()
        Me.mi_RiSolve = New System.Windows.Forms.MenuItem()
        Me.mi_ModList = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton56 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Equa_Help = New System.Windows.Forms.ToolBarButton()
        Me.ContextMenu_Maple = New System.Windows.Forms.ContextMenu()
        Me.mi_Maple = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton66 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Equa_Exit = New System.Windows.Forms.ToolBarButton()
        Me.TabPage_Comp1 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel_Create_Comp = New System.Windows.Forms.Panel()
        Me.rtb_Comp1 = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb_MC_Comp1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Comp1_Read = New System.Windows.Forms.ToolBarButton()
        Me.ContextMenu_Comp = New System.Windows.Forms.ContextMenu()
        Me.mi_MC_Comp1_Temp = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Comp1_Find = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Comp1_Clear = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Comp1_Save = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Comp1_Help = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Comp1_Exit = New System.Windows.Forms.ToolBarButton()
        Me.TabPage_Parm1 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel_Create_Parm = New System.Windows.Forms.Panel()
        Me.rtb_Parm1 = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_MC_Parm1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton41 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Parm1_Read = New System.Windows.Forms.ToolBarButton()
        Me.ContextMenu_Parm = New System.Windows.Forms.ContextMenu()
        Me.mi_MC_Parm1_Temp = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Parm1_Find = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Parm1_Clear = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton44 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Parm1_Save = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton47 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Parm1_Help = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton52 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Parm1_Exit = New System.Windows.Forms.ToolBarButton()
        Me.TabPage_Methods = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel_for_G = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Panel_Meth2 = New System.Windows.Forms.Panel()
        Me.Panel_Meth1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_Meth0 = New System.Windows.Forms.Panel()
        Me.tb_MC_Meths = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton57 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton58 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Meth_0 = New System.Windows.Forms.ToolBarButton()
        Me.ContextMenu_MC_Meth_All = New System.Windows.Forms.ContextMenu()
        Me.mi_MC_Meth_All_Save = New System.Windows.Forms.MenuItem()
        Me.mi_MC_Meth_All_Clear = New System.Windows.Forms.MenuItem()
        Me.ToolBarButton60 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Meth_1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton62 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Meth_2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton64 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Comp_G = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_All = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Help = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbb_MC_Meth_Exit = New System.Windows.Forms.ToolBarButton()
        Me.ImageList_Create1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenu_Parm_Dflt = New System.Windows.Forms.ContextMenu()
        Me.MenuItem_Parm_Dflt = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Main.SuspendLayout()
        Me.TabPage_Start.SuspendLayout()
        Me.TabControl_Start.SuspendLayout()
        Me.TabPage_Main.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage_Ready_Models.SuspendLayout()
        Me.Panel_Urav.SuspendLayout()
        Me.Panel_Create_ReMo.SuspendLayout()
        Me.TabPage_Model_Create.SuspendLayout()
        Me.TabControl_Create.SuspendLayout()
        Me.TabPage_Start_Main.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage_Equations.SuspendLayout()
        Me.gb_Anal.SuspendLayout()
        Me.Panel_Equa.SuspendLayout()
        Me.Panel_Create_Equa.SuspendLayout()
        Me.TabPage_Comp1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel_Create_Comp.SuspendLayout()
        Me.TabPage_Parm1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel_Create_Parm.SuspendLayout()
        Me.TabPage_Methods.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList_C
        '
        Me.ImageList_C.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList_C.ImageStream = CType(resources.GetObject("ImageList_C.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_C.TransparentColor = System.Drawing.Color.Transparent
        '
        'MenuItem_Meth
        '
        Me.MenuItem_Meth.Index = -1
        Me.MenuItem_Meth.Text = ""
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.StatusBar1.Location = New System.Drawing.Point(0, 671)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar1.TabIndex = 52
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel1.Width = 200
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 200
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Width = 200
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel4.Width = 200
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel5.Width = 135
        '
        'TabControl_Main
        '
        Me.TabControl_Main.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl_Main.Controls.Add(Me.TabPage_Start)
        Me.TabControl_Main.Controls.Add(Me.TabPage_Model_Create)
        Me.TabControl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Main.ImageList = Me.ImageList_24
        Me.TabControl_Main.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Main.Multiline = True
        Me.TabControl_Main.Name = "TabControl_Main"
        Me.TabControl_Main.SelectedIndex = 0
        Me.TabControl_Main.Size = New System.Drawing.Size(952, 671)
        Me.TabControl_Main.TabIndex = 54
        '
        'TabPage_Start
        '
        Me.TabPage_Start.Controls.Add(Me.TabControl_Start)
        Me.TabPage_Start.ImageIndex = 0
        Me.TabPage_Start.Location = New System.Drawing.Point(31, 4)
        Me.TabPage_Start.Name = "TabPage_Start"
        Me.TabPage_Start.Size = New System.Drawing.Size(917, 663)
        Me.TabPage_Start.TabIndex = 0
        Me.TabPage_Start.Text = "Package Start"
        '
        'TabControl_Start
        '
        Me.TabControl_Start.Controls.Add(Me.TabPage_Main)
        Me.TabControl_Start.Controls.Add(Me.TabPage_Ready_Models)
        Me.TabControl_Start.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Start.ImageList = Me.ImageList_24
        Me.TabControl_Start.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Start.Name = "TabControl_Start"
        Me.TabControl_Start.SelectedIndex = 0
        Me.TabControl_Start.Size = New System.Drawing.Size(917, 663)
        Me.TabControl_Start.TabIndex = 54
        '
        'TabPage_Main
        '
        Me.TabPage_Main.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage_Main.Controls.Add(Me.Panel1)
        Me.TabPage_Main.Controls.Add(Me.tb_PS_Main)
        Me.TabPage_Main.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Main.Name = "TabPage_Main"
        Me.TabPage_Main.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Main.TabIndex = 0
        Me.TabPage_Main.Text = "Main"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlZast1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(101, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(808, 628)
        Me.Panel1.TabIndex = 47
        '
        'pnlZast1
        '
        Me.pnlZast1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnlZast1.BackgroundImage = CType(resources.GetObject("pnlZast1.BackgroundImage"), System.Drawing.Image)
        Me.pnlZast1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlZast1.Location = New System.Drawing.Point(242, 193)
        Me.pnlZast1.Name = "pnlZast1"
        Me.pnlZast1.Size = New System.Drawing.Size(320, 240)
        Me.pnlZast1.TabIndex = 44
        '
        'tb_PS_Main
        '
        Me.tb_PS_Main.AutoSize = False
        Me.tb_PS_Main.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton_Sep1, Me.ToolBarButton_Sep2, Me.tbb_PS_Main_Help, Me.ToolBarButton3, Me.tbb_PS_Main_Exit})
        Me.tb_PS_Main.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_PS_Main.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_PS_Main.DropDownArrows = True
        Me.tb_PS_Main.ImageList = Me.ImageList_24
        Me.tb_PS_Main.Location = New System.Drawing.Point(0, 0)
        Me.tb_PS_Main.Name = "tb_PS_Main"
        Me.tb_PS_Main.ShowToolTips = True
        Me.tb_PS_Main.Size = New System.Drawing.Size(101, 628)
        Me.tb_PS_Main.TabIndex = 46
        Me.tb_PS_Main.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton_Sep1
        '
        Me.ToolBarButton_Sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Sep2
        '
        Me.ToolBarButton_Sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_Main_Help
        '
        Me.tbb_PS_Main_Help.DropDownMenu = Me.cm_PS_Main_Help
        Me.tbb_PS_Main_Help.ImageIndex = 9
        Me.tbb_PS_Main_Help.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_PS_Main_Help.Text = "Help"
        Me.tbb_PS_Main_Help.ToolTipText = "Help  General"
        '
        'cm_PS_Main_Help
        '
        Me.cm_PS_Main_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_About})
        '
        'MenuItem_About
        '
        Me.MenuItem_About.Index = 0
        Me.MenuItem_About.Text = "About"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_Main_Exit
        '
        Me.tbb_PS_Main_Exit.ImageIndex = 8
        Me.tbb_PS_Main_Exit.Text = "Exit"
        Me.tbb_PS_Main_Exit.ToolTipText = "Exit from a package"
        '
        'ImageList_24
        '
        Me.ImageList_24.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList_24.ImageStream = CType(resources.GetObject("ImageList_24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_24.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabPage_Ready_Models
        '
        Me.TabPage_Ready_Models.Controls.Add(Me.Panel_Urav)
        Me.TabPage_Ready_Models.Controls.Add(Me.tb_PS_ReMo)
        Me.TabPage_Ready_Models.ImageIndex = 2
        Me.TabPage_Ready_Models.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Ready_Models.Name = "TabPage_Ready_Models"
        Me.TabPage_Ready_Models.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Ready_Models.TabIndex = 2
        Me.TabPage_Ready_Models.Text = "Ready Models"
        Me.TabPage_Ready_Models.Visible = False
        '
        'Panel_Urav
        '
        Me.Panel_Urav.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel_Urav.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Urav.Controls.Add(Me.Panel_Create_ReMo)
        Me.Panel_Urav.Controls.Add(Me.ComboBox_ModList)
        Me.Panel_Urav.Controls.Add(Me.Label1)
        Me.Panel_Urav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Urav.Location = New System.Drawing.Point(101, 0)
        Me.Panel_Urav.Name = "Panel_Urav"
        Me.Panel_Urav.Size = New System.Drawing.Size(808, 628)
        Me.Panel_Urav.TabIndex = 48
        '
        'Panel_Create_ReMo
        '
        Me.Panel_Create_ReMo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Create_ReMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Create_ReMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Create_ReMo.Controls.Add(Me.RichTextBox2)
        Me.Panel_Create_ReMo.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Create_ReMo.Name = "Panel_Create_ReMo"
        Me.Panel_Create_ReMo.Size = New System.Drawing.Size(784, 581)
        Me.Panel_Create_ReMo.TabIndex = 42
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(782, 579)
        Me.RichTextBox2.TabIndex = 42
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.WordWrap = False
        '
        'ComboBox_ModList
        '
        Me.ComboBox_ModList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ModList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBox_ModList.Location = New System.Drawing.Point(80, 5)
        Me.ComboBox_ModList.MaxDropDownItems = 30
        Me.ComboBox_ModList.Name = "ComboBox_ModList"
        Me.ComboBox_ModList.Size = New System.Drawing.Size(200, 24)
        Me.ComboBox_ModList.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 23)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Models List:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_PS_ReMo
        '
        Me.tb_PS_ReMo.AutoSize = False
        Me.tb_PS_ReMo.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton2, Me.ToolBarButton4, Me.tbb_PS_ReMo_Work, Me.ToolBarButton6, Me.tbb_PS_ReMo_Dele, Me.ToolBarButton5, Me.tbb_PS_ReMo_Refr, Me.ToolBarButton7, Me.tbb_PS_ReMo_Help, Me.ToolBarButton8, Me.tbb_PS_ReMo_Exit})
        Me.tb_PS_ReMo.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_PS_ReMo.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_PS_ReMo.DropDownArrows = True
        Me.tb_PS_ReMo.ImageList = Me.ImageList_24
        Me.tb_PS_ReMo.Location = New System.Drawing.Point(0, 0)
        Me.tb_PS_ReMo.Name = "tb_PS_ReMo"
        Me.tb_PS_ReMo.ShowToolTips = True
        Me.tb_PS_ReMo.Size = New System.Drawing.Size(101, 628)
        Me.tb_PS_ReMo.TabIndex = 47
        Me.tb_PS_ReMo.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_ReMo_Work
        '
        Me.tbb_PS_ReMo_Work.ImageIndex = 14
        Me.tbb_PS_ReMo_Work.Text = "Working"
        Me.tbb_PS_ReMo_Work.ToolTipText = "Working with Ready Model"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_ReMo_Dele
        '
        Me.tbb_PS_ReMo_Dele.ImageIndex = 13
        Me.tbb_PS_ReMo_Dele.Text = " Delete"
        Me.tbb_PS_ReMo_Dele.ToolTipText = "Delete selected model"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_ReMo_Refr
        '
        Me.tbb_PS_ReMo_Refr.ImageIndex = 12
        Me.tbb_PS_ReMo_Refr.Text = " Refresh"
        Me.tbb_PS_ReMo_Refr.ToolTipText = "Refresh ModelsList"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_ReMo_Help
        '
        Me.tbb_PS_ReMo_Help.ImageIndex = 9
        Me.tbb_PS_ReMo_Help.Text = "Help"
        Me.tbb_PS_ReMo_Help.ToolTipText = "Help"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_PS_ReMo_Exit
        '
        Me.tbb_PS_ReMo_Exit.ImageIndex = 8
        Me.tbb_PS_ReMo_Exit.Text = "Exit"
        Me.tbb_PS_ReMo_Exit.ToolTipText = "Exit"
        '
        'TabPage_Model_Create
        '
        Me.TabPage_Model_Create.Controls.Add(Me.TabControl_Create)
        Me.TabPage_Model_Create.ImageIndex = 1
        Me.TabPage_Model_Create.Location = New System.Drawing.Point(31, 4)
        Me.TabPage_Model_Create.Name = "TabPage_Model_Create"
        Me.TabPage_Model_Create.Size = New System.Drawing.Size(917, 663)
        Me.TabPage_Model_Create.TabIndex = 1
        Me.TabPage_Model_Create.Text = "Model Create"
        '
        'TabControl_Create
        '
        Me.TabControl_Create.Controls.Add(Me.TabPage_Start_Main)
        Me.TabControl_Create.Controls.Add(Me.TabPage_Equations)
        Me.TabControl_Create.Controls.Add(Me.TabPage_Comp1)
        Me.TabControl_Create.Controls.Add(Me.TabPage_Parm1)
        Me.TabControl_Create.Controls.Add(Me.TabPage_Methods)
        Me.TabControl_Create.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Create.ImageList = Me.ImageList_24
        Me.TabControl_Create.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Create.Name = "TabControl_Create"
        Me.TabControl_Create.SelectedIndex = 0
        Me.TabControl_Create.Size = New System.Drawing.Size(917, 663)
        Me.TabControl_Create.TabIndex = 3
        '
        'TabPage_Start_Main
        '
        Me.TabPage_Start_Main.Controls.Add(Me.Panel2)
        Me.TabPage_Start_Main.Controls.Add(Me.tb_MC_Main)
        Me.TabPage_Start_Main.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Start_Main.Name = "TabPage_Start_Main"
        Me.TabPage_Start_Main.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Start_Main.TabIndex = 7
        Me.TabPage_Start_Main.Text = "Main"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(101, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(808, 628)
        Me.Panel2.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(242, 193)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(320, 240)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'tb_MC_Main
        '
        Me.tb_MC_Main.AutoSize = False
        Me.tb_MC_Main.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton9, Me.ToolBarButton10, Me.tbb_MC_Main_Help, Me.ToolBarButton12, Me.tbb_MC_Main_Exit})
        Me.tb_MC_Main.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_MC_Main.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_MC_Main.DropDownArrows = True
        Me.tb_MC_Main.ImageList = Me.ImageList_24
        Me.tb_MC_Main.Location = New System.Drawing.Point(0, 0)
        Me.tb_MC_Main.Name = "tb_MC_Main"
        Me.tb_MC_Main.ShowToolTips = True
        Me.tb_MC_Main.Size = New System.Drawing.Size(101, 628)
        Me.tb_MC_Main.TabIndex = 10
        Me.tb_MC_Main.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Main_Help
        '
        Me.tbb_MC_Main_Help.ImageIndex = 9
        Me.tbb_MC_Main_Help.Text = "Help"
        Me.tbb_MC_Main_Help.ToolTipText = "Help"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Main_Exit
        '
        Me.tbb_MC_Main_Exit.ImageIndex = 8
        Me.tbb_MC_Main_Exit.Text = "Exit"
        Me.tbb_MC_Main_Exit.ToolTipText = "Exit"
        '
        'TabPage_Equations
        '
        Me.TabPage_Equations.Controls.Add(Me.gb_Anal)
        Me.TabPage_Equations.Controls.Add(Me.Panel_Equa)
        Me.TabPage_Equations.Controls.Add(Me.tb_MC_Equa)
        Me.TabPage_Equations.ImageIndex = 5
        Me.TabPage_Equations.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Equations.Name = "TabPage_Equations"
        Me.TabPage_Equations.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Equations.TabIndex = 17
        Me.TabPage_Equations.Text = "Equations"
        '
        'gb_Anal
        '
        Me.gb_Anal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.gb_Anal.Controls.Add(Me.RadioButton2)
        Me.gb_Anal.Controls.Add(Me.rb_Anal)
        Me.gb_Anal.Location = New System.Drawing.Point(0, 245)
        Me.gb_Anal.Name = "gb_Anal"
        Me.gb_Anal.Size = New System.Drawing.Size(99, 56)
        Me.gb_Anal.TabIndex = 24
        Me.gb_Anal.TabStop = False
        Me.gb_Anal.Text = "Jacob"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(23, 34)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(46, 14)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Num"
        '
        'rb_Anal
        '
        Me.rb_Anal.Location = New System.Drawing.Point(23, 17)
        Me.rb_Anal.Name = "rb_Anal"
        Me.rb_Anal.Size = New System.Drawing.Size(46, 14)
        Me.rb_Anal.TabIndex = 0
        Me.rb_Anal.Text = "Anal"
        '
        'Panel_Equa
        '
        Me.Panel_Equa.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel_Equa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Equa.Controls.Add(Me.Panel_Create_Equa)
        Me.Panel_Equa.Controls.Add(Me.txb_NParm)
        Me.Panel_Equa.Controls.Add(Me.Label12)
        Me.Panel_Equa.Controls.Add(Me.txb_NComp)
        Me.Panel_Equa.Controls.Add(Me.Label10)
        Me.Panel_Equa.Controls.Add(Me.txb_NewModNam)
        Me.Panel_Equa.Controls.Add(Me.Label13)
        Me.Panel_Equa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Equa.Location = New System.Drawing.Point(101, 0)
        Me.Panel_Equa.Name = "Panel_Equa"
        Me.Panel_Equa.Size = New System.Drawing.Size(808, 628)
        Me.Panel_Equa.TabIndex = 21
        '
        'Panel_Create_Equa
        '
        Me.Panel_Create_Equa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Create_Equa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Create_Equa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Create_Equa.Controls.Add(Me.rtb_Equa)
        Me.Panel_Create_Equa.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Create_Equa.Name = "Panel_Create_Equa"
        Me.Panel_Create_Equa.Size = New System.Drawing.Size(786, 586)
        Me.Panel_Create_Equa.TabIndex = 69
        '
        'rtb_Equa
        '
        Me.rtb_Equa.BackColor = System.Drawing.Color.Ivory
        Me.rtb_Equa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_Equa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_Equa.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rtb_Equa.HideSelection = False
        Me.rtb_Equa.Location = New System.Drawing.Point(0, 0)
        Me.rtb_Equa.Name = "rtb_Equa"
        Me.rtb_Equa.Size = New System.Drawing.Size(784, 584)
        Me.rtb_Equa.TabIndex = 62
        Me.rtb_Equa.Text = ""
        Me.rtb_Equa.WordWrap = False
        '
        'txb_NParm
        '
        Me.txb_NParm.AutoSize = False
        Me.txb_NParm.BackColor = System.Drawing.Color.Ivory
        Me.txb_NParm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NParm.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NParm.Location = New System.Drawing.Point(736, 5)
        Me.txb_NParm.Name = "txb_NParm"
        Me.txb_NParm.Size = New System.Drawing.Size(60, 20)
        Me.txb_NParm.TabIndex = 68
        Me.txb_NParm.Text = "123"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(618, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 17)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Number of Parameters"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txb_NComp
        '
        Me.txb_NComp.AutoSize = False
        Me.txb_NComp.BackColor = System.Drawing.Color.Ivory
        Me.txb_NComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NComp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NComp.Location = New System.Drawing.Point(496, 5)
        Me.txb_NComp.Name = "txb_NComp"
        Me.txb_NComp.Size = New System.Drawing.Size(60, 20)
        Me.txb_NComp.TabIndex = 66
        Me.txb_NComp.Text = "123"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 17)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Name of Model  "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txb_NewModNam
        '
        Me.txb_NewModNam.AutoSize = False
        Me.txb_NewModNam.BackColor = System.Drawing.Color.Ivory
        Me.txb_NewModNam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NewModNam.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NewModNam.Location = New System.Drawing.Point(92, 5)
        Me.txb_NewModNam.Name = "txb_NewModNam"
        Me.txb_NewModNam.Size = New System.Drawing.Size(220, 20)
        Me.txb_NewModNam.TabIndex = 59
        Me.txb_NewModNam.Text = "abc"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(373, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(124, 17)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Number of Components "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_MC_Equa
        '
        Me.tb_MC_Equa.AutoSize = False
        Me.tb_MC_Equa.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton14, Me.ToolBarButton54, Me.tbb_MC_Equa_PSPad, Me.ToolBarButton13, Me.tbb_MC_Equa_Read, Me.ToolBarButton15, Me.tbb_MC_Equa_Save, Me.ToolBarButton56, Me.tbb_MC_Equa_Help, Me.ToolBarButton66, Me.tbb_MC_Equa_Exit})
        Me.tb_MC_Equa.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_MC_Equa.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_MC_Equa.DropDownArrows = True
        Me.tb_MC_Equa.ImageList = Me.ImageList_24
        Me.tb_MC_Equa.Location = New System.Drawing.Point(0, 0)
        Me.tb_MC_Equa.Name = "tb_MC_Equa"
        Me.tb_MC_Equa.ShowToolTips = True
        Me.tb_MC_Equa.Size = New System.Drawing.Size(101, 628)
        Me.tb_MC_Equa.TabIndex = 20
        Me.tb_MC_Equa.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton54
        '
        Me.ToolBarButton54.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Equa_PSPad
        '
        Me.tbb_MC_Equa_PSPad.ImageIndex = 15
        Me.tbb_MC_Equa_PSPad.Text = "PSPad"
        Me.tbb_MC_Equa_PSPad.ToolTipText = "PSPad"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Equa_Read
        '
        Me.tbb_MC_Equa_Read.DropDownMenu = Me.cm_MC_Equa_Read
        Me.tbb_MC_Equa_Read.ImageIndex = 10
        Me.tbb_MC_Equa_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Equa_Read.Text = "Read"
        Me.tbb_MC_Equa_Read.ToolTipText = "Read"
        '
        'cm_MC_Equa_Read
        '
        Me.cm_MC_Equa_Read.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_MC_Equa_Temp, Me.mi_MC_Equa_Find, Me.mi_MC_Equa_EquaClear})
        '
        'mi_MC_Equa_Temp
        '
        Me.mi_MC_Equa_Temp.Index = 0
        Me.mi_MC_Equa_Temp.Text = "Template"
        '
        'mi_MC_Equa_Find
        '
        Me.mi_MC_Equa_Find.Index = 1
        Me.mi_MC_Equa_Find.Text = "Find (Replace)"
        '
        'mi_MC_Equa_EquaClear
        '
        Me.mi_MC_Equa_EquaClear.Index = 2
        Me.mi_MC_Equa_EquaClear.Text = "Clear"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Equa_Save
        '
        Me.tbb_MC_Equa_Save.DropDownMenu = Me.cm_MC_Equa_Save
        Me.tbb_MC_Equa_Save.ImageIndex = 11
        Me.tbb_MC_Equa_Save.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Equa_Save.Text = "Save"
        Me.tbb_MC_Equa_Save.ToolTipText = "Save"
        '
        'cm_MC_Equa_Save
        '
        Me.cm_MC_Equa_Save.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Syntax, Me.mi_Solve, Me.mi_RiSolve, Me.mi_ModList})
        '
        'mi_Syntax
        '
        Me.mi_Syntax.Index = 0
        Me.mi_Syntax.Text = "Syntax"
        '
        'mi_Solve
        '
        Me.mi_Solve.Index = 1
        Me.mi_Solve.Text = "Solve"
        '
        'mi_RiSolve
        '
        Me.mi_RiSolve.Index = 2
        Me.mi_RiSolve.Text = "RiSolve"
        '
        'mi_ModList
        '
        Me.mi_ModList.Index = 3
        Me.mi_ModList.Text = "Models List"
        '
        'ToolBarButton56
        '
        Me.ToolBarButton56.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Equa_Help
        '
        Me.tbb_MC_Equa_Help.DropDownMenu = Me.ContextMenu_Maple
        Me.tbb_MC_Equa_Help.ImageIndex = 9
        Me.tbb_MC_Equa_Help.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Equa_Help.Text = "Help"
        Me.tbb_MC_Equa_Help.ToolTipText = "Help"
        '
        'ContextMenu_Maple
        '
        Me.ContextMenu_Maple.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Maple})
        '
        'mi_Maple
        '
        Me.mi_Maple.Index = 0
        Me.mi_Maple.Text = "Maple"
        '
        'ToolBarButton66
        '
        Me.ToolBarButton66.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Equa_Exit
        '
        Me.tbb_MC_Equa_Exit.ImageIndex = 8
        Me.tbb_MC_Equa_Exit.Text = "Exit"
        Me.tbb_MC_Equa_Exit.ToolTipText = "Exit"
        '
        'TabPage_Comp1
        '
        Me.TabPage_Comp1.Controls.Add(Me.Panel3)
        Me.TabPage_Comp1.Controls.Add(Me.tb_MC_Comp1)
        Me.TabPage_Comp1.ImageIndex = 3
        Me.TabPage_Comp1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Comp1.Name = "TabPage_Comp1"
        Me.TabPage_Comp1.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Comp1.TabIndex = 15
        Me.TabPage_Comp1.Text = "Initial Data"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel_Create_Comp)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(101, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(808, 628)
        Me.Panel3.TabIndex = 15
        '
        'Panel_Create_Comp
        '
        Me.Panel_Create_Comp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Create_Comp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Create_Comp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Create_Comp.Controls.Add(Me.rtb_Comp1)
        Me.Panel_Create_Comp.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Create_Comp.Name = "Panel_Create_Comp"
        Me.Panel_Create_Comp.Size = New System.Drawing.Size(786, 591)
        Me.Panel_Create_Comp.TabIndex = 5
        '
        'rtb_Comp1
        '
        Me.rtb_Comp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.rtb_Comp1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_Comp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_Comp1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rtb_Comp1.HideSelection = False
        Me.rtb_Comp1.Location = New System.Drawing.Point(0, 0)
        Me.rtb_Comp1.Name = "rtb_Comp1"
        Me.rtb_Comp1.Size = New System.Drawing.Size(784, 589)
        Me.rtb_Comp1.TabIndex = 5
        Me.rtb_Comp1.Text = ""
        Me.rtb_Comp1.WordWrap = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkGray
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(10, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(786, 17)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = " Array     ' Values              ' Special Names"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_MC_Comp1
        '
        Me.tb_MC_Comp1.AutoSize = False
        Me.tb_MC_Comp1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton22, Me.ToolBarButton23, Me.tbb_MC_Comp1_Read, Me.ToolBarButton25, Me.tbb_MC_Comp1_Save, Me.ToolBarButton27, Me.tbb_MC_Comp1_Help, Me.ToolBarButton37, Me.tbb_MC_Comp1_Exit})
        Me.tb_MC_Comp1.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_MC_Comp1.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_MC_Comp1.DropDownArrows = True
        Me.tb_MC_Comp1.ImageList = Me.ImageList_24
        Me.tb_MC_Comp1.Location = New System.Drawing.Point(0, 0)
        Me.tb_MC_Comp1.Name = "tb_MC_Comp1"
        Me.tb_MC_Comp1.ShowToolTips = True
        Me.tb_MC_Comp1.Size = New System.Drawing.Size(101, 628)
        Me.tb_MC_Comp1.TabIndex = 14
        Me.tb_MC_Comp1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Comp1_Read
        '
        Me.tbb_MC_Comp1_Read.DropDownMenu = Me.ContextMenu_Comp
        Me.tbb_MC_Comp1_Read.ImageIndex = 10
        Me.tbb_MC_Comp1_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Comp1_Read.Text = "Read"
        Me.tbb_MC_Comp1_Read.ToolTipText = "Read Components"
        '
        'ContextMenu_Comp
        '
        Me.ContextMenu_Comp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_MC_Comp1_Temp, Me.mi_MC_Comp1_Find, Me.mi_MC_Comp1_Clear})
        '
        'mi_MC_Comp1_Temp
        '
        Me.mi_MC_Comp1_Temp.Index = 0
        Me.mi_MC_Comp1_Temp.Text = "Template"
        '
        'mi_MC_Comp1_Find
        '
        Me.mi_MC_Comp1_Find.Index = 1
        Me.mi_MC_Comp1_Find.Text = "Find (Replace)"
        '
        'mi_MC_Comp1_Clear
        '
        Me.mi_MC_Comp1_Clear.Index = 2
        Me.mi_MC_Comp1_Clear.Text = "Clear"
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Comp1_Save
        '
        Me.tbb_MC_Comp1_Save.DropDownMenu = Me.ContextMenu_Comp
        Me.tbb_MC_Comp1_Save.ImageIndex = 11
        Me.tbb_MC_Comp1_Save.Text = "Save"
        Me.tbb_MC_Comp1_Save.ToolTipText = "Save Components Values"
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Comp1_Help
        '
        Me.tbb_MC_Comp1_Help.DropDownMenu = Me.ContextMenu_Maple
        Me.tbb_MC_Comp1_Help.ImageIndex = 9
        Me.tbb_MC_Comp1_Help.Text = "Help"
        Me.tbb_MC_Comp1_Help.ToolTipText = "Help"
        '
        'ToolBarButton37
        '
        Me.ToolBarButton37.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Comp1_Exit
        '
        Me.tbb_MC_Comp1_Exit.ImageIndex = 8
        Me.tbb_MC_Comp1_Exit.Text = "Exit"
        Me.tbb_MC_Comp1_Exit.ToolTipText = "Exit"
        '
        'TabPage_Parm1
        '
        Me.TabPage_Parm1.Controls.Add(Me.Panel4)
        Me.TabPage_Parm1.Controls.Add(Me.tb_MC_Parm1)
        Me.TabPage_Parm1.ImageIndex = 4
        Me.TabPage_Parm1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Parm1.Name = "TabPage_Parm1"
        Me.TabPage_Parm1.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Parm1.TabIndex = 16
        Me.TabPage_Parm1.Text = "Parameters"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel_Create_Parm)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(101, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(808, 628)
        Me.Panel4.TabIndex = 16
        '
        'Panel_Create_Parm
        '
        Me.Panel_Create_Parm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Create_Parm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Create_Parm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Create_Parm.Controls.Add(Me.rtb_Parm1)
        Me.Panel_Create_Parm.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Create_Parm.Name = "Panel_Create_Parm"
        Me.Panel_Create_Parm.Size = New System.Drawing.Size(786, 591)
        Me.Panel_Create_Parm.TabIndex = 4
        '
        'rtb_Parm1
        '
        Me.rtb_Parm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.rtb_Parm1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb_Parm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_Parm1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rtb_Parm1.HideSelection = False
        Me.rtb_Parm1.Location = New System.Drawing.Point(0, 0)
        Me.rtb_Parm1.Name = "rtb_Parm1"
        Me.rtb_Parm1.Size = New System.Drawing.Size(784, 589)
        Me.rtb_Parm1.TabIndex = 2
        Me.rtb_Parm1.Text = ""
        Me.rtb_Parm1.WordWrap = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(786, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = " Array     ' Values              ' Special Names"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_MC_Parm1
        '
        Me.tb_MC_Parm1.AutoSize = False
        Me.tb_MC_Parm1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton40, Me.ToolBarButton41, Me.tbb_MC_Parm1_Read, Me.ToolBarButton44, Me.tbb_MC_Parm1_Save, Me.ToolBarButton47, Me.tbb_MC_Parm1_Help, Me.ToolBarButton52, Me.tbb_MC_Parm1_Exit})
        Me.tb_MC_Parm1.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_MC_Parm1.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_MC_Parm1.DropDownArrows = True
        Me.tb_MC_Parm1.ImageList = Me.ImageList_24
        Me.tb_MC_Parm1.Location = New System.Drawing.Point(0, 0)
        Me.tb_MC_Parm1.Name = "tb_MC_Parm1"
        Me.tb_MC_Parm1.ShowToolTips = True
        Me.tb_MC_Parm1.Size = New System.Drawing.Size(101, 628)
        Me.tb_MC_Parm1.TabIndex = 15
        Me.tb_MC_Parm1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton40
        '
        Me.ToolBarButton40.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton41
        '
        Me.ToolBarButton41.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Parm1_Read
        '
        Me.tbb_MC_Parm1_Read.DropDownMenu = Me.ContextMenu_Parm
        Me.tbb_MC_Parm1_Read.ImageIndex = 10
        Me.tbb_MC_Parm1_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Parm1_Read.Text = "Read"
        Me.tbb_MC_Parm1_Read.ToolTipText = "Read Components"
        '
        'ContextMenu_Parm
        '
        Me.ContextMenu_Parm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_MC_Parm1_Temp, Me.mi_MC_Parm1_Find, Me.mi_MC_Parm1_Clear})
        '
        'mi_MC_Parm1_Temp
        '
        Me.mi_MC_Parm1_Temp.Index = 0
        Me.mi_MC_Parm1_Temp.Text = "Template"
        '
        'mi_MC_Parm1_Find
        '
        Me.mi_MC_Parm1_Find.Index = 1
        Me.mi_MC_Parm1_Find.Text = "Find (Replace)"
        '
        'mi_MC_Parm1_Clear
        '
        Me.mi_MC_Parm1_Clear.Index = 2
        Me.mi_MC_Parm1_Clear.Text = "Clear"
        '
        'ToolBarButton44
        '
        Me.ToolBarButton44.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Parm1_Save
        '
        Me.tbb_MC_Parm1_Save.DropDownMenu = Me.ContextMenu_Comp
        Me.tbb_MC_Parm1_Save.ImageIndex = 11
        Me.tbb_MC_Parm1_Save.Text = "Save"
        Me.tbb_MC_Parm1_Save.ToolTipText = "Save Components Values"
        '
        'ToolBarButton47
        '
        Me.ToolBarButton47.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Parm1_Help
        '
        Me.tbb_MC_Parm1_Help.DropDownMenu = Me.ContextMenu_Maple
        Me.tbb_MC_Parm1_Help.ImageIndex = 9
        Me.tbb_MC_Parm1_Help.Text = "Help"
        Me.tbb_MC_Parm1_Help.ToolTipText = "Help"
        '
        'ToolBarButton52
        '
        Me.ToolBarButton52.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Parm1_Exit
        '
        Me.tbb_MC_Parm1_Exit.ImageIndex = 8
        Me.tbb_MC_Parm1_Exit.Text = "Exit"
        Me.tbb_MC_Parm1_Exit.ToolTipText = "Exit"
        '
        'TabPage_Methods
        '
        Me.TabPage_Methods.Controls.Add(Me.Panel10)
        Me.TabPage_Methods.Controls.Add(Me.tb_MC_Meths)
        Me.TabPage_Methods.ImageIndex = 7
        Me.TabPage_Methods.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Methods.Name = "TabPage_Methods"
        Me.TabPage_Methods.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Methods.TabIndex = 20
        Me.TabPage_Methods.Text = "Methods"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Panel_for_G)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Controls.Add(Me.TextBox1)
        Me.Panel10.Controls.Add(Me.TextBox2)
        Me.Panel10.Controls.Add(Me.TextBox3)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Controls.Add(Me.TextBox7)
        Me.Panel10.Controls.Add(Me.TextBox8)
        Me.Panel10.Controls.Add(Me.TextBox9)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.TextBox11)
        Me.Panel10.Controls.Add(Me.TextBox12)
        Me.Panel10.Controls.Add(Me.TextBox13)
        Me.Panel10.Controls.Add(Me.Panel_Meth2)
        Me.Panel10.Controls.Add(Me.Panel_Meth1)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Controls.Add(Me.Panel_Meth0)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(101, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(808, 628)
        Me.Panel10.TabIndex = 20
        '
        'Panel_for_G
        '
        Me.Panel_for_G.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_for_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_for_G.Location = New System.Drawing.Point(10, 595)
        Me.Panel_for_G.Name = "Panel_for_G"
        Me.Panel_for_G.Size = New System.Drawing.Size(667, 17)
        Me.Panel_for_G.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(10, 579)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(667, 17)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = " Components Numbers for Graphics"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.AutoSize = False
        Me.TextBox1.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = New System.Drawing.Point(676, 473)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(120, 17)
        Me.TextBox1.TabIndex = 29
        Me.TextBox1.Text = " Values"
        '
        'TextBox2
        '
        Me.TextBox2.AutoSize = False
        Me.TextBox2.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.Location = New System.Drawing.Point(34, 473)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(643, 17)
        Me.TextBox2.TabIndex = 28
        Me.TextBox2.Text = " Descriptions, Names"
        '
        'TextBox3
        '
        Me.TextBox3.AutoSize = False
        Me.TextBox3.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox3.Location = New System.Drawing.Point(10, 473)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(25, 17)
        Me.TextBox3.TabIndex = 27
        Me.TextBox3.Text = " #"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(10, 456)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(786, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = " Method2 (Stationary Solution)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox7
        '
        Me.TextBox7.AutoSize = False
        Me.TextBox7.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox7.Location = New System.Drawing.Point(676, 279)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(120, 17)
        Me.TextBox7.TabIndex = 25
        Me.TextBox7.Text = " Values"
        '
        'TextBox8
        '
        Me.TextBox8.AutoSize = False
        Me.TextBox8.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox8.Location = New System.Drawing.Point(34, 279)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(643, 17)
        Me.TextBox8.TabIndex = 24
        Me.TextBox8.Text = " Descriptions, Names"
        '
        'TextBox9
        '
        Me.TextBox9.AutoSize = False
        Me.TextBox9.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox9.Location = New System.Drawing.Point(10, 279)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(25, 17)
        Me.TextBox9.TabIndex = 23
        Me.TextBox9.Text = " #"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(10, 262)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(786, 17)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = " Method1 (Stationary Solution)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox11
        '
        Me.TextBox11.AutoSize = False
        Me.TextBox11.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.Location = New System.Drawing.Point(676, 32)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(120, 17)
        Me.TextBox11.TabIndex = 21
        Me.TextBox11.Text = " Values"
        '
        'TextBox12
        '
        Me.TextBox12.AutoSize = False
        Me.TextBox12.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox12.Location = New System.Drawing.Point(34, 32)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(643, 17)
        Me.TextBox12.TabIndex = 20
        Me.TextBox12.Text = " Descriptions, Names"
        '
        'TextBox13
        '
        Me.TextBox13.AutoSize = False
        Me.TextBox13.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox13.Location = New System.Drawing.Point(10, 32)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(25, 17)
        Me.TextBox13.TabIndex = 19
        Me.TextBox13.Text = " #"
        '
        'Panel_Meth2
        '
        Me.Panel_Meth2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Meth2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Meth2.Location = New System.Drawing.Point(10, 489)
        Me.Panel_Meth2.Name = "Panel_Meth2"
        Me.Panel_Meth2.Size = New System.Drawing.Size(786, 74)
        Me.Panel_Meth2.TabIndex = 17
        '
        'Panel_Meth1
        '
        Me.Panel_Meth1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Meth1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Meth1.Location = New System.Drawing.Point(10, 295)
        Me.Panel_Meth1.Name = "Panel_Meth1"
        Me.Panel_Meth1.Size = New System.Drawing.Size(786, 146)
        Me.Panel_Meth1.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(10, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(786, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = " Method0 (Initial Value Problem)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Meth0
        '
        Me.Panel_Meth0.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Meth0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Meth0.Location = New System.Drawing.Point(10, 48)
        Me.Panel_Meth0.Name = "Panel_Meth0"
        Me.Panel_Meth0.Size = New System.Drawing.Size(786, 199)
        Me.Panel_Meth0.TabIndex = 13
        '
        'tb_MC_Meths
        '
        Me.tb_MC_Meths.AutoSize = False
        Me.tb_MC_Meths.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton57, Me.ToolBarButton58, Me.tbb_MC_Meth_Meth_0, Me.ToolBarButton60, Me.tbb_MC_Meth_Meth_1, Me.ToolBarButton62, Me.tbb_MC_Meth_Meth_2, Me.ToolBarButton64, Me.tbb_MC_Meth_Comp_G, Me.ToolBarButton11, Me.tbb_MC_Meth_All, Me.ToolBarButton16, Me.tbb_MC_Meth_Help, Me.ToolBarButton1, Me.tbb_MC_Meth_Exit})
        Me.tb_MC_Meths.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_MC_Meths.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_MC_Meths.DropDownArrows = True
        Me.tb_MC_Meths.ImageList = Me.ImageList_24
        Me.tb_MC_Meths.Location = New System.Drawing.Point(0, 0)
        Me.tb_MC_Meths.Name = "tb_MC_Meths"
        Me.tb_MC_Meths.ShowToolTips = True
        Me.tb_MC_Meths.Size = New System.Drawing.Size(101, 628)
        Me.tb_MC_Meths.TabIndex = 18
        Me.tb_MC_Meths.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton57
        '
        Me.ToolBarButton57.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton58
        '
        Me.ToolBarButton58.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Meth_0
        '
        Me.tbb_MC_Meth_Meth_0.DropDownMenu = Me.ContextMenu_MC_Meth_All
        Me.tbb_MC_Meth_Meth_0.ImageIndex = 16
        Me.tbb_MC_Meth_Meth_0.Text = "Method0"
        Me.tbb_MC_Meth_Meth_0.ToolTipText = "Method0_IVT"
        '
        'ContextMenu_MC_Meth_All
        '
        Me.ContextMenu_MC_Meth_All.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_MC_Meth_All_Save, Me.mi_MC_Meth_All_Clear})
        '
        'mi_MC_Meth_All_Save
        '
        Me.mi_MC_Meth_All_Save.Index = 0
        Me.mi_MC_Meth_All_Save.Text = "Save"
        '
        'mi_MC_Meth_All_Clear
        '
        Me.mi_MC_Meth_All_Clear.Index = 1
        Me.mi_MC_Meth_All_Clear.Text = "Clear"
        '
        'ToolBarButton60
        '
        Me.ToolBarButton60.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Meth_1
        '
        Me.tbb_MC_Meth_Meth_1.ImageIndex = 6
        Me.tbb_MC_Meth_Meth_1.Text = "Method1"
        Me.tbb_MC_Meth_Meth_1.ToolTipText = "Method1_SS"
        '
        'ToolBarButton62
        '
        Me.ToolBarButton62.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Meth_2
        '
        Me.tbb_MC_Meth_Meth_2.ImageIndex = 7
        Me.tbb_MC_Meth_Meth_2.Text = "Method2"
        Me.tbb_MC_Meth_Meth_2.ToolTipText = "Method2_SS"
        '
        'ToolBarButton64
        '
        Me.ToolBarButton64.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Comp_G
        '
        Me.tbb_MC_Meth_Comp_G.ImageIndex = 17
        Me.tbb_MC_Meth_Comp_G.Text = "Comp_G"
        Me.tbb_MC_Meth_Comp_G.ToolTipText = "Components for Graph"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_All
        '
        Me.tbb_MC_Meth_All.DropDownMenu = Me.ContextMenu_MC_Meth_All
        Me.tbb_MC_Meth_All.ImageIndex = 18
        Me.tbb_MC_Meth_All.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_MC_Meth_All.Text = "Temp_All"
        Me.tbb_MC_Meth_All.ToolTipText = "Templates All"
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Help
        '
        Me.tbb_MC_Meth_Help.ImageIndex = 9
        Me.tbb_MC_Meth_Help.Text = "Help"
        Me.tbb_MC_Meth_Help.ToolTipText = "Help"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_MC_Meth_Exit
        '
        Me.tbb_MC_Meth_Exit.ImageIndex = 8
        Me.tbb_MC_Meth_Exit.Text = "Exit"
        Me.tbb_MC_Meth_Exit.ToolTipText = "Exit"
        '
        'ImageList_Create1
        '
        Me.ImageList_Create1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList_Create1.ImageStream = CType(resources.GetObject("ImageList_Create1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Create1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenu_Parm_Dflt
        '
        Me.ContextMenu_Parm_Dflt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Parm_Dflt})
        '
        'MenuItem_Parm_Dflt
        '
        Me.MenuItem_Parm_Dflt.Index = 0
        Me.MenuItem_Parm_Dflt.Text = "Template"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = -1
        Me.MenuItem1.Text = ""
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = -1
        Me.MenuItem2.Text = ""
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = -1
        Me.MenuItem3.Text = ""
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = -1
        Me.MenuItem4.Text = ""
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = -1
        Me.MenuItem5.Text = ""
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = -1
        Me.MenuItem6.Text = ""
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = -1
        Me.MenuItem7.Text = ""
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = -1
        Me.MenuItem8.Text = ""
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = -1
        Me.MenuItem9.Text = ""
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = -1
        Me.MenuItem10.Text = ""
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = -1
        Me.MenuItem11.Text = ""
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = -1
        Me.MenuItem12.Text = ""
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = -1
        Me.MenuItem13.Text = ""
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = -1
        Me.MenuItem14.Text = ""
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = -1
        Me.MenuItem15.Text = ""
        '
        'Form_Start
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 693)
        Me.Controls.Add(Me.TabControl_Main)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "   Package Start & Model Create (Demo)"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Main.ResumeLayout(False)
        Me.TabPage_Start.ResumeLayout(False)
        Me.TabControl_Start.ResumeLayout(False)
        Me.TabPage_Main.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage_Ready_Models.ResumeLayout(False)
        Me.Panel_Urav.ResumeLayout(False)
        Me.Panel_Create_ReMo.ResumeLayout(False)
        Me.TabPage_Model_Create.ResumeLayout(False)
        Me.TabControl_Create.ResumeLayout(False)
        Me.TabPage_Start_Main.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage_Equations.ResumeLayout(False)
        Me.gb_Anal.ResumeLayout(False)
        Me.Panel_Equa.ResumeLayout(False)
        Me.Panel_Create_Equa.ResumeLayout(False)
        Me.TabPage_Comp1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel_Create_Comp.ResumeLayout(False)
        Me.TabPage_Parm1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel_Create_Parm.ResumeLayout(False)
        Me.TabPage_Methods.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
