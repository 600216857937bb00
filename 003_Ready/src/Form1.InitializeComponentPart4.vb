Option Strict Off
Option Explicit On 
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System

Namespace Ready
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Forms Designer "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.txb_NDEX.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_NDEX.Location = New System.Drawing.Point(594, 430)
		Me.txb_NDEX.Name = "txb_NDEX"
		Me.txb_NDEX.Size = New System.Drawing.Size(120, 20)
		Me.txb_NDEX.TabIndex = 132
		Me.txb_NDEX.Text = ""
		Me.txb_NDEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label9.BackColor = System.Drawing.Color.Gainsboro
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label9.Location = New System.Drawing.Point(50, 430)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(545, 20)
		Me.Label9.TabIndex = 131
		Me.Label9.Text = "Номер текущего параметра в стартовой позиции, Index ="
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_EMAX.AutoSize = False
		Me.txb_EMAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_EMAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_EMAX.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_EMAX.Location = New System.Drawing.Point(713, 455)
		Me.txb_EMAX.Name = "txb_EMAX"
		Me.txb_EMAX.Size = New System.Drawing.Size(120, 20)
		Me.txb_EMAX.TabIndex = 128
		Me.txb_EMAX.Text = ""
		Me.txb_EMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.TextBox6.BackColor = System.Drawing.Color.Gainsboro
		Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TextBox6.Location = New System.Drawing.Point(50, 329)
		Me.TextBox6.Multiline = True
		Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.ReadOnly = True
		Me.TextBox6.Size = New System.Drawing.Size(545, 46)
		Me.TextBox6.TabIndex = 127
		Me.TextBox6.Text = "   1 - начальное приближение задается линейной функцией" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   2 - начальное приближение задается пара" & _
		"болой" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   3 - начальное приближение задается кубической пара" & _
		"болой"
		Me.txb_IPARAM.AutoSize = False
		Me.txb_IPARAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_IPARAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_IPARAM.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_IPARAM.Location = New System.Drawing.Point(594, 190)
		Me.txb_IPARAM.Name = "txb_IPARAM"
		Me.txb_IPARAM.Size = New System.Drawing.Size(120, 20)
		Me.txb_IPARAM.TabIndex = 126
		Me.txb_IPARAM.Text = ""
		Me.txb_IPARAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label2.BackColor = System.Drawing.Color.Gainsboro
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.Location = New System.Drawing.Point(50, 190)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(545, 20)
		Me.Label2.TabIndex = 125
		Me.Label2.Text = "IPARAM = "
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.TextBox2.BackColor = System.Drawing.Color.Gainsboro
		Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TextBox2.Location = New System.Drawing.Point(50, 209)
		Me.TextBox2.Multiline = True
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.ReadOnly = True
		Me.TextBox2.Size = New System.Drawing.Size(545, 46)
		Me.TextBox2.TabIndex = 124
		Me.TextBox2.Text = "   0 - текущий параметр системы выбирается среди компонент вектора (x,Q);" & _
		" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   1 - текущим параметром системы могут быть только компоненты вектора" & _
		" x; " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   2 - решение  системы продолжается по фиксированному в стартовой позиции " & _
		"параметру"
		Me.txb_STAB.AutoSize = False
		Me.txb_STAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_STAB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_STAB.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_STAB.Location = New System.Drawing.Point(594, 480)
		Me.txb_STAB.Name = "txb_STAB"
		Me.txb_STAB.Size = New System.Drawing.Size(120, 20)
		Me.txb_STAB.TabIndex = 119
		Me.txb_STAB.Text = ""
		Me.txb_STAB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label3.BackColor = System.Drawing.Color.Gainsboro
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.Location = New System.Drawing.Point(50, 480)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(545, 20)
		Me.Label3.TabIndex = 118
		Me.Label3.Text = "Критерий устойчивости  STAB ="
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_EMIN.AutoSize = False
		Me.txb_EMIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_EMIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_EMIN.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_EMIN.Location = New System.Drawing.Point(594, 455)
		Me.txb_EMIN.Name = "txb_EMIN"
		Me.txb_EMIN.Size = New System.Drawing.Size(120, 20)
		Me.txb_EMIN.TabIndex = 117
		Me.txb_EMIN.Text = ""
		Me.txb_EMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label5.BackColor = System.Drawing.Color.Gainsboro
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label5.Location = New System.Drawing.Point(50, 455)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(545, 20)
		Me.Label5.TabIndex = 116
		Me.Label5.Text = "Min и max значения шага по текущему параметру,  EMIN, EMAX ="
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_EXACT.AutoSize = False
		Me.txb_EXACT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_EXACT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_EXACT.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_EXACT.Location = New System.Drawing.Point(594, 405)
		Me.txb_EXACT.Name = "txb_EXACT"
		Me.txb_EXACT.Size = New System.Drawing.Size(120, 20)
		Me.txb_EXACT.TabIndex = 115
		Me.txb_EXACT.Text = ""
		Me.txb_EXACT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label6.BackColor = System.Drawing.Color.Gainsboro
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label6.Location = New System.Drawing.Point(50, 405)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(545, 20)
		Me.Label6.TabIndex = 114
		Me.Label6.Text = "Точность в методе Ньютона,  EXACT ="
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_IPREDICT.AutoSize = False
		Me.txb_IPREDICT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_IPREDICT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_IPREDICT.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_IPREDICT.Location = New System.Drawing.Point(594, 310)
		Me.txb_IPREDICT.Name = "txb_IPREDICT"
		Me.txb_IPREDICT.Size = New System.Drawing.Size(120, 20)
		Me.txb_IPREDICT.TabIndex = 113
		Me.txb_IPREDICT.Text = ""
		Me.txb_IPREDICT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label7.BackColor = System.Drawing.Color.Gainsboro
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label7.Location = New System.Drawing.Point(50, 310)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(545, 20)
		Me.Label7.TabIndex = 112
		Me.Label7.Text = "IPREDICT ="
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_LIMIT0.AutoSize = False
		Me.txb_LIMIT0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_LIMIT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_LIMIT0.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_LIMIT0.Location = New System.Drawing.Point(594, 285)
		Me.txb_LIMIT0.Name = "txb_LIMIT0"
		Me.txb_LIMIT0.Size = New System.Drawing.Size(120, 20)
		Me.txb_LIMIT0.TabIndex = 111
		Me.txb_LIMIT0.Text = ""
		Me.txb_LIMIT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label8.BackColor = System.Drawing.Color.Gainsboro
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label8.Location = New System.Drawing.Point(50, 285)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(545, 20)
		Me.Label8.TabIndex = 109
		Me.Label8.Text = "Ограничение на число итераций в стартовой позиции,  LIMIT0 ="
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_LIMIT.AutoSize = False
		Me.txb_LIMIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_LIMIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_LIMIT.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_LIMIT.Location = New System.Drawing.Point(594, 260)
		Me.txb_LIMIT.Name = "txb_LIMIT"
		Me.txb_LIMIT.Size = New System.Drawing.Size(120, 20)
		Me.txb_LIMIT.TabIndex = 107
		Me.txb_LIMIT.Text = ""
		Me.txb_LIMIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label10.BackColor = System.Drawing.Color.Gainsboro
		Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label10.Location = New System.Drawing.Point(50, 260)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(545, 20)
		Me.Label10.TabIndex = 106
		Me.Label10.Text = "Ограничение на число итераций в методе Ньютона на каждом шаге по текущему параметру,  LIMIT ="
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_H00.AutoSize = False
		Me.txb_H00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_H00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_H00.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_H00.Location = New System.Drawing.Point(594, 165)
		Me.txb_H00.Name = "txb_H00"
		Me.txb_H00.Size = New System.Drawing.Size(120, 20)
		Me.txb_H00.TabIndex = 99
		Me.txb_H00.Text = ""
		Me.txb_H00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label11.BackColor = System.Drawing.Color.Gainsboro
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label11.Location = New System.Drawing.Point(50, 165)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(545, 20)
		Me.Label11.TabIndex = 97
		Me.Label11.Text = "Абсолютное значение эталонного шага по параметру,  H00 = "
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_QSOLV.AutoSize = False
		Me.txb_QSOLV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_QSOLV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_QSOLV.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_QSOLV.Location = New System.Drawing.Point(594, 140)
		Me.txb_QSOLV.Name = "txb_QSOLV"
		Me.txb_QSOLV.Size = New System.Drawing.Size(120, 20)
		Me.txb_QSOLV.TabIndex = 96
		Me.txb_QSOLV.Text = ""
		Me.txb_QSOLV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label12.BackColor = System.Drawing.Color.Gainsboro
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label12.Location = New System.Drawing.Point(50, 140)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(545, 20)
		Me.Label12.TabIndex = 95
		Me.Label12.Text = "Задаваемое значение параметра, при котором ищутся решения,  QSOLV ="
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_HSTEP.AutoSize = False
		Me.txb_HSTEP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_HSTEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_HSTEP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_HSTEP.Location = New System.Drawing.Point(594, 115)
		Me.txb_HSTEP.Name = "txb_HSTEP"
		Me.txb_HSTEP.Size = New System.Drawing.Size(120, 20)
		Me.txb_HSTEP.TabIndex = 94
		Me.txb_HSTEP.Text = ""
		Me.txb_HSTEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label13.BackColor = System.Drawing.Color.Gainsboro
		Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label13.Location = New System.Drawing.Point(50, 115)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(545, 20)
		Me.Label13.TabIndex = 93
		Me.Label13.Text = "Стартовый шаг по параметру (со знаком), HSTEP ="
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txb_QMAX.AutoSize = False
		Me.txb_QMAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_QMAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_QMAX.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_QMAX.Location = New System.Drawing.Point(713, 65)
		Me.txb_QMAX.Name = "txb_QMAX"
		Me.txb_QMAX.Size = New System.Drawing.Size(120, 20)
		Me.txb_QMAX.TabIndex = 92
		Me.txb_QMAX.Text = ""
		Me.txb_QMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txb_QMIN.AutoSize = False
		Me.txb_QMIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_QMIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_QMIN.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_QMIN.Location = New System.Drawing.Point(594, 65)
		Me.txb_QMIN.Name = "txb_QMIN"
		Me.txb_QMIN.Size = New System.Drawing.Size(120, 20)
		Me.txb_QMIN.TabIndex = 91
		Me.txb_QMIN.Text = ""
		Me.txb_QMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txb_ACCEL.AutoSize = False
		Me.txb_ACCEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_ACCEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_ACCEL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_ACCEL.Location = New System.Drawing.Point(594, 380)
		Me.txb_ACCEL.Name = "txb_ACCEL"
		Me.txb_ACCEL.Size = New System.Drawing.Size(120, 20)
		Me.txb_ACCEL.TabIndex = 90
		Me.txb_ACCEL.Text = ""
		Me.txb_ACCEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txb_NALPHA.AutoSize = False
		Me.txb_NALPHA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.txb_NALPHA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txb_NALPHA.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txb_NALPHA.Location = New System.Drawing.Point(594, 40)
		Me.txb_NALPHA.Name = "txb_NALPHA"
		Me.txb_NALPHA.Size = New System.Drawing.Size(120, 20)
		Me.txb_NALPHA.TabIndex = 88
		Me.txb_NALPHA.Text = ""
		Me.txb_NALPHA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txb_NALPHA.WordWrap = False
		Me.Label14.BackColor = System.Drawing.Color.Gainsboro
		Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label14.Location = New System.Drawing.Point(50, 65)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(545, 20)
		Me.Label14.TabIndex = 87
		Me.Label14.Text = "Min и max значения парамерта продолжения,  QMIN, QMAX ="
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label15.BackColor = System.Drawing.Color.Gainsboro
		Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label15.Location = New System.Drawing.Point(50, 380)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(545, 20)
		Me.Label15.TabIndex = 86
		Me.Label15.Text = "Параметр увеличения текущего шага (>= 1),  ACCEL ="
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label16.BackColor = System.Drawing.Color.Gainsboro
		Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label16.Location = New System.Drawing.Point(50, 40)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(545, 20)
		Me.Label16.TabIndex = 85
		Me.Label16.Text = "Номер исследуемого параметра,  NALPHA ="
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label22.BackColor = System.Drawing.Color.Gainsboro
		Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label22.Location = New System.Drawing.Point(20, 10)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(165, 20)
		Me.Label22.TabIndex = 38
		Me.Label22.Text = "Stationary Parameters"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolBar_Data_Rsh.AutoSize = False
		Me.ToolBar_Data_Rsh.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton_Method_S, Me.ToolBarButton12, Me.ToolBarButton_Help_Rsh, Me.ToolBarButton26, Me.ToolBarButton_Exit_rsh})
		Me.ToolBar_Data_Rsh.ButtonSize = New System.Drawing.Size(50, 52)
		Me.ToolBar_Data_Rsh.Dock = System.Windows.Forms.DockStyle.Left
		Me.ToolBar_Data_Rsh.DropDownArrows = True
		Me.ToolBar_Data_Rsh.ImageList = Me.ImageList_In_ST_32
		Me.ToolBar_Data_Rsh.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar_Data_Rsh.Name = "ToolBar_Data_Rsh"
		Me.ToolBar_Data_Rsh.ShowToolTips = True
		Me.ToolBar_Data_Rsh.Size = New System.Drawing.Size(65, 617)
		Me.ToolBar_Data_Rsh.TabIndex = 9
		Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Method_S.DropDownMenu = Me.ContextMenu_Meth_S
		Me.ToolBarButton_Method_S.ImageIndex = 4
		Me.ToolBarButton_Method_S.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.ToolBarButton_Method_S.Text = "Method"
		Me.ToolBarButton_Method_S.ToolTipText = "Method_S"
		Me.ContextMenu_Meth_S.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Meth_Def_Sta, Me.MenuItem_Meth_Sav_Sta})
		Me.MenuItem_Meth_Def_Sta.Index = 0
		Me.MenuItem_Meth_Def_Sta.Text = "Default"
		Me.MenuItem_Meth_Sav_Sta.Index = 1
		Me.MenuItem_Meth_Sav_Sta.Text = "Save"
		Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Help_Rsh.ImageIndex = 2
		Me.ToolBarButton_Help_Rsh.Text = "Help"
		Me.ToolBarButton_Help_Rsh.ToolTipText = "Help"
		Me.ToolBarButton26.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Exit_rsh.ImageIndex = 3
		Me.ToolBarButton_Exit_rsh.Text = "Exit"
		Me.ToolBarButton_Exit_rsh.ToolTipText = "Exit"
		Me.TabPage_Graph_S.Controls.Add(Me.Panel_Compon)
		Me.TabPage_Graph_S.Controls.Add(Me.Splitter4)
		Me.TabPage_Graph_S.Controls.Add(Me.PictureBox_Research)
		Me.TabPage_Graph_S.Controls.Add(Me.ToolBar_Research)
		Me.TabPage_Graph_S.Location = New System.Drawing.Point(4, 23)
		Me.TabPage_Graph_S.Name = "TabPage_Graph_S"
		Me.TabPage_Graph_S.Size = New System.Drawing.Size(936, 617)
		Me.TabPage_Graph_S.TabIndex = 1
		Me.TabPage_Graph_S.Text = "Graphics"
		Me.Panel_Compon.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Panel_Compon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel_Compon.Controls.Add(Me.Label_Compon)
		Me.Panel_Compon.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel_Compon.Location = New System.Drawing.Point(747, 0)
		Me.Panel_Compon.Name = "Panel_Compon"
		Me.Panel_Compon.Size = New System.Drawing.Size(189, 617)
		Me.Panel_Compon.TabIndex = 13
		Me.Label_Compon.BackColor = System.Drawing.Color.Gainsboro
		Me.Label_Compon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label_Compon.Location = New System.Drawing.Point(10, 10)
		Me.Label_Compon.Name = "Label_Compon"
		Me.Label_Compon.Size = New System.Drawing.Size(160, 20)
		Me.Label_Compon.TabIndex = 3
		Me.Label_Compon.Text = "Components"
		Me.Label_Compon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Splitter4.Location = New System.Drawing.Point(744, 0)
		Me.Splitter4.Name = "Splitter4"
		Me.Splitter4.Size = New System.Drawing.Size(3, 617)
		Me.Splitter4.TabIndex = 12
		Me.Splitter4.TabStop = False
		Me.PictureBox_Research.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.PictureBox_Research.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PictureBox_Research.Dock = System.Windows.Forms.DockStyle.Left
		Me.PictureBox_Research.Location = New System.Drawing.Point(65, 0)
		Me.PictureBox_Research.Name = "PictureBox_Research"
		Me.PictureBox_Research.Size = New System.Drawing.Size(679, 617)
		Me.PictureBox_Research.TabIndex = 11
		Me.PictureBox_Research.TabStop = False
		Me.ToolBar_Research.AutoSize = False
		Me.ToolBar_Research.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton7, Me.ToolBarButton15, Me.ToolBarButton22, Me.ToolBarButton_Calc, Me.ToolBarButton20, Me.ToolBarButton_Comp_Rs, Me.ToolBarButton3, Me.ToolBarButton_Draw_Rs, Me.ToolBarButton24, Me.ToolBarButton_Help_Rs, Me.ToolBarButton30, Me.ToolBarButton_Exit_Rs})
		Me.ToolBar_Research.ButtonSize = New System.Drawing.Size(50, 52)
		Me.ToolBar_Research.Dock = System.Windows.Forms.DockStyle.Left
		Me.ToolBar_Research.DropDownArrows = True
		Me.ToolBar_Research.ImageList = Me.ImageList_In_ST_32
		Me.ToolBar_Research.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar_Research.Name = "ToolBar_Research"
		Me.ToolBar_Research.ShowToolTips = True
		Me.ToolBar_Research.Size = New System.Drawing.Size(65, 617)
		Me.ToolBar_Research.TabIndex = 9
		Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Calc.ImageIndex = 5
		Me.ToolBarButton_Calc.Text = "Calc"
		Me.ToolBarButton_Calc.ToolTipText = "Calculations"
		Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Comp_Rs.ImageIndex = 0
		Me.ToolBarButton_Comp_Rs.Text = "Compon"
		Me.ToolBarButton_Comp_Rs.ToolTipText = "Components"
		Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Draw_Rs.DropDownMenu = Me.ContextMenu_Run_S
		Me.ToolBarButton_Draw_Rs.ImageIndex = 8
		Me.ToolBarButton_Draw_Rs.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.ToolBarButton_Draw_Rs.Text = "Draw"
		Me.ToolBarButton_Draw_Rs.ToolTipText = "Drawing"
		Me.ContextMenu_Run_S.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Clear_S})
		Me.MenuItem_Clear_S.Index = 0
		Me.MenuItem_Clear_S.Text = "Clear"
		Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Help_Rs.ImageIndex = 2
		Me.ToolBarButton_Help_Rs.Text = "Help"
		Me.ToolBarButton_Help_Rs.ToolTipText = "Help_Research"
		Me.ToolBarButton30.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Exit_Rs.ImageIndex = 3
		Me.ToolBarButton_Exit_Rs.Text = "Exit"
		Me.ToolBarButton_Exit_Rs.ToolTipText = "Exit_Research"
		Me.TabPage_Resl_S.Controls.Add(Me.Panel_Resl_R)
		Me.TabPage_Resl_S.Controls.Add(Me.ToolBar_Resl_R)
		Me.TabPage_Resl_S.Location = New System.Drawing.Point(4, 23)
		Me.TabPage_Resl_S.Name = "TabPage_Resl_S"
		Me.TabPage_Resl_S.Size = New System.Drawing.Size(936, 617)
		Me.TabPage_Resl_S.TabIndex = 2
		Me.TabPage_Resl_S.Text = "Results"
		Me.Panel_Resl_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel_Resl_R.Controls.Add(Me.RichTextBox_Resl_R)
		Me.Panel_Resl_R.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel_Resl_R.Location = New System.Drawing.Point(65, 0)
		Me.Panel_Resl_R.Name = "Panel_Resl_R"
		Me.Panel_Resl_R.Size = New System.Drawing.Size(871, 617)
		Me.Panel_Resl_R.TabIndex = 11
		Me.RichTextBox_Resl_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.RichTextBox_Resl_R.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.RichTextBox_Resl_R.Dock = System.Windows.Forms.DockStyle.Fill
		Me.RichTextBox_Resl_R.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.RichTextBox_Resl_R.Location = New System.Drawing.Point(0, 0)
		Me.RichTextBox_Resl_R.Name = "RichTextBox_Resl_R"
		Me.RichTextBox_Resl_R.Size = New System.Drawing.Size(869, 615)
		Me.RichTextBox_Resl_R.TabIndex = 9
		Me.RichTextBox_Resl_R.Text = ""
		Me.RichTextBox_Resl_R.WordWrap = False
		Me.ToolBar_Resl_R.AutoSize = False
		Me.ToolBar_Resl_R.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton27, Me.ToolBarButton28, Me.ToolBarButton_Tab_S, Me.ToolBarButton31, Me.ToolBarButton_Help_S, Me.ToolBarButton33, Me.ToolBarButton_Exit_S})
		Me.ToolBar_Resl_R.ButtonSize = New System.Drawing.Size(50, 52)
		Me.ToolBar_Resl_R.Dock = System.Windows.Forms.DockStyle.Left
		Me.ToolBar_Resl_R.DropDownArrows = True
		Me.ToolBar_Resl_R.ImageList = Me.ImageList_In_ST_32
		Me.ToolBar_Resl_R.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar_Resl_R.Name = "ToolBar_Resl_R"
		Me.ToolBar_Resl_R.ShowToolTips = True
		Me.ToolBar_Resl_R.Size = New System.Drawing.Size(65, 617)
		Me.ToolBar_Resl_R.TabIndex = 9
		Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Tab_S.DropDownMenu = Me.ContextMenu_Stat_Tab
		Me.ToolBarButton_Tab_S.ImageIndex = 7
		Me.ToolBarButton_Tab_S.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.ToolBarButton_Tab_S.Text = "Table"
		Me.ToolBarButton_Tab_S.ToolTipText = "Table of Results"
		Me.ContextMenu_Stat_Tab.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem_Stat_Tab})
		Me.MenuItem_Stat_Tab.Index = 0
		Me.MenuItem_Stat_Tab.Text = "Clear"
		Me.ToolBarButton31.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Help_S.ImageIndex = 2
		Me.ToolBarButton_Help_S.Text = "Help"
		Me.ToolBarButton_Help_S.ToolTipText = "Help"
		Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		Me.ToolBarButton_Exit_S.ImageIndex = 3
		Me.ToolBarButton_Exit_S.Text = "Exit"
		Me.ToolBarButton_Exit_S.ToolTipText = "Exit"
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(952, 693)
		Me.Controls.Add(Me.TabControl_Int_Stat)
		Me.Controls.Add(Me.StatusBar1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "   Working"
		CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl_Int_Stat.ResumeLayout(False)
		Me.TabPage_Int.ResumeLayout(False)
		Me.TabControl_Int.ResumeLayout(False)
		Me.TabPage_Comp_Param.ResumeLayout(False)
		Me.pnl_ModPar.ResumeLayout(False)
		Me.pnl_IniDat.ResumeLayout(False)
		Me.TabPage_Meth.ResumeLayout(False)
		Me.pnl_MetPar.ResumeLayout(False)
		Me.TabPage_Graph.ResumeLayout(False)
		Me.Panel_Phase_S.ResumeLayout(False)
		Me.Panel_Phase_P.ResumeLayout(False)
		Me.Panel_Phys.ResumeLayout(False)
		Me.TabPage_Resl.ResumeLayout(False)
		Me.Panel_Resl_I.ResumeLayout(False)
		Me.TabPage_Stat.ResumeLayout(False)
		Me.TabControl_Stat.ResumeLayout(False)
		Me.TabPage_Meth_S.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.TabPage_Graph_S.ResumeLayout(False)
		Me.Panel_Compon.ResumeLayout(False)
		Me.TabPage_Resl_S.ResumeLayout(False)
		Me.Panel_Resl_R.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
End Namespace
