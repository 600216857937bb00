Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        Me.Panel1_Met1.Size = New System.Drawing.Size(808, 628)
        Me.Panel1_Met1.TabIndex = 12

        Me.TextBox16.AutoSize = False
        Me.TextBox16.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox16.Location = New System.Drawing.Point(676, 10)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(120, 17)
        Me.TextBox16.TabIndex = 23
        Me.TextBox16.Text = " Values"

        Me.TextBox7.AutoSize = False
        Me.TextBox7.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox7.Location = New System.Drawing.Point(34, 10)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(643, 17)
        Me.TextBox7.TabIndex = 22
        Me.TextBox7.Text = " Descriptions, Names"

        Me.TextBox6.AutoSize = False
        Me.TextBox6.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox6.Location = New System.Drawing.Point(10, 10)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(25, 17)
        Me.TextBox6.TabIndex = 21
        Me.TextBox6.Text = " #"

        Me.Panel_Met1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Met1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Met1.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Met1.Name = "Panel_Met1"
        Me.Panel_Met1.Size = New System.Drawing.Size(786, 590)
        Me.Panel_Met1.TabIndex = 13

        Me.tb_SS_Met1.AutoSize = False
        Me.tb_SS_Met1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton29, Me.ToolBarButton35, Me.tbb_SS_Meth1_Read, Me.ToolBarButton43, Me.tbb_SS_Meth1_Save, Me.ToolBarButton47, Me.tbb_SS_Meth1_Help, Me.ToolBarButton61, Me.tbb_SS_Meth1_Exit})
        Me.tb_SS_Met1.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Met1.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Met1.DropDownArrows = True
        Me.tb_SS_Met1.ImageList = Me.ImageList_24
        Me.tb_SS_Met1.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Met1.Name = "tb_SS_Met1"
        Me.tb_SS_Met1.ShowToolTips = True
        Me.tb_SS_Met1.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Met1.TabIndex = 11
        Me.tb_SS_Met1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right

        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton35.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth1_Read.ImageIndex = 4
        Me.tbb_SS_Meth1_Read.Text = "Read"
        Me.tbb_SS_Meth1_Read.ToolTipText = "Read"

        Me.ToolBarButton43.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth1_Save.ImageIndex = 5
        Me.tbb_SS_Meth1_Save.Text = "Save"
        Me.tbb_SS_Meth1_Save.ToolTipText = "Save"

        Me.ToolBarButton47.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth1_Help.ImageIndex = 13
        Me.tbb_SS_Meth1_Help.Text = "Help"
        Me.tbb_SS_Meth1_Help.ToolTipText = "Help"

        Me.ToolBarButton61.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth1_Exit.ImageIndex = 14
        Me.tbb_SS_Meth1_Exit.Text = "Exit"
        Me.tbb_SS_Meth1_Exit.ToolTipText = "Exit"

        Me.TabPage_Meth2.Controls.Add(Me.Panel1_Method2)
        Me.TabPage_Meth2.Controls.Add(Me.tb_SS_Meth2)
        Me.TabPage_Meth2.ImageIndex = 15
        Me.TabPage_Meth2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Meth2.Name = "TabPage_Meth2"
        Me.TabPage_Meth2.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Meth2.TabIndex = 4
        Me.TabPage_Meth2.Text = "Method2"

        Me.Panel1_Method2.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.Panel1_Method2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Method2.Controls.Add(Me.Label14)
        Me.Panel1_Method2.Controls.Add(Me.Label15)
        Me.Panel1_Method2.Controls.Add(Me.Label12)
        Me.Panel1_Method2.Controls.Add(Me.Label13)
        Me.Panel1_Method2.Controls.Add(Me.Label4)
        Me.Panel1_Method2.Controls.Add(Me.Label11)
        Me.Panel1_Method2.Controls.Add(Me.Label3)
        Me.Panel1_Method2.Controls.Add(Me.Label2)
        Me.Panel1_Method2.Controls.Add(Me.TextBox15)
        Me.Panel1_Method2.Controls.Add(Me.TextBox14)
        Me.Panel1_Method2.Controls.Add(Me.TextBox2)
        Me.Panel1_Method2.Controls.Add(Me.Panel_Method21)
        Me.Panel1_Method2.Controls.Add(Me.Panel_Method2)
        Me.Panel1_Method2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Method2.Location = New System.Drawing.Point(101, 0)
        Me.Panel1_Method2.Name = "Panel1_Method2"
        Me.Panel1_Method2.Size = New System.Drawing.Size(808, 628)
        Me.Panel1_Method2.TabIndex = 11

        Me.Label14.BackColor = System.Drawing.Color.DarkGray
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(467, 293)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 17)
        Me.Label14.TabIndex = 111
        Me.Label14.Text = " VU1s(I)"

        Me.Label15.BackColor = System.Drawing.Color.DarkGray
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(408, 293)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 17)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "NU1s(I)"

        Me.Label12.BackColor = System.Drawing.Color.DarkGray
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(666, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 17)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = " VU2s(I)"

        Me.Label13.BackColor = System.Drawing.Color.DarkGray
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(607, 293)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 17)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "NU2s(I)"

        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(268, 293)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 17)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = " VYYs(I)"

        Me.Label11.BackColor = System.Drawing.Color.DarkGray
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(209, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 17)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "NYYs(I)"

        Me.Label3.BackColor = System.Drawing.Color.DarkGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(69, 293)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 17)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = " VHHs(I)"

        Me.Label2.BackColor = System.Drawing.Color.DarkGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(10, 293)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "NHHs(I)"

        Me.TextBox15.AutoSize = False
        Me.TextBox15.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox15.Location = New System.Drawing.Point(676, 10)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(120, 17)
        Me.TextBox15.TabIndex = 23
        Me.TextBox15.Text = " Values"

        Me.TextBox14.AutoSize = False
        Me.TextBox14.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox14.Location = New System.Drawing.Point(34, 10)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(643, 17)
        Me.TextBox14.TabIndex = 22
        Me.TextBox14.Text = " Descriptions, Names"

        Me.TextBox2.AutoSize = False
        Me.TextBox2.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.Location = New System.Drawing.Point(10, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(25, 17)
        Me.TextBox2.TabIndex = 21
        Me.TextBox2.Text = " #"

        Me.Panel_Method21.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Method21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Method21.Location = New System.Drawing.Point(10, 309)
        Me.Panel_Method21.Name = "Panel_Method21"
        Me.Panel_Method21.Size = New System.Drawing.Size(786, 307)
        Me.Panel_Method21.TabIndex = 16

        Me.Panel_Method2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Method2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Method2.Location = New System.Drawing.Point(10, 26)
        Me.Panel_Method2.Name = "Panel_Method2"
        Me.Panel_Method2.Size = New System.Drawing.Size(786, 257)
        Me.Panel_Method2.TabIndex = 14

        Me.tb_SS_Meth2.AutoSize = False
        Me.tb_SS_Meth2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton8, Me.ToolBarButton20, Me.ToolBarButton32, Me.tbb_SS_Meth2_Read, Me.ToolBarButton34, Me.tbb_SS_Meth2_Save, Me.ToolBarButton56, Me.tbb_SS_Meth2_Help, Me.ToolBarButton60, Me.tbb_SS_Meth2_Exit})
        Me.tb_SS_Meth2.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Meth2.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Meth2.DropDownArrows = True
        Me.tb_SS_Meth2.ImageList = Me.ImageList_24
        Me.tb_SS_Meth2.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Meth2.Name = "tb_SS_Meth2"
        Me.tb_SS_Meth2.ShowToolTips = True
        Me.tb_SS_Meth2.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Meth2.TabIndex = 10
        Me.tb_SS_Meth2.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right

        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton32.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth2_Read.ImageIndex = 4
        Me.tbb_SS_Meth2_Read.Text = "Read"
        Me.tbb_SS_Meth2_Read.ToolTipText = "Read"

        Me.ToolBarButton34.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth2_Save.ImageIndex = 5
        Me.tbb_SS_Meth2_Save.Text = "Save"
        Me.tbb_SS_Meth2_Save.ToolTipText = "Save"

        Me.ToolBarButton56.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth2_Help.ImageIndex = 13
        Me.tbb_SS_Meth2_Help.Text = "Help"
        Me.tbb_SS_Meth2_Help.ToolTipText = "Help"

        Me.ToolBarButton60.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Meth2_Exit.ImageIndex = 14
        Me.tbb_SS_Meth2_Exit.Text = "Exit"
        Me.tbb_SS_Meth2_Exit.ToolTipText = "Exit"

        Me.TabPage_Graph.Controls.Add(Me.GroupBox9)
        Me.TabPage_Graph.Controls.Add(Me.GroupBox7)
        Me.TabPage_Graph.Controls.Add(Me.PictureBox_Graph_S)
        Me.TabPage_Graph.Controls.Add(Me.Panel_Compon)
        Me.TabPage_Graph.Controls.Add(Me.tb_SS_Calc)
        Me.TabPage_Graph.ImageIndex = 27
        Me.TabPage_Graph.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Graph.Name = "TabPage_Graph"
        Me.TabPage_Graph.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Graph.TabIndex = 2
        Me.TabPage_Graph.Text = "Calculations & Drawing"
        Me.TabPage_Graph.Visible = False

        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox9.Controls.Add(Me.RadioButton_Thick_SS)
        Me.GroupBox9.Controls.Add(Me.RadioButton_Thin_SS)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox9.Location = New System.Drawing.Point(0, 337)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(99, 56)
        Me.GroupBox9.TabIndex = 114
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Pen"

        Me.RadioButton_Thick_SS.Location = New System.Drawing.Point(23, 34)
        Me.RadioButton_Thick_SS.Name = "RadioButton_Thick_SS"
        Me.RadioButton_Thick_SS.Size = New System.Drawing.Size(60, 14)
        Me.RadioButton_Thick_SS.TabIndex = 1
        Me.RadioButton_Thick_SS.Text = "Thick"

        Me.RadioButton_Thin_SS.Location = New System.Drawing.Point(23, 17)
        Me.RadioButton_Thin_SS.Name = "RadioButton_Thin_SS"
        Me.RadioButton_Thin_SS.Size = New System.Drawing.Size(60, 14)
        Me.RadioButton_Thin_SS.TabIndex = 0
        Me.RadioButton_Thin_SS.Text = "Thin"

        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox7.Controls.Add(Me.RadioButton1)
        Me.GroupBox7.Controls.Add(Me.rbt_Temp_SS)
        Me.GroupBox7.Location = New System.Drawing.Point(0, 245)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(99, 56)
        Me.GroupBox7.TabIndex = 97
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Drawing"

        Me.RadioButton1.Location = New System.Drawing.Point(23, 34)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 14)
        Me.RadioButton1.TabIndex = 106
        Me.RadioButton1.Text = "Const"

        Me.rbt_Temp_SS.Location = New System.Drawing.Point(23, 17)
        Me.rbt_Temp_SS.Name = "rbt_Temp_SS"
        Me.rbt_Temp_SS.Size = New System.Drawing.Size(55, 14)
        Me.rbt_Temp_SS.TabIndex = 105
        Me.rbt_Temp_SS.Text = "Temp"

        Me.PictureBox_Graph_S.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.PictureBox_Graph_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Graph_S.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Graph_S.Location = New System.Drawing.Point(101, 0)
        Me.PictureBox_Graph_S.Name = "PictureBox_Graph_S"
        Me.PictureBox_Graph_S.Size = New System.Drawing.Size(681, 628)
        Me.PictureBox_Graph_S.TabIndex = 17
        Me.PictureBox_Graph_S.TabStop = False

        Me.Panel_Compon.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Compon.Controls.Add(Me.GroupBox6)
        Me.Panel_Compon.Controls.Add(Me.GroupBox5)
        Me.Panel_Compon.Controls.Add(Me.gb_NumCol_SS)
        Me.Panel_Compon.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Compon.Location = New System.Drawing.Point(782, 0)
        Me.Panel_Compon.Name = "Panel_Compon"
        Me.Panel_Compon.Size = New System.Drawing.Size(127, 628)
        Me.Panel_Compon.TabIndex = 15

        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox6.Controls.Add(Me.TrackBar1)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 467)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(124, 55)
        Me.GroupBox6.TabIndex = 95
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Delay"

        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.TrackBar1.Location = New System.Drawing.Point(8, 19)
        Me.TrackBar1.Maximum = 19000000
        Me.TrackBar1.Minimum = 1000000
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(108, 30)
        Me.TrackBar1.TabIndex = 93
        Me.TrackBar1.TickFrequency = 6000000
        Me.TrackBar1.Value = 3900000

        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox5.Controls.Add(Me.rbt_Off)
        Me.GroupBox5.Controls.Add(Me.rbt_On)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.pcb_IN)
        Me.GroupBox5.Controls.Add(Me.pcb_QM)
        Me.GroupBox5.Controls.Add(Me.pcb_NS)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 328)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(124, 102)
        Me.GroupBox5.TabIndex = 94
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Information"

        Me.rbt_Off.Location = New System.Drawing.Point(69, 78)
        Me.rbt_Off.Name = "rbt_Off"
        Me.rbt_Off.Size = New System.Drawing.Size(37, 15)
        Me.rbt_Off.TabIndex = 104
        Me.rbt_Off.Text = "Off"

        Me.rbt_On.Location = New System.Drawing.Point(22, 78)
        Me.rbt_On.Name = "rbt_On"
        Me.rbt_On.Size = New System.Drawing.Size(40, 15)
        Me.rbt_On.TabIndex = 103
        Me.rbt_On.Text = "On"

        Me.TextBox5.AutoSize = False
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(22, 53)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(28, 17)
        Me.TextBox5.TabIndex = 102
        Me.TextBox5.Text = "Qmod"

        Me.TextBox4.AutoSize = False
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(22, 21)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(27, 17)
        Me.TextBox4.TabIndex = 101
        Me.TextBox4.Text = "Index"

        Me.TextBox3.AutoSize = False
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(22, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(27, 17)
        Me.TextBox3.TabIndex = 100
        Me.TextBox3.Text = "Step"

        Me.pcb_IN.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.pcb_IN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_IN.Location = New System.Drawing.Point(52, 21)
        Me.pcb_IN.Name = "pcb_IN"
        Me.pcb_IN.Size = New System.Drawing.Size(50, 17)
        Me.pcb_IN.TabIndex = 99
        Me.pcb_IN.TabStop = False

        Me.pcb_QM.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.pcb_QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_QM.Location = New System.Drawing.Point(52, 53)
        Me.pcb_QM.Name = "pcb_QM"
        Me.pcb_QM.Size = New System.Drawing.Size(50, 17)
        Me.pcb_QM.TabIndex = 98
        Me.pcb_QM.TabStop = False

        Me.pcb_NS.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.pcb_NS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_NS.Location = New System.Drawing.Point(52, 37)
        Me.pcb_NS.Name = "pcb_NS"
        Me.pcb_NS.Size = New System.Drawing.Size(50, 17)
        Me.pcb_NS.TabIndex = 97
        Me.pcb_NS.TabStop = False

        Me.gb_NumCol_SS.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.gb_NumCol_SS.Location = New System.Drawing.Point(3, 40)
        Me.gb_NumCol_SS.Name = "gb_NumCol_SS"
        Me.gb_NumCol_SS.Size = New System.Drawing.Size(124, 250)
        Me.gb_NumCol_SS.TabIndex = 93
        Me.gb_NumCol_SS.TabStop = False
        Me.gb_NumCol_SS.Text = "Num-Col"

        Me.tb_SS_Calc.AutoSize = False
        Me.tb_SS_Calc.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton21, Me.ToolBarButton22, Me.tbb_SS_Calc_Read_N, Me.ToolBarButton71, Me.ToolBarButton9, Me.tbb_SS_Calc_Read_I, Me.ToolBarButton97, Me.tbb_SS_Calc_Run, Me.ToolBarButton27, Me.tbb_SS_Calc_Help, Me.ToolBarButton30, Me.tbb_SS_Calc_Exit})
        Me.tb_SS_Calc.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Calc.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Calc.DropDownArrows = True
        Me.tb_SS_Calc.ImageList = Me.ImageList_24
        Me.tb_SS_Calc.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Calc.Name = "tb_SS_Calc"
        Me.tb_SS_Calc.ShowToolTips = True
        Me.tb_SS_Calc.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Calc.TabIndex = 10
        Me.tb_SS_Calc.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right

        Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Calc_Read_N.DropDownMenu = Me.ContextMenu_SS_NC
        Me.tbb_SS_Calc_Read_N.ImageIndex = 33
        Me.tbb_SS_Calc_Read_N.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Calc_Read_N.Text = "Num-Col"
        Me.tbb_SS_Calc_Read_N.ToolTipText = "Read Number_Colors"

        Me.ContextMenu_SS_NC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_SS_NC_Save})

        Me.mi_SS_NC_Save.Index = 0
        Me.mi_SS_NC_Save.Text = "Save"

        Me.ToolBarButton71.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Calc_Read_I.DropDownMenu = Me.ContextMenu_SS_Load_I
        Me.tbb_SS_Calc_Read_I.ImageIndex = 31
        Me.tbb_SS_Calc_Read_I.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Calc_Read_I.Text = "Read_IAp"
        Me.tbb_SS_Calc_Read_I.ToolTipText = "Read Initial Approximation"

        Me.ContextMenu_SS_Load_I.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Viewing_IA})

        Me.mi_Viewing_IA.Index = 0
        Me.mi_Viewing_IA.Text = "View"

        Me.ToolBarButton97.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Calc_Run.DropDownMenu = Me.ContextMenu_SS_Run
        Me.tbb_SS_Calc_Run.ImageIndex = 12
        Me.tbb_SS_Calc_Run.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Calc_Run.Text = "Run"
        Me.tbb_SS_Calc_Run.ToolTipText = "Run"

        Me.ContextMenu_SS_Run.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_SS_Clear})

        Me.mi_SS_Clear.Index = 0
        Me.mi_SS_Clear.Text = "Clear"

        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Calc_Help.ImageIndex = 13
        Me.tbb_SS_Calc_Help.Text = "Help"
        Me.tbb_SS_Calc_Help.ToolTipText = "Help_Research"

        Me.ToolBarButton30.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Calc_Exit.ImageIndex = 14
        Me.tbb_SS_Calc_Exit.Text = "Exit"
        Me.tbb_SS_Calc_Exit.ToolTipText = "Exit_Research"

        Me.TabPage_Stab.Controls.Add(Me.gb_Stab)
        Me.TabPage_Stab.Controls.Add(Me.PictureBox_Stab)
        Me.TabPage_Stab.Controls.Add(Me.Panel4)
        Me.TabPage_Stab.Controls.Add(Me.tb_SS_Stab)
        Me.TabPage_Stab.ImageIndex = 23
        Me.TabPage_Stab.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Stab.Name = "TabPage_Stab"
        Me.TabPage_Stab.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Stab.TabIndex = 5
        Me.TabPage_Stab.Text = "Stability"

        Me.gb_Stab.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.gb_Stab.Controls.Add(Me.txb_IComp)
        Me.gb_Stab.Controls.Add(Me.Label17)
        Me.gb_Stab.Location = New System.Drawing.Point(0, 176)
        Me.gb_Stab.Name = "gb_Stab"
        Me.gb_Stab.Size = New System.Drawing.Size(99, 56)
        Me.gb_Stab.TabIndex = 81
        Me.gb_Stab.TabStop = False
        Me.gb_Stab.Text = "Number"

        Me.txb_IComp.AutoSize = False
        Me.txb_IComp.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_IComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_IComp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txb_IComp.Location = New System.Drawing.Point(51, 21)
        Me.txb_IComp.Name = "txb_IComp"
        Me.txb_IComp.Size = New System.Drawing.Size(35, 20)
        Me.txb_IComp.TabIndex = 3
        Me.txb_IComp.Text = "1"
        Me.txb_IComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        Me.Label17.Location = New System.Drawing.Point(11, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 23)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "IComp"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.PictureBox_Stab.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.PictureBox_Stab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Stab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Stab.Location = New System.Drawing.Point(101, 0)
        Me.PictureBox_Stab.Name = "PictureBox_Stab"
        Me.PictureBox_Stab.Size = New System.Drawing.Size(681, 628)
        Me.PictureBox_Stab.TabIndex = 17
        Me.PictureBox_Stab.TabStop = False

        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(782, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(127, 628)
        Me.Panel4.TabIndex = 15

        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox_Stab_Vspm)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 38)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(124, 127)
        Me.GroupBox3.TabIndex = 81
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Stability"

        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(49, 65)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(51, 55)
        Me.TextBox1.TabIndex = 83
        Me.TextBox1.Text = "Point of change of type of stability"

        Me.PictureBox_Stab_Vspm.Location = New System.Drawing.Point(36, 67)
        Me.PictureBox_Stab_Vspm.Name = "PictureBox_Stab_Vspm"
        Me.PictureBox_Stab_Vspm.Size = New System.Drawing.Size(10, 12)
        Me.PictureBox_Stab_Vspm.TabIndex = 82
        Me.PictureBox_Stab_Vspm.TabStop = False

        Me.Label20.BackColor = System.Drawing.Color.Cyan
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(35, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 20)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "UnStable"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.Label19.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(35, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 20)
        Me.Label19.TabIndex = 80
        Me.Label19.Text = "Stable"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        Me.tb_SS_Stab.AutoSize = False
        Me.tb_SS_Stab.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton24, Me.ToolBarButton57, Me.tbb_SS_Stab_Draw, Me.ToolBarButton48, Me.tbb_SS_Stab_Help, Me.ToolBarButton72, Me.tbb_SS_Stab_Exit})
        Me.tb_SS_Stab.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Stab.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Stab.DropDownArrows = True
        Me.tb_SS_Stab.ImageList = Me.ImageList_24
        Me.tb_SS_Stab.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Stab.Name = "tb_SS_Stab"
        Me.tb_SS_Stab.ShowToolTips = True
        Me.tb_SS_Stab.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Stab.TabIndex = 10
        Me.tb_SS_Stab.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right

        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton57.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Stab_Draw.DropDownMenu = Me.ContextMenu_Stab
        Me.tbb_SS_Stab_Draw.ImageIndex = 12
        Me.tbb_SS_Stab_Draw.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbb_SS_Stab_Draw.Text = "Run"
        Me.tbb_SS_Stab_Draw.ToolTipText = "Run"

        Me.ContextMenu_Stab.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Stab_Clear})

        Me.mi_Stab_Clear.Index = 0
        Me.mi_Stab_Clear.Text = "Clear"

        Me.ToolBarButton48.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Stab_Help.ImageIndex = 13
        Me.tbb_SS_Stab_Help.Text = "Help"
        Me.tbb_SS_Stab_Help.ToolTipText = "Help"

        Me.ToolBarButton72.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.tbb_SS_Stab_Exit.ImageIndex = 14
        Me.tbb_SS_Stab_Exit.Text = "Exit"
        Me.tbb_SS_Stab_Exit.ToolTipText = "Exit"

        Me.TabPage_Diag.Controls.Add(Me.pcb_Diag)
        Me.TabPage_Diag.Controls.Add(Me.Panel6)
        Me.TabPage_Diag.Controls.Add(Me.tb_SS_Unrol)
        Me.TabPage_Diag.ImageIndex = 24
        Me.TabPage_Diag.Location = New System.Drawing.Point(4, 31)
        Me.TabPage_Diag.Name = "TabPage_Diag"
        Me.TabPage_Diag.Size = New System.Drawing.Size(909, 628)
        Me.TabPage_Diag.TabIndex = 6
        Me.TabPage_Diag.Text = "Unrolling"

        Me.pcb_Diag.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.pcb_Diag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Diag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcb_Diag.Location = New System.Drawing.Point(101, 0)
        Me.pcb_Diag.Name = "pcb_Diag"
        Me.pcb_Diag.Size = New System.Drawing.Size(681, 628)
        Me.pcb_Diag.TabIndex = 19
        Me.pcb_Diag.TabStop = False

        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.Controls.Add(Me.GroupBox_Diag_NumCol)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(782, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(127, 628)
        Me.Panel6.TabIndex = 17

        Me.GroupBox_Diag_NumCol.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(220, Byte))
        Me.GroupBox_Diag_NumCol.Location = New System.Drawing.Point(3, 40)
        Me.GroupBox_Diag_NumCol.Name = "GroupBox_Diag_NumCol"
        Me.GroupBox_Diag_NumCol.Size = New System.Drawing.Size(124, 250)
        Me.GroupBox_Diag_NumCol.TabIndex = 79
        Me.GroupBox_Diag_NumCol.TabStop = False
        Me.GroupBox_Diag_NumCol.Text = "Num_Col"

        Me.tb_SS_Unrol.AutoSize = False
        Me.tb_SS_Unrol.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton13, Me.ToolBarButton23, Me.tbb_SS_Unrol_Read_N, Me.ToolBarButton91, Me.tbb_SS_Unrol_Run, Me.ToolBarButton101, Me.tbb_SS_Unrol_Help, Me.ToolBarButton103, Me.tbb_SS_Unrol_Exit})
        Me.tb_SS_Unrol.ButtonSize = New System.Drawing.Size(86, 30)
        Me.tb_SS_Unrol.Dock = System.Windows.Forms.DockStyle.Left
        Me.tb_SS_Unrol.DropDownArrows = True
        Me.tb_SS_Unrol.ImageList = Me.ImageList_24
        Me.tb_SS_Unrol.Location = New System.Drawing.Point(0, 0)
        Me.tb_SS_Unrol.Name = "tb_SS_Unrol"
        Me.tb_SS_Unrol.ShowToolTips = True
        Me.tb_SS_Unrol.Size = New System.Drawing.Size(101, 628)
        Me.tb_SS_Unrol.TabIndex = 12
        Me.tb_SS_Unrol.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right

        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator

    End Sub

#End Region

End Class
End Namespace
