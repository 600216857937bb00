Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'Panel_Phys
        '
        Me.Panel_Phys.Location = New System.Drawing.Point(738, 0)
        Me.Panel_Phys.Name = "Panel_Phys"
        Me.Panel_Phys.Size = New System.Drawing.Size(198, 300)
        Me.Panel_Phys.TabIndex = 10
        '
        'lblPhysical
        '
        Me.lblPhysical.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPhysical.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPhysical.Location = New System.Drawing.Point(20, 10)
        Me.lblPhysical.Name = "lblPhysical"
        Me.lblPhysical.Size = New System.Drawing.Size(100, 20)
        Me.lblPhysical.TabIndex = 2
        Me.lblPhysical.Text = "Physical Plane"
        Me.lblPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(735, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 617)
        Me.Splitter2.TabIndex = 9
        Me.Splitter2.TabStop = False
        '
        'PictureBox_Graph
        '
        Me.PictureBox_Graph.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.PictureBox_Graph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Graph.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_Graph.Location = New System.Drawing.Point(65, 0)
        Me.PictureBox_Graph.Name = "PictureBox_Graph"
        Me.PictureBox_Graph.Size = New System.Drawing.Size(670, 617)
        Me.PictureBox_Graph.TabIndex = 8
        Me.PictureBox_Graph.TabStop = False
        '
        'ListBox_Plots
        '
        Me.ListBox_Plots.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox_Plots.ItemHeight = 16
        Me.ListBox_Plots.Items.AddRange(New Object() {"Xi(t)", "Xj(Xi)", "3_D"})
        Me.ListBox_Plots.Location = New System.Drawing.Point(6, 400)
        Me.ListBox_Plots.Name = "ListBox_Plots"
        Me.ListBox_Plots.Size = New System.Drawing.Size(50, 52)
        Me.ListBox_Plots.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 380)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Plots type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolBar_Integr
        '
        Me.ToolBar_Integr.AutoSize = False
        Me.ToolBar_Integr.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton_SI1, Me.ToolBarButton_SI2, Me.ToolBarButton13, Me.ToolBarButton_Components, Me.ToolBarButton2, Me.ToolBarButton_Run, Me.ToolBarButton11, Me.ToolBarButton_Continue, Me.ToolBarButton4, Me.ToolBarButton_Help_I, Me.ToolBarButton8, Me.ToolBarButton_Exit_I})
        Me.ToolBar_Integr.ButtonSize = New System.Drawing.Size(50, 52)
        Me.ToolBar_Integr.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolBar_Integr.DropDownArrows = True
        Me.ToolBar_Integr.ImageList = Me.ImageList_In_ST_32
        Me.ToolBar_Integr.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar_Integr.Name = "ToolBar_Integr"
        Me.ToolBar_Integr.ShowToolTips = True
        Me.ToolBar_Integr.Size = New System.Drawing.Size(65, 617)
        Me.ToolBar_Integr.TabIndex = 2
        '
        'ToolBarButton_SI1
        '
        Me.ToolBarButton_SI1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_SI2
        '
        Me.ToolBarButton_SI2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Components
        '
        Me.ToolBarButton_Components.ImageIndex = 0
        Me.ToolBarButton_Components.Text = "Compon"
        Me.ToolBarButton_Components.ToolTipText = "Components"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Run
        '
        Me.ToolBarButton_Run.DropDownMenu = Me.ContextMenu_Run_I
        Me.ToolBarButton_Run.ImageIndex = 5
        Me.ToolBarButton_Run.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Run.Text = "Run"
        Me.ToolBarButton_Run.ToolTipText = "Calculations and Draw"
        '
        'ContextMenu_Run_I
        '
        Me.ContextMenu_Run_I.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_I})
        '
        'MenuItem_Clear_I
        '
        Me.MenuItem_Clear_I.Index = 0
        Me.MenuItem_Clear_I.Text = "Clear"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Continue
        '
        Me.ToolBarButton_Continue.ImageIndex = 6
        Me.ToolBarButton_Continue.Text = "Continue"
        Me.ToolBarButton_Continue.ToolTipText = "Continue the Solution"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Help_I
        '
        Me.ToolBarButton_Help_I.ImageIndex = 2
        Me.ToolBarButton_Help_I.Text = "Help"
        Me.ToolBarButton_Help_I.ToolTipText = "Help"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Exit_I
        '
        Me.ToolBarButton_Exit_I.ImageIndex = 3
        Me.ToolBarButton_Exit_I.Text = "Exit"
        Me.ToolBarButton_Exit_I.ToolTipText = "Exit"
        '
        'TabPage_Resl
        '
        Me.TabPage_Resl.Controls.Add(Me.Panel_Resl_I)
        Me.TabPage_Resl.Controls.Add(Me.ToolBar_Results)
        Me.TabPage_Resl.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Resl.Name = "TabPage_Resl"
        Me.TabPage_Resl.Size = New System.Drawing.Size(936, 617)
        Me.TabPage_Resl.TabIndex = 3
        Me.TabPage_Resl.Text = "Results"
        '
        'Panel_Resl_I
        '
        Me.Panel_Resl_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Resl_I.Controls.Add(Me.RichTextBox_Results)
        Me.Panel_Resl_I.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Resl_I.Location = New System.Drawing.Point(65, 0)
        Me.Panel_Resl_I.Name = "Panel_Resl_I"
        Me.Panel_Resl_I.Size = New System.Drawing.Size(871, 617)
        Me.Panel_Resl_I.TabIndex = 10
        '
        'RichTextBox_Results
        '
        Me.RichTextBox_Results.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.RichTextBox_Results.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Results.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox_Results.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_Results.Name = "RichTextBox_Results"
        Me.RichTextBox_Results.Size = New System.Drawing.Size(869, 615)
        Me.RichTextBox_Results.TabIndex = 9
        Me.RichTextBox_Results.Text = ""
        Me.RichTextBox_Results.WordWrap = False
        '
        'ToolBar_Results
        '
        Me.ToolBar_Results.AutoSize = False
        Me.ToolBar_Results.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton_SR1, Me.ToolBarButton_SR2, Me.ToolBarButton_Table, Me.ToolBarButton10, Me.ToolBarButton_Help_R, Me.ToolBarButton9, Me.ToolBarButton_Exir_R})
        Me.ToolBar_Results.ButtonSize = New System.Drawing.Size(50, 52)
        Me.ToolBar_Results.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolBar_Results.DropDownArrows = True
        Me.ToolBar_Results.ImageList = Me.ImageList_In_ST_32
        Me.ToolBar_Results.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar_Results.Name = "ToolBar_Results"
        Me.ToolBar_Results.ShowToolTips = True
        Me.ToolBar_Results.Size = New System.Drawing.Size(65, 617)
        Me.ToolBar_Results.TabIndex = 8
        '
        'ToolBarButton_SR1
        '
        Me.ToolBarButton_SR1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_SR2
        '
        Me.ToolBarButton_SR2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Table
        '
        Me.ToolBarButton_Table.DropDownMenu = Me.ContextMenu_Int_Tab
        Me.ToolBarButton_Table.ImageIndex = 7
        Me.ToolBarButton_Table.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Table.Text = "Table"
        Me.ToolBarButton_Table.ToolTipText = "Table of Results"
        '
        'ContextMenu_Int_Tab
        '
        Me.ContextMenu_Int_Tab.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Int_Tab})
        '
        'MenuItem_Int_Tab
        '
        Me.MenuItem_Int_Tab.Index = 0
        Me.MenuItem_Int_Tab.Text = "Clear"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Help_R
        '
        Me.ToolBarButton_Help_R.ImageIndex = 2
        Me.ToolBarButton_Help_R.Text = "Help"
        Me.ToolBarButton_Help_R.ToolTipText = "Help"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton_Exir_R
        '
        Me.ToolBarButton_Exir_R.ImageIndex = 3
        Me.ToolBarButton_Exir_R.Text = "Exit"
        Me.ToolBarButton_Exir_R.ToolTipText = "Exit"
        '
        'TabPage_Stat
        '
        Me.TabPage_Stat.Controls.Add(Me.TabControl_Stat)
        Me.TabPage_Stat.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Stat.Name = "TabPage_Stat"
        Me.TabPage_Stat.Size = New System.Drawing.Size(944, 644)
        Me.TabPage_Stat.TabIndex = 1
        Me.TabPage_Stat.Text = "Stationary"
        Me.TabPage_Stat.Visible = False
        '
        'TabControl_Stat
        '
        Me.TabControl_Stat.Controls.Add(Me.TabPage_Meth_S)
        Me.TabControl_Stat.Controls.Add(Me.TabPage_Graph_S)
        Me.TabControl_Stat.Controls.Add(Me.TabPage_Resl_S)
        Me.TabControl_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Stat.ImageList = Me.ImageList_Int_Stat
        Me.TabControl_Stat.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Stat.Name = "TabControl_Stat"
        Me.TabControl_Stat.SelectedIndex = 0
        Me.TabControl_Stat.Size = New System.Drawing.Size(944, 644)
        Me.TabControl_Stat.TabIndex = 0
        '
        'TabPage_Meth_S
        '
        Me.TabPage_Meth_S.Controls.Add(Me.Panel2)
        Me.TabPage_Meth_S.Controls.Add(Me.ToolBar_Data_Rsh)
        Me.TabPage_Meth_S.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Meth_S.Name = "TabPage_Meth_S"
        Me.TabPage_Meth_S.Size = New System.Drawing.Size(936, 617)
        Me.TabPage_Meth_S.TabIndex = 0
        Me.TabPage_Meth_S.Text = "Method"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(255, Byte))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.txb_Nums_S)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.txb_XMAX_S)
        Me.Panel2.Controls.Add(Me.txb_XMIN_S)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.txb_VU2s)
        Me.Panel2.Controls.Add(Me.TextBox32)
        Me.Panel2.Controls.Add(Me.txb_NU2s)
        Me.Panel2.Controls.Add(Me.TextBox34)
        Me.Panel2.Controls.Add(Me.txb_U21N)
        Me.Panel2.Controls.Add(Me.txb_VU1s)
        Me.Panel2.Controls.Add(Me.TextBox27)
        Me.Panel2.Controls.Add(Me.txb_NU1s)
        Me.Panel2.Controls.Add(Me.TextBox29)
        Me.Panel2.Controls.Add(Me.txb_U11N)
        Me.Panel2.Controls.Add(Me.txb_VYYs)
        Me.Panel2.Controls.Add(Me.TextBox13)
        Me.Panel2.Controls.Add(Me.txb_NYYs)
        Me.Panel2.Controls.Add(Me.TextBox15)
        Me.Panel2.Controls.Add(Me.txb_VHs)
        Me.Panel2.Controls.Add(Me.TextBox17)
        Me.Panel2.Controls.Add(Me.txb_NHs)
        Me.Panel2.Controls.Add(Me.TextBox19)
        Me.Panel2.Controls.Add(Me.TextBox20)
        Me.Panel2.Controls.Add(Me.TextBox21)
        Me.Panel2.Controls.Add(Me.txb_YY1N1)
        Me.Panel2.Controls.Add(Me.txb_H1N)
        Me.Panel2.Controls.Add(Me.TextBox24)
        Me.Panel2.Controls.Add(Me.TextBox25)
        Me.Panel2.Controls.Add(Me.txb_Nstep)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txb_Nturn)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txb_Nbif)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.txb_NDEX)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txb_EMAX)
        Me.Panel2.Controls.Add(Me.TextBox6)
        Me.Panel2.Controls.Add(Me.txb_IPARAM)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.txb_STAB)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txb_EMIN)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txb_EXACT)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txb_IPREDICT)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txb_LIMIT0)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txb_LIMIT)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txb_H00)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txb_QSOLV)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txb_HSTEP)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.txb_QMAX)
        Me.Panel2.Controls.Add(Me.txb_QMIN)
        Me.Panel2.Controls.Add(Me.txb_ACCEL)
        Me.Panel2.Controls.Add(Me.txb_NALPHA)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(65, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(871, 617)
        Me.Panel2.TabIndex = 10
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label32.Location = New System.Drawing.Point(50, 850)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(545, 20)
        Me.Label32.TabIndex = 195
        Me.Label32.Text = "   Число номеров <= 12"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txb_Nums_S
        '
        Me.txb_Nums_S.AutoSize = False
        Me.txb_Nums_S.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Nums_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nums_S.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txb_Nums_S.Location = New System.Drawing.Point(594, 831)
        Me.txb_Nums_S.Name = "txb_Nums_S"
        Me.txb_Nums_S.Size = New System.Drawing.Size(240, 20)
        Me.txb_Nums_S.TabIndex = 194
        Me.txb_Nums_S.Text = ""
        Me.txb_Nums_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label33.Location = New System.Drawing.Point(50, 831)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(545, 20)
        Me.Label33.TabIndex = 193
        Me.Label33.Text = "Номера выдаваемых компонент,  I1,I2,... = "
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txb_XMAX_S
        '
        Me.txb_XMAX_S.AutoSize = False
        Me.txb_XMAX_S.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_XMAX_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_XMAX_S.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_XMAX_S.Location = New System.Drawing.Point(713, 90)
        Me.txb_XMAX_S.Name = "txb_XMAX_S"
        Me.txb_XMAX_S.Size = New System.Drawing.Size(120, 20)
        Me.txb_XMAX_S.TabIndex = 192
        Me.txb_XMAX_S.Text = ""
        Me.txb_XMAX_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_XMIN_S
        '
        Me.txb_XMIN_S.AutoSize = False
        Me.txb_XMIN_S.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_XMIN_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_XMIN_S.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_XMIN_S.Location = New System.Drawing.Point(594, 90)
        Me.txb_XMIN_S.Name = "txb_XMIN_S"
        Me.txb_XMIN_S.Size = New System.Drawing.Size(120, 20)
        Me.txb_XMIN_S.TabIndex = 191
        Me.txb_XMIN_S.Text = ""
        Me.txb_XMIN_S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(50, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(545, 20)
        Me.Label21.TabIndex = 190
        Me.Label21.Text = "Min and max values of components,  Xmin, Xmax ="
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(0, 870)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 20)
        Me.Label20.TabIndex = 189
        '
        'txb_VU2s
        '
        Me.txb_VU2s.AutoSize = False
        Me.txb_VU2s.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_VU2s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_VU2s.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_VU2s.Location = New System.Drawing.Point(474, 806)
        Me.txb_VU2s.Name = "txb_VU2s"
        Me.txb_VU2s.Size = New System.Drawing.Size(360, 20)
        Me.txb_VU2s.TabIndex = 188
        Me.txb_VU2s.Text = ""
        Me.txb_VU2s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_VU2s.WordWrap = False
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox32.Location = New System.Drawing.Point(50, 806)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(425, 20)
        Me.TextBox32.TabIndex = 187
        Me.TextBox32.Text = "Значения специфичных верхних границ,  VU2s(I) ="
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_NU2s
        '
        Me.txb_NU2s.AutoSize = False
        Me.txb_NU2s.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NU2s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NU2s.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NU2s.Location = New System.Drawing.Point(474, 787)
        Me.txb_NU2s.Name = "txb_NU2s"
        Me.txb_NU2s.Size = New System.Drawing.Size(360, 20)
        Me.txb_NU2s.TabIndex = 186
        Me.txb_NU2s.Text = ""
        Me.txb_NU2s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Location = New System.Drawing.Point(50, 787)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(425, 20)
        Me.TextBox34.TabIndex = 185
        Me.TextBox34.Text = "Номера специфичных верхних границ,  NU2s(I) ="
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_U21N
        '
        Me.txb_U21N.AutoSize = False
        Me.txb_U21N.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_U21N.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_U21N.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_U21N.Location = New System.Drawing.Point(474, 768)
        Me.txb_U21N.Name = "txb_U21N"
        Me.txb_U21N.Size = New System.Drawing.Size(120, 20)
        Me.txb_U21N.TabIndex = 184
        Me.txb_U21N.Text = ""
        Me.txb_U21N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_VU1s
        '
        Me.txb_VU1s.AutoSize = False
        Me.txb_VU1s.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_VU1s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_VU1s.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_VU1s.Location = New System.Drawing.Point(474, 743)
        Me.txb_VU1s.Name = "txb_VU1s"
        Me.txb_VU1s.Size = New System.Drawing.Size(360, 20)
        Me.txb_VU1s.TabIndex = 183
        Me.txb_VU1s.Text = ""
        Me.txb_VU1s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27.Location = New System.Drawing.Point(50, 743)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(425, 20)
        Me.TextBox27.TabIndex = 182
        Me.TextBox27.Text = "Значения специфичных нижних границ,  VU1s(I) ="
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_NU1s
        '
        Me.txb_NU1s.AutoSize = False
        Me.txb_NU1s.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NU1s.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NU1s.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NU1s.Location = New System.Drawing.Point(474, 725)
        Me.txb_NU1s.Name = "txb_NU1s"
        Me.txb_NU1s.Size = New System.Drawing.Size(360, 20)
        Me.txb_NU1s.TabIndex = 181
        Me.txb_NU1s.Text = ""
        Me.txb_NU1s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29.Location = New System.Drawing.Point(50, 725)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(425, 20)
        Me.TextBox29.TabIndex = 180
        Me.TextBox29.Text = "Номера специфичных нижних границ,  NU1s(I) ="
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_U11N
        '
        Me.txb_U11N.AutoSize = False
        Me.txb_U11N.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_U11N.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_U11N.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_U11N.Location = New System.Drawing.Point(474, 706)
        Me.txb_U11N.Name = "txb_U11N"
        Me.txb_U11N.Size = New System.Drawing.Size(120, 20)
        Me.txb_U11N.TabIndex = 179
        Me.txb_U11N.Text = ""
        Me.txb_U11N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_VYYs
        '
        Me.txb_VYYs.AutoSize = False
        Me.txb_VYYs.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_VYYs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_VYYs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_VYYs.Location = New System.Drawing.Point(474, 681)
        Me.txb_VYYs.Name = "txb_VYYs"
        Me.txb_VYYs.Size = New System.Drawing.Size(360, 20)
        Me.txb_VYYs.TabIndex = 178
        Me.txb_VYYs.Text = ""
        Me.txb_VYYs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Location = New System.Drawing.Point(50, 681)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(425, 20)
        Me.TextBox13.TabIndex = 177
        Me.TextBox13.Text = "Значения специфичных масштабов , VYYs(I) ="
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_NYYs
        '
        Me.txb_NYYs.AutoSize = False
        Me.txb_NYYs.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NYYs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NYYs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NYYs.Location = New System.Drawing.Point(474, 662)
        Me.txb_NYYs.Name = "txb_NYYs"
        Me.txb_NYYs.Size = New System.Drawing.Size(360, 20)
        Me.txb_NYYs.TabIndex = 176
        Me.txb_NYYs.Text = ""
        Me.txb_NYYs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Location = New System.Drawing.Point(50, 662)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(425, 20)
        Me.TextBox15.TabIndex = 175
        Me.TextBox15.Text = "Номера специфичных масштабов ,  NYYs(I) ="
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_VHs
        '
        Me.txb_VHs.AutoSize = False
        Me.txb_VHs.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_VHs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_VHs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_VHs.Location = New System.Drawing.Point(474, 618)
        Me.txb_VHs.Name = "txb_VHs"
        Me.txb_VHs.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txb_VHs.Size = New System.Drawing.Size(360, 20)
        Me.txb_VHs.TabIndex = 174
        Me.txb_VHs.Text = ""
        Me.txb_VHs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_VHs.WordWrap = False
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17.Location = New System.Drawing.Point(50, 618)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(425, 20)
        Me.TextBox17.TabIndex = 173
        Me.TextBox17.Text = "Значения специфичных шагов , VHs(I) ="
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_NHs
        '
        Me.txb_NHs.AutoSize = False
        Me.txb_NHs.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NHs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_NHs.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_NHs.Location = New System.Drawing.Point(474, 599)
        Me.txb_NHs.Name = "txb_NHs"
        Me.txb_NHs.Size = New System.Drawing.Size(360, 20)
        Me.txb_NHs.TabIndex = 172
        Me.txb_NHs.Text = ""
        Me.txb_NHs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Location = New System.Drawing.Point(50, 599)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(425, 20)
        Me.TextBox19.TabIndex = 171
        Me.TextBox19.Text = "Номера специфичных шагов ,  NHs(I) ="
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Location = New System.Drawing.Point(50, 768)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(425, 20)
        Me.TextBox20.TabIndex = 170
        Me.TextBox20.Text = "Верхние границы области определения системы уравнений,  U2(1:N) ="
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox21.Location = New System.Drawing.Point(50, 706)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(425, 20)
        Me.TextBox21.TabIndex = 169
        Me.TextBox21.Text = "Нижние границы области определения системы уравнений,  U1(1:N) ="
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_YY1N1
        '
        Me.txb_YY1N1.AutoSize = False
        Me.txb_YY1N1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_YY1N1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_YY1N1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_YY1N1.Location = New System.Drawing.Point(474, 643)
        Me.txb_YY1N1.Name = "txb_YY1N1"
        Me.txb_YY1N1.Size = New System.Drawing.Size(120, 20)
        Me.txb_YY1N1.TabIndex = 168
        Me.txb_YY1N1.Text = ""
        Me.txb_YY1N1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_H1N
        '
        Me.txb_H1N.AutoSize = False
        Me.txb_H1N.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_H1N.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_H1N.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_H1N.Location = New System.Drawing.Point(474, 580)
        Me.txb_H1N.Name = "txb_H1N"
        Me.txb_H1N.Size = New System.Drawing.Size(120, 20)
        Me.txb_H1N.TabIndex = 167
        Me.txb_H1N.Text = ""
        Me.txb_H1N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Location = New System.Drawing.Point(50, 643)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(425, 20)
        Me.TextBox24.TabIndex = 166
        Me.TextBox24.Text = "Масшабы для переменных,  YY(1:N+1) ="
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Location = New System.Drawing.Point(50, 580)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(425, 20)
        Me.TextBox25.TabIndex = 165
        Me.TextBox25.Text = "Абсолютные значения эталонных шагов по параметру x(i), если i=NDEX,  H(1:N) ="
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_Nstep
        '
        Me.txb_Nstep.AutoSize = False
        Me.txb_Nstep.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Nstep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nstep.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Nstep.Location = New System.Drawing.Point(594, 555)
        Me.txb_Nstep.Name = "txb_Nstep"
        Me.txb_Nstep.Size = New System.Drawing.Size(120, 20)
        Me.txb_Nstep.TabIndex = 138
        Me.txb_Nstep.Text = ""
        Me.txb_Nstep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(50, 555)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(545, 20)
        Me.Label19.TabIndex = 137
        Me.Label19.Text = "Max число шагов по параметру,  Nstep ="
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txb_Nturn
        '
        Me.txb_Nturn.AutoSize = False
        Me.txb_Nturn.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Nturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nturn.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Nturn.Location = New System.Drawing.Point(594, 530)
        Me.txb_Nturn.Name = "txb_Nturn"
        Me.txb_Nturn.Size = New System.Drawing.Size(120, 20)
        Me.txb_Nturn.TabIndex = 136
        Me.txb_Nturn.Text = ""
        Me.txb_Nturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(50, 530)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(545, 20)
        Me.Label18.TabIndex = 135
        Me.Label18.Text = "Предполагаемое число точек ветвления,  Nturn ="
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txb_Nbif
        '
        Me.txb_Nbif.AutoSize = False
        Me.txb_Nbif.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Nbif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Nbif.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Nbif.Location = New System.Drawing.Point(594, 505)
        Me.txb_Nbif.Name = "txb_Nbif"
        Me.txb_Nbif.Size = New System.Drawing.Size(120, 20)
        Me.txb_Nbif.TabIndex = 134
        Me.txb_Nbif.Text = ""
        Me.txb_Nbif.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(50, 505)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(545, 20)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "Предполагаемое число бифуркаций,  Nbif ="
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txb_NDEX
        '
        Me.txb_NDEX.AutoSize = False
        Me.txb_NDEX.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_NDEX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
#End Region

End Class
End Namespace
