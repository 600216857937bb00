Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Koshi))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel6 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel7 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel8 = New System.Windows.Forms.StatusBarPanel
        Me.TabControl_Working = New System.Windows.Forms.TabControl
        Me.TabPage_Initial = New System.Windows.Forms.TabPage
        Me.TabControl_ZadKosh = New System.Windows.Forms.TabControl
        Me.TabPage_IVP_Main = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.tb_IVP_Main = New System.Windows.Forms.ToolBar
        Me.ToolBarButton41 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton42 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Main_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton95 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Main_Exit = New System.Windows.Forms.ToolBarButton
        Me.ImageList_24 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage_IVP_Comp = New System.Windows.Forms.TabPage
        Me.Panel1_Comp = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel_Comp = New System.Windows.Forms.Panel
        Me.tb_IVP_Init = New System.Windows.Forms.ToolBar
        Me.ToolBarButton104 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton105 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Comp_Read = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton107 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Comp_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton113 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Comp_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton117 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Comp_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_IVP_Parm = New System.Windows.Forms.TabPage
        Me.Panel1_Parm = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel_Parm = New System.Windows.Forms.Panel
        Me.tb_IVP_Parm = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Parm_Read = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Parm_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton53 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Parm_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton108 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Parm_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_IVP_Meth = New System.Windows.Forms.TabPage
        Me.Panel1_Meth = New System.Windows.Forms.Panel
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Panel_Meth = New System.Windows.Forms.Panel
        Me.tb_IVP_Meth = New System.Windows.Forms.ToolBar
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Meth_Read = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Meth_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton44 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Meth_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton55 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Meth_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_IVP_Graph = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbt_Temp_IVP = New System.Windows.Forms.RadioButton
        Me.rbt_Const_IVP = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbt_PhaPua = New System.Windows.Forms.RadioButton
        Me.rbt_Poin = New System.Windows.Forms.RadioButton
        Me.rbt_3D = New System.Windows.Forms.RadioButton
        Me.rbt_XjXi = New System.Windows.Forms.RadioButton
        Me.rbt_Xit = New System.Windows.Forms.RadioButton
        Me.PictureBox_Graph = New System.Windows.Forms.PictureBox
        Me.Panel_Phys = New System.Windows.Forms.Panel
        Me.GroupBox_PHP = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton_PHPY = New System.Windows.Forms.RadioButton
        Me.gbNet = New System.Windows.Forms.GroupBox
        Me.txbScale = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txbRows = New System.Windows.Forms.TextBox
        Me.txbCols = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox_Angles = New System.Windows.Forms.GroupBox
        Me.RadioButton_No = New System.Windows.Forms.RadioButton
        Me.RadioButton_Yes = New System.Windows.Forms.RadioButton
        Me.GroupBox_Color_Ph = New System.Windows.Forms.GroupBox
        Me.RadioButton_Two = New System.Windows.Forms.RadioButton
        Me.RadioButton_One = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton_Thick = New System.Windows.Forms.RadioButton
        Me.RadioButton_Thin = New System.Windows.Forms.RadioButton
        Me.gb_Poin_HP = New System.Windows.Forms.GroupBox
        Me.TextBoxN = New System.Windows.Forms.TextBox
        Me.TextBox_XoI = New System.Windows.Forms.TextBox
        Me.TextBox_NI = New System.Windows.Forms.TextBox
        Me.Panel_PoinHP = New System.Windows.Forms.Panel
        Me.gb_NumCol = New System.Windows.Forms.GroupBox
        Me.tb_IVP_Calc = New System.Windows.Forms.ToolBar
        Me.ToolBarButton93 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton92 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Read = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_IVP_NC = New System.Windows.Forms.ContextMenu
        Me.mi_IVP_NC_Save = New System.Windows.Forms.MenuItem
        Me.ToolBarButton87 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Run = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_IVP_Run = New System.Windows.Forms.ContextMenu
        Me.mi_IVP_Clуar = New System.Windows.Forms.MenuItem
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Cont = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Up = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Right = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Down = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Left = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton62 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Save = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_IVP_Save = New System.Windows.Forms.ContextMenu
        Me.miResl = New System.Windows.Forms.MenuItem
        Me.miMinMax = New System.Windows.Forms.MenuItem
        Me.mi_Poincare_Point = New System.Windows.Forms.MenuItem
        Me.miSaveCoRo = New System.Windows.Forms.MenuItem
        Me.ToolBarButton88 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton89 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Calc_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_IVP_Unroll = New System.Windows.Forms.TabPage
        Me.PictureBox_Unroll = New System.Windows.Forms.PictureBox
        Me.tbUnroll = New System.Windows.Forms.ToolBar
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.tbbMiMa_Unrl = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_MinMax = New System.Windows.Forms.ContextMenu
        Me.miClear_MinMax = New System.Windows.Forms.MenuItem
        Me.ToolBarButton50 = New System.Windows.Forms.ToolBarButton
        Me.tbbStat_Unrl = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton52 = New System.Windows.Forms.ToolBarButton
        Me.tbbHelp_Unrl = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton46 = New System.Windows.Forms.ToolBarButton
        Me.tbbExit_Unrl = New System.Windows.Forms.ToolBarButton
        Me.TabPage_IVP_Resl = New System.Windows.Forms.TabPage
        Me.Panel_Resl_I = New System.Windows.Forms.Panel
        Me.Panel_IVP_Tabl = New System.Windows.Forms.Panel
        Me.RichTextBox_ZK_Results = New System.Windows.Forms.RichTextBox
        Me.tb_IVP_Tabl = New System.Windows.Forms.ToolBar
        Me.ToolBarButton63 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton64 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Tab_Tabl = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_IVP_Tab = New System.Windows.Forms.ContextMenu
        Me.mi_IVP_Tab_Clear = New System.Windows.Forms.MenuItem
        Me.ToolBarButton66 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Tab_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton69 = New System.Windows.Forms.ToolBarButton
        Me.tbb_IVP_Tab_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Station = New System.Windows.Forms.TabPage
        Me.TabControl_StaResh = New System.Windows.Forms.TabControl
        Me.TabPage_Main = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tb_SS_Main = New System.Windows.Forms.ToolBar
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Main_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Main_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Meth1 = New System.Windows.Forms.TabPage
        Me.Panel1_Met1 = New System.Windows.Forms.Panel
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Panel_Met1 = New System.Windows.Forms.Panel
        Me.tb_SS_Met1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton35 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth1_Read = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth1_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton47 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth1_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton61 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth1_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Meth2 = New System.Windows.Forms.TabPage
        Me.Panel1_Method2 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel_Method21 = New System.Windows.Forms.Panel
        Me.Panel_Method2 = New System.Windows.Forms.Panel
        Me.tb_SS_Meth2 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton32 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth2_Read = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton34 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth2_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton56 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth2_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton60 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Meth2_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Graph = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RadioButton_Thick_SS = New System.Windows.Forms.RadioButton
        Me.RadioButton_Thin_SS = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.rbt_Temp_SS = New System.Windows.Forms.RadioButton
        Me.PictureBox_Graph_S = New System.Windows.Forms.PictureBox
        Me.Panel_Compon = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbt_Off = New System.Windows.Forms.RadioButton
        Me.rbt_On = New System.Windows.Forms.RadioButton
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.pcb_IN = New System.Windows.Forms.PictureBox
        Me.pcb_QM = New System.Windows.Forms.PictureBox
        Me.pcb_NS = New System.Windows.Forms.PictureBox
        Me.gb_NumCol_SS = New System.Windows.Forms.GroupBox
        Me.tb_SS_Calc = New System.Windows.Forms.ToolBar
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Calc_Read_N = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_SS_NC = New System.Windows.Forms.ContextMenu
        Me.mi_SS_NC_Save = New System.Windows.Forms.MenuItem
        Me.ToolBarButton71 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Calc_Read_I = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_SS_Load_I = New System.Windows.Forms.ContextMenu
        Me.mi_Viewing_IA = New System.Windows.Forms.MenuItem
        Me.ToolBarButton97 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Calc_Run = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_SS_Run = New System.Windows.Forms.ContextMenu
        Me.mi_SS_Clear = New System.Windows.Forms.MenuItem
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Calc_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Calc_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Stab = New System.Windows.Forms.TabPage
        Me.gb_Stab = New System.Windows.Forms.GroupBox
        Me.txb_IComp = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox_Stab = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox_Stab_Vspm = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.tb_SS_Stab = New System.Windows.Forms.ToolBar
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton57 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Stab_Draw = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Stab = New System.Windows.Forms.ContextMenu
        Me.mi_Stab_Clear = New System.Windows.Forms.MenuItem
        Me.ToolBarButton48 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Stab_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton72 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Stab_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Diag = New System.Windows.Forms.TabPage
        Me.pcb_Diag = New System.Windows.Forms.PictureBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.GroupBox_Diag_NumCol = New System.Windows.Forms.GroupBox
        Me.tb_SS_Unrol = New System.Windows.Forms.ToolBar
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Unrol_Read_N = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Unrl_Read = New System.Windows.Forms.ContextMenu
        Me.miUnrl_View = New System.Windows.Forms.MenuItem
        Me.miUnrl_Save = New System.Windows.Forms.MenuItem
        Me.ToolBarButton91 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Unrol_Run = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Unrol = New System.Windows.Forms.ContextMenu
        Me.mi_Unrol_Clear = New System.Windows.Forms.MenuItem
        Me.ToolBarButton101 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Unrol_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton103 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Unrol_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Resl = New System.Windows.Forms.TabPage
        Me.Panel_Res = New System.Windows.Forms.Panel
        Me.Panel_SS_Tabl = New System.Windows.Forms.Panel
        Me.RichTextBox_SR_Results = New System.Windows.Forms.RichTextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.tb_SS_Resl = New System.Windows.Forms.ToolBar
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Tab_Read = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_SS_Tab = New System.Windows.Forms.ContextMenu
        Me.mi_SS_Tab_Clear = New System.Windows.Forms.MenuItem
        Me.ToolBarButton54 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Tab_HTML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Tab_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton
        Me.tbb_SS_Tab_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_Nonlin = New System.Windows.Forms.TabPage
        Me.TabControl_Nonlin = New System.Windows.Forms.TabControl
        Me.TabPage_NES_Main = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.tb_NES_Main = New System.Windows.Forms.ToolBar
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton49 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_Main_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton51 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_Main_Exit = New System.Windows.Forms.ToolBarButton
        Me.TabPage_InitAppr = New System.Windows.Forms.TabPage
        Me.Panel_InitAppr = New System.Windows.Forms.Panel
        Me.Panel10_Parm = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel9_Comp = New System.Windows.Forms.Panel
        Me.tb_NES_InAp = New System.Windows.Forms.ToolBar
        Me.ToolBarButton100 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton110 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_InAp_Read = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_NES_Read = New System.Windows.Forms.ContextMenu
        Me.mi_NES_Temp = New System.Windows.Forms.MenuItem
        Me.ToolBarButton112 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_InAp_Save = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton114 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_InAp_Help = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton118 = New System.Windows.Forms.ToolBarButton
        Me.tbb_NES_InAp_Exit = New System.Windows.Forms.ToolBarButton
        Me.ImageList_Zad_Ko = New System.Windows.Forms.ImageList(Me.components)
        Me.Image_Krut = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton94 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton45 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton73 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton74 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton75 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton76 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton77 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton78 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton79 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton80 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton81 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton82 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonV = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonR = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonL = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonN = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton281 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton282 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton283 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton58 = New System.Windows.Forms.ToolBarButton
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.ToolBarButton36 = New System.Windows.Forms.ToolBarButton
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Working.SuspendLayout()
        Me.TabPage_Initial.SuspendLayout()
        Me.TabControl_ZadKosh.SuspendLayout()
        Me.TabPage_IVP_Main.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage_IVP_Comp.SuspendLayout()
        Me.Panel1_Comp.SuspendLayout()
        Me.TabPage_IVP_Parm.SuspendLayout()
        Me.Panel1_Parm.SuspendLayout()
        Me.TabPage_IVP_Meth.SuspendLayout()
        Me.Panel1_Meth.SuspendLayout()
        Me.TabPage_IVP_Graph.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel_Phys.SuspendLayout()
        Me.GroupBox_PHP.SuspendLayout()
        Me.gbNet.SuspendLayout()
        Me.GroupBox_Angles.SuspendLayout()
        Me.GroupBox_Color_Ph.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gb_Poin_HP.SuspendLayout()
        Me.TabPage_IVP_Unroll.SuspendLayout()
        Me.TabPage_IVP_Resl.SuspendLayout()
        Me.Panel_Resl_I.SuspendLayout()
        Me.Panel_IVP_Tabl.SuspendLayout()
        Me.TabPage_Station.SuspendLayout()
        Me.TabControl_StaResh.SuspendLayout()
        Me.TabPage_Main.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage_Meth1.SuspendLayout()
        Me.Panel1_Met1.SuspendLayout()
        Me.TabPage_Meth2.SuspendLayout()
        Me.Panel1_Method2.SuspendLayout()
        Me.TabPage_Graph.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel_Compon.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage_Stab.SuspendLayout()
        Me.gb_Stab.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage_Diag.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage_Resl.SuspendLayout()
        Me.Panel_Res.SuspendLayout()
        Me.Panel_SS_Tabl.SuspendLayout()
        Me.TabPage_Nonlin.SuspendLayout()
        Me.TabControl_Nonlin.SuspendLayout()
        Me.TabPage_NES_Main.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage_InitAppr.SuspendLayout()
        Me.Panel_InitAppr.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.StatusBar1.Location = New System.Drawing.Point(0, 671)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5, Me.StatusBarPanel6, Me.StatusBarPanel7, Me.StatusBarPanel8})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar1.TabIndex = 4
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel1.Width = 119
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 119
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Width = 119
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel4.Width = 119
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel5.Width = 119
        '
        'StatusBarPanel6
        '
        Me.StatusBarPanel6.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel6.Width = 119
        '
        'StatusBarPanel7
        '
        Me.StatusBarPanel7.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel7.Width = 119
        '
        'StatusBarPanel8
        '
        Me.StatusBarPanel8.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel8.Width = 115
        '
        'TabControl_Working
        '
        Me.TabControl_Working.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl_Working.Controls.Add(Me.TabPage_Initial)
        Me.TabControl_Working.Controls.Add(Me.TabPage_Station)
        Me.TabControl_Working.Controls.Add(Me.TabPage_Nonlin)
        Me.TabControl_Working.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Working.ImageList = Me.ImageList_24
        Me.TabControl_Working.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Working.Multiline = True
        Me.TabControl_Working.Name = "TabControl_Working"
        Me.TabControl_Working.SelectedIndex = 0
        Me.TabControl_Working.Size = New System.Drawing.Size(952, 671)
        Me.TabControl_Working.TabIndex = 5
        '
        'TabPage_Initial
        '
        Me.TabPage_Initial.Controls.Add(Me.TabControl_ZadKosh)
        Me.TabPage_Initial.ImageIndex = 2
        Me.TabPage_Initial.Location = New System.Drawing.Point(31, 4)
        Me.TabPage_Initial.Name = "TabPage_Initial"
        Me.TabPage_Initial.Size = New System.Drawing.Size(917, 663)
        Me.TabPage_Initial.TabIndex = 0
        Me.TabPage_Initial.Text = "Initial Value Problem"
        '
        'TabControl_ZadKosh
        '
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Main)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Comp)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Parm)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Meth)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Graph)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Unroll)
        Me.TabControl_ZadKosh.Controls.Add(Me.TabPage_IVP_Resl)
        Me.TabControl_ZadKosh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_ZadKosh.ImageList = Me.ImageList_24
        Me.TabControl_ZadKosh.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_ZadKosh.Name = "TabControl_ZadKosh"
        Me.TabControl_ZadKosh.SelectedIndex = 0
        Me.TabControl_ZadKosh.Size = New System.Drawing.Size(917, 663)
        Me.TabControl_ZadKosh.TabIndex = 9
        '
        'TabPage_IVP_Main
        '
        Me.TabPage_IVP_Main.Controls.Add(Me.Panel2)
        Me.TabPage_IVP_Main.Controls.Add(Me.tb_IVP_Main)
        Me.TabPage_IVP_Main.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Main.Name = "TabPage_IVP_Main"
        Me.TabPage_IVP_Main.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Main.TabIndex = 5
        Me.TabPage_IVP_Main.Text = "Main"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(101, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(808, 628)
        Me.Panel2.TabIndex = 12
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(242, 191)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(323, 243)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'tb_IVP_Main
        '
        Me.tb_IVP_Main.AutoSize = False
        Me.tb_IVP_Main.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton41, Me.ToolBarButton42, Me.tbb_IVP_Main_Help, Me.ToolBarButton95, Me.tbb_IVP_Main_Exit})
        Me.tb_IVP_Main.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Main.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Main.DropDownArrows = True
        Me.tb_IVP_Main.ImageList = Me.ImageList_24
        Me.tb_IVP_Main.Location = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Main.Name = "tb_IVP_Main"
        Me.tb_IVP_Main.ShowToolTips = True
        Me.tb_IVP_Main.Size = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Main.TabIndex = 11
        Me.tb_IVP_Main.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton41
        '
        Me.ToolBarButton41.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton42
        '
        Me.ToolBarButton42.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Main_Help
        '
        Me.tbb_IVP_Main_Help.ImageIndex = 13
        Me.tbb_IVP_Main_Help.Text = "Help"
        Me.tbb_IVP_Main_Help.ToolTipText = "Help"
        '
        'ToolBarButton95
        '
        Me.ToolBarButton95.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Main_Exit
        '
        Me.tbb_IVP_Main_Exit.ImageIndex = 14
        Me.tbb_IVP_Main_Exit.Text = "Exit"
        Me.tbb_IVP_Main_Exit.ToolTipText = "Exit"
        '
        'ImageList_24
        '
        Me.ImageList_24.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList_24.ImageStream = CType(resources.GetObject("ImageList_24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_24.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabPage_IVP_Comp
        '
        Me.TabPage_IVP_Comp.Controls.Add(Me.Panel1_Comp)
        Me.TabPage_IVP_Comp.Controls.Add(Me.tb_IVP_Init)
        Me.TabPage_IVP_Comp.ImageIndex = 21
        Me.TabPage_IVP_Comp.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Comp.Name = "TabPage_IVP_Comp"
        Me.TabPage_IVP_Comp.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Comp.TabIndex = 6
        Me.TabPage_IVP_Comp.Text = "Initial Data"
        '
        'Panel1_Comp
        '
        Me.Panel1_Comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1_Comp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Comp.Controls.Add(Me.Label9)
        Me.Panel1_Comp.Controls.Add(Me.Label7)
        Me.Panel1_Comp.Controls.Add(Me.Label6)
        Me.Panel1_Comp.Controls.Add(Me.Panel_Comp)
        Me.Panel1_Comp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Comp.Location = New System.Drawing.Point(101, 0)
        Me.Panel1_Comp.Name = "Panel1_Comp"
        Me.Panel1_Comp.Size = New System.Drawing.Size(808, 628)
        Me.Panel1_Comp.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkGray
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(254, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(542, 17)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = " Special Names"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DarkGray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(98, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = " Values"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(10, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = " Array "
        '
        'Panel_Comp
        '
        Me.Panel_Comp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Comp.AutoScroll = True
        Me.Panel_Comp.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Comp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Comp.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Comp.Name = "Panel_Comp"
        Me.Panel_Comp.Size = New System.Drawing.Size(786, 590)
        Me.Panel_Comp.TabIndex = 7
        '
        'tb_IVP_Init
        '
        Me.tb_IVP_Init.AutoSize = False
        Me.tb_IVP_Init.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton104, Me.ToolBarButton105, Me.tbb_IVP_Comp_Read, Me.ToolBarButton107, Me.tbb_IVP_Comp_Save, Me.ToolBarButton113, Me.tbb_IVP_Comp_Help, Me.ToolBarButton117, Me.tbb_IVP_Comp_Exit})
        Me.tb_IVP_Init.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Init.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Init.DropDownArrows = True
        Me.tb_IVP_Init.ImageList = Me.ImageList_24
        Me.tb_IVP_Init.Location = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Init.Name = "tb_IVP_Init"
        Me.tb_IVP_Init.ShowToolTips = True
        Me.tb_IVP_Init.Size = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Init.TabIndex = 12
        Me.tb_IVP_Init.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton104
        '
        Me.ToolBarButton104.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton105
        '
        Me.ToolBarButton105.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Comp_Read
        '
        Me.tbb_IVP_Comp_Read.ImageIndex = 4
        Me.tbb_IVP_Comp_Read.Text = "Read"
        Me.tbb_IVP_Comp_Read.ToolTipText = "Read"
        '
        'ToolBarButton107
        '
        Me.ToolBarButton107.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Comp_Save
        '
        Me.tbb_IVP_Comp_Save.ImageIndex = 5
        Me.tbb_IVP_Comp_Save.Text = "Save"
        Me.tbb_IVP_Comp_Save.ToolTipText = "Save"
        '
        'ToolBarButton113
        '
        Me.ToolBarButton113.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Comp_Help
        '
        Me.tbb_IVP_Comp_Help.ImageIndex = 13
        Me.tbb_IVP_Comp_Help.Text = "Help"
        Me.tbb_IVP_Comp_Help.ToolTipText = "Help"
        '
        'ToolBarButton117
        '
        Me.ToolBarButton117.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Comp_Exit
        '
        Me.tbb_IVP_Comp_Exit.ImageIndex = 14
        Me.tbb_IVP_Comp_Exit.Text = "Exit"
        Me.tbb_IVP_Comp_Exit.ToolTipText = "Exit"
        '
        'TabPage_IVP_Parm
        '
        Me.TabPage_IVP_Parm.Controls.Add(Me.Panel1_Parm)
        Me.TabPage_IVP_Parm.Controls.Add(Me.tb_IVP_Parm)
        Me.TabPage_IVP_Parm.ImageIndex = 22
        Me.TabPage_IVP_Parm.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Parm.Name = "TabPage_IVP_Parm"
        Me.TabPage_IVP_Parm.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Parm.TabIndex = 7
        Me.TabPage_IVP_Parm.Text = "Parameters"
        '
        'Panel1_Parm
        '
        Me.Panel1_Parm.AutoScroll = True
        Me.Panel1_Parm.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1_Parm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Parm.Controls.Add(Me.Label1)
        Me.Panel1_Parm.Controls.Add(Me.Label8)
        Me.Panel1_Parm.Controls.Add(Me.Label10)
        Me.Panel1_Parm.Controls.Add(Me.Panel_Parm)
        Me.Panel1_Parm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Parm.Location = New System.Drawing.Point(101, 0)
        Me.Panel1_Parm.Name = "Panel1_Parm"
        Me.Panel1_Parm.Size = New System.Drawing.Size(808, 628)
        Me.Panel1_Parm.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(254, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(542, 17)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = " Special Names"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(98, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(157, 17)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = " Values"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DarkGray
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(10, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 17)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = " Array "
        '
        'Panel_Parm
        '
        Me.Panel_Parm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Parm.AutoScroll = True
        Me.Panel_Parm.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Parm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Parm.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Parm.Name = "Panel_Parm"
        Me.Panel_Parm.Size = New System.Drawing.Size(786, 590)
        Me.Panel_Parm.TabIndex = 8
        '
        'tb_IVP_Parm
        '
        Me.tb_IVP_Parm.AutoSize = False
        Me.tb_IVP_Parm.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton14, Me.tbb_IVP_Parm_Read, Me.ToolBarButton18, Me.tbb_IVP_Parm_Save, Me.ToolBarButton53, Me.tbb_IVP_Parm_Help, Me.ToolBarButton108, Me.tbb_IVP_Parm_Exit})
        Me.tb_IVP_Parm.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Parm.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Parm.DropDownArrows = True
        Me.tb_IVP_Parm.ImageList = Me.ImageList_24
        Me.tb_IVP_Parm.Location = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Parm.Name = "tb_IVP_Parm"
        Me.tb_IVP_Parm.ShowToolTips = True
        Me.tb_IVP_Parm.Size = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Parm.TabIndex = 13
        Me.tb_IVP_Parm.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Parm_Read
        '
        Me.tbb_IVP_Parm_Read.ImageIndex = 4
        Me.tbb_IVP_Parm_Read.Text = "Read"
        Me.tbb_IVP_Parm_Read.ToolTipText = "Read"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Parm_Save
        '
        Me.tbb_IVP_Parm_Save.ImageIndex = 5
        Me.tbb_IVP_Parm_Save.Text = "Save"
        Me.tbb_IVP_Parm_Save.ToolTipText = "Save"
        '
        'ToolBarButton53
        '
        Me.ToolBarButton53.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Parm_Help
        '
        Me.tbb_IVP_Parm_Help.ImageIndex = 13
        Me.tbb_IVP_Parm_Help.Text = "Help"
        Me.tbb_IVP_Parm_Help.ToolTipText = "Help"
        '
        'ToolBarButton108
        '
        Me.ToolBarButton108.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbb_IVP_Parm_Exit
        '
        Me.tbb_IVP_Parm_Exit.ImageIndex = 14
        Me.tbb_IVP_Parm_Exit.Text = "Exit"
        Me.tbb_IVP_Parm_Exit.ToolTipText = "Exit"
        '
        'TabPage_IVP_Meth
        '
        Me.TabPage_IVP_Meth.BackgroundImage = CType(resources.GetObject("TabPage_IVP_Meth.BackgroundImage"), System.Drawing.Image)
        Me.TabPage_IVP_Meth.Controls.Add(Me.Panel1_Meth)
        Me.TabPage_IVP_Meth.Controls.Add(Me.tb_IVP_Meth)
        Me.TabPage_IVP_Meth.ImageIndex = 26
        Me.TabPage_IVP_Meth.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Meth.Name = "TabPage_IVP_Meth"
        Me.TabPage_IVP_Meth.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Meth.TabIndex = 8
        Me.TabPage_IVP_Meth.Text = "Method"
        '
        'Panel1_Meth
        '
        Me.Panel1_Meth.AutoScroll = True
        Me.Panel1_Meth.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1_Meth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Meth.Controls.Add(Me.TextBox11)
        Me.Panel1_Meth.Controls.Add(Me.TextBox12)
        Me.Panel1_Meth.Controls.Add(Me.TextBox13)
        Me.Panel1_Meth.Controls.Add(Me.Panel_Meth)
        Me.Panel1_Meth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Meth.Location = New System.Drawing.Point(101, 0)
        Me.Panel1_Meth.Name = "Panel1_Meth"
        Me.Panel1_Meth.Size = New System.Drawing.Size(808, 628)
        Me.Panel1_Meth.TabIndex = 15
        '
        'TextBox11
        '
        Me.TextBox11.AutoSize = False
        Me.TextBox11.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.Location = New System.Drawing.Point(676, 10)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(120, 17)
        Me.TextBox11.TabIndex = 22
        Me.TextBox11.Text = " Values"
        '
        'TextBox12
        '
        Me.TextBox12.AutoSize = False
        Me.TextBox12.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
End Namespace
