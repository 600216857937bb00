' Lets the user load, edit and save a model's parameter list, the settings of three methods and a
' list of components for graphs, each shown in a rich text box or a panel of text boxes on the
' form. Loading goes through a file dialog that leaves the chosen file open in the shared reader
' SR. The matching routine then reads a fixed number of lines and closes it, so every Read_Stand
' or ForGraph call needs SR opened just before it. Each method panel holds read-only number and
' description boxes, filled from fixed files under CurDirCr_Create, beside editable value boxes
' whose keys and focus loss are checked for numbers. Saving writes the values back into files
' under WorkDirCr, keeps the template lines that were not edited, and recolors saved boxes with
' Clr(1).
Imports System.IO

Namespace Create
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

#Region " Parm "
    '----------------------------------------------------------------------------------
    '                               Parm
    '----------------------------------------------------------------------------------
    Private Sub Parm1_Read()
        ' Only the first line of the chosen file is used: it gives the number of parameters, which
        ' sizes the arrays and the loop below.
        OpenFilDial1("Nparam.mpl|Nparam.mpl|All Files|*.*", CNCL)
        If CNCL Then Exit Sub

        Dim NParmLine As String = SR.ReadLine()
        Call SR.Close()
        NParm = NParmLine
        txb_NParm.Text = NParm

        ReDim Parm1Val(0 To NParm), Parm1Nam(0 To NParm)

        ' This dialog has no start folder. The box is emptied before the cancel check, so
        ' cancelling here leaves it blank.
        OpenFilDial("Parm*.prm|Parm*.prm|All Files|*.*", CNCL)
        rtb_Parm1.Text = ""
        If CNCL Then Exit Sub

        For I = 1 To NParm
            ' Each file line is "value ' name", so splitting on the apostrophe puts the value in
            ' Words(0) and the name in Words(1); a line without an apostrophe has no Words(1).
            Words = Split(SR.ReadLine(), "'")
            ' Values are shown in exponent form, and non-negative ones get a leading space in
            ' place of a minus sign so the columns line up: 1 becomes " 1.000000E+000" and -2.5
            ' becomes "-2.500000E+000".
            Str = Format(CDbl(Words(0)), "E")
            If CDbl(Str) >= 0 Then Str = " " & Str
            With rtb_Parm1
                ' The layout "  p(0001) = 'value        ' name" is what Parm1_Save parses, with
                ' the value between the first and second apostrophe.
                .Text = .Text & "  p(" & Format(I, "0000") & ") = '" & Str & "        ' " & Trim(Words(1)) & vbCrLf
            End With
        Next I
        Call SR.Close()
    End Sub
    '.................................................
    Private Sub mi_MC_Parm1_Temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_MC_Parm1_Temp.Click
        If txb_NParm.Text = Nothing Then MsgBox("Set a  'Number a parameters'  and try again") : Exit Sub

        ' NParm takes the number from the box by implicit conversion, so non-numeric text fails
        ' here.
        NParm = txb_NParm.Text
        rtb_Parm1.Text = ""
        For I = 1 To NParm
            With rtb_Parm1
                ' Every template value is 1 and the names are P1, P2 and so on, in the same layout
                ' as Parm1_Read so that Parm1_Save can read them back.
                .Text = .Text & "  p(" & Format(I, "0000") & ") = ' 1.000000E+000        ' P" & I & vbCrLf
            End With
        Next I
    End Sub
    '.................................................
    Private Sub mi_MC_Parm1_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_MC_Parm1_Find.Click
        ' The selected text becomes the search word, and rtxBox is set to rtxBoxP before frmE is
        ' shown.
        frmE.searchWord.Text = rtb_Parm1.SelectedText

        rtxBox = rtxBoxP
        frmE.Show()
    End Sub
    '.................................................
    Private Sub mi_MC_Parm1_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_MC_Parm1_Clear.Click
        rtb_Parm1.Text = ""
        ' Clr(5) is the color given to unsaved or newly made boxes; saving switches boxes to
        ' Clr(1).
        rtb_Parm1.BackColor = Clr(5)
    End Sub
    '----------------------------------------------------------------------------------
    '                                  Parm
    '----------------------------------------------------------------------------------
    Private Sub Parm1_Save()
        If WorkDirCr = Nothing Or WorkDirCr = (CurDirCr_Ready & "\(none)") Then MsgBox("Set a  'Name of Model',  press 'ENTER'  and try again") : Exit Sub
        If NParm = Nothing Then MsgBox("Set a  'Number of parameters',  press 'ENTER'  and try again") : Exit Sub
        If rtb_Parm1.Text = "" Then MsgBox("Set a  'Parameters'  and try again") : Exit Sub

        ' The box text goes through the plain text file Temp.rtb in the current folder so it can
        ' be read back line by line with the shared SR.
        rtb_Parm1.SaveFile("Temp.rtb", RichTextBoxStreamType.PlainText)
        SR = New StreamReader("Temp.rtb")
        SW = New StreamWriter(WorkDirCr & "\Parm.prm")
        Try
            For I = 1 To NParm
                ' Splitting "  p(0001) = ' 1.000000E+000        ' P1" on apostrophes gives the
                ' label, the value and the name. Only value and name are kept, giving
                ' "1.000000E+000    '    P1", the form Parm1_Read accepts. Each of the first NParm
                ' lines must hold two apostrophes.
                Words = SR.ReadLine().Split("'"c)
                SW.WriteLine(Trim(Words(1)) & "    '    " & Trim(Words(2)))
            Next I
        Finally
            ' Finally closes both streams even when a line cannot be split.
            Call SW.Close()
            Call SR.Close()
        End Try
        rtb_Parm1.BackColor = Clr(1)
    End Sub
