Option Strict Off
Option Explicit On 
Imports System
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.DateAndTime
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ImageList_Int_Stat = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.TabControl_Int_Stat = New System.Windows.Forms.TabControl
        Me.TabPage_Int = New System.Windows.Forms.TabPage
        Me.TabControl_Int = New System.Windows.Forms.TabControl
        Me.TabPage_Comp_Param = New System.Windows.Forms.TabPage
        Me.pnl_ModPar = New System.Windows.Forms.Panel
        Me.lblModPar = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnl_IniDat = New System.Windows.Forms.Panel
        Me.lblIniDat = New System.Windows.Forms.Label
        Me.tlb_Com_Par = New System.Windows.Forms.ToolBar
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Compon = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Comp_I = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Comp_I_Def = New System.Windows.Forms.MenuItem
        Me.MenuItem_Comp_I_Save = New System.Windows.Forms.MenuItem
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Param = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Par_I = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Par_I_Def = New System.Windows.Forms.MenuItem
        Me.MenuItem_Par_I_Sav = New System.Windows.Forms.MenuItem
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit = New System.Windows.Forms.ToolBarButton
        Me.ImageList_In_ST_32 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage_Meth = New System.Windows.Forms.TabPage
        Me.pnl_MetPar = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.txb_Nums = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txt_eps = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_dTe = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt_dFi = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt_Te = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt_Fi = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txb_I_Ypos = New System.Windows.Forms.TextBox
        Me.lblMP5 = New System.Windows.Forms.Label
        Me.txtMP3 = New System.Windows.Forms.TextBox
        Me.txtMP9 = New System.Windows.Forms.TextBox
        Me.txtMP8 = New System.Windows.Forms.TextBox
        Me.txtMP7 = New System.Windows.Forms.TextBox
        Me.txtMP1 = New System.Windows.Forms.TextBox
        Me.txb_HMIN = New System.Windows.Forms.TextBox
        Me.lblMP14 = New System.Windows.Forms.Label
        Me.txb_HMAX = New System.Windows.Forms.TextBox
        Me.lblMP13 = New System.Windows.Forms.Label
        Me.txb_H0 = New System.Windows.Forms.TextBox
        Me.lblMP12 = New System.Windows.Forms.Label
        Me.txb_RTOL = New System.Windows.Forms.TextBox
        Me.lblMP10 = New System.Windows.Forms.Label
        Me.txb_MXHNIL = New System.Windows.Forms.TextBox
        Me.txtMP6 = New System.Windows.Forms.TextBox
        Me.lblMP9 = New System.Windows.Forms.Label
        Me.txtMP5 = New System.Windows.Forms.TextBox
        Me.txb_MXSTEP = New System.Windows.Forms.TextBox
        Me.lblMP8 = New System.Windows.Forms.Label
        Me.txb_MAXORD = New System.Windows.Forms.TextBox
        Me.txtMP4 = New System.Windows.Forms.TextBox
        Me.lblMP7 = New System.Windows.Forms.Label
        Me.txtMP2 = New System.Windows.Forms.TextBox
        Me.txb_IOPT = New System.Windows.Forms.TextBox
        Me.lblMP6 = New System.Windows.Forms.Label
        Me.txb_MF = New System.Windows.Forms.TextBox
        Me.lblMP4 = New System.Windows.Forms.Label
        Me.txb_H = New System.Windows.Forms.TextBox
        Me.lblMP3 = New System.Windows.Forms.Label
        Me.txb_Xmax = New System.Windows.Forms.TextBox
        Me.txb_Xmin = New System.Windows.Forms.TextBox
        Me.txb_ATOL = New System.Windows.Forms.TextBox
        Me.txb_Tmax = New System.Windows.Forms.TextBox
        Me.txb_Tmin = New System.Windows.Forms.TextBox
        Me.lblMP2 = New System.Windows.Forms.Label
        Me.lblMP11 = New System.Windows.Forms.Label
        Me.lblMP1 = New System.Windows.Forms.Label
        Me.lblMetPar = New System.Windows.Forms.Label
        Me.tlb_Meth_I = New System.Windows.Forms.ToolBar
        Me.ToolBarButton35 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton36 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Method_M = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Meth_I = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Meth_Def_Int = New System.Windows.Forms.MenuItem
        Me.MenuItem_Meth_Sav_Int = New System.Windows.Forms.MenuItem
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_M = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton45 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_M = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Graph = New System.Windows.Forms.TabPage
        Me.Panel_Phase_S = New System.Windows.Forms.Panel
        Me.txtKgS = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lbl_PhasS = New System.Windows.Forms.Label
        Me.txtJgS = New System.Windows.Forms.TextBox
        Me.txtIgS = New System.Windows.Forms.TextBox
        Me.lblPhaseS = New System.Windows.Forms.Label
        Me.ToolBar_3D = New System.Windows.Forms.ToolBar
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_V = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton38 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButto_N = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_L = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_P = New System.Windows.Forms.ToolBarButton
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.Panel_Phase_P = New System.Windows.Forms.Panel
        Me.lbl_j = New System.Windows.Forms.Label
        Me.lbl_i = New System.Windows.Forms.Label
        Me.lbl_Phas = New System.Windows.Forms.Label
        Me.txtJg = New System.Windows.Forms.TextBox
        Me.txtIg = New System.Windows.Forms.TextBox
        Me.lblPhase = New System.Windows.Forms.Label
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.Panel_Phys = New System.Windows.Forms.Panel
        Me.lblPhysical = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.PictureBox_Graph = New System.Windows.Forms.PictureBox
        Me.ListBox_Plots = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolBar_Integr = New System.Windows.Forms.ToolBar
        Me.ToolBarButton_SI1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_SI2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Components = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Run = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Run_I = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_I = New System.Windows.Forms.MenuItem
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Continue = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_I = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_I = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Resl = New System.Windows.Forms.TabPage
        Me.Panel_Resl_I = New System.Windows.Forms.Panel
        Me.RichTextBox_Results = New System.Windows.Forms.RichTextBox
        Me.ToolBar_Results = New System.Windows.Forms.ToolBar
        Me.ToolBarButton_SR1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_SR2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Table = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Int_Tab = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Int_Tab = New System.Windows.Forms.MenuItem
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_R = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exir_R = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Stat = New System.Windows.Forms.TabPage
        Me.TabControl_Stat = New System.Windows.Forms.TabControl
        Me.TabPage_Meth_S = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.txb_Nums_S = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txb_XMAX_S = New System.Windows.Forms.TextBox
        Me.txb_XMIN_S = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txb_VU2s = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.txb_NU2s = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.txb_U21N = New System.Windows.Forms.TextBox
        Me.txb_VU1s = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.txb_NU1s = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.txb_U11N = New System.Windows.Forms.TextBox
        Me.txb_VYYs = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.txb_NYYs = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.txb_VHs = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.txb_NHs = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.txb_YY1N1 = New System.Windows.Forms.TextBox
        Me.txb_H1N = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.txb_Nstep = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txb_Nturn = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txb_Nbif = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txb_NDEX = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txb_EMAX = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.txb_IPARAM = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txb_STAB = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txb_EMIN = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txb_EXACT = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txb_IPREDICT = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txb_LIMIT0 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txb_LIMIT = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txb_H00 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txb_QSOLV = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txb_HSTEP = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txb_QMAX = New System.Windows.Forms.TextBox
        Me.txb_QMIN = New System.Windows.Forms.TextBox
        Me.txb_ACCEL = New System.Windows.Forms.TextBox
        Me.txb_NALPHA = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ToolBar_Data_Rsh = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Method_S = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Meth_S = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Meth_Def_Sta = New System.Windows.Forms.MenuItem
        Me.MenuItem_Meth_Sav_Sta = New System.Windows.Forms.MenuItem
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_Rsh = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_rsh = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Graph_S = New System.Windows.Forms.TabPage
        Me.Panel_Compon = New System.Windows.Forms.Panel
        Me.Label_Compon = New System.Windows.Forms.Label
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.PictureBox_Research = New System.Windows.Forms.PictureBox
        Me.ToolBar_Research = New System.Windows.Forms.ToolBar
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Calc = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Comp_Rs = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Draw_Rs = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Run_S = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_S = New System.Windows.Forms.MenuItem
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_Rs = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_Rs = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Resl_S = New System.Windows.Forms.TabPage
        Me.Panel_Resl_R = New System.Windows.Forms.Panel
        Me.RichTextBox_Resl_R = New System.Windows.Forms.RichTextBox
        Me.ToolBar_Resl_R = New System.Windows.Forms.ToolBar
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Tab_S = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Stat_Tab = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Stat_Tab = New System.Windows.Forms.MenuItem
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_S = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_S = New System.Windows.Forms.ToolBarButton
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Int_Stat.SuspendLayout()
        Me.TabPage_Int.SuspendLayout()
        Me.TabControl_Int.SuspendLayout()
        Me.TabPage_Comp_Param.SuspendLayout()
        Me.pnl_ModPar.SuspendLayout()
        Me.pnl_IniDat.SuspendLayout()
        Me.TabPage_Meth.SuspendLayout()
        Me.pnl_MetPar.SuspendLayout()
        Me.TabPage_Graph.SuspendLayout()
        Me.Panel_Phase_S.SuspendLayout()
        Me.Panel_Phase_P.SuspendLayout()
        Me.Panel_Phys.SuspendLayout()
        Me.TabPage_Resl.SuspendLayout()
        Me.Panel_Resl_I.SuspendLayout()
        Me.TabPage_Stat.SuspendLayout()
        Me.TabControl_Stat.SuspendLayout()
        Me.TabPage_Meth_S.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage_Graph_S.SuspendLayout()
        Me.Panel_Compon.SuspendLayout()
        Me.TabPage_Resl_S.SuspendLayout()
        Me.Panel_Resl_R.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList_Int_Stat
        '
        Me.ImageList_Int_Stat.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Int_Stat.ImageStream = CType(resources.GetObject("ImageList_Int_Stat.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Int_Stat.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.StatusBar1.Location = New System.Drawing.Point(0, 671)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel1.Width = 150
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 150
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Width = 334
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel4.Width = 150
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel5.Width = 150
        '
        'TabControl_Int_Stat
        '
        Me.TabControl_Int_Stat.Controls.Add(Me.TabPage_Int)
        Me.TabControl_Int_Stat.Controls.Add(Me.TabPage_Stat)
        Me.TabControl_Int_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Int_Stat.ImageList = Me.ImageList_Int_Stat
        Me.TabControl_Int_Stat.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Int_Stat.Name = "TabControl_Int_Stat"
        Me.TabControl_Int_Stat.SelectedIndex = 0
        Me.TabControl_Int_Stat.Size = New System.Drawing.Size(952, 671)
        Me.TabControl_Int_Stat.TabIndex = 4
        '
        'TabPage_Int
        '
        Me.TabPage_Int.Controls.Add(Me.TabControl_Int)
        Me.TabPage_Int.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Int.Name = "TabPage_Int"
        Me.TabPage_Int.Size = New System.Drawing.Size(944, 644)
        Me.TabPage_Int.TabIndex = 0
        Me.TabPage_Int.Text = "Integration"
        '
        'TabControl_Int
        '
        Me.TabControl_Int.Controls.Add(Me.TabPage_Comp_Param)
        Me.TabControl_Int.Controls.Add(Me.TabPage_Meth)
        Me.TabControl_Int.Controls.Add(Me.TabPage_Graph)
        Me.TabControl_Int.Controls.Add(Me.TabPage_Resl)
        Me.TabControl_Int.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Int.ImageList = Me.ImageList_Int_Stat
        Me.TabControl_Int.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Int.Name = "TabControl_Int"
        Me.TabControl_Int.SelectedIndex = 0
        Me.TabControl_Int.Size = New System.Drawing.Size(944, 644)
        Me.TabControl_Int.TabIndex = 6
        '
        'TabPage_Comp_Param
        '
        Me.TabPage_Comp_Param.Controls.Add(Me.pnl_ModPar)
        Me.TabPage_Comp_Param.Controls.Add(Me.Splitter1)
        Me.TabPage_Comp_Param.Controls.Add(Me.pnl_IniDat)
        Me.TabPage_Comp_Param.Controls.Add(Me.tlb_Com_Par)
        Me.TabPage_Comp_Param.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Comp_Param.Name = "TabPage_Comp_Param"
        Me.TabPage_Comp_Param.Size = New System.Drawing.Size(936, 617)
        Me.TabPage_Comp_Param.TabIndex = 0
        Me.TabPage_Comp_Param.Text = "Components & Parameters"
        '
        'pnl_ModPar
        '
        Me.pnl_ModPar.AutoScroll = True
        Me.pnl_ModPar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl_ModPar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_ModPar.Controls.Add(Me.lblModPar)
        Me.pnl_ModPar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_ModPar.Location = New System.Drawing.Point(438, 0)
        Me.pnl_ModPar.Name = "pnl_ModPar"
        Me.pnl_ModPar.Size = New System.Drawing.Size(498, 617)
        Me.pnl_ModPar.TabIndex = 12
        '
        'lblModPar
        '
        Me.lblModPar.BackColor = System.Drawing.Color.Gainsboro
        Me.lblModPar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblModPar.Location = New System.Drawing.Point(20, 10)
        Me.lblModPar.Name = "lblModPar"
        Me.lblModPar.Size = New System.Drawing.Size(165, 20)
        Me.lblModPar.TabIndex = 4
        Me.lblModPar.Text = "Model Parameters  "
        Me.lblModPar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(435, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 617)
        Me.Splitter1.TabIndex = 11
        Me.Splitter1.TabStop = False
        '
        'pnl_IniDat
        '
        Me.pnl_IniDat.AutoScroll = True
        Me.pnl_IniDat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnl_IniDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_IniDat.Controls.Add(Me.lblIniDat)
        Me.pnl_IniDat.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl_IniDat.Location = New System.Drawing.Point(65, 0)
        Me.pnl_IniDat.Name = "pnl_IniDat"
        Me.pnl_IniDat.Size = New System.Drawing.Size(370, 617)
        Me.pnl_IniDat.TabIndex = 10
        '
        'lblIniDat
        '
        Me.lblIniDat.BackColor = System.Drawing.Color.Gainsboro
        Me.lblIniDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIniDat.Location = New System.Drawing.Point(20, 10)
        Me.lblIniDat.Name = "lblIniDat"
        Me.lblIniDat.Size = New System.Drawing.Size(165, 20)
        Me.lblIniDat.TabIndex = 4
        Me.lblIniDat.Text = "Initial Data"
        Me.lblIniDat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlb_Com_Par
        '
        Me.tlb_Com_Par.AutoSize = False
        Me.tlb_Com_Par.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton14, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton_Compon, Me.ToolBarButton19, Me.ToolBarButton_Param, Me.ToolBarButton18, Me.ToolBarButton_Help, Me.ToolBarButton23, Me.ToolBarButton_Exit})
        Me.tlb_Com_Par.ButtonSize = New System.Drawing.Size(50, 52)
        Me.tlb_Com_Par.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlb_Com_Par.DropDownArrows = True
        Me.tlb_Com_Par.ImageList = Me.ImageList_In_ST_32
        Me.tlb_Com_Par.Location = New System.Drawing.Point(0, 0)
        Me.tlb_Com_Par.Name = "tlb_Com_Par"
        Me.tlb_Com_Par.ShowToolTips = True
        Me.tlb_Com_Par.Size = New System.Drawing.Size(65, 617)
        Me.tlb_Com_Par.TabIndex = 7
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Compon
        '
        Me.ToolBarButton_Compon.DropDownMenu = Me.ContextMenu_Comp_I
        Me.ToolBarButton_Compon.ImageIndex = 0
        Me.ToolBarButton_Compon.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Compon.Text = "Compon"
        Me.ToolBarButton_Compon.ToolTipText = "Initial Data  a Component"
        '
        'ContextMenu_Comp_I
        '
        Me.ContextMenu_Comp_I.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Comp_I_Def, Me.MenuItem_Comp_I_Save})
        '
        'MenuItem_Comp_I_Def
        '
        Me.MenuItem_Comp_I_Def.Index = 0
        Me.MenuItem_Comp_I_Def.Text = "Default"
        '
        'MenuItem_Comp_I_Save
        '
        Me.MenuItem_Comp_I_Save.Index = 1
        Me.MenuItem_Comp_I_Save.Text = "Save"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Param
        '
        Me.ToolBarButton_Param.DropDownMenu = Me.ContextMenu_Par_I
        Me.ToolBarButton_Param.ImageIndex = 1
        Me.ToolBarButton_Param.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Param.Text = "Paramet"
        Me.ToolBarButton_Param.ToolTipText = "Parameters"
        '
        'ContextMenu_Par_I
        '
        Me.ContextMenu_Par_I.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Par_I_Def, Me.MenuItem_Par_I_Sav})
        '
        'MenuItem_Par_I_Def
        '
        Me.MenuItem_Par_I_Def.Index = 0
        Me.MenuItem_Par_I_Def.Text = "Default"
        '
        'MenuItem_Par_I_Sav
        '
        Me.MenuItem_Par_I_Sav.Index = 1
        Me.MenuItem_Par_I_Sav.Text = "Save"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Help
        '
        Me.ToolBarButton_Help.ImageIndex = 2
        Me.ToolBarButton_Help.Text = "Help"
        Me.ToolBarButton_Help.ToolTipText = "Help"
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Exit
        '
        Me.ToolBarButton_Exit.ImageIndex = 3
        Me.ToolBarButton_Exit.Text = "Exit"
        Me.ToolBarButton_Exit.ToolTipText = "Exit"
        '
        'ImageList_In_ST_32
        '
        Me.ImageList_In_ST_32.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList_In_ST_32.ImageStream = CType(resources.GetObject("ImageList_In_ST_32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_In_ST_32.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabPage_Meth
        '
        Me.TabPage_Meth.Controls.Add(Me.pnl_MetPar)
        Me.TabPage_Meth.Controls.Add(Me.tlb_Meth_I)
        Me.TabPage_Meth.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Meth.Name = "TabPage_Meth"
        Me.TabPage_Meth.Size = New System.Drawing.Size(936, 617)
        Me.TabPage_Meth.TabIndex = 1
        Me.TabPage_Meth.Text = "Method"
        '
        'pnl_MetPar
        '
        Me.pnl_MetPar.AutoScroll = True
        Me.pnl_MetPar.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl_MetPar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_MetPar.Controls.Add(Me.Label31)
        Me.pnl_MetPar.Controls.Add(Me.txb_Nums)
        Me.pnl_MetPar.Controls.Add(Me.Label30)
        Me.pnl_MetPar.Controls.Add(Me.txt_eps)
        Me.pnl_MetPar.Controls.Add(Me.Label23)
        Me.pnl_MetPar.Controls.Add(Me.Label27)
        Me.pnl_MetPar.Controls.Add(Me.GroupBox2)
        Me.pnl_MetPar.Controls.Add(Me.txt_dTe)
        Me.pnl_MetPar.Controls.Add(Me.Label26)
        Me.pnl_MetPar.Controls.Add(Me.txt_dFi)
        Me.pnl_MetPar.Controls.Add(Me.Label25)
        Me.pnl_MetPar.Controls.Add(Me.txt_Te)
        Me.pnl_MetPar.Controls.Add(Me.Label24)
        Me.pnl_MetPar.Controls.Add(Me.txt_Fi)
        Me.pnl_MetPar.Controls.Add(Me.Label28)
        Me.pnl_MetPar.Controls.Add(Me.Label29)
        Me.pnl_MetPar.Controls.Add(Me.Label1)
        Me.pnl_MetPar.Controls.Add(Me.txb_I_Ypos)
        Me.pnl_MetPar.Controls.Add(Me.lblMP5)
        Me.pnl_MetPar.Controls.Add(Me.txtMP3)
        Me.pnl_MetPar.Controls.Add(Me.txtMP9)
        Me.pnl_MetPar.Controls.Add(Me.txtMP8)
        Me.pnl_MetPar.Controls.Add(Me.txtMP7)
        Me.pnl_MetPar.Controls.Add(Me.txtMP1)
        Me.pnl_MetPar.Controls.Add(Me.txb_HMIN)
        Me.pnl_MetPar.Controls.Add(Me.lblMP14)
        Me.pnl_MetPar.Controls.Add(Me.txb_HMAX)
        Me.pnl_MetPar.Controls.Add(Me.lblMP13)
        Me.pnl_MetPar.Controls.Add(Me.txb_H0)
        Me.pnl_MetPar.Controls.Add(Me.lblMP12)
        Me.pnl_MetPar.Controls.Add(Me.txb_RTOL)
        Me.pnl_MetPar.Controls.Add(Me.lblMP10)
        Me.pnl_MetPar.Controls.Add(Me.txb_MXHNIL)
        Me.pnl_MetPar.Controls.Add(Me.txtMP6)
        Me.pnl_MetPar.Controls.Add(Me.lblMP9)
        Me.pnl_MetPar.Controls.Add(Me.txtMP5)
        Me.pnl_MetPar.Controls.Add(Me.txb_MXSTEP)
        Me.pnl_MetPar.Controls.Add(Me.lblMP8)
        Me.pnl_MetPar.Controls.Add(Me.txb_MAXORD)
        Me.pnl_MetPar.Controls.Add(Me.txtMP4)
        Me.pnl_MetPar.Controls.Add(Me.lblMP7)
        Me.pnl_MetPar.Controls.Add(Me.txtMP2)
        Me.pnl_MetPar.Controls.Add(Me.txb_IOPT)
        Me.pnl_MetPar.Controls.Add(Me.lblMP6)
        Me.pnl_MetPar.Controls.Add(Me.txb_MF)
        Me.pnl_MetPar.Controls.Add(Me.lblMP4)
        Me.pnl_MetPar.Controls.Add(Me.txb_H)
        Me.pnl_MetPar.Controls.Add(Me.lblMP3)
        Me.pnl_MetPar.Controls.Add(Me.txb_Xmax)
        Me.pnl_MetPar.Controls.Add(Me.txb_Xmin)
        Me.pnl_MetPar.Controls.Add(Me.txb_ATOL)
        Me.pnl_MetPar.Controls.Add(Me.txb_Tmax)
        Me.pnl_MetPar.Controls.Add(Me.txb_Tmin)
        Me.pnl_MetPar.Controls.Add(Me.lblMP2)
        Me.pnl_MetPar.Controls.Add(Me.lblMP11)
        Me.pnl_MetPar.Controls.Add(Me.lblMP1)
        Me.pnl_MetPar.Controls.Add(Me.lblMetPar)
        Me.pnl_MetPar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_MetPar.Location = New System.Drawing.Point(65, 0)
        Me.pnl_MetPar.Name = "pnl_MetPar"
        Me.pnl_MetPar.Size = New System.Drawing.Size(871, 617)
        Me.pnl_MetPar.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label31.Location = New System.Drawing.Point(50, 650)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(545, 20)
        Me.Label31.TabIndex = 143
        Me.Label31.Text = "   Number of numbers < = 12. First 2 ( 3 ) numbers - for a phase plane (space) "
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txb_Nums
        '
        Me.txb_Nums.AutoSize = False
        Me.txb_Nums.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txb_Nums.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nums.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txb_Nums.Location = New System.Drawing.Point(594, 631)
        Me.txb_Nums.Name = "txb_Nums"
        Me.txb_Nums.Size = New System.Drawing.Size(240, 20)
        Me.txb_Nums.TabIndex = 142
        Me.txb_Nums.Text = ""
        Me.txb_Nums.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label30.Location = New System.Drawing.Point(50, 631)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(545, 20)
        Me.Label30.TabIndex = 141
        Me.Label30.Text = "Numbers given out a component,  I1,I2,... = "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_eps
        '
        Me.txt_eps.AutoSize = False
        Me.txt_eps.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txt_eps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_eps.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_eps.Location = New System.Drawing.Point(594, 800)
        Me.txt_eps.Name = "txt_eps"
        Me.txt_eps.Size = New System.Drawing.Size(120, 20)
        Me.txt_eps.TabIndex = 140
        Me.txt_eps.Text = ""
        Me.txt_eps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(50, 800)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(545, 20)
        Me.Label23.TabIndex = 139
        Me.Label23.Text = "Малый (оценочный) угол,  eps = "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(60, 835)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(280, 20)
        Me.Label27.TabIndex = 138
        Me.Label27.Text = "все углы  -  в единицах прямого угла"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Black
        Me.GroupBox2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(50, 830)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 2)
        Me.GroupBox2.TabIndex = 137
        Me.GroupBox2.TabStop = False
        '
        'txt_dTe
        '
        Me.txt_dTe.AutoSize = False
        Me.txt_dTe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txt_dTe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_dTe.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_dTe.Location = New System.Drawing.Point(594, 776)
        Me.txt_dTe.Name = "txt_dTe"
        Me.txt_dTe.Size = New System.Drawing.Size(120, 20)
        Me.txt_dTe.TabIndex = 136
        Me.txt_dTe.Text = ""
        Me.txt_dTe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(50, 776)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(545, 20)
        Me.Label26.TabIndex = 135
        Me.Label26.Text = "Приращение угла широты,  dTe = "
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_dFi
        '
        Me.txt_dFi.AutoSize = False
        Me.txt_dFi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txt_dFi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_dFi.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_dFi.Location = New System.Drawing.Point(594, 752)
        Me.txt_dFi.Name = "txt_dFi"
        Me.txt_dFi.Size = New System.Drawing.Size(120, 20)
        Me.txt_dFi.TabIndex = 134
        Me.txt_dFi.Text = ""
        Me.txt_dFi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_dFi.WordWrap = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(50, 752)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(545, 20)
        Me.Label25.TabIndex = 133
        Me.Label25.Text = "Приращение угла долготы,  dFi = "
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Te
        '
        Me.txt_Te.AutoSize = False
        Me.txt_Te.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txt_Te.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Te.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_Te.Location = New System.Drawing.Point(594, 728)
        Me.txt_Te.Name = "txt_Te"
        Me.txt_Te.Size = New System.Drawing.Size(120, 20)
        Me.txt_Te.TabIndex = 132
        Me.txt_Te.Text = ""
        Me.txt_Te.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(50, 728)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(545, 20)
        Me.Label24.TabIndex = 131
        Me.Label24.Text = "Начальное значение угла широты,  Te = "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Fi
        '
        Me.txt_Fi.AutoSize = False
        Me.txt_Fi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txt_Fi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Fi.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_Fi.Location = New System.Drawing.Point(594, 704)
        Me.txt_Fi.Name = "txt_Fi"
        Me.txt_Fi.Size = New System.Drawing.Size(120, 20)
        Me.txt_Fi.TabIndex = 130
        Me.txt_Fi.Text = ""
        Me.txt_Fi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Fi.WordWrap = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(50, 704)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(545, 20)
        Me.Label28.TabIndex = 129
        Me.Label28.Text = "Initial value of a corner of a longitude, Fi = "
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(20, 680)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(165, 20)
        Me.Label29.TabIndex = 128
        Me.Label29.Text = "Angles"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 850)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 127
        '
        'txb_I_Ypos
        '
        Me.txb_I_Ypos.AutoSize = False
        Me.txb_I_Ypos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.txb_I_Ypos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_I_Ypos.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_I_Ypos.Location = New System.Drawing.Point(594, 258)
        Me.txb_I_Ypos.Name = "txb_I_Ypos"
        Me.txb_I_Ypos.Size = New System.Drawing.Size(120, 20)
        Me.txb_I_Ypos.TabIndex = 126
        Me.txb_I_Ypos.Text = ""
        Me.txb_I_Ypos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMP5
        '
        Me.lblMP5.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblMP5.Location = New System.Drawing.Point(50, 258)
        Me.lblMP5.Name = "lblMP5"
        Me.lblMP5.Size = New System.Drawing.Size(545, 20)
        Me.lblMP5.TabIndex = 125
        Me.lblMP5.Text = "   The control of positivity of the decision,  I_Ypos  =  "
        Me.lblMP5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMP3
        '
        Me.txtMP3.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP3.Location = New System.Drawing.Point(50, 224)
        Me.txtMP3.Multiline = True
        Me.txtMP3.Name = "txtMP3"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
