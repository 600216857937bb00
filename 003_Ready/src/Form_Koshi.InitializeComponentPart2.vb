Imports System.Math, System.Drawing.Graphics, System.Threading

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Koshi))
        Dim de As System.Windows.Forms.MenuItem()
        Dim dt As System.Windows.Forms.ToolBarButton()
        Dim p As System.Drawing.Point
        Dim s As System.Drawing.Size
        Me.TextBox12.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        p = New System.Drawing.Point(34, 10)
        Me.TextBox12.Location = p
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        s = New System.Drawing.Size(643, 17)
        Me.TextBox12.Size = s
        Me.TextBox12.TabIndex = 21
        Me.TextBox12.Text = " Descriptions, Names"
        Me.TextBox13.AutoSize = False
        Me.TextBox13.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        p = New System.Drawing.Point(10, 10)
        Me.TextBox13.Location = p
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        s = New System.Drawing.Size(25, 17)
        Me.TextBox13.Size = s
        Me.TextBox13.TabIndex = 20
        Me.TextBox13.Text = " #"
        Me.Panel_Meth.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Meth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        p = New System.Drawing.Point(10, 26)
        Me.Panel_Meth.Location = p
        Me.Panel_Meth.Name = "Panel_Meth"
        s = New System.Drawing.Size(786, 590)
        Me.Panel_Meth.Size = s
        Me.Panel_Meth.TabIndex = 12
        Me.tb_IVP_Meth.AutoSize = False
        dt = New System.Windows.Forms.ToolBarButton(8) {Me.ToolBarButton3, Me.ToolBarButton16, Me.tbb_IVP_Meth_Read, Me.ToolBarButton25, Me.tbb_IVP_Meth_Save, Me.ToolBarButton44, Me.tbb_IVP_Meth_Help, Me.ToolBarButton55, Me.tbb_IVP_Meth_Exit}
        Me.tb_IVP_Meth.Buttons.AddRange(dt)
        s = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Meth.ButtonSize = s
        Me.tb_IVP_Meth.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Meth.DropDownArrows = True
        Me.tb_IVP_Meth.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Meth.Location = p
        Me.tb_IVP_Meth.Name = "tb_IVP_Meth"
        Me.tb_IVP_Meth.ShowToolTips = True
        s = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Meth.Size = s
        Me.tb_IVP_Meth.TabIndex = 14
        Me.tb_IVP_Meth.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Meth_Read.ImageIndex = 4
        Me.tbb_IVP_Meth_Read.Text = "Read"
        Me.tbb_IVP_Meth_Read.ToolTipText = "Read"
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Meth_Save.ImageIndex = 5
        Me.tbb_IVP_Meth_Save.Text = "Save"
        Me.tbb_IVP_Meth_Save.ToolTipText = "Save"
        Me.ToolBarButton44.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Meth_Help.ImageIndex = 13
        Me.tbb_IVP_Meth_Help.Text = "Help"
        Me.tbb_IVP_Meth_Help.ToolTipText = "Help"
        Me.ToolBarButton55.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Meth_Exit.ImageIndex = 14
        Me.tbb_IVP_Meth_Exit.Text = "Exit"
        Me.tbb_IVP_Meth_Exit.ToolTipText = "Exit"
        Me.TabPage_IVP_Graph.Controls.Add(Me.GroupBox1)
        Me.TabPage_IVP_Graph.Controls.Add(Me.GroupBox2)
        Me.TabPage_IVP_Graph.Controls.Add(Me.PictureBox_Graph)
        Me.TabPage_IVP_Graph.Controls.Add(Me.Panel_Phys)
        Me.TabPage_IVP_Graph.Controls.Add(Me.tb_IVP_Calc)
        Me.TabPage_IVP_Graph.ImageIndex = 27
        p = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Graph.Location = p
        Me.TabPage_IVP_Graph.Name = "TabPage_IVP_Graph"
        s = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Graph.Size = s
        Me.TabPage_IVP_Graph.TabIndex = 2
        Me.TabPage_IVP_Graph.Text = "Calculations & Drawing"
        Me.TabPage_IVP_Graph.Visible = False
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.rbt_Temp_IVP)
        Me.GroupBox1.Controls.Add(Me.rbt_Const_IVP)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(0, 541)
        Me.GroupBox1.Location = p
        Me.GroupBox1.Name = "GroupBox1"
        s = New System.Drawing.Size(99, 56)
        Me.GroupBox1.Size = s
        Me.GroupBox1.TabIndex = 118
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Drawing"
        p = New System.Drawing.Point(20, 17)
        Me.rbt_Temp_IVP.Location = p
        Me.rbt_Temp_IVP.Name = "rbt_Temp_IVP"
        s = New System.Drawing.Size(52, 14)
        Me.rbt_Temp_IVP.Size = s
        Me.rbt_Temp_IVP.TabIndex = 107
        Me.rbt_Temp_IVP.Text = "Temp"
        p = New System.Drawing.Point(20, 34)
        Me.rbt_Const_IVP.Location = p
        Me.rbt_Const_IVP.Name = "rbt_Const_IVP"
        s = New System.Drawing.Size(52, 14)
        Me.rbt_Const_IVP.Size = s
        Me.rbt_Const_IVP.TabIndex = 106
        Me.rbt_Const_IVP.Text = "Const"
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.rbt_PhaPua)
        Me.GroupBox2.Controls.Add(Me.rbt_Poin)
        Me.GroupBox2.Controls.Add(Me.rbt_3D)
        Me.GroupBox2.Controls.Add(Me.rbt_XjXi)
        Me.GroupBox2.Controls.Add(Me.rbt_Xit)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(0, 401)
        Me.GroupBox2.Location = p
        Me.GroupBox2.Name = "GroupBox2"
        s = New System.Drawing.Size(99, 108)
        Me.GroupBox2.Size = s
        Me.GroupBox2.TabIndex = 99
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Diagram"
        p = New System.Drawing.Point(20, 68)
        Me.rbt_PhaPua.Location = p
        Me.rbt_PhaPua.Name = "rbt_PhaPua"
        s = New System.Drawing.Size(77, 14)
        Me.rbt_PhaPua.Size = s
        Me.rbt_PhaPua.TabIndex = 19
        Me.rbt_PhaPua.Text = "3PhasPoin"
        p = New System.Drawing.Point(20, 85)
        Me.rbt_Poin.Location = p
        Me.rbt_Poin.Name = "rbt_Poin"
        s = New System.Drawing.Size(59, 14)
        Me.rbt_Poin.Size = s
        Me.rbt_Poin.TabIndex = 18
        Me.rbt_Poin.Text = "3Poin"
        p = New System.Drawing.Point(20, 51)
        Me.rbt_3D.Location = p
        Me.rbt_3D.Name = "rbt_3D"
        s = New System.Drawing.Size(59, 14)
        Me.rbt_3D.Size = s
        Me.rbt_3D.TabIndex = 17
        Me.rbt_3D.Text = "3Phas"
        p = New System.Drawing.Point(20, 34)
        Me.rbt_XjXi.Location = p
        Me.rbt_XjXi.Name = "rbt_XjXi"
        s = New System.Drawing.Size(59, 14)
        Me.rbt_XjXi.Size = s
        Me.rbt_XjXi.TabIndex = 16
        Me.rbt_XjXi.Text = "2Phas"
        p = New System.Drawing.Point(20, 17)
        Me.rbt_Xit.Location = p
        Me.rbt_Xit.Name = "rbt_Xit"
        s = New System.Drawing.Size(60, 16)
        Me.rbt_Xit.Size = s
        Me.rbt_Xit.TabIndex = 15
        Me.rbt_Xit.Text = "  Phys"
        Me.PictureBox_Graph.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PictureBox_Graph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Graph.Dock = System.Windows.Forms.DockStyle.Fill
        p = New System.Drawing.Point(101, 0)
        Me.PictureBox_Graph.Location = p
        Me.PictureBox_Graph.Name = "PictureBox_Graph"
        s = New System.Drawing.Size(681, 628)
        Me.PictureBox_Graph.Size = s
        Me.PictureBox_Graph.TabIndex = 47
        Me.PictureBox_Graph.TabStop = False
        Me.Panel_Phys.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Phys.Controls.Add(Me.GroupBox_PHP)
        Me.Panel_Phys.Controls.Add(Me.gbNet)
        Me.Panel_Phys.Controls.Add(Me.GroupBox_Angles)
        Me.Panel_Phys.Controls.Add(Me.GroupBox_Color_Ph)
        Me.Panel_Phys.Controls.Add(Me.GroupBox4)
        Me.Panel_Phys.Controls.Add(Me.gb_Poin_HP)
        Me.Panel_Phys.Controls.Add(Me.gb_NumCol)
        Me.Panel_Phys.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Phys.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        p = New System.Drawing.Point(782, 0)
        Me.Panel_Phys.Location = p
        Me.Panel_Phys.Name = "Panel_Phys"
        s = New System.Drawing.Size(127, 628)
        Me.Panel_Phys.Size = s
        Me.Panel_Phys.TabIndex = 45
        Me.GroupBox_PHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox_PHP.Controls.Add(Me.RadioButton2)
        Me.GroupBox_PHP.Controls.Add(Me.RadioButton_PHPY)
        Me.GroupBox_PHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 334)
        Me.GroupBox_PHP.Location = p
        Me.GroupBox_PHP.Name = "GroupBox_PHP"
        s = New System.Drawing.Size(124, 56)
        Me.GroupBox_PHP.Size = s
        Me.GroupBox_PHP.TabIndex = 117
        Me.GroupBox_PHP.TabStop = False
        Me.GroupBox_PHP.Text = "PHP-Draw"
        Me.GroupBox_PHP.Visible = False
        p = New System.Drawing.Point(30, 34)
        Me.RadioButton2.Location = p
        Me.RadioButton2.Name = "RadioButton2"
        s = New System.Drawing.Size(50, 14)
        Me.RadioButton2.Size = s
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "No"
        p = New System.Drawing.Point(30, 17)
        Me.RadioButton_PHPY.Location = p
        Me.RadioButton_PHPY.Name = "RadioButton_PHPY"
        s = New System.Drawing.Size(47, 14)
        Me.RadioButton_PHPY.Size = s
        Me.RadioButton_PHPY.TabIndex = 2
        Me.RadioButton_PHPY.Text = "Yes"
        Me.gbNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.gbNet.Controls.Add(Me.txbScale)
        Me.gbNet.Controls.Add(Me.Label26)
        Me.gbNet.Controls.Add(Me.txbRows)
        Me.gbNet.Controls.Add(Me.txbCols)
        Me.gbNet.Controls.Add(Me.Label27)
        Me.gbNet.Controls.Add(Me.Label28)
        Me.gbNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 315)
        Me.gbNet.Location = p
        Me.gbNet.Name = "gbNet"
        s = New System.Drawing.Size(124, 74)
        Me.gbNet.Size = s
        Me.gbNet.TabIndex = 116
        Me.gbNet.TabStop = False
        Me.gbNet.Text = "Coord-Net"
        Me.txbScale.AutoSize = False
        Me.txbScale.BackColor = System.Drawing.Color.Ivory
        Me.txbScale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        p = New System.Drawing.Point(64, 46)
        Me.txbScale.Location = p
        Me.txbScale.Name = "txbScale"
        s = New System.Drawing.Size(32, 17)
        Me.txbScale.Size = s
        Me.txbScale.TabIndex = 5
        Me.txbScale.Text = ""
        Me.txbScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        p = New System.Drawing.Point(24, 45)
        Me.Label26.Location = p
        Me.Label26.Name = "Label26"
        s = New System.Drawing.Size(35, 16)
        Me.Label26.Size = s
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Scale"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txbRows.AutoSize = False
        Me.txbRows.BackColor = System.Drawing.Color.Ivory
        Me.txbRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        p = New System.Drawing.Point(64, 30)
        Me.txbRows.Location = p
        Me.txbRows.Name = "txbRows"
        s = New System.Drawing.Size(32, 17)
        Me.txbRows.Size = s
        Me.txbRows.TabIndex = 3
        Me.txbRows.Text = ""
        Me.txbRows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbCols.AutoSize = False
        Me.txbCols.BackColor = System.Drawing.Color.Ivory
        Me.txbCols.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        p = New System.Drawing.Point(64, 14)
        Me.txbCols.Location = p
        Me.txbCols.Name = "txbCols"
        s = New System.Drawing.Size(32, 17)
        Me.txbCols.Size = s
        Me.txbCols.TabIndex = 2
        Me.txbCols.Text = ""
        Me.txbCols.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        p = New System.Drawing.Point(24, 30)
        Me.Label27.Location = p
        Me.Label27.Name = "Label27"
        s = New System.Drawing.Size(35, 16)
        Me.Label27.Size = s
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Rows"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        p = New System.Drawing.Point(24, 15)
        Me.Label28.Location = p
        Me.Label28.Name = "Label28"
        s = New System.Drawing.Size(35, 16)
        Me.Label28.Size = s
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Cols"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox_Angles.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox_Angles.Controls.Add(Me.RadioButton_No)
        Me.GroupBox_Angles.Controls.Add(Me.RadioButton_Yes)
        Me.GroupBox_Angles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 555)
        Me.GroupBox_Angles.Location = p
        Me.GroupBox_Angles.Name = "GroupBox_Angles"
        s = New System.Drawing.Size(124, 56)
        Me.GroupBox_Angles.Size = s
        Me.GroupBox_Angles.TabIndex = 115
        Me.GroupBox_Angles.TabStop = False
        Me.GroupBox_Angles.Text = "Angle-Refresh"
        p = New System.Drawing.Point(30, 34)
        Me.RadioButton_No.Location = p
        Me.RadioButton_No.Name = "RadioButton_No"
        s = New System.Drawing.Size(50, 14)
        Me.RadioButton_No.Size = s
        Me.RadioButton_No.TabIndex = 3
        Me.RadioButton_No.Text = "No"
        p = New System.Drawing.Point(30, 17)
        Me.RadioButton_Yes.Location = p
        Me.RadioButton_Yes.Name = "RadioButton_Yes"
        s = New System.Drawing.Size(47, 14)
        Me.RadioButton_Yes.Size = s
        Me.RadioButton_Yes.TabIndex = 2
        Me.RadioButton_Yes.Text = "Yes"
        Me.GroupBox_Color_Ph.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox_Color_Ph.Controls.Add(Me.RadioButton_Two)
        Me.GroupBox_Color_Ph.Controls.Add(Me.RadioButton_One)
        Me.GroupBox_Color_Ph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 481)
        Me.GroupBox_Color_Ph.Location = p
        Me.GroupBox_Color_Ph.Name = "GroupBox_Color_Ph"
        s = New System.Drawing.Size(124, 56)
        Me.GroupBox_Color_Ph.Size = s
        Me.GroupBox_Color_Ph.TabIndex = 114
        Me.GroupBox_Color_Ph.TabStop = False
        Me.GroupBox_Color_Ph.Text = "Color"
        p = New System.Drawing.Point(30, 34)
        Me.RadioButton_Two.Location = p
        Me.RadioButton_Two.Name = "RadioButton_Two"
        s = New System.Drawing.Size(47, 14)
        Me.RadioButton_Two.Size = s
        Me.RadioButton_Two.TabIndex = 3
        Me.RadioButton_Two.Text = "Two"
        p = New System.Drawing.Point(30, 17)
        Me.RadioButton_One.Location = p
        Me.RadioButton_One.Name = "RadioButton_One"
        s = New System.Drawing.Size(47, 14)
        Me.RadioButton_One.Size = s
        Me.RadioButton_One.TabIndex = 2
        Me.RadioButton_One.Text = "One"
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.RadioButton_Thick)
        Me.GroupBox4.Controls.Add(Me.RadioButton_Thin)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 407)
        Me.GroupBox4.Location = p
        Me.GroupBox4.Name = "GroupBox4"
        s = New System.Drawing.Size(124, 56)
        Me.GroupBox4.Size = s
        Me.GroupBox4.TabIndex = 113
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pen"
        p = New System.Drawing.Point(30, 34)
        Me.RadioButton_Thick.Location = p
        Me.RadioButton_Thick.Name = "RadioButton_Thick"
        s = New System.Drawing.Size(60, 14)
        Me.RadioButton_Thick.Size = s
        Me.RadioButton_Thick.TabIndex = 1
        Me.RadioButton_Thick.Text = "Thick"
        p = New System.Drawing.Point(30, 17)
        Me.RadioButton_Thin.Location = p
        Me.RadioButton_Thin.Name = "RadioButton_Thin"
        s = New System.Drawing.Size(60, 14)
        Me.RadioButton_Thin.Size = s
        Me.RadioButton_Thin.TabIndex = 0
        Me.RadioButton_Thin.Text = "Thin"
        Me.gb_Poin_HP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.gb_Poin_HP.Controls.Add(Me.TextBoxN)
        Me.gb_Poin_HP.Controls.Add(Me.TextBox_XoI)
        Me.gb_Poin_HP.Controls.Add(Me.TextBox_NI)
        Me.gb_Poin_HP.Controls.Add(Me.Panel_PoinHP)
        Me.gb_Poin_HP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 40)
        Me.gb_Poin_HP.Location = p
        Me.gb_Poin_HP.Name = "gb_Poin_HP"
        s = New System.Drawing.Size(124, 257)
        Me.gb_Poin_HP.Size = s
        Me.gb_Poin_HP.TabIndex = 100
        Me.gb_Poin_HP.TabStop = False
        Me.gb_Poin_HP.Text = "Poincare H-Plane"
        Me.gb_Poin_HP.Visible = False
        Me.TextBoxN.AutoSize = False
        Me.TextBoxN.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBoxN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 20)
        Me.TextBoxN.Location = p
        Me.TextBoxN.Name = "TextBoxN"
        s = New System.Drawing.Size(26, 17)
        Me.TextBoxN.Size = s
        Me.TextBoxN.TabIndex = 14
        Me.TextBoxN.Text = "#"
        Me.TextBoxN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_XoI.AutoSize = False
        Me.TextBox_XoI.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox_XoI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_XoI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(68, 20)
        Me.TextBox_XoI.Location = p
        Me.TextBox_XoI.Name = "TextBox_XoI"
        s = New System.Drawing.Size(37, 17)
        Me.TextBox_XoI.Size = s
        Me.TextBox_XoI.TabIndex = 13
        Me.TextBox_XoI.Text = "Point"
        Me.TextBox_XoI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_NI.AutoSize = False
        Me.TextBox_NI.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox_NI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_NI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(30, 20)
        Me.TextBox_NI.Location = p
        Me.TextBox_NI.Name = "TextBox_NI"
        s = New System.Drawing.Size(37, 17)
        Me.TextBox_NI.Size = s
        Me.TextBox_NI.TabIndex = 12
        Me.TextBox_NI.Text = "Norm"
        Me.TextBox_NI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Panel_PoinHP.AutoScroll = True
        Me.Panel_PoinHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel_PoinHP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_PoinHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 38)
        Me.Panel_PoinHP.Location = p
        Me.Panel_PoinHP.Name = "Panel_PoinHP"
        s = New System.Drawing.Size(118, 216)
        Me.Panel_PoinHP.Size = s
        Me.Panel_PoinHP.TabIndex = 0
        Me.gb_NumCol.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.gb_NumCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        p = New System.Drawing.Point(3, 40)
        Me.gb_NumCol.Location = p
        Me.gb_NumCol.Name = "gb_NumCol"
        s = New System.Drawing.Size(124, 257)
        Me.gb_NumCol.Size = s
        Me.gb_NumCol.TabIndex = 77
        Me.gb_NumCol.TabStop = False
        Me.gb_NumCol.Text = "Num-Col"
        Me.tb_IVP_Calc.AutoSize = False
        dt = New System.Windows.Forms.ToolBarButton(17) {Me.ToolBarButton93, Me.ToolBarButton92, Me.tbb_IVP_Calc_Read, Me.ToolBarButton87, Me.tbb_IVP_Calc_Run, Me.ToolBarButton11, Me.tbb_IVP_Calc_Cont, Me.ToolBarButton5, Me.tbb_IVP_Calc_Up, Me.tbb_IVP_Calc_Right, Me.tbb_IVP_Calc_Down, Me.tbb_IVP_Calc_Left, Me.ToolBarButton62, Me.tbb_IVP_Calc_Save, Me.ToolBarButton88, Me.tbb_IVP_Calc_Help, Me.ToolBarButton89, Me.tbb_IVP_Calc_Exit}
        Me.tb_IVP_Calc.Buttons.AddRange(dt)
        s = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Calc.ButtonSize = s
        Me.tb_IVP_Calc.ContextMenu = Me.ContextMenu_IVP_NC
        Me.tb_IVP_Calc.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Calc.DropDownArrows = True
        Me.tb_IVP_Calc.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Calc.Location = p
        Me.tb_IVP_Calc.Name = "tb_IVP_Calc"
        Me.tb_IVP_Calc.ShowToolTips = True
        s = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Calc.Size = s
        Me.tb_IVP_Calc.TabIndex = 41
        Me.tb_IVP_Calc.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarButton93.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton92.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Read.DropDownMenu = Me.ContextMenu_IVP_NC
        Me.tbb_IVP_Calc_Read.ImageIndex = 33
        Me.tbb_IVP_Calc_Read.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_IVP_Calc_Read.Text = "Num-Col"
        Me.tbb_IVP_Calc_Read.ToolTipText = "Read Numbers_Colors"
        de = New System.Windows.Forms.MenuItem(0) {Me.mi_IVP_NC_Save}
        Me.ContextMenu_IVP_NC.MenuItems.AddRange(de)
        Me.mi_IVP_NC_Save.Index = 0
        Me.mi_IVP_NC_Save.Text = "Save"
        Me.ToolBarButton87.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Run.DropDownMenu = Me.ContextMenu_IVP_Run
        Me.tbb_IVP_Calc_Run.ImageIndex = 12
        Me.tbb_IVP_Calc_Run.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_IVP_Calc_Run.Text = "Run"
        Me.tbb_IVP_Calc_Run.ToolTipText = "Calculations and draw"
        de = New System.Windows.Forms.MenuItem(0) {Me.mi_IVP_Clуar}
        Me.ContextMenu_IVP_Run.MenuItems.AddRange(de)
        Me.mi_IVP_Clуar.Index = 0
        Me.mi_IVP_Clуar.Text = "Clear"
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Cont.ImageIndex = 28
        Me.tbb_IVP_Calc_Cont.Text = "Continue"
        Me.tbb_IVP_Calc_Cont.ToolTipText = "Solution continue"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Up.ImageIndex = 11
        Me.tbb_IVP_Calc_Up.Text = "Up"
        Me.tbb_IVP_Calc_Right.ImageIndex = 10
        Me.tbb_IVP_Calc_Right.Text = "Right"
        Me.tbb_IVP_Calc_Down.ImageIndex = 9
        Me.tbb_IVP_Calc_Down.Text = "Down"
        Me.tbb_IVP_Calc_Left.ImageIndex = 8
        Me.tbb_IVP_Calc_Left.Text = "Left"
        Me.ToolBarButton62.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Save.DropDownMenu = Me.ContextMenu_IVP_Save
        Me.tbb_IVP_Calc_Save.ImageIndex = 5
        Me.tbb_IVP_Calc_Save.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_IVP_Calc_Save.Text = "Save_IAp"
        Me.tbb_IVP_Calc_Save.ToolTipText = "Save Numbers_Colors"
        de = New System.Windows.Forms.MenuItem(3) {Me.miResl, Me.miMinMax, Me.mi_Poincare_Point, Me.miSaveCoRo}
        Me.ContextMenu_IVP_Save.MenuItems.AddRange(de)
        Me.miResl.Index = 0
        Me.miResl.Text = "Results"
        Me.miMinMax.Index = 1
        Me.miMinMax.Text = "MinMax"
        Me.mi_Poincare_Point.Index = 2
        Me.mi_Poincare_Point.Text = "Poincare_Point"
        Me.miSaveCoRo.Index = 3
        Me.miSaveCoRo.Text = "Cols_Rows_Scale"
        Me.ToolBarButton88.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Help.ImageIndex = 13
        Me.tbb_IVP_Calc_Help.Text = "Help"
        Me.tbb_IVP_Calc_Help.ToolTipText = "Help"
        Me.ToolBarButton89.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Calc_Exit.ImageIndex = 14
        Me.tbb_IVP_Calc_Exit.Text = "Exit"
        Me.tbb_IVP_Calc_Exit.ToolTipText = "Exit"
        Me.TabPage_IVP_Unroll.Controls.Add(Me.PictureBox_Unroll)
        Me.TabPage_IVP_Unroll.Controls.Add(Me.tbUnroll)
        Me.TabPage_IVP_Unroll.ImageIndex = 24
        p = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Unroll.Location = p
        Me.TabPage_IVP_Unroll.Name = "TabPage_IVP_Unroll"
        s = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Unroll.Size = s
        Me.TabPage_IVP_Unroll.TabIndex = 9
        Me.TabPage_IVP_Unroll.Text = "Unrolling"
        Me.PictureBox_Unroll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PictureBox_Unroll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Unroll.Dock = System.Windows.Forms.DockStyle.Fill
        p = New System.Drawing.Point(101, 0)
        Me.PictureBox_Unroll.Location = p
        Me.PictureBox_Unroll.Name = "PictureBox_Unroll"
        s = New System.Drawing.Size(808, 628)
        Me.PictureBox_Unroll.Size = s
        Me.PictureBox_Unroll.TabIndex = 13
        Me.PictureBox_Unroll.TabStop = False
        Me.tbUnroll.AutoSize = False
        dt = New System.Windows.Forms.ToolBarButton(8) {Me.ToolBarButton12, Me.ToolBarButton26, Me.tbbMiMa_Unrl, Me.ToolBarButton50, Me.tbbStat_Unrl, Me.ToolBarButton52, Me.tbbHelp_Unrl, Me.ToolBarButton46, Me.tbbExit_Unrl}
        Me.tbUnroll.Buttons.AddRange(dt)
        s = New System.Drawing.Size(86, 30)
        Me.tbUnroll.ButtonSize = s
        Me.tbUnroll.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbUnroll.DropDownArrows = True
        Me.tbUnroll.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.tbUnroll.Location = p
        Me.tbUnroll.Name = "tbUnroll"
        Me.tbUnroll.ShowToolTips = True
        s = New System.Drawing.Size(101, 628)
        Me.tbUnroll.Size = s
        Me.tbUnroll.TabIndex = 12
        Me.tbUnroll.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton26.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbMiMa_Unrl.DropDownMenu = Me.ContextMenu_MinMax
        Me.tbbMiMa_Unrl.ImageIndex = 30
        Me.tbbMiMa_Unrl.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMiMa_Unrl.Text = "MinMax"
        Me.tbbMiMa_Unrl.ToolTipText = "Min Max"
        de = New System.Windows.Forms.MenuItem(0) {Me.miClear_MinMax}
        Me.ContextMenu_MinMax.MenuItems.AddRange(de)
        Me.miClear_MinMax.Index = 0
        Me.miClear_MinMax.Text = "Clear any"
        Me.ToolBarButton50.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbStat_Unrl.ImageIndex = 29
        Me.tbbStat_Unrl.Text = "StatSol"
        Me.tbbStat_Unrl.ToolTipText = "Stationary Solution"
        Me.ToolBarButton52.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbHelp_Unrl.ImageIndex = 13
        Me.tbbHelp_Unrl.Text = "Help"
        Me.tbbHelp_Unrl.ToolTipText = "Help"
        Me.ToolBarButton46.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbExit_Unrl.ImageIndex = 14
        Me.tbbExit_Unrl.Text = "Exit"
        Me.tbbExit_Unrl.ToolTipText = "Exit"
        Me.TabPage_IVP_Resl.Controls.Add(Me.Panel_Resl_I)
        Me.TabPage_IVP_Resl.Controls.Add(Me.tb_IVP_Tabl)
        Me.TabPage_IVP_Resl.ImageIndex = 18
        p = New System.Drawing.Point(4, 31)
        Me.TabPage_IVP_Resl.Location = p
        Me.TabPage_IVP_Resl.Name = "TabPage_IVP_Resl"
        s = New System.Drawing.Size(909, 628)
        Me.TabPage_IVP_Resl.Size = s
        Me.TabPage_IVP_Resl.TabIndex = 3
        Me.TabPage_IVP_Resl.Text = "Tables"
        Me.TabPage_IVP_Resl.Visible = False
        Me.Panel_Resl_I.AutoScroll = True
        Me.Panel_Resl_I.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel_Resl_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Resl_I.Controls.Add(Me.Panel_IVP_Tabl)
        Me.Panel_Resl_I.Dock = System.Windows.Forms.DockStyle.Fill
        p = New System.Drawing.Point(101, 0)
        Me.Panel_Resl_I.Location = p
        Me.Panel_Resl_I.Name = "Panel_Resl_I"
        s = New System.Drawing.Size(808, 628)
        Me.Panel_Resl_I.Size = s
        Me.Panel_Resl_I.TabIndex = 12
        Me.Panel_IVP_Tabl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_IVP_Tabl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_IVP_Tabl.Controls.Add(Me.RichTextBox_ZK_Results)
        p = New System.Drawing.Point(10, 10)
        Me.Panel_IVP_Tabl.Location = p
        Me.Panel_IVP_Tabl.Name = "Panel_IVP_Tabl"
        s = New System.Drawing.Size(786, 606)
        Me.Panel_IVP_Tabl.Size = s
        Me.Panel_IVP_Tabl.TabIndex = 12
        Me.RichTextBox_ZK_Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.RichTextBox_ZK_Results.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_ZK_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_ZK_Results.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        p = New System.Drawing.Point(0, 0)
        Me.RichTextBox_ZK_Results.Location = p
        Me.RichTextBox_ZK_Results.Name = "RichTextBox_ZK_Results"
        Me.RichTextBox_ZK_Results.ReadOnly = True
        s = New System.Drawing.Size(784, 604)
        Me.RichTextBox_ZK_Results.Size = s
        Me.RichTextBox_ZK_Results.TabIndex = 12
        Me.RichTextBox_ZK_Results.Text = ""
        Me.RichTextBox_ZK_Results.WordWrap = False
        Me.tb_IVP_Tabl.AutoSize = False
        dt = New System.Windows.Forms.ToolBarButton(6) {Me.ToolBarButton63, Me.ToolBarButton64, Me.tbb_IVP_Tab_Tabl, Me.ToolBarButton66, Me.tbb_IVP_Tab_Help, Me.ToolBarButton69, Me.tbb_IVP_Tab_Exit}
        Me.tb_IVP_Tabl.Buttons.AddRange(dt)
        s = New System.Drawing.Size(86, 30)
        Me.tb_IVP_Tabl.ButtonSize = s
        Me.tb_IVP_Tabl.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_IVP_Tabl.DropDownArrows = True
        Me.tb_IVP_Tabl.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.tb_IVP_Tabl.Location = p
        Me.tb_IVP_Tabl.Name = "tb_IVP_Tabl"
        Me.tb_IVP_Tabl.ShowToolTips = True
        s = New System.Drawing.Size(101, 628)
        Me.tb_IVP_Tabl.Size = s
        Me.tb_IVP_Tabl.TabIndex = 11
        Me.tb_IVP_Tabl.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarButton63.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton64.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Tab_Tabl.DropDownMenu = Me.ContextMenu_IVP_Tab
        Me.tbb_IVP_Tab_Tabl.ImageIndex = 4
        Me.tbb_IVP_Tab_Tabl.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_IVP_Tab_Tabl.Text = "Read"
        Me.tbb_IVP_Tab_Tabl.ToolTipText = "Read the Results"
        de = New System.Windows.Forms.MenuItem(0) {Me.mi_IVP_Tab_Clear}
        Me.ContextMenu_IVP_Tab.MenuItems.AddRange(de)
        Me.mi_IVP_Tab_Clear.Index = 0
        Me.mi_IVP_Tab_Clear.Text = "Clear"
        Me.ToolBarButton66.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Tab_Help.ImageIndex = 13
        Me.tbb_IVP_Tab_Help.Text = "Help"
        Me.tbb_IVP_Tab_Help.ToolTipText = "Help"
        Me.ToolBarButton69.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_IVP_Tab_Exit.ImageIndex = 14
        Me.tbb_IVP_Tab_Exit.Text = "Exit"
        Me.tbb_IVP_Tab_Exit.ToolTipText = "Exit"
        Me.TabPage_Station.Controls.Add(Me.TabControl_StaResh)
        Me.TabPage_Station.ImageIndex = 0
        p = New System.Drawing.Point(31, 4)
        Me.TabPage_Station.Location = p
        Me.TabPage_Station.Name = "TabPage_Station"
        s = New System.Drawing.Size(917, 663)
        Me.TabPage_Station.Size = s
        Me.TabPage_Station.TabIndex = 1
        Me.TabPage_Station.Text = "Stationary Solution"
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Main)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Meth1)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Meth2)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Graph)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Stab)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Diag)
        Me.TabControl_StaResh.Controls.Add(Me.TabPage_Resl)
        Me.TabControl_StaResh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_StaResh.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.TabControl_StaResh.Location = p
        Me.TabControl_StaResh.Name = "TabControl_StaResh"
        Me.TabControl_StaResh.SelectedIndex = 0
        s = New System.Drawing.Size(917, 663)
        Me.TabControl_StaResh.Size = s
        Me.TabControl_StaResh.TabIndex = 9
        Me.TabPage_Main.Controls.Add(Me.Panel3)
        Me.TabPage_Main.Controls.Add(Me.tb_SS_Main)
        p = New System.Drawing.Point(4, 31)
        Me.TabPage_Main.Location = p
        Me.TabPage_Main.Name = "TabPage_Main"
        s = New System.Drawing.Size(909, 628)
        Me.TabPage_Main.Size = s
        Me.TabPage_Main.TabIndex = 0
        Me.TabPage_Main.Text = "Main"
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        p = New System.Drawing.Point(101, 0)
        Me.Panel3.Location = p
        Me.Panel3.Name = "Panel3"
        s = New System.Drawing.Size(808, 628)
        Me.Panel3.Size = s
        Me.Panel3.TabIndex = 10
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        p = New System.Drawing.Point(242, 191)
        Me.PictureBox1.Location = p
        Me.PictureBox1.Name = "PictureBox1"
        s = New System.Drawing.Size(323, 243)
        Me.PictureBox1.Size = s
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.tb_SS_Main.AutoSize = False
        dt = New System.Windows.Forms.ToolBarButton(4) {Me.ToolBarButton6, Me.ToolBarButton7, Me.tbb_SS_Main_Help, Me.ToolBarButton10, Me.tbb_SS_Main_Exit}
        Me.tb_SS_Main.Buttons.AddRange(dt)
        s = New System.Drawing.Size(86, 30)
        Me.tb_SS_Main.ButtonSize = s
        Me.tb_SS_Main.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Main.DropDownArrows = True
        Me.tb_SS_Main.ImageList = Me.ImageList_24
        p = New System.Drawing.Point(0, 0)
        Me.tb_SS_Main.Location = p
        Me.tb_SS_Main.Name = "tb_SS_Main"
        Me.tb_SS_Main.ShowToolTips = True
        s = New System.Drawing.Size(101, 628)
        Me.tb_SS_Main.Size = s
        Me.tb_SS_Main.TabIndex = 9
        Me.tb_SS_Main.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_SS_Main_Help.ImageIndex = 13
        Me.tbb_SS_Main_Help.Text = "Help"
        Me.tbb_SS_Main_Help.ToolTipText = "Help"
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbb_SS_Main_Exit.ImageIndex = 14
        Me.tbb_SS_Main_Exit.Text = "Exit"
        Me.tbb_SS_Main_Exit.ToolTipText = "Exit"
        Me.TabPage_Meth1.Controls.Add(Me.Panel1_Met1)
        Me.TabPage_Meth1.Controls.Add(Me.tb_SS_Met1)
        Me.TabPage_Meth1.ImageIndex = 16
        p = New System.Drawing.Point(4, 31)
        Me.TabPage_Meth1.Location = p
        Me.TabPage_Meth1.Name = "TabPage_Meth1"
        s = New System.Drawing.Size(909, 628)
        Me.TabPage_Meth1.Size = s
        Me.TabPage_Meth1.TabIndex = 7
        Me.TabPage_Meth1.Text = "Method1"
        Me.Panel1_Met1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1_Met1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Met1.Controls.Add(Me.TextBox16)
        Me.Panel1_Met1.Controls.Add(Me.TextBox7)
        Me.Panel1_Met1.Controls.Add(Me.TextBox6)
        Me.Panel1_Met1.Controls.Add(Me.Panel_Met1)
        Me.Panel1_Met1.Dock = System.Windows.Forms.DockStyle.Fill
        p = New System.Drawing.Point(101, 0)
        Me.Panel1_Met1.Location = p
        Me.Panel1_Met1.Name = "Panel1_Met1"
    End Sub

End Class
End Namespace