#End Region

#Region " Meth "
    '----------------------------------------------------------------------------------
    '                                  Meth
    '----------------------------------------------------------------------------------
    Private Sub tb_MC_Meths_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_MC_Meths.ButtonClick

        ' Each If compares the clicked button by identity, so at most one action runs per click.
        If e.Button Is tbb_MC_Meth_Meth_0 Then Call Meth_0_Read()
        If e.Button Is tbb_MC_Meth_Meth_1 Then Call Meth_1_Read()
        If e.Button Is tbb_MC_Meth_Meth_2 Then Call Meth_2_Read()
        If e.Button Is tbb_MC_Meth_Comp_G Then Call Comp_G_Read()
        If e.Button Is tbb_MC_Meth_All Then Call Meth_All_Temp()

        If e.Button Is tbb_MC_Meth_Help Then Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Methods.html")
        If e.Button Is tbb_MC_Meth_Exit Then Me.Close()

    End Sub
    '.................................................
#Region "  Метод 0 "
    '----------------------          Метод 0 ---------------------------------
    Private Sub Meth_0_Read()
        '.........................
        OpenFilDial1("Meth0.mt0|Meth0.mt0|All Files|*.*", CNCL)
        If CNCL Then Exit Sub
        ' SR was opened by the dialog; Meth_0_Read_Stand reads it and closes it.
        Call Meth_0_Read_Stand()
    End Sub
    Private Sub Meth_0_Read_Stand()
        '.........................
        For I = 1 To 22
            FileMeth0Temp(I) = SR.ReadLine
        Next I
        Call SR.Close()
        '.........................
        SR1 = New StreamReader(CurDirCr_Create & "\Meth0_Num_IVP_1.mt0")
        SR2 = New StreamReader(CurDirCr_Create & "\Meth0_Dscr_IVP_1.mt0")
        ' Old boxes are disposed before new ones are made. Numbers sit at x 0 with width 25,
        ' descriptions at x 24 with width 643, and values at x 666.
        Call ClearDispose(Panel_Meth0)
        Call tbxMeth(11, SR1, tbxMeth0Num, 0, 25, Panel_Meth0)
        Call tbxMeth(11, SR2, tbxMeth0Dsc, 24, 643, Panel_Meth0)
        Call SR1.Close() : Call SR2.Close()
        '.........................
        Call tbxMeth_3(11, tbxMeth0Val, FileMeth0Temp, Panel_Meth0)

    End Sub
#End Region

#Region "  Метод 1 "
    '----------------------          Метод 1 ---------------------------------
    Private Sub Meth_1_Read()
        '.........................
        OpenFilDial1("Meth1.mt1|Meth1.mt1|All Files|*.*", CNCL)
        If CNCL Then Exit Sub
        Call Meth_1_Read_Stand()
    End Sub
    Private Sub Meth_1_Read_Stand()
        '.........................
        For I = 1 To 26
            FileMeth1Temp(I) = SR.ReadLine
        Next I
        Call SR.Close()
        '.........................
        SR1 = New StreamReader(CurDirCr_Create & "\Meth1_Num_SS_1.mt1")
        SR2 = New StreamReader(CurDirCr_Create & "\Meth1_Dsc_SS_1.mt1")
        Call ClearDispose(Panel_Meth1)
        Call tbxMeth(8, SR1, tbxMeth1Num, 0, 25, Panel_Meth1)
        Call tbxMeth(8, SR2, tbxMeth1Dsc, 24, 643, Panel_Meth1)
        Call SR1.Close() : Call SR2.Close()
        '.........................
        Call tbxMeth_3(8, tbxMeth1Val, FileMeth1Temp, Panel_Meth1)

    End Sub
