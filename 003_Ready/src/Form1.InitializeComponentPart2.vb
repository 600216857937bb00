Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        Me.txtMP3.ReadOnly = True
        Me.txtMP3.Size = New System.Drawing.Size(545, 30)
        Me.txtMP3.TabIndex = 124
        Me.txtMP3.Text = "   0 - параметры MAXORD, MXSTEP, MXHNIL, H0, HMAX, HMIN не задаются; " & ControlChars.CrLf & "   1 - параметры MAXORD, MXSTEP, MXHNIL, H0, HMAX, HMIN задаются явно"
        Me.txtMP9.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP9.Location = New System.Drawing.Point(50, 607)
        Me.txtMP9.Multiline = True
        Me.txtMP9.Name = "txtMP9"
        Me.txtMP9.Size = New System.Drawing.Size(545, 20)
        Me.txtMP9.TabIndex = 123
        Me.txtMP9.Text = "   The default value is 0"
        Me.txtMP8.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP8.Location = New System.Drawing.Point(50, 564)
        Me.txtMP8.Multiline = True
        Me.txtMP8.Name = "txtMP8"
        Me.txtMP8.Size = New System.Drawing.Size(545, 20)
        Me.txtMP8.TabIndex = 122
        Me.txtMP8.Text = "   The default value is infinite"
        Me.txtMP7.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP7.Location = New System.Drawing.Point(50, 521)
        Me.txtMP7.Multiline = True
        Me.txtMP7.Name = "txtMP7"
        Me.txtMP7.Size = New System.Drawing.Size(545, 20)
        Me.txtMP7.TabIndex = 121
        Me.txtMP7.Text = "   The default value is determined by the solver"
        Me.txtMP1.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP1.Location = New System.Drawing.Point(50, 131)
        Me.txtMP1.Multiline = True
        Me.txtMP1.Name = "txtMP1"
        Me.txtMP1.Size = New System.Drawing.Size(545, 70)
        Me.txtMP1.TabIndex = 120
        Me.txtMP1.Text = "   Standard values are:" & ControlChars.CrLf & _
        "   11 - Runge-Kutta method, analytical Jacobian" & ControlChars.CrLf & "   12 - Runge" & _
        "-Kutta method, numerical full Jacobian" & ControlChars.CrLf & "   21 - Stiff (BDF) metho" & _
        "d, analytical Jacobian" & ControlChars.CrLf & "   22 - Stiff method, numerical full Jacobian"
        Me.txb_HMIN.AutoSize = False
        Me.txb_HMIN.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_HMIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_HMIN.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_HMIN.Location = New System.Drawing.Point(594, 588)
        Me.txb_HMIN.Name = "txb_HMIN"
        Me.txb_HMIN.Size = New System.Drawing.Size(120, 20)
        Me.txb_HMIN.TabIndex = 119
        Me.txb_HMIN.Text = ""
        Me.txb_HMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP14.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP14.Location = New System.Drawing.Point(50, 588)
        Me.lblMP14.Name = "lblMP14"
        Me.lblMP14.Size = New System.Drawing.Size(545, 20)
        Me.lblMP14.TabIndex = 118
        Me.lblMP14.Text = "The minimal step of integration,  HMIN ="
        Me.lblMP14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_HMAX.AutoSize = False
        Me.txb_HMAX.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_HMAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_HMAX.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_HMAX.Location = New System.Drawing.Point(594, 545)
        Me.txb_HMAX.Name = "txb_HMAX"
        Me.txb_HMAX.Size = New System.Drawing.Size(120, 20)
        Me.txb_HMAX.TabIndex = 117
        Me.txb_HMAX.Text = ""
        Me.txb_HMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP13.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP13.Location = New System.Drawing.Point(50, 545)
        Me.lblMP13.Name = "lblMP13"
        Me.lblMP13.Size = New System.Drawing.Size(545, 20)
        Me.lblMP13.TabIndex = 116
        Me.lblMP13.Text = "The maximal step of integration,  HMAX ="
        Me.lblMP13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_H0.AutoSize = False
        Me.txb_H0.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_H0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_H0.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_H0.Location = New System.Drawing.Point(594, 502)
        Me.txb_H0.Name = "txb_H0"
        Me.txb_H0.Size = New System.Drawing.Size(120, 20)
        Me.txb_H0.TabIndex = 115
        Me.txb_H0.Text = ""
        Me.txb_H0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP12.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP12.Location = New System.Drawing.Point(50, 502)
        Me.lblMP12.Name = "lblMP12"
        Me.lblMP12.Size = New System.Drawing.Size(545, 20)
        Me.lblMP12.TabIndex = 114
        Me.lblMP12.Text = "Initial step of integration,  H0 ="
        Me.lblMP12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_RTOL.AutoSize = False
        Me.txb_RTOL.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_RTOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_RTOL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_RTOL.Location = New System.Drawing.Point(594, 454)
        Me.txb_RTOL.Name = "txb_RTOL"
        Me.txb_RTOL.Size = New System.Drawing.Size(120, 20)
        Me.txb_RTOL.TabIndex = 113
        Me.txb_RTOL.Text = ""
        Me.txb_RTOL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP10.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP10.Location = New System.Drawing.Point(50, 454)
        Me.lblMP10.Name = "lblMP10"
        Me.lblMP10.Size = New System.Drawing.Size(545, 20)
        Me.lblMP10.TabIndex = 112
        Me.lblMP10.Text = "Relative accuracy,  RTOL ="
        Me.lblMP10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_MXHNIL.AutoSize = False
        Me.txb_MXHNIL.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_MXHNIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_MXHNIL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_MXHNIL.Location = New System.Drawing.Point(594, 411)
        Me.txb_MXHNIL.Name = "txb_MXHNIL"
        Me.txb_MXHNIL.Size = New System.Drawing.Size(120, 20)
        Me.txb_MXHNIL.TabIndex = 111
        Me.txb_MXHNIL.Text = ""
        Me.txb_MXHNIL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMP6.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP6.Location = New System.Drawing.Point(50, 430)
        Me.txtMP6.Multiline = True
        Me.txtMP6.Name = "txtMP6"
        Me.txtMP6.ReadOnly = True
        Me.txtMP6.Size = New System.Drawing.Size(545, 20)
        Me.txtMP6.TabIndex = 110
        Me.txtMP6.Text = "   This must be positive to result in a nondefault value. The default value is 10"& _
        "."
        Me.lblMP9.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP9.Location = New System.Drawing.Point(50, 411)
        Me.lblMP9.Name = "lblMP9"
        Me.lblMP9.Size = New System.Drawing.Size(545, 20)
        Me.lblMP9.TabIndex = 109
        Me.lblMP9.Text = "Maximum number of messages printed (per problem) warning that T+H=T on a step,  M" & _
        "XHNIL =  "
        Me.lblMP9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMP5.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP5.Location = New System.Drawing.Point(50, 387)
        Me.txtMP5.Multiline = True
        Me.txtMP5.Name = "txtMP5"
        Me.txtMP5.ReadOnly = True
        Me.txtMP5.Size = New System.Drawing.Size(545, 20)
        Me.txtMP5.TabIndex = 108
        Me.txtMP5.Text = "   The default value is 500."
        Me.txb_MXSTEP.AutoSize = False
        Me.txb_MXSTEP.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_MXSTEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_MXSTEP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_MXSTEP.Location = New System.Drawing.Point(594, 368)
        Me.txb_MXSTEP.Name = "txb_MXSTEP"
        Me.txb_MXSTEP.Size = New System.Drawing.Size(120, 20)
        Me.txb_MXSTEP.TabIndex = 107
        Me.txb_MXSTEP.Text = ""
        Me.txb_MXSTEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP8.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP8.Location = New System.Drawing.Point(50, 368)
        Me.lblMP8.Name = "lblMP8"
        Me.lblMP8.Size = New System.Drawing.Size(545, 20)
        Me.lblMP8.TabIndex = 106
        Me.lblMP8.Text = "Maximum number of (internally defined) steps allowed during one call to the solver"& _
        ",  MXSTEP =  "
        Me.lblMP8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_MAXORD.AutoSize = False
        Me.txb_MAXORD.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_MAXORD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_MAXORD.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_MAXORD.Location = New System.Drawing.Point(594, 300)
        Me.txb_MAXORD.Name = "txb_MAXORD"
        Me.txb_MAXORD.Size = New System.Drawing.Size(120, 20)
        Me.txb_MAXORD.TabIndex = 105
        Me.txb_MAXORD.Text = ""
        Me.txb_MAXORD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMP4.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP4.Location = New System.Drawing.Point(50, 319)
        Me.txtMP4.Multiline = True
        Me.txtMP4.Name = "txtMP4"
        Me.txtMP4.ReadOnly = True
        Me.txtMP4.Size = New System.Drawing.Size(545, 45)
        Me.txtMP4.TabIndex = 104
        Me.txtMP4.Text = "   The default value is 5.  " & ControlChars.CrLf & "   If MAXORD exceeds the default v" & _
        "alue, it will be(reduced) to the default value.  " & ControlChars.CrLf & "   If MAXORD is" & _
        " changed during the problem, it may cause the current order to be reduced."
        Me.lblMP7.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP7.Location = New System.Drawing.Point(50, 300)
        Me.lblMP7.Name = "lblMP7"
        Me.lblMP7.Size = New System.Drawing.Size(545, 20)
        Me.lblMP7.TabIndex = 103
        Me.lblMP7.Text = "Maximum order to be allowed,  MAXORD =  "
        Me.lblMP7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMP2.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMP2.Location = New System.Drawing.Point(50, 276)
        Me.txtMP2.Multiline = True
        Me.txtMP2.Name = "txtMP2"
        Me.txtMP2.ReadOnly = True
        Me.txtMP2.Size = New System.Drawing.Size(545, 20)
        Me.txtMP2.TabIndex = 101
        Me.txtMP2.Text = "   0 - without the control; 1 - with the control"
        Me.txb_IOPT.AutoSize = False
        Me.txb_IOPT.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_IOPT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_IOPT.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_IOPT.Location = New System.Drawing.Point(594, 205)
        Me.txb_IOPT.Name = "txb_IOPT"
        Me.txb_IOPT.Size = New System.Drawing.Size(120, 20)
        Me.txb_IOPT.TabIndex = 99
        Me.txb_IOPT.Text = ""
        Me.txb_IOPT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP6.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP6.Location = New System.Drawing.Point(50, 205)
        Me.lblMP6.Name = "lblMP6"
        Me.lblMP6.Size = New System.Drawing.Size(545, 20)
        Me.lblMP6.TabIndex = 97
        Me.lblMP6.Text = "Flag indicating whether optional inputs are used,  IOPT =  "
        Me.lblMP6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_MF.AutoSize = False
        Me.txb_MF.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_MF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_MF.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_MF.Location = New System.Drawing.Point(594, 112)
        Me.txb_MF.Name = "txb_MF"
        Me.txb_MF.Size = New System.Drawing.Size(120, 20)
        Me.txb_MF.TabIndex = 96
        Me.txb_MF.Text = ""
        Me.txb_MF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP4.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP4.Location = New System.Drawing.Point(50, 112)
        Me.lblMP4.Name = "lblMP4"
        Me.lblMP4.Size = New System.Drawing.Size(545, 20)
        Me.lblMP4.TabIndex = 95
        Me.lblMP4.Text = "   Method flag,  MF =  "
        Me.lblMP4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_H.AutoSize = False
        Me.txb_H.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_H.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_H.Location = New System.Drawing.Point(594, 88)
        Me.txb_H.Name = "txb_H"
        Me.txb_H.Size = New System.Drawing.Size(120, 20)
        Me.txb_H.TabIndex = 94
        Me.txb_H.Text = ""
        Me.txb_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMP3.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP3.Location = New System.Drawing.Point(50, 88)
        Me.lblMP3.Name = "lblMP3"
        Me.lblMP3.Size = New System.Drawing.Size(545, 20)
        Me.lblMP3.TabIndex = 93
        Me.lblMP3.Text = "Step for output of results in the table and on the plot,  H ="
        Me.lblMP3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txb_Xmax.AutoSize = False
        Me.txb_Xmax.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Xmax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Xmax.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Xmax.Location = New System.Drawing.Point(713, 64)
        Me.txb_Xmax.Name = "txb_Xmax"
        Me.txb_Xmax.Size = New System.Drawing.Size(120, 20)
        Me.txb_Xmax.TabIndex = 92
        Me.txb_Xmax.Text = ""
        Me.txb_Xmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_Xmin.AutoSize = False
        Me.txb_Xmin.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Xmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Xmin.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Xmin.Location = New System.Drawing.Point(594, 64)
        Me.txb_Xmin.Name = "txb_Xmin"
        Me.txb_Xmin.Size = New System.Drawing.Size(120, 20)
        Me.txb_Xmin.TabIndex = 91
        Me.txb_Xmin.Text = ""
        Me.txb_Xmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_ATOL.AutoSize = False
        Me.txb_ATOL.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_ATOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_ATOL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_ATOL.Location = New System.Drawing.Point(594, 478)
        Me.txb_ATOL.Name = "txb_ATOL"
        Me.txb_ATOL.Size = New System.Drawing.Size(120, 20)
        Me.txb_ATOL.TabIndex = 90
        Me.txb_ATOL.Text = ""
        Me.txb_ATOL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_Tmax.AutoSize = False
        Me.txb_Tmax.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Tmax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Tmax.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Tmax.Location = New System.Drawing.Point(713, 40)
        Me.txb_Tmax.Name = "txb_Tmax"
        Me.txb_Tmax.Size = New System.Drawing.Size(120, 20)
        Me.txb_Tmax.TabIndex = 89
        Me.txb_Tmax.Text = ""
        Me.txb_Tmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_Tmin.AutoSize = False
        Me.txb_Tmin.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txb_Tmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_Tmin.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txb_Tmin.Location = New System.Drawing.Point(594, 40)
        Me.txb_Tmin.Name = "txb_Tmin"
        Me.txb_Tmin.Size = New System.Drawing.Size(120, 20)
        Me.txb_Tmin.TabIndex = 88
        Me.txb_Tmin.Text = ""
        Me.txb_Tmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txb_Tmin.WordWrap = False
        Me.lblMP2.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP2.Location = New System.Drawing.Point(50, 64)
        Me.lblMP2.Name = "lblMP2"
        Me.lblMP2.Size = New System.Drawing.Size(545, 20)
        Me.lblMP2.TabIndex = 87
        Me.lblMP2.Text = "Min and max values of components for output to the table and to the plot,  Xmin, " & _
        "Xmax ="
        Me.lblMP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMP11.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP11.Location = New System.Drawing.Point(50, 478)
        Me.lblMP11.Name = "lblMP11"
        Me.lblMP11.Size = New System.Drawing.Size(545, 20)
        Me.lblMP11.TabIndex = 86
        Me.lblMP11.Text = "Absolute accuracy,  ATOL ="
        Me.lblMP11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMP1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMP1.Location = New System.Drawing.Point(50, 40)
        Me.lblMP1.Name = "lblMP1"
        Me.lblMP1.Size = New System.Drawing.Size(545, 20)
        Me.lblMP1.TabIndex = 85
        Me.lblMP1.Text = "Boundaries of an integration segment,  Tmin, Tmax = "
        Me.lblMP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMetPar.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMetPar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMetPar.Location = New System.Drawing.Point(20, 10)
        Me.lblMetPar.Name = "lblMetPar"
        Me.lblMetPar.Size = New System.Drawing.Size(165, 20)
        Me.lblMetPar.TabIndex = 38
        Me.lblMetPar.Text = "Integration Parameters"
        Me.lblMetPar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tlb_Meth_I.AutoSize = False
        Me.tlb_Meth_I.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton35, Me.ToolBarButton36, Me.ToolBarButton37, Me.ToolBarButton_Method_M, Me.ToolBarButton43, Me.ToolBarButton_Help_M, Me.ToolBarButton45, Me.ToolBarButton_Exit_M})
        Me.tlb_Meth_I.ButtonSize = New System.Drawing.Size(50, 52)
        Me.tlb_Meth_I.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlb_Meth_I.DropDownArrows = True
        Me.tlb_Meth_I.ImageList = Me.ImageList_In_ST_32
        Me.tlb_Meth_I.Location = New System.Drawing.Point(0, 0)
        Me.tlb_Meth_I.Name = "tlb_Meth_I"
        Me.tlb_Meth_I.ShowToolTips = True
        Me.tlb_Meth_I.Size = New System.Drawing.Size(65, 617)
        Me.tlb_Meth_I.TabIndex = 8
        Me.ToolBarButton35.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton36.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton37.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_Method_M.DropDownMenu = Me.ContextMenu_Meth_I
        Me.ToolBarButton_Method_M.ImageIndex = 4
        Me.ToolBarButton_Method_M.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton_Method_M.Text = "Method"
        Me.ToolBarButton_Method_M.ToolTipText = "Method"
        Me.ContextMenu_Meth_I.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Meth_Def_Int, Me.MenuItem_Meth_Sav_Int})
        Me.MenuItem_Meth_Def_Int.Index = 0
        Me.MenuItem_Meth_Def_Int.Text = "Default"
        Me.MenuItem_Meth_Sav_Int.Index = 1
        Me.MenuItem_Meth_Sav_Int.Text = "Save"
        Me.ToolBarButton43.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_Help_M.ImageIndex = 2
        Me.ToolBarButton_Help_M.Text = "Help"
        Me.ToolBarButton_Help_M.ToolTipText = "Help"
        Me.ToolBarButton45.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_Exit_M.ImageIndex = 3
        Me.ToolBarButton_Exit_M.Text = "Exit"
        Me.ToolBarButton_Exit_M.ToolTipText = "Exit"
        Me.TabPage_Graph.Controls.Add(Me.Panel_Phase_S)
        Me.TabPage_Graph.Controls.Add(Me.Splitter5)
        Me.TabPage_Graph.Controls.Add(Me.Panel_Phase_P)
        Me.TabPage_Graph.Controls.Add(Me.Splitter3)
        Me.TabPage_Graph.Controls.Add(Me.Panel_Phys)
        Me.TabPage_Graph.Controls.Add(Me.Splitter2)
        Me.TabPage_Graph.Controls.Add(Me.PictureBox_Graph)
        Me.TabPage_Graph.Controls.Add(Me.ListBox_Plots)
        Me.TabPage_Graph.Controls.Add(Me.Label4)
        Me.TabPage_Graph.Controls.Add(Me.ToolBar_Integr)
        Me.TabPage_Graph.Location = New System.Drawing.Point(4, 23)
        Me.TabPage_Graph.Name = "TabPage_Graph"
        Me.TabPage_Graph.Size = New System.Drawing.Size(936, 617)
        Me.TabPage_Graph.TabIndex = 2
        Me.TabPage_Graph.Text = "Graphics"
        Me.Panel_Phase_S.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(235, Byte), CType(255, Byte))
        Me.Panel_Phase_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Phase_S.Controls.Add(Me.txtKgS)
        Me.Panel_Phase_S.Controls.Add(Me.Label34)
        Me.Panel_Phase_S.Controls.Add(Me.Label35)
        Me.Panel_Phase_S.Controls.Add(Me.Label36)
        Me.Panel_Phase_S.Controls.Add(Me.lbl_PhasS)
        Me.Panel_Phase_S.Controls.Add(Me.txtJgS)
        Me.Panel_Phase_S.Controls.Add(Me.txtIgS)
        Me.Panel_Phase_S.Controls.Add(Me.lblPhaseS)
        Me.Panel_Phase_S.Controls.Add(Me.ToolBar_3D)
        Me.Panel_Phase_S.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Phase_S.Location = New System.Drawing.Point(738, 431)
        Me.Panel_Phase_S.Name = "Panel_Phase_S"
        Me.Panel_Phase_S.Size = New System.Drawing.Size(198, 186)
        Me.Panel_Phase_S.TabIndex = 40
        Me.txtKgS.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txtKgS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKgS.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtKgS.Location = New System.Drawing.Point(61, 80)
        Me.txtKgS.Name = "txtKgS"
        Me.txtKgS.Size = New System.Drawing.Size(32, 21)
        Me.txtKgS.TabIndex = 44
        Me.txtKgS.Text = "3"
        Me.txtKgS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(140, Byte), CType(140, Byte), CType(255, Byte))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label34.Location = New System.Drawing.Point(30, 80)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 21)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "k ="
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.BackColor = System.Drawing.Color.Lime
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label35.Location = New System.Drawing.Point(30, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 21)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "j ="
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.BackColor = System.Drawing.Color.Red
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.Location = New System.Drawing.Point(30, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 21)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "i ="
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_PhasS.BackColor = System.Drawing.Color.FromArgb(CType(170, Byte), CType(0, Byte), CType(170, Byte))
        Me.lbl_PhasS.Location = New System.Drawing.Point(100, 70)
        Me.lbl_PhasS.Name = "lbl_PhasS"
        Me.lbl_PhasS.Size = New System.Drawing.Size(60, 3)
        Me.lbl_PhasS.TabIndex = 40
        Me.lbl_PhasS.Text = "Label9"
        Me.txtJgS.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txtJgS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJgS.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtJgS.Location = New System.Drawing.Point(60, 60)
        Me.txtJgS.Name = "txtJgS"
        Me.txtJgS.Size = New System.Drawing.Size(33, 21)
        Me.txtJgS.TabIndex = 39
        Me.txtJgS.Text = "2"
        Me.txtJgS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIgS.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txtIgS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIgS.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtIgS.Location = New System.Drawing.Point(60, 40)
        Me.txtIgS.Name = "txtIgS"
        Me.txtIgS.Size = New System.Drawing.Size(33, 21)
        Me.txtIgS.TabIndex = 38
        Me.txtIgS.Text = "1"
        Me.txtIgS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblPhaseS.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPhaseS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPhaseS.Location = New System.Drawing.Point(20, 10)
        Me.lblPhaseS.Name = "lblPhaseS"
        Me.lblPhaseS.Size = New System.Drawing.Size(100, 20)
        Me.lblPhaseS.TabIndex = 37
        Me.lblPhaseS.Text = "Phase Space"
        Me.lblPhaseS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolBar_3D.AutoSize = False
        Me.ToolBar_3D.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton21, Me.ToolBarButton_V, Me.ToolBarButton38, Me.ToolBarButto_N, Me.ToolBarButton39, Me.ToolBarButton_L, Me.ToolBarButton40, Me.ToolBarButton_P})
        Me.ToolBar_3D.ButtonSize = New System.Drawing.Size(32, 32)
        Me.ToolBar_3D.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolBar_3D.DropDownArrows = True
        Me.ToolBar_3D.ImageList = Me.ImageList_In_ST_32
        Me.ToolBar_3D.Location = New System.Drawing.Point(0, 140)
        Me.ToolBar_3D.Name = "ToolBar_3D"
        Me.ToolBar_3D.ShowToolTips = True
        Me.ToolBar_3D.Size = New System.Drawing.Size(196, 44)
        Me.ToolBar_3D.TabIndex = 36
        Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_V.ImageIndex = 9
        Me.ToolBarButton38.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButto_N.ImageIndex = 10
        Me.ToolBarButton39.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_L.ImageIndex = 11
        Me.ToolBarButton40.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton_P.ImageIndex = 12
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(738, 428)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(198, 3)
        Me.Splitter5.TabIndex = 39
        Me.Splitter5.TabStop = False
        Me.Panel_Phase_P.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(255, Byte), CType(255, Byte))
        Me.Panel_Phase_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Phase_P.Controls.Add(Me.lbl_j)
        Me.Panel_Phase_P.Controls.Add(Me.lbl_i)
        Me.Panel_Phase_P.Controls.Add(Me.lbl_Phas)
        Me.Panel_Phase_P.Controls.Add(Me.txtJg)
        Me.Panel_Phase_P.Controls.Add(Me.txtIg)
        Me.Panel_Phase_P.Controls.Add(Me.lblPhase)
        Me.Panel_Phase_P.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Phase_P.Location = New System.Drawing.Point(738, 303)
        Me.Panel_Phase_P.Name = "Panel_Phase_P"
        Me.Panel_Phase_P.Size = New System.Drawing.Size(198, 125)
        Me.Panel_Phase_P.TabIndex = 38
        Me.lbl_j.BackColor = System.Drawing.Color.Lime
        Me.lbl_j.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_j.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_j.Location = New System.Drawing.Point(30, 60)
        Me.lbl_j.Name = "lbl_j"
        Me.lbl_j.Size = New System.Drawing.Size(32, 21)
        Me.lbl_j.TabIndex = 30
        Me.lbl_j.Text = "j ="
        Me.lbl_j.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_i.BackColor = System.Drawing.Color.Red
        Me.lbl_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_i.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbl_i.Location = New System.Drawing.Point(30, 40)
        Me.lbl_i.Name = "lbl_i"
        Me.lbl_i.Size = New System.Drawing.Size(32, 21)
        Me.lbl_i.TabIndex = 29
        Me.lbl_i.Text = "i ="
        Me.lbl_i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Phas.BackColor = System.Drawing.Color.FromArgb(CType(170, Byte), CType(0, Byte), CType(170, Byte))
        Me.lbl_Phas.Location = New System.Drawing.Point(100, 60)
        Me.lbl_Phas.Name = "lbl_Phas"
        Me.lbl_Phas.Size = New System.Drawing.Size(60, 3)
        Me.lbl_Phas.TabIndex = 28
        Me.lbl_Phas.Text = "Label9"
        Me.txtJg.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txtJg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJg.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtJg.Location = New System.Drawing.Point(60, 60)
        Me.txtJg.Name = "txtJg"
        Me.txtJg.Size = New System.Drawing.Size(33, 21)
        Me.txtJg.TabIndex = 27
        Me.txtJg.Text = "2"
        Me.txtJg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIg.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(245, Byte))
        Me.txtIg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIg.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtIg.Location = New System.Drawing.Point(60, 40)
        Me.txtIg.Name = "txtIg"
        Me.txtIg.Size = New System.Drawing.Size(33, 21)
        Me.txtIg.TabIndex = 26
        Me.txtIg.Text = "1"
        Me.txtIg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIg.WordWrap = False
        Me.lblPhase.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPhase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPhase.Location = New System.Drawing.Point(20, 10)
        Me.lblPhase.Name = "lblPhase"
        Me.lblPhase.Size = New System.Drawing.Size(100, 20)
        Me.lblPhase.TabIndex = 25
        Me.lblPhase.Text = "Phase Plane"
        Me.lblPhase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(738, 300)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(198, 3)
        Me.Splitter3.TabIndex = 11
        Me.Splitter3.TabStop = False
        Me.Panel_Phys.AutoScroll = True
        Me.Panel_Phys.BackColor = System.Drawing.Color.FromArgb(CType(235, Byte), CType(255, Byte), CType(235, Byte))
        Me.Panel_Phys.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Phys.Controls.Add(Me.lblPhysical)
        Me.Panel_Phys.Dock = System.Windows.Forms.DockStyle.Top
    End Sub

#End Region

End Class
End Namespace
