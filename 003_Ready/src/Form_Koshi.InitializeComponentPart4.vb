Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Koshi))
        '
        'tbb_SS_Unrol_Read_N
        '
        Me.tbb_SS_Unrol_Read_N.DropDownMenu = Me.ContextMenu_Unrl_Read
        Me.tbb_SS_Unrol_Read_N.ImageIndex = 4
        Me.tbb_SS_Unrol_Read_N.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Unrol_Read_N.Text = "Read_N"
        Me.tbb_SS_Unrol_Read_N.ToolTipText = "Read Numbers_Colors"
        '
        'ContextMenu_Unrl_Read
        '
        Me.ContextMenu_Unrl_Read.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miUnrl_View, Me.miUnrl_Save})
        '
        'miUnrl_View
        '
        Me.miUnrl_View.Index = 0
        Me.miUnrl_View.Text = "View"
        '
        'miUnrl_Save
        '
        Me.miUnrl_Save.Index = 1
        Me.miUnrl_Save.Text = "Save"
        '
        'ToolBarButton91
        '
        Me.ToolBarButton91.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Unrol_Run
        '
        Me.tbb_SS_Unrol_Run.DropDownMenu = Me.ContextMenu_Unrol
        Me.tbb_SS_Unrol_Run.ImageIndex = 12
        Me.tbb_SS_Unrol_Run.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Unrol_Run.Text = "Run"
        Me.tbb_SS_Unrol_Run.ToolTipText = "Run Calculation and Drawing"
        '
        'ContextMenu_Unrol
        '
        Me.ContextMenu_Unrol.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Unrol_Clear})
        '
        'mi_Unrol_Clear
        '
        Me.mi_Unrol_Clear.Index = 0
        Me.mi_Unrol_Clear.Text = "Clear"
        '
        'ToolBarButton101
        '
        Me.ToolBarButton101.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Unrol_Help
        '
        Me.tbb_SS_Unrol_Help.ImageIndex = 13
        Me.tbb_SS_Unrol_Help.Text = "Help"
        Me.tbb_SS_Unrol_Help.ToolTipText = "Help"
        '
        'ToolBarButton103
        '
        Me.ToolBarButton103.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Unrol_Exit
        '
        Me.tbb_SS_Unrol_Exit.ImageIndex = 14
        Me.tbb_SS_Unrol_Exit.Text = "Exit"
        Me.tbb_SS_Unrol_Exit.ToolTipText = "Exit"
        '
        'TabPage_Resl
        '
        Me.TabPage_Resl.Controls.Add(Me.Panel_Res)
        Me.TabPage_Resl.Controls.Add(Me.tb_SS_Resl)
        Me.TabPage_Resl.ImageIndex = 18
        Me.TabPage_Resl.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Resl.Name = "TabPage_Resl"
        Me.TabPage_Resl.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Resl.TabIndex = 3
        Me.TabPage_Resl.Text = "Tables"
        Me.TabPage_Resl.Visible = False
        '
        'Panel_Res
        '
        Me.Panel_Res.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.Panel_Res.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Res.Controls.Add(Me.Panel_SS_Tabl)
        Me.Panel_Res.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Res.Location = New System.Drawing.Point(101, 0)
        Me.Panel_Res.Name = "Panel_Res"
        Me.Panel_Res.Size = New System.Drawing.Size(808, 628)
        Me.Panel_Res.TabIndex = 14
        '
        'Panel_SS_Tabl
        '
        Me.Panel_SS_Tabl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_SS_Tabl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_SS_Tabl.Controls.Add(Me.RichTextBox_SR_Results)
        Me.Panel_SS_Tabl.Controls.Add(Me.RichTextBox1)
        Me.Panel_SS_Tabl.Location = New System.Drawing.Point(10, 10)
        Me.Panel_SS_Tabl.Name = "Panel_SS_Tabl"
        Me.Panel_SS_Tabl.Size = New System.Drawing.Size(786, 604)
        Me.Panel_SS_Tabl.TabIndex = 15
        '
        'RichTextBox_SR_Results
        '
        Me.RichTextBox_SR_Results.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.RichTextBox_SR_Results.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_SR_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_SR_Results.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox_SR_Results.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_SR_Results.Name = "RichTextBox_SR_Results"
        Me.RichTextBox_SR_Results.ReadOnly = True
        Me.RichTextBox_SR_Results.Size = New System.Drawing.Size(784, 602)
        Me.RichTextBox_SR_Results.TabIndex = 15
        Me.RichTextBox_SR_Results.Text = ""
        Me.RichTextBox_SR_Results.WordWrap = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(240, 160)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(820, 604)
        Me.RichTextBox1.TabIndex = 15
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'tb_SS_Resl
        '
        Me.tb_SS_Resl.AutoSize = False
        Me.tb_SS_Resl.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton31, Me.ToolBarButton33, Me.tbb_SS_Tab_Read, Me.ToolBarButton54, Me.tbb_SS_Tab_HTML, Me.ToolBarButton37, Me.tbb_SS_Tab_Help, Me.ToolBarButton39, Me.tbb_SS_Tab_Exit})
        Me.tb_SS_Resl.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Resl.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Resl.DropDownArrows = True
        Me.tb_SS_Resl.ImageList = Me.ImageList_24
        Me.tb_SS_Resl.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Resl.Name = "tb_SS_Resl"
        Me.tb_SS_Resl.ShowToolTips = True
        Me.tb_SS_Resl.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Resl.TabIndex = 12
        Me.tb_SS_Resl.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton31
        '
        Me.ToolBarButton31.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Tab_Read
        '
        Me.tbb_SS_Tab_Read.DropDownMenu = Me.ContextMenu_SS_Tab
        Me.tbb_SS_Tab_Read.ImageIndex = 4
        Me.tbb_SS_Tab_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Tab_Read.Text = "Read"
        Me.tbb_SS_Tab_Read.ToolTipText = "Read the Results"
        '
        'ContextMenu_SS_Tab
        '
        Me.ContextMenu_SS_Tab.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_SS_Tab_Clear})
        '
        'mi_SS_Tab_Clear
        '
        Me.mi_SS_Tab_Clear.Index = 0
        Me.mi_SS_Tab_Clear.Text = "Clear"
        '
        'ToolBarButton54
        '
        Me.ToolBarButton54.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Tab_HTML
        '
        Me.tbb_SS_Tab_HTML.ImageIndex = 32
        Me.tbb_SS_Tab_HTML.Text = "HTML"
        Me.tbb_SS_Tab_HTML.ToolTipText = "HTML"
        '
        'ToolBarButton37
        '
        Me.ToolBarButton37.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Tab_Help
        '
        Me.tbb_SS_Tab_Help.ImageIndex = 13
        Me.tbb_SS_Tab_Help.Text = "Help"
        Me.tbb_SS_Tab_Help.ToolTipText = "Help"
        '
        'ToolBarButton39
        '
        Me.ToolBarButton39.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_SS_Tab_Exit
        '
        Me.tbb_SS_Tab_Exit.ImageIndex = 14
        Me.tbb_SS_Tab_Exit.Text = "Exit"
        Me.tbb_SS_Tab_Exit.ToolTipText = "Exit"
        '
        'TabPage_Nonlin
        '
        Me.TabPage_Nonlin.Controls.Add(Me.TabControl_Nonlin)
        Me.TabPage_Nonlin.ImageIndex = 1
        Me.TabPage_Nonlin.Location = New System.Drawing.Point(31, 4)
        Me.TabPage_Nonlin.Name = "TabPage_Nonlin"
        Me.TabPage_Nonlin.Size = New System.Drawing.Size(917, 663)
        Me.TabPage_Nonlin.TabIndex = 2
        Me.TabPage_Nonlin.Text = "Nonlinear Equations System"
        '
        'TabControl_Nonlin
        '
        Me.TabControl_Nonlin.Controls.Add(Me.TabPage_NES_Main)
        Me.TabControl_Nonlin.Controls.Add(Me.TabPage_InitAppr)
        Me.TabControl_Nonlin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Nonlin.ImageList = Me.ImageList_24
        Me.TabControl_Nonlin.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Nonlin.Name = "TabControl_Nonlin"
        Me.TabControl_Nonlin.SelectedIndex = 0
        Me.TabControl_Nonlin.Size = New System.Drawing.Size(917, 663)
        Me.TabControl_Nonlin.TabIndex = 9
        '
        'TabPage_NES_Main
        '
        Me.TabPage_NES_Main.Controls.Add(Me.Panel5)
        Me.TabPage_NES_Main.Controls.Add(Me.tb_NES_Main)
        Me.TabPage_NES_Main.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_NES_Main.Name = "TabPage_NES_Main"
        Me.TabPage_NES_Main.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_NES_Main.TabIndex = 0
        Me.TabPage_NES_Main.Text = "Main"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(255, Byte))
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(101, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(808, 628)
        Me.Panel5.TabIndex = 11
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(242, 191)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(323, 243)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'tb_NES_Main
        '
        Me.tb_NES_Main.AutoSize = False
        Me.tb_NES_Main.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton40, Me.ToolBarButton49, Me.tbb_NES_Main_Help, Me.ToolBarButton51, Me.tbb_NES_Main_Exit})
        Me.tb_NES_Main.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_NES_Main.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_NES_Main.DropDownArrows = True
        Me.tb_NES_Main.ImageList = Me.ImageList_24
        Me.tb_NES_Main.Location = New System.Drawing.Point(0, 0)
        Me.tb_NES_Main.Name = "tb_NES_Main"
        Me.tb_NES_Main.ShowToolTips = True
        Me.tb_NES_Main.Size = New System.Drawing.Size(101, 628)
        Me.tb_NES_Main.TabIndex = 10
        Me.tb_NES_Main.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton40
        '
        Me.ToolBarButton40.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton49
        '
        Me.ToolBarButton49.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_Main_Help
        '
        Me.tbb_NES_Main_Help.ImageIndex = 13
        Me.tbb_NES_Main_Help.Text = "Help"
        Me.tbb_NES_Main_Help.ToolTipText = "Help"
        '
        'ToolBarButton51
        '
        Me.ToolBarButton51.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_Main_Exit
        '
        Me.tbb_NES_Main_Exit.ImageIndex = 14
        Me.tbb_NES_Main_Exit.Text = "Exit"
        Me.tbb_NES_Main_Exit.ToolTipText = "Exit"
        '
        'TabPage_InitAppr
        '
        Me.TabPage_InitAppr.Controls.Add(Me.Panel_InitAppr)
        Me.TabPage_InitAppr.Controls.Add(Me.tb_NES_InAp)
        Me.TabPage_InitAppr.ImageIndex = 25
        Me.TabPage_InitAppr.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_InitAppr.Name = "TabPage_InitAppr"
        Me.TabPage_InitAppr.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_InitAppr.TabIndex = 2
        Me.TabPage_InitAppr.Text = "Initial Approximation"
        '
        'Panel_InitAppr
        '
        Me.Panel_InitAppr.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.Panel_InitAppr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_InitAppr.Controls.Add(Me.Panel10_Parm)
        Me.Panel_InitAppr.Controls.Add(Me.Label25)
        Me.Panel_InitAppr.Controls.Add(Me.Label18)
        Me.Panel_InitAppr.Controls.Add(Me.Label16)
        Me.Panel_InitAppr.Controls.Add(Me.Label5)
        Me.Panel_InitAppr.Controls.Add(Me.Label21)
        Me.Panel_InitAppr.Controls.Add(Me.Label22)
        Me.Panel_InitAppr.Controls.Add(Me.Label23)
        Me.Panel_InitAppr.Controls.Add(Me.Label24)
        Me.Panel_InitAppr.Controls.Add(Me.Panel9_Comp)
        Me.Panel_InitAppr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_InitAppr.Location = New System.Drawing.Point(101, 0)
        Me.Panel_InitAppr.Name = "Panel_InitAppr"
        Me.Panel_InitAppr.Size = New System.Drawing.Size(808, 628)
        Me.Panel_InitAppr.TabIndex = 17
        '
        'Panel10_Parm
        '
        Me.Panel10_Parm.AutoScroll = True
        Me.Panel10_Parm.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10_Parm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10_Parm.Location = New System.Drawing.Point(10, 351)
        Me.Panel10_Parm.Name = "Panel10_Parm"
        Me.Panel10_Parm.Size = New System.Drawing.Size(786, 265)
        Me.Panel10_Parm.TabIndex = 26
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DarkGray
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(254, 335)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(542, 17)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = " Special Names"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DarkGray
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(98, 335)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(157, 17)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = " Values"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DarkGray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(10, 335)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 17)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = " Array "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 319)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(786, 17)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = " Parameters of Model"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkGray
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(254, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(542, 17)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = " Special Names"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.DarkGray
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(98, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(157, 17)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = " Values"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DarkGray
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(10, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 17)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = " Array "
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DarkGray
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(786, 17)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = " Components of Initial Aproximation"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9_Comp
        '
        Me.Panel9_Comp.AutoScroll = True
        Me.Panel9_Comp.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9_Comp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9_Comp.Location = New System.Drawing.Point(10, 42)
        Me.Panel9_Comp.Name = "Panel9_Comp"
        Me.Panel9_Comp.Size = New System.Drawing.Size(786, 265)
        Me.Panel9_Comp.TabIndex = 17
        '
        'tb_NES_InAp
        '
        Me.tb_NES_InAp.AutoSize = False
        Me.tb_NES_InAp.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton100, Me.ToolBarButton110, Me.tbb_NES_InAp_Read, Me.ToolBarButton112, Me.tbb_NES_InAp_Save, Me.ToolBarButton114, Me.tbb_NES_InAp_Help, Me.ToolBarButton118, Me.tbb_NES_InAp_Exit})
        Me.tb_NES_InAp.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_NES_InAp.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_NES_InAp.DropDownArrows = True
        Me.tb_NES_InAp.ImageList = Me.ImageList_24
        Me.tb_NES_InAp.Location = New System.Drawing.Point(0, 0)
        Me.tb_NES_InAp.Name = "tb_NES_InAp"
        Me.tb_NES_InAp.ShowToolTips = True
        Me.tb_NES_InAp.Size = New System.Drawing.Size(101, 628)
        Me.tb_NES_InAp.TabIndex = 16
        Me.tb_NES_InAp.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton100
        '
        Me.ToolBarButton100.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton110
        '
        Me.ToolBarButton110.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_InAp_Read
        '
        Me.tbb_NES_InAp_Read.DropDownMenu = Me.ContextMenu_NES_Read
        Me.tbb_NES_InAp_Read.ImageIndex = 4
        Me.tbb_NES_InAp_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_NES_InAp_Read.Text = "Read"
        Me.tbb_NES_InAp_Read.ToolTipText = "Read Components"
        '
        'ContextMenu_NES_Read
        '
        Me.ContextMenu_NES_Read.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_NES_Temp})
        '
        'mi_NES_Temp
        '
        Me.mi_NES_Temp.Index = 0
        Me.mi_NES_Temp.Text = "Template"
        '
        'ToolBarButton112
        '
        Me.ToolBarButton112.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_InAp_Save
        '
        Me.tbb_NES_InAp_Save.ImageIndex = 5
        Me.tbb_NES_InAp_Save.Text = "Save"
        Me.tbb_NES_InAp_Save.ToolTipText = "Save"
        '
        'ToolBarButton114
        '
        Me.ToolBarButton114.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_InAp_Help
        '
        Me.tbb_NES_InAp_Help.ImageIndex = 13
        Me.tbb_NES_InAp_Help.Text = "Help"
        Me.tbb_NES_InAp_Help.ToolTipText = "Help"
        '
        'ToolBarButton118
        '
        Me.ToolBarButton118.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_NES_InAp_Exit
        '
        Me.tbb_NES_InAp_Exit.ImageIndex = 14
        Me.tbb_NES_InAp_Exit.Text = "Exit"
        Me.tbb_NES_InAp_Exit.ToolTipText = "Exit"
        '
        'ImageList_Zad_Ko
        '
        Me.ImageList_Zad_Ko.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList_Zad_Ko.ImageStream = CType(resources.GetObject("ImageList_Zad_Ko.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Zad_Ko.TransparentColor = System.Drawing.Color.Transparent
        '
        'Image_Krut
        '
        Me.Image_Krut.ImageSize = New System.Drawing.Size(24, 24)
        Me.Image_Krut.ImageStream = CType(resources.GetObject("Image_Krut.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Image_Krut.TransparentColor = System.Drawing.Color.Transparent
        '
        'TextBox8
        '
        Me.TextBox8.AutoSize = False
        Me.TextBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox8.Location = New System.Drawing.Point(676, 11)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(162, 17)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.Text = " Value"
        '
        'TextBox9
        '
        Me.TextBox9.AutoSize = False
        Me.TextBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox9.Location = New System.Drawing.Point(34, 11)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(641, 17)
        Me.TextBox9.TabIndex = 13
        Me.TextBox9.Text = " Description"
        '
        'TextBox10
        '
        Me.TextBox10.AutoSize = False
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox10.Location = New System.Drawing.Point(10, 11)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(23, 17)
        Me.TextBox10.TabIndex = 12
        Me.TextBox10.Text = " #"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton94
        '
        Me.ToolBarButton94.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton45
        '
        Me.ToolBarButton45.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton73
        '
        Me.ToolBarButton73.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton74
        '
        Me.ToolBarButton74.ImageIndex = 5
        Me.ToolBarButton74.Text = "Run"
        Me.ToolBarButton74.ToolTipText = "Calculations and Draw"
        '
        'ToolBarButton75
        '
        Me.ToolBarButton75.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton76
        '
        Me.ToolBarButton76.ImageIndex = 6
        Me.ToolBarButton76.Text = "Continue"
        Me.ToolBarButton76.ToolTipText = "Continue the Solution"
        '
        'ToolBarButton77
        '
        Me.ToolBarButton77.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton78
        '
        Me.ToolBarButton78.ImageIndex = 16
        Me.ToolBarButton78.Text = "Clear"
        Me.ToolBarButton78.ToolTipText = "Clear"
        '
        'ToolBarButton79
        '
        Me.ToolBarButton79.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton80
        '
        Me.ToolBarButton80.ImageIndex = 2
        Me.ToolBarButton80.Text = "Help"
        Me.ToolBarButton80.ToolTipText = "Help"
        '
        'ToolBarButton81
        '
        Me.ToolBarButton81.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton82
        '
        Me.ToolBarButton82.ImageIndex = 3
        Me.ToolBarButton82.Text = "Exit"
        Me.ToolBarButton82.ToolTipText = "Exit"
        '
        'ToolBarButtonV
        '
        Me.ToolBarButtonV.ImageIndex = 0
        '
        'ToolBarButtonR
        '
        Me.ToolBarButtonR.ImageIndex = 2
        '
        'ToolBarButtonL
        '
        Me.ToolBarButtonL.ImageIndex = 3
        '
        'ToolBarButtonN
        '
        Me.ToolBarButtonN.ImageIndex = 1
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton281
        '
        Me.ToolBarButton281.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton282
        '
        Me.ToolBarButton282.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton283
        '
        Me.ToolBarButton283.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton58
        '
        Me.ToolBarButton58.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TextBox33
        '
        Me.TextBox33.AutoSize = False
        Me.TextBox33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox33.Location = New System.Drawing.Point(676, 11)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(162, 17)
        Me.TextBox33.TabIndex = 77
        Me.TextBox33.Text = " Value"
        '
        'TextBox34
        '
        Me.TextBox34.AutoSize = False
        Me.TextBox34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox34.Location = New System.Drawing.Point(34, 11)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(641, 17)
        Me.TextBox34.TabIndex = 76
        Me.TextBox34.Text = " Description"
        '
        'TextBox35
        '
        Me.TextBox35.AutoSize = False
        Me.TextBox35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox35.Location = New System.Drawing.Point(10, 11)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(23, 17)
        Me.TextBox35.TabIndex = 75
        Me.TextBox35.Text = " #"
        '
        'ToolBarButton36
        '
        Me.ToolBarButton36.Text = "Stat"
        '
        'Form_Koshi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 693)
        Me.Controls.Add(Me.TabControl_Working)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Koshi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Working with Ready Model (Demo)"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Working.ResumeLayout(False)
        Me.TabPage_Initial.ResumeLayout(False)
        Me.TabControl_ZadKosh.ResumeLayout(False)
        Me.TabPage_IVP_Main.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage_IVP_Comp.ResumeLayout(False)
        Me.Panel1_Comp.ResumeLayout(False)
        Me.TabPage_IVP_Parm.ResumeLayout(False)
        Me.Panel1_Parm.ResumeLayout(False)
        Me.TabPage_IVP_Meth.ResumeLayout(False)
        Me.Panel1_Meth.ResumeLayout(False)
        Me.TabPage_IVP_Graph.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel_Phys.ResumeLayout(False)
        Me.GroupBox_PHP.ResumeLayout(False)
        Me.gbNet.ResumeLayout(False)
        Me.GroupBox_Angles.ResumeLayout(False)
        Me.GroupBox_Color_Ph.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.gb_Poin_HP.ResumeLayout(False)
        Me.TabPage_IVP_Unroll.ResumeLayout(False)
        Me.TabPage_IVP_Resl.ResumeLayout(False)
        Me.Panel_Resl_I.ResumeLayout(False)
        Me.Panel_IVP_Tabl.ResumeLayout(False)
        Me.TabPage_Station.ResumeLayout(False)
        Me.TabControl_StaResh.ResumeLayout(False)
        Me.TabPage_Main.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage_Meth1.ResumeLayout(False)
        Me.Panel1_Met1.ResumeLayout(False)
        Me.TabPage_Meth2.ResumeLayout(False)
        Me.Panel1_Method2.ResumeLayout(False)
        Me.TabPage_Graph.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel_Compon.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage_Stab.ResumeLayout(False)
        Me.gb_Stab.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage_Diag.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TabPage_Resl.ResumeLayout(False)
        Me.Panel_Res.ResumeLayout(False)
        Me.Panel_SS_Tabl.ResumeLayout(False)
        Me.TabPage_Nonlin.ResumeLayout(False)
        Me.TabControl_Nonlin.ResumeLayout(False)
        Me.TabPage_NES_Main.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TabPage_InitAppr.ResumeLayout(False)
        Me.Panel_InitAppr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