#End Region

#Region "  Метод 2 "
    '----------------------          Метод 2 ---------------------------------
    Private Sub Meth_2_Read()
        '.........................
        OpenFilDial1("Meth2.mt2|Meth2.mt2|All Files|*.*", CNCL)
        If CNCL Then Exit Sub
        Call Meth_2_Read_Stand()
    End Sub
    ''' <summary>
    ''' Reads 4 value lines. The number and description files hold 10 lines each, and only the lines
    ''' whose indices are in Nums2 are shown, one per row.
    ''' </summary>
    Private Sub Meth_2_Read_Stand()
        '.........................
        For I = 1 To 4
            FileMeth2Temp(I) = SR.ReadLine
        Next I
        Call SR.Close()
        '.........................
        SR1 = New StreamReader(CurDirCr_Create & "\Meth2_Num_SS_1.mt2")
        SR2 = New StreamReader(CurDirCr_Create & "\Meth2_Dscr_SS_1.mt2")

        Dim str_Num(10) As String, str_Dscr(10) As String
        For I = 1 To 10
            str_Num(I) = SR1.ReadLine
            str_Dscr(I) = SR2.ReadLine
        Next I

        Call ClearDispose(Panel_Meth2)
        Call tbxMeth2(SR1, tbxMeth2Num, 0, 25, str_Num, Panel_Meth2)
        Call tbxMeth2(SR2, tbxMeth2Dsc, 24, 643, str_Dscr, Panel_Meth2)
        Call SR1.Close() : Call SR2.Close()
        '.........................
        Call tbxMeth_3(4, tbxMeth2Val, FileMeth2Temp, Panel_Meth2)

    End Sub
    '.................................................
#End Region

#End Region

