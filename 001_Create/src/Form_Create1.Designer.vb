Namespace Create
Partial Class Form_Create1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ImageList_Create1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenu_Equa As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Init As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu_Meth As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Equa As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem_Clear_Eq As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Save_Eq As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Clear_Init As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Save_Init As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Clear_Meth As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Template As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Syntax As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage_Equations As System.Windows.Forms.TabPage
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Help_CP As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Exit_CP As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar_Equa As System.Windows.Forms.ToolBar
    Friend WithEvents MenuItem_Def_I As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Save_Meth As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Create_M As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel_Urav As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Comp As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Param As System.Windows.Forms.ToolBarButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage_Message As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolBar_Mess As System.Windows.Forms.ToolBar
    Friend WithEvents ContextMenu_Mess As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Clear_Mess As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu_Param As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Par_Clear As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem_Par_Save As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton_Viewing As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu_Viewing As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem_Form As System.Windows.Forms.MenuItem
    Friend WithEvents lblNco As System.Windows.Forms.Label
    Friend WithEvents lblNpa As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txb_Nparm As System.Windows.Forms.TextBox
    Friend WithEvents txb_Ncomp As System.Windows.Forms.TextBox
    Friend WithEvents txb_NewModNam As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Create1))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_Equations = New System.Windows.Forms.TabPage
        Me.Panel_Urav = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txb_Nparm = New System.Windows.Forms.TextBox
        Me.lblNpa = New System.Windows.Forms.Label
        Me.txb_Ncomp = New System.Windows.Forms.TextBox
        Me.lblNco = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txb_NewModNam = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolBar_Equa = New System.Windows.Forms.ToolBar
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Equa = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Equa = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_Eq = New System.Windows.Forms.MenuItem
        Me.MenuItem_Template = New System.Windows.Forms.MenuItem
        Me.MenuItem_Save_Eq = New System.Windows.Forms.MenuItem
        Me.MenuItem_Syntax = New System.Windows.Forms.MenuItem
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Comp = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Init = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_Init = New System.Windows.Forms.MenuItem
        Me.MenuItem_Save_Init = New System.Windows.Forms.MenuItem
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Param = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Param = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Par_Clear = New System.Windows.Forms.MenuItem
        Me.MenuItem_Par_Save = New System.Windows.Forms.MenuItem
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Create_M = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit1 = New System.Windows.Forms.ToolBarButton
        Me.ImageList_Create1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage_Message = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.ToolBar_Mess = New System.Windows.Forms.ToolBar
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Viewing = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Viewing = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Form = New System.Windows.Forms.MenuItem
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Help_CP = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton_Exit_CP = New System.Windows.Forms.ToolBarButton
        Me.ContextMenu_Mess = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_Mess = New System.Windows.Forms.MenuItem
        Me.ContextMenu_Meth = New System.Windows.Forms.ContextMenu
        Me.MenuItem_Clear_Meth = New System.Windows.Forms.MenuItem
        Me.MenuItem_Def_I = New System.Windows.Forms.MenuItem
        Me.MenuItem_Save_Meth = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Equations.SuspendLayout()
        Me.Panel_Urav.SuspendLayout()
        Me.TabPage_Message.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.StatusBar1.Location = New System.Drawing.Point(0, 671)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar1.TabIndex = 1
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
        Me.StatusBarPanel3.Text = "*) Type the text and press  'ENTER'"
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_Equations)
        Me.TabControl1.Controls.Add(Me.TabPage_Message)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(952, 671)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage_Equations
        '
        Me.TabPage_Equations.Controls.Add(Me.RichTextBox1)
        Me.TabPage_Equations.Controls.Add(Me.Panel_Urav)
        Me.TabPage_Equations.Controls.Add(Me.ToolBar_Equa)
        Me.TabPage_Equations.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Equations.Name = "TabPage_Equations"
        Me.TabPage_Equations.Size = New System.Drawing.Size(944, 645)
        Me.TabPage_Equations.TabIndex = 6
        Me.TabPage_Equations.Text = "Equat & Compon & Param"
        '
        'Panel_Urav
        '
        Me.Panel_Urav.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(255, Byte))
        Me.Panel_Urav.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Urav.Controls.Add(Me.Label4)
        Me.Panel_Urav.Controls.Add(Me.Label2)
        Me.Panel_Urav.Controls.Add(Me.txb_Nparm)
        Me.Panel_Urav.Controls.Add(Me.lblNpa)
        Me.Panel_Urav.Controls.Add(Me.txb_Ncomp)
        Me.Panel_Urav.Controls.Add(Me.lblNco)
        Me.Panel_Urav.Controls.Add(Me.Label3)
        Me.Panel_Urav.Controls.Add(Me.txb_NewModNam)
        Me.Panel_Urav.Controls.Add(Me.Label1)
        Me.Panel_Urav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Urav.Location = New System.Drawing.Point(65, 0)
        Me.Panel_Urav.Name = "Panel_Urav"
        Me.Panel_Urav.Size = New System.Drawing.Size(879, 645)
        Me.Panel_Urav.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(853, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 20)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "*)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(553, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "*)"
        '
        'txb_Nparm
        '
        Me.txb_Nparm.AutoSize = False
        Me.txb_Nparm.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Nparm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nparm.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Nparm.Location = New System.Drawing.Point(789, 10)
        Me.txb_Nparm.Name = "txb_Nparm"
        Me.txb_Nparm.Size = New System.Drawing.Size(60, 20)
        Me.txb_Nparm.TabIndex = 35
        Me.txb_Nparm.Text = ""
        Me.txb_Nparm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNpa
        '
        Me.lblNpa.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNpa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNpa.Location = New System.Drawing.Point(610, 10)
        Me.lblNpa.Name = "lblNpa"
        Me.lblNpa.Size = New System.Drawing.Size(180, 20)
        Me.lblNpa.TabIndex = 34
        Me.lblNpa.Text = "Number of Parameters:"
        Me.lblNpa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txb_Ncomp
        '
        Me.txb_Ncomp.AutoSize = False
        Me.txb_Ncomp.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Ncomp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Ncomp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Ncomp.Location = New System.Drawing.Point(489, 10)
        Me.txb_Ncomp.Name = "txb_Ncomp"
        Me.txb_Ncomp.Size = New System.Drawing.Size(60, 20)
        Me.txb_Ncomp.TabIndex = 32
        Me.txb_Ncomp.Text = ""
        Me.txb_Ncomp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNco
        '
        Me.lblNco.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNco.Location = New System.Drawing.Point(310, 10)
        Me.lblNco.Name = "lblNco"
        Me.lblNco.Size = New System.Drawing.Size(180, 20)
        Me.lblNco.TabIndex = 31
        Me.lblNco.Text = "Number of Components:"
        Me.lblNco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(50, 50)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(856, 592)
        Me.RichTextBox1.TabIndex = 29
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(254, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "*)"
        '
        'txb_NewModNam
        '
        Me.txb_NewModNam.AutoSize = False
        Me.txb_NewModNam.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NewModNam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NewModNam.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NewModNam.Location = New System.Drawing.Point(121, 10)
        Me.txb_NewModNam.Name = "txb_NewModNam"
        Me.txb_NewModNam.Size = New System.Drawing.Size(130, 20)
        Me.txb_NewModNam.TabIndex = 27
        Me.txb_NewModNam.Text = ""
        Me.txb_NewModNam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "New Model Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolBar_Equa
        '
        Me.ToolBar_Equa.AutoSize = False
        Me.ToolBar_Equa.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton_Equa, Me.ToolBarButton1, Me.ToolBarButton_Comp, Me.ToolBarButton2, Me.ToolBarButton_Param, Me.ToolBarButton33, Me.ToolBarButton_Create_M, Me.ToolBarButton7, Me.ToolBarButton_Help1, Me.ToolBarButton39, Me.ToolBarButton_Exit1})
        Me.ToolBar_Equa.ButtonSize = New System.Drawing.Size(50, 52)
        Me.ToolBar_Equa.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolBar_Equa.DropDownArrows = True
        Me.ToolBar_Equa.ImageList = Me.ImageList_Create1
        Me.ToolBar_Equa.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar_Equa.Name = "ToolBar_Equa"
        Me.ToolBar_Equa.ShowToolTips = True
        Me.ToolBar_Equa.Size = New System.Drawing.Size(65, 645)
        Me.ToolBar_Equa.TabIndex = 6
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Equa
        '
        Me.ToolBarButton_Equa.DropDownMenu = Me.ContextMenu_Equa
        Me.ToolBarButton_Equa.ImageIndex = 13
        Me.ToolBarButton_Equa.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Equa.Text = "Equat"
        Me.ToolBarButton_Equa.ToolTipText = "Equations"
        '
        'ContextMenu_Equa
        '
        Me.ContextMenu_Equa.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_Eq, Me.MenuItem_Template, Me.MenuItem_Save_Eq, Me.MenuItem_Syntax})
        '
        'MenuItem_Clear_Eq
        '
        Me.MenuItem_Clear_Eq.Index = 0
        Me.MenuItem_Clear_Eq.Text = "Clear"
        '
        'MenuItem_Template
        '
        Me.MenuItem_Template.Index = 1
        Me.MenuItem_Template.Text = "Template"
        '
        'MenuItem_Save_Eq
        '
        Me.MenuItem_Save_Eq.Index = 2
        Me.MenuItem_Save_Eq.Text = "Save"
        '
        'MenuItem_Syntax
        '
        Me.MenuItem_Syntax.Index = 3
        Me.MenuItem_Syntax.Text = "Syntax"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Comp
        '
        Me.ToolBarButton_Comp.DropDownMenu = Me.ContextMenu_Init
        Me.ToolBarButton_Comp.ImageIndex = 10
        Me.ToolBarButton_Comp.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Comp.Text = "Compon"
        Me.ToolBarButton_Comp.ToolTipText = "Components"
        '
        'ContextMenu_Init
        '
        Me.ContextMenu_Init.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_Init, Me.MenuItem_Save_Init})
        '
        'MenuItem_Clear_Init
        '
        Me.MenuItem_Clear_Init.Index = 0
        Me.MenuItem_Clear_Init.Text = "Clear"
        '
        'MenuItem_Save_Init
        '
        Me.MenuItem_Save_Init.Index = 1
        Me.MenuItem_Save_Init.Text = "Save"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Param
        '
        Me.ToolBarButton_Param.DropDownMenu = Me.ContextMenu_Param
        Me.ToolBarButton_Param.ImageIndex = 11
        Me.ToolBarButton_Param.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Param.Text = "Param"
        Me.ToolBarButton_Param.ToolTipText = "Parameters"
        '
        'ContextMenu_Param
        '
        Me.ContextMenu_Param.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Par_Clear, Me.MenuItem_Par_Save})
        '
        'MenuItem_Par_Clear
        '
        Me.MenuItem_Par_Clear.Index = 0
        Me.MenuItem_Par_Clear.Text = "Clear"
        '
        'MenuItem_Par_Save
        '
        Me.MenuItem_Par_Save.Index = 1
        Me.MenuItem_Par_Save.Text = "Save"
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Create_M
        '
        Me.ToolBarButton_Create_M.ImageIndex = 9
        Me.ToolBarButton_Create_M.Text = "Create"
        Me.ToolBarButton_Create_M.ToolTipText = "Create Model"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Help1
        '
        Me.ToolBarButton_Help1.ImageIndex = 3
        Me.ToolBarButton_Help1.Text = "Help"
        Me.ToolBarButton_Help1.ToolTipText = "Help"
        '
        'ToolBarButton39
        '
        Me.ToolBarButton39.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Exit1
        '
        Me.ToolBarButton_Exit1.ImageIndex = 4
        Me.ToolBarButton_Exit1.Text = "Exit"
        Me.ToolBarButton_Exit1.ToolTipText = "Exit"
        '
        'ImageList_Create1
        '
        Me.ImageList_Create1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList_Create1.ImageStream = CType(resources.GetObject("ImageList_Create1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Create1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabPage_Message
        '
        Me.TabPage_Message.Controls.Add(Me.Panel1)
        Me.TabPage_Message.Controls.Add(Me.ToolBar_Mess)
        Me.TabPage_Message.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Message.Name = "TabPage_Message"
        Me.TabPage_Message.Size = New System.Drawing.Size(944, 645)
        Me.TabPage_Message.TabIndex = 8
        Me.TabPage_Message.Text = "Results"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(235, Byte), CType(235, Byte))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RichTextBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(65, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(879, 645)
        Me.Panel1.TabIndex = 10
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RichTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(10, 10)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(858, 623)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        '
        'ToolBar_Mess
        '
        Me.ToolBar_Mess.AutoSize = False
        Me.ToolBar_Mess.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton_Viewing, Me.ToolBarButton5, Me.ToolBarButton_Help_CP, Me.ToolBarButton18, Me.ToolBarButton_Exit_CP})
        Me.ToolBar_Mess.ButtonSize = New System.Drawing.Size(50, 52)
        Me.ToolBar_Mess.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolBar_Mess.DropDownArrows = True
        Me.ToolBar_Mess.ImageList = Me.ImageList_Create1
        Me.ToolBar_Mess.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar_Mess.Name = "ToolBar_Mess"
        Me.ToolBar_Mess.ShowToolTips = True
        Me.ToolBar_Mess.Size = New System.Drawing.Size(65, 645)
        Me.ToolBar_Mess.TabIndex = 7
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Viewing
        '
        Me.ToolBarButton_Viewing.DropDownMenu = Me.ContextMenu_Viewing
        Me.ToolBarButton_Viewing.ImageIndex = 7
        Me.ToolBarButton_Viewing.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Viewing.Text = "View"
        Me.ToolBarButton_Viewing.ToolTipText = "View"
        '
        'ContextMenu_Viewing
        '
        Me.ContextMenu_Viewing.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Form})
        '
        'MenuItem_Form
        '
        Me.MenuItem_Form.Index = 0
        Me.MenuItem_Form.Text = "Form"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Help_CP
        '
        Me.ToolBarButton_Help_CP.ImageIndex = 3
        Me.ToolBarButton_Help_CP.Text = "Help"
        Me.ToolBarButton_Help_CP.ToolTipText = "Help"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Exit_CP
        '
        Me.ToolBarButton_Exit_CP.ImageIndex = 4
        Me.ToolBarButton_Exit_CP.Text = "Exit"
        Me.ToolBarButton_Exit_CP.ToolTipText = "Exit"
        '
        'ContextMenu_Mess
        '
        Me.ContextMenu_Mess.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_Mess})
        '
        'MenuItem_Clear_Mess
        '
        Me.MenuItem_Clear_Mess.Index = 0
        Me.MenuItem_Clear_Mess.Text = "Clear"
        '
        'ContextMenu_Meth
        '
        Me.ContextMenu_Meth.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_Meth, Me.MenuItem_Def_I, Me.MenuItem_Save_Meth})
        '
        'MenuItem_Clear_Meth
        '
        Me.MenuItem_Clear_Meth.Index = 0
        Me.MenuItem_Clear_Meth.Text = "Clear"
        '
        'MenuItem_Def_I
        '
        Me.MenuItem_Def_I.Index = 1
        Me.MenuItem_Def_I.Text = "Default"
        '
        'MenuItem_Save_Meth
        '
        Me.MenuItem_Save_Meth.Index = 2
        Me.MenuItem_Save_Meth.Text = "Save"
        '
        'Form_Create1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 693)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Create1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Creation"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Equations.ResumeLayout(False)
        Me.Panel_Urav.ResumeLayout(False)
        Me.TabPage_Message.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