#Region " Meth_p "

    '----------------------        Настройка Панелей - Методы --------------------------------
    Private Sub tbxMeth(ByVal NumMeth As Integer, ByVal SRs As StreamReader, ByVal tbxMethS() As TextBox, ByVal LeftS As Integer, ByVal WidthS As Integer, ByVal Panel_MethS As Panel)
        For I = 1 To NumMeth
            tbxMethS(I) = New TextBox()
            With tbxMethS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = System.Drawing.Color.WhiteSmoke
                .Location = New System.Drawing.Point(LeftS, (I - 1) * 18)
                .Size = New System.Drawing.Size(WidthS - 2, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = " " & SRs.ReadLine
                .TextAlign = HorizontalAlignment.Left
                .ReadOnly = True
            End With
            Panel_MethS.Controls.Add(tbxMethS(I))
        Next I
    End Sub
    Private Sub tbxMeth2(ByVal SRs As StreamReader, ByVal tbxMethS() As TextBox, ByVal LeftS As Integer, ByVal WidthS As Integer, ByVal FileMeth_r() As String, ByVal Panel_MethS As Panel)
        '--------------------------------------------------
        Dim I2 As Integer = 0
        For Each I In Nums2
            I2 = I2 + 1
            tbxMethS(I2) = New TextBox()
            With tbxMethS(I2)
                .BackColor = System.Drawing.Color.WhiteSmoke
                .BorderStyle = BorderStyle.None
                .Location = New System.Drawing.Point(LeftS, (I2 - 1) * 18)
                .Size = New System.Drawing.Size(WidthS - 2, 17)
                .AutoSize = False
                .Text = " " & FileMeth_r(I)
                .ReadOnly = True
                .TextAlign = HorizontalAlignment.Left
                .Font = txtFont_CN
            End With

            Panel_MethS.Controls.Add(tbxMethS(I2))
        Next
    End Sub
    '------------------     Для графиков Компонентов   -------------------------
    Private Sub Comp_G_Read()
        OpenFilDial1("Icg_IVP.txt|Icg_IVP.txt|All Files|*.*", CNCL)
        If CNCL Then Exit Sub
        Call ForGraph()
    End Sub
    ''' <summary>
    ''' Needs SR opened by the caller. When the component count is missing it closes SR itself, so
    ''' no reader is left open.
    ''' </summary>
    Private Sub ForGraph()
        '-----------------------------------------------------------
        If txb_NComp.Text = "" Then
            MsgBox("Set a  'Number of components'  and press  'ENTER'")
            Call SR.Close()
            Exit Sub
        End If
        NComp = CInt(txb_NComp.Text)
        ' At most 12 components are shown: 20 gives Ncg = 12, and only the first 12 lines are
        ' read.
        If NComp < 12 Then Ncg = NComp Else Ncg = 12

        For I = 1 To Ncg
            FileForGraph(I) = SR.ReadLine
        Next I
        Call SR.Close()

        Call ClearDispose(Panel_for_G)
        Dim Left_2 As Integer = -55, OstD2 As Integer
        ' Boxes alternate widths 54 and 55. Starting from -55, the left edge advances by 56 and
        ' then 55, giving 1, 56, 112, 167, so each box ends one pixel before the next one starts.
        For I = 1 To Ncg
            txbForGraph(I) = New TextBox
            OstD2 = I Mod 2
            With txbForGraph(I)
                .BackColor = Clr(5)
                .BorderStyle = BorderStyle.None
                If OstD2 = 1 Then
                    .Size = New Size(54, 16)
                    Left_2 = Left_2 + 56
                    .Location = New System.Drawing.Point(Left_2, 0)
                ElseIf OstD2 = 0 Then
                    .Size = New Size(55, 16)
                    Left_2 = Left_2 + 55
                    .Location = New System.Drawing.Point(Left_2, 0)
                End If
                .Text = FileForGraph(I)
                .TextAlign = HorizontalAlignment.Left
                .Font = txtFont_CN
            End With
            Panel_for_G.Controls.Add(txbForGraph(I))
        Next I
    End Sub
    ' ---------------------------------------------------------------
    Private Sub Meth_All_Temp()
        ' Each template is opened into SR just before its routine, because every routine closes
        ' the shared reader.
        SR = New StreamReader(CurDirCr_Create & "\Meth0_Temp_IVP_1.mt0")
        Call Meth_0_Read_Stand()
        SR = New StreamReader(CurDirCr_Create & "\Meth1_Tem_SS_1.mt1")
        Call Meth_1_Read_Stand()
        SR = New StreamReader(CurDirCr_Create & "\Meth2_Temp_SS_1.mt2")
        Call Meth_2_Read_Stand()
        SR = New StreamReader(CurDirCr_Create & "\ForGraph_Temp.fgt")
        Call ForGraph()
    End Sub
    ''' <summary>
    ''' Sections are written in order. A panel without controls stops the save at that section, and
    ''' the files of earlier sections stay written.
    ''' </summary>
    Private Sub mi_MC_Meth_All_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_MC_Meth_All_Save.Click
        If WorkDirCr = Nothing Or WorkDirCr = (CurDirCr_Ready & "\(none)") Then MsgBox("Set a  'Name of Model',  press 'ENTER'  and try again") : Exit Sub
        '---------------------------------------------------
        If Panel_Meth0.Controls.Count = 0 Then MsgBox("Set a  'Method0'  and try again") : Exit Sub
        SW = New StreamWriter(WorkDirCr & "\Meth0.mt0")
        For I = 1 To 11
            SW.WriteLine(Trim(tbxMeth0Val(I).Text))
            tbxMeth0Val(I).BackColor = Clr(1)
        Next I
        For I = 12 To 22
            SW.WriteLine(FileMeth0Temp(I))
        Next I
        Call SW.Close()
        '.............................................
        If Panel_Meth1.Controls.Count = 0 Then MsgBox("Set a  'Method1'  and try again") : Exit Sub
        SW = New StreamWriter(WorkDirCr & "\Meth1.mt1")
        For I = 1 To 8
            SW.WriteLine(Trim(tbxMeth1Val(I).Text))
            tbxMeth1Val(I).BackColor = Clr(1)
        Next I
        For I = 9 To 26
            SW.WriteLine(FileMeth1Temp(I))
        Next I
        Call SW.Close()
        '.............................................
        If Panel_Meth2.Controls.Count = 0 Then MsgBox("Set a  'Method2'  and try again") : Exit Sub
        SW = New StreamWriter(WorkDirCr & "\Meth2.mt2")
        For I = 1 To 4
            SW.WriteLine(Trim(tbxMeth2Val(I).Text))
            tbxMeth2Val(I).BackColor = Clr(1)
        Next I
        ' Method 2 gets four zero lines after its values, making 8 lines in all, while reading
        ' uses only the first 4.
        For I = 1 To 4
            SW.WriteLine(0)
        Next I
        Call SW.Close()
        '.............................................
        If Panel_for_G.Controls.Count = 0 Then MsgBox("Set a  'Components Numbers'  and try again") : Exit Sub
        SW = New StreamWriter(WorkDirCr & "\Icg_IVP.txt")
        ' The same component list is written to both files.
        SW1 = New StreamWriter(WorkDirCr & "\Icg_SS.txt")
        For I = 1 To Ncg
            SW.WriteLine(Trim(txbForGraph(I).Text))
            txbForGraph(I).BackColor = Clr(1)
            SW1.WriteLine(Trim(txbForGraph(I).Text))
        Next I
        Call SW.Close() : Call SW1.Close()
    End Sub
    Private Sub mi_MC_Meth_All_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_MC_Meth_All_Clear.Click
        ' Emptying the panels makes a later save stop at the Method 0 check until the methods are
        ' loaded again.
        Panel_Meth0.Controls.Clear()
        Panel_Meth1.Controls.Clear()
        Panel_Meth2.Controls.Clear()
        Panel_for_G.Controls.Clear()
    End Sub
    '________________________________________________
    Private Sub OpenFilDial1(ByVal FilterS As String, ByRef CNCLS As Boolean)
        Dim openFD1 As OpenFileDialog = New OpenFileDialog()
        With openFD1
            .InitialDirectory = CurDirCr_Ready
            .Filter = FilterS

            If (.ShowDialog = Windows.Forms.DialogResult.Cancel) Then
                CNCLS = True
                Exit Sub
            End If
            CNCLS = False
            SR = New StreamReader(.FileName)
        End With
    End Sub
    ''' <summary>
    ''' Same as OpenFilDial1, but the dialog has no start folder.
    ''' </summary>
    Private Sub OpenFilDial(ByVal FilterS As String, ByRef CNCLS As Boolean)
        Dim openFD As OpenFileDialog = New OpenFileDialog()
        With openFD
            .Filter = FilterS
            If (.ShowDialog = Windows.Forms.DialogResult.Cancel) Then
                CNCLS = True
                Exit Sub
            End If
            CNCLS = False
            SR = New StreamReader(.FileName)
        End With
    End Sub
    Private Sub ClearDispose(ByVal Panel_r As Panel)
        ' Disposing a control removes it from its parent's Controls, so the count drops on each
        ' pass and the loop ends once the panel is empty.
        Do While Panel_r.Controls.Count > 0
            Panel_r.Controls(0).Dispose()
        Loop
    End Sub

#End Region

#Region "   METHOD REDACTOR  "
    Private Sub tbxMeth_3(ByVal NM_r As Integer, ByVal tbxMeth_r() As TextBox, ByVal FileMeth_r() As String, ByVal Panel_Meth_r As Panel)
        For I = 1 To NM_r
            tbxMeth_r(I) = New TextBox
            With tbxMeth_r(I)
                .BackColor = Clr(5)
                .BorderStyle = BorderStyle.None
                .Location = New System.Drawing.Point(666, (I - 1) * 18)
                .Size = New System.Drawing.Size(154, 17)
                .AutoSize = False
                .Text = FileMeth_r(I)
                .TextAlign = HorizontalAlignment.Left
                .Font = txtFont_CN
                ' Handlers are attached to each new box. The previous boxes are disposed by
                ' ClearDispose before new ones are made.
                AddHandler .KeyPress, AddressOf TheHandler0
                AddHandler .Leave, AddressOf TheHandler
            End With

            Panel_Meth_r.Controls.Add(tbxMeth_r(I))
        Next I

    End Sub
    '---------------- Обработчик для ввода  цифр ------------------
    Private Sub TheHandler0(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim tbx As TextBox = DirectCast(sender, TextBox)
        Dim AllowedChars As String

        AllowedChars = "0123456789Ee+-."
        ' Control keys such as Backspace pass. Any other key outside digits, E, e, +, - and . is
        ' dropped. Character order is not checked, so "1e+-" can be typed and is caught on Leave.
        If Not Char.IsControl(e.KeyChar) Then
            If AllowedChars.IndexOf(e.KeyChar.ToString()) < 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TheHandler(ByVal sender As Object, ByVal e As EventArgs)
        Dim tbx As TextBox = DirectCast(sender, TextBox)
        Dim d As Double

        Try
            d = Convert.ToDouble(tbx.Text)
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            tbx.Focus()
            Return
        End Try
        ' Valid text is rewritten in short form, so "1.50E+01" becomes "15".
        tbx.Text = CStr(d)
    End Sub
#End Region

End Class
End Namespace
