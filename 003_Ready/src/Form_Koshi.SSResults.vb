' Drives several panels of the form: the unrolling plot, the results viewer, initial-approximation
' editing and the plots against Qmod. File dialogs open a shared reader SR or writer SW and set
' CNCL, and the caller then reads or writes and closes that stream. Read_File loads solution rows
' into Comp before Grid_Unrl and Icg_Draw_ can plot them. Grid_Unrl and Grid_SSS draw the frame
' and set the scale factors (AmR..DmR, Am..Dm(0)) that the two Draw_Stab routines then use to turn
' values into pixels. The initial-approximation routines build text-box columns for components and
' parameters and save them as two blocks separated by marker lines.
#Region " Imports " 

Imports System.IO
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports System.Resources.ResourceManager
Imports System.Reflection.Assembly
Imports System.Drawing.Image
Imports System.Windows.Forms.PictureBox
Imports System.Windows.Forms.ToolBarButton

#End Region

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each toolbar button is matched by reference, so at most one branch acts per click.
    ''' </summary>
    Private Sub tb_SS_Unrol_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
    Handles tb_SS_Unrol.ButtonClick
        If e.Button Is tbb_SS_Unrol_Read_N Then Read_File()
        If e.Button Is tbb_SS_Unrol_Run Then
            ' Grid_Unrl must come first: it sets AmR, BmR, CmR, DmR and fills objGraph_D (passed
            ' ByRef), and Icg_Draw_ draws its curves with exactly those values.
            Grid_Unrl(pcb_Diag, objGraph_D, "Unro") : Icg_Draw_()
        End If
        If e.Button Is tbb_SS_Unrol_Help Then Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", _
            "Unrolling.html")
        If e.Button Is tbb_SS_Unrol_Exit Then Close()
    End Sub

    Private Sub Read_File()
        '*************************************************************************
        '                         "error.DAT" file
        '*************************************************************************
        SR = New StreamReader(WorkDirRe & "\error.DAT")
        ' Skips six header lines. The seventh line must contain "=", because the trimmed text
        ' after the first "=" goes into Str for the message box.
        For I = 1 To 6 : SR.ReadLine() : Next
        Words = Split(SR.ReadLine, "=") : Str = Trim(Words(1)) : SR.Close()

        '*************************************************************************
        '                          "Tab_Exl.mlt" file
        '*************************************************************************
        SR = New StreamReader(WorkDirRe & "\Tab_Exl.mlt")
        ' The first line of Tab_Exl.mlt holds the number of solutions that follow.
        NSolt = CInt(SR.ReadLine())
        'Количество строк в массиве Comp
        MsgBox("Number of the Solutions = " & CStr(NSolt) & " (" & Str & ")")

        ' Caps the number of plotted curves at 12. For example, NSolt = 20 gives Ncg_D = 12, and
        ' NSolt = 5 gives Ncg_D = 5.
        If NSolt < 12 Then : Ncg_D = NSolt : Else : Ncg_D = 12 : End If

        ' Rows and columns are used from index 1, so row 0 of Comp and index 0 of CompG stay
        ' unfilled by this routine.
        ReDim Comp(NSolt, NComp) : ReDim CompG(NComp)

        ReDim tbxIcgCol(NSolt) : ReDim Y1G_D(NSolt), Y2G_D(NSolt)
        For J = 1 To NSolt
            ' Each solution block is one skipped line followed by NComp values, one per line. CDbl
            ' parses them with the current culture, so a non-numeric line throws.
            SR.ReadLine() : For I = 1 To NComp : Comp(J, I) = CDbl(SR.ReadLine()) : Next
        Next
        SR.Close()

        '*************************************************************************
        Tab_Icg()
        ' Run, Save and View become available only after Comp has been filled here.
        Me.tbb_SS_Unrol_Run.Enabled = True
        Me.miUnrl_Save.Enabled = True : Me.miUnrl_View.Enabled = True

    End Sub


    Private Sub Tab_Icg()
        Me.GroupBox_Diag_NumCol.Controls.Clear()

        For I = 1 To Ncg_D
            tbxIcgCol(I) = New TextBox
            With tbxIcgCol(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Clr(I)
                .Location = New Point(38, 21 + (I - 1) * 18)
                .Size = New Size(48, 17)
                .AutoSize = False : .Font = txtFont_CN
                .Text = CStr(I) : .TextAlign = HorizontalAlignment.Center
                AddHandler .KeyPress, New KeyPressEventHandler(AddressOf TheHandler1)
                AddHandler .Leave, New EventHandler(AddressOf TheHandler3)
            End With
            Me.GroupBox_Diag_NumCol.Controls.Add(Me.tbxIcgCol(I))
        Next

    End Sub

    ''' <summary>
    ''' Lists the NComp values of solution row NSOLV, one per line, in the view dialog.
    ''' </summary>
    Private Sub miUnrl_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles miUnrl_View.Click
        fView.RichTextBox1.Text = ""
        For I = 1 To NComp
            fView.RichTextBox1.Text += CStr(Comp(NSOLV, I)) & vbCrLf
        Next
        fView.ShowDialog()

    End Sub

    Private Sub miUnrl_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles miUnrl_Save.Click
        ' SaveFilDial leaves SW open on the chosen file. The marker lines written around the
        ' component block follow the same layout that CompIA_Save writes.
        SaveFilDial("InAppU*.txt|InAppU*.txt|All Files|*.*", "InAppU", CNCL) : If CNCL Then Exit Sub
        SW.WriteLine("1.111111E+111")
        For I = 1 To NComp : SW.WriteLine(Comp(NSOLV, I)) : Next
        SW.WriteLine("2.222222E+222")
        ' Overwrites parameter NALPHA with QSOLV before the parameters are written, so both the
        ' file and p keep QSOLV at that index.
        p(NALPHA) = QSOLV
        For I = 1 To NParm : SW.WriteLine(p(I)) : Next
        SW.Close()

    End Sub

    ''' <summary>
    ''' Draws the axes frame for values plotted against component index and sets the mapping used by
    ''' Draw_Stab(jC, JS): x = AmR*I + BmR and y = CmR*(value - Xmin(0)) + DmR.
    ''' </summary>
    Private Sub Grid_Unrl(ByVal pcb_Unrl As Object, ByRef objGraph_Unrl As Graphics, _
                          ByVal Title As String)
        '*************************************************************************
        Dim Зазор_Ниж As Integer = 24
        Dim Ширина_Вся, Высота_Вся, Ширина_Рис, Высота_Рис, Край_Пра, Край_Ниж As Integer
        Dim R As Rectangle
        '*************************************************************************
        Dim ns, NsSml, NsMid, NsBig, X2, Y2, XG, YG, T2G As Integer
        Dim UnrlS, StatS, MiMaS As String
        Dim Y1G2 As Integer
        Dim Ptn As Pen
        '*************************************************************************

        Lay_Out(pcb_Unrl, Зазор_Ниж, Ширина_Вся, Ширина_Рис, Край_Пра, _
                Высота_Вся, Высота_Рис, Край_Ниж)

        R = New Rectangle(Зазор_Лев, Зазор_Вер, Ширина_Рис, Высота_Рис)

        ' With a frame width of 400 and NComp = 20, AmR = 20, so component 20 lands on the right
        ' edge and component 1 lands 20 pixels from the left edge.
        AmR = Ширина_Рис / NComp : BmR = Зазор_Лев
        ' CmR is negative so that larger values rise. Value Xmin(0) maps to the bottom edge DmR
        ' and Xmax(0) maps to the top; the two limits must differ.
        CmR = -Высота_Рис / (Xmax(0) - Xmin(0)) : DmR = Зазор_Вер + Высота_Рис ' Преобразование
        ' objGraph_Unrl is ByRef, so the Graphics object obtained here replaces the caller's
        ' variable (objGraph_D when called from the Run button).
        GetGraphicsObject(pcb_Unrl, objGraph_Unrl)
        objGraph_Unrl.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        With objGraph_Unrl
            .Clear(CType(pcb_Unrl.BackColor, Color))
            .DrawRectangle(Pns(0), R)
            '*************************************************************************
            X2 = CInt(Ширина_Рис / 2) : Y2 = CInt(Высота_Рис / 2) : Ptn = New _
            Pen(Clr(13), 2) : Ptn.DashStyle = Drawing2D.DashStyle.Dot

            XG = Зазор_Лев + X2
            .DrawLine(Ptn, XG, Зазор_Вер + 1, XG, Край_Ниж - 1)
            YG = Зазор_Вер + Y2
            .DrawLine(Ptn, Зазор_Лев + 1, YG, Край_Пра - 1, YG)

            .DrawString(XminS(0), txtFont1, Brushes.Black, 0, Край_Ниж - 8)
            .DrawString(XmaxS(0), txtFont1, Brushes.Black, 0, Зазор_Вер - 8)
            .DrawString("Xi", txtFont1, Brushes.Black, Зазор_Лев, 2)
            .DrawString("IComp", txtFont1, Brushes.Black, Край_Пра, Край_Ниж - 12)

            '*************************************************************************
            Select Case Title
                ' Picks the caption by Title. The x offsets roughly centre each string, and any
                ' other Title draws no caption.
                Case "MiMa"
                    MiMaS = "Plot of a function Min[Xi(IComp)], Max[Xi(IComp)]"
                    .DrawString(MiMaS, txtFont1, New SolidBrush(Clr(0)), Зазор_Лев + Ширина_Рис / 2 - 134, 2)
                Case "Stat"
                    StatS = "Plot of a function Stat[Xi(IComp)]"
                    .DrawString(StatS, txtFont1, New SolidBrush(Clr(0)), Зазор_Лев + Ширина_Рис / 2 - 90, 2)
                Case "Unro"
                    UnrlS = "Plot of a function Xi(IComp)"
                    .DrawString(UnrlS, txtFont1, New SolidBrush(Clr(0)), Зазор_Лев + Ширина_Рис / 2 - 77, 2)
            End Select
            '*************************************************************************
            ns = 0 : NsSml = 2 : NsMid = 5 : NsBig = 8 '*** NsSml < NsMid < NsBig ***
            ' Tick labels sit just below the longest tick mark.
            Y1G2 = Край_Ниж + NsBig - 2
            ' Every 10th component gets a long labelled tick, every 5th a medium tick and the rest
            ' a short one. For example, I = 15 gives a medium tick with no label, and I = 20 gives
            ' a long tick labelled "20".
            For I = 1 To NComp
                T2G = CInt(AmR * I + BmR)
                If I Mod 10 = 0 Then
                    ns = NsBig
                    .DrawString(CStr(I), txtFont1, Brushes.Black, T2G - 9, Y1G2)
                ElseIf I Mod 5 = 0 Then
                    ns = NsMid
                Else
                    ns = NsSml
                End If
                .DrawLine(Pns(0), T2G, Край_Ниж, T2G, Край_Ниж + ns)

            Next
            .DrawString("0", txtFont1, Brushes.Black, Зазор_Лев - 6, Y1G2)
            ' T2G still holds the x of the last component, so NComp is labelled at the right edge.
            ' When NComp is a multiple of 10, this overwrites the label from the loop.
            .DrawString(CStr(NComp), txtFont1, Brushes.Black, T2G - 9, Y1G2)
            '*************************************************************************
        End With

        ' Clipping to the frame keeps the curves drawn later on this Graphics inside the plot
        ' area.
        objGraph_Unrl.SetClip(R)

    End Sub

    ''' <summary>
    ''' For each selection box, the box text is parsed as a solution number, that row of Comp is
    ''' copied into CompG, and it is drawn with pen index J. Text that is not an integer, or a
    ''' number above NSolt, fails here.
    ''' </summary>
    Private Sub Icg_Draw_()
        For J = 1 To Ncg_D
            Icg_D(J) = CInt(tbxIcgCol(J).Text)
            For I = 1 To NComp : CompG(I) = Comp(Icg_D(J), I) : Next
            Draw_Stab(J, Icg_D(J))
        Next

    End Sub

    ''' <summary>
    ''' Draws a polyline through the points (AmR*I + BmR, CmR*(CompG(I) - Xmin(0)) + DmR) for I = 1
    ''' to NComp, with a 4-pixel circle at each point. jC selects the pens, and JS selects the slot
    ''' in Y1G_D and Y2G_D that carries the previous y value.
    ''' </summary>
    Private Sub Draw_Stab(ByVal jC As Integer, ByVal JS As Integer)
        If JS = 0 Then Exit Sub 'Если icg=NP, Loop получается пустым
        T1G_D = CInt(AmR * 1 + BmR)
        Y1G_D(JS) = CInt(CmR * (CompG(1) - Xmin(0)) + DmR)
        objGraph_D.DrawEllipse(Pns1(jC), T1G_D - 2, Y1G_D(JS) - 2, 4, 4)
        For I = 2 To NComp
            T2G_D = CInt(AmR * I + BmR)
            Y2G_D(JS) = CInt(CmR * (CompG(I) - Xmin(0)) + DmR)
            objGraph_D.DrawLine(Pns(jC), T1G_D, Y1G_D(JS), T2G_D, Y2G_D(JS))
            objGraph_D.DrawEllipse(Pns1(jC), T1G_D - 2, Y1G_D(JS) - 2, 4, 4)
            ' The end of the current segment becomes the start of the next one.
            T1G_D = T2G_D : Y1G_D(JS) = Y2G_D(JS)
        Next
        ' The loop circles only segment start points, so the last point gets its marker here.
        objGraph_D.DrawEllipse(Pns1(jC), T1G_D - 2, Y1G_D(JS) - 2, 4, 4)

    End Sub

    Private Sub mi_Unrol_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mi_Unrol_Clear.Click
        pcb_Diag.Image = Nothing
    End Sub

#Region "Tables & RichTextBox"

    Private Sub tb_SS_Resl_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
       Handles tb_SS_Resl.ButtonClick
        If e.Button Is tbb_SS_Tab_Read Then Tables_R()
        ' The final True argument makes Shell wait until the batch file in the work directory
        ' finishes.
        If e.Button Is tbb_SS_Tab_HTML Then Shell(WorkDirRe & "\View_HTML.bat", AppWinStyle.NormalFocus, True)
        If e.Button Is tbb_SS_Tab_Help Then Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", _
            "Tables_SS.html")
        If e.Button Is tbb_SS_Tab_Exit Then Close()

    End Sub

    Private Sub Tables_R()
        '*************************************************************************
        '                         Results       File 
        OpenFilDial("Results files (*.dat)|*.dat|All Files|*.*", 0, CNCL) : If CNCL Then Exit Sub
        ' With Num = 0, OpenFilDial leaves the status bar unchanged. The whole file is shown as
        ' text, and the shared reader is closed afterwards.
        Me.RichTextBox_SR_Results.Text = SR.ReadToEnd() : Me.RichTextBox_SR_Results.Font = txtFont_CN
        SR.Close()

    End Sub

    Private Sub mi_SS_Tab_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mi_SS_Tab_Clear.Click
        Me.RichTextBox_SR_Results.Text = Nothing

    End Sub

#End Region

#Region "Main_NES"

    Private Sub tb_NES_Main_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
  Handles tb_NES_Main.ButtonClick
        If e.Button Is tbb_NES_Main_Help Then Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", _
            "Main_NES.html")
        If e.Button Is tbb_NES_Main_Exit Then Close()

    End Sub

#End Region

#Region "Initial_Approximation"

    Private Sub tb_InApp_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
    Handles tb_NES_InAp.ButtonClick
        ' Read opens two file dialogs in sequence, and Save writes the current text boxes.
        If e.Button Is tbb_NES_InAp_Read Then CompIA_Read()
        If e.Button Is tbb_NES_InAp_Save Then CompIA_Save()
        If e.Button Is tbb_NES_InAp_Help Then Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", _
            "Initial_Approximation.html")
        If e.Button Is tbb_NES_InAp_Exit Then Close()
    End Sub

    Private Sub CompIA_Read()
        '*************************************************************************
        '           Чтение файла начальных приближений Parm*.prm
        '*************************************************************************
        ' Cancelling this dialog skips the components, but the parameter dialog below still opens.
        OpenFilDial("StaSol*.txt|StaSol*.txt|All Files|*.*", 0, CNCL)
        ' The arrays are resized before tbxCoPa fills them with new boxes, and the panel is
        ' cleared so earlier boxes do not remain.
        If Not CNCL Then
            Me.Panel9_Comp.Controls.Clear()
            ReDim tbxCompArrNam1(NComp), tbxCompVal1(NComp), tbxCompSpcNam1(NComp)
            tbxCoPa("ArrNam", NComp, Me.tbxCompArrNam1, 0, 89, "  x(", Me.Panel9_Comp)
            tbxCoPa("Val", NComp, Me.tbxCompVal1, 88, 157, Str, Me.Panel9_Comp)
            tbxCoPa("SpcNam", NComp, Me.tbxCompSpcNam1, 244, 542, Str, Me.Panel9_Comp)
            For I = 1 To NComp
                With tbxCompVal1(I)
                    ' The file holds one value per line. CDbl followed by CStr normalises the
                    ' number's formatting, and a non-numeric line throws.
                    .Text = CStr(CDbl(SR.ReadLine()))
                    AddHandler .KeyPress, New KeyPressEventHandler(AddressOf TheHandler0)
                    AddHandler .Leave, New EventHandler(AddressOf TheHandler)
                End With
            Next
            SR.Close()
        End If

        ' Cancelling here leaves the parameter panel as it was.
        OpenFilDial("Parm*.prm|Parm*.prm|All Files|*.*", 0, CNCL) : If CNCL Then Exit Sub
        Me.Panel10_Parm.Controls.Clear()
        ReDim tbxParmArrNam1(NParm), tbxParmVal1(NParm), tbxParmSpcNam1(NParm)
        tbxCoPa("ArrNam", NParm, Me.tbxParmArrNam1, 0, 89, "  p(", Me.Panel10_Parm)
        tbxCoPa("Val", NParm, Me.tbxParmVal1, 88, 157, Str, Me.Panel10_Parm)
        tbxCoPa("SpcNam", NParm, Me.tbxParmSpcNam1, 244, 542, Str, Me.Panel10_Parm)
        For I = 1 To NParm
            ' Each parameter line is a value, an apostrophe, then a name. For example, "0.5 ' abc"
            ' gives the value 0.5 and the name "abc". A line without an apostrophe makes Words(1)
            ' fail.
            Words = Split(SR.ReadLine(), "'") : With tbxParmVal1(I)
                .Text = CStr(CDbl(Words(0)))
                AddHandler .KeyPress, New KeyPressEventHandler(AddressOf TheHandler0)
                AddHandler .Leave, New EventHandler(AddressOf TheHandler)
            End With
            tbxParmSpcNam1(I).Text = Trim(Words(1))
        Next
        SR.Close()
    End Sub

    ''' <summary>
    ''' Builds the component boxes without reading a file, filling every value with 1.000000E-008.
    ''' The parameter panel is left untouched.
    ''' </summary>
    Private Sub mi_NES_Temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mi_NES_Temp.Click
        ReDim tbxCompArrNam1(NComp), tbxCompVal1(NComp), tbxCompSpcNam1(NComp)
        Me.Panel9_Comp.Controls.Clear()
        tbxCoPa("ArrNam", NComp, Me.tbxCompArrNam1, 0, 89, "  x(", Me.Panel9_Comp)
        tbxCoPa("Val", NComp, Me.tbxCompVal1, 88, 157, Str, Me.Panel9_Comp)
        tbxCoPa("SpcNam", NComp, Me.tbxCompSpcNam1, 244, 542, Str, Me.Panel9_Comp)
        For I = 1 To NComp : tbxCompVal1(I).Text = "1.000000E-008" : Next
    End Sub

    Private Sub CompIA_Save()
        ' Both panels must already hold boxes, built either by CompIA_Read or by the menu item
        ' above, before anything is written.
        If Me.Panel9_Comp.Controls.Count = 0 Or Me.Panel10_Parm.Controls.Count = 0 Then
            MsgBox("Read a  'Components' and 'Parameters' and try again") : Exit Sub
        End If
        SaveFilDial("InAppN*.txt|InAppN*.txt|All Files|*.*", "InAppN", CNCL) : If CNCL Then Exit Sub
        ' The marker lines separate the component block from the parameter block, the same layout
        ' used by miUnrl_Save_Click.
        SW.WriteLine("1.111111E+111")
        For I = 1 To NComp
            SW.WriteLine(Trim(tbxCompVal1(I).Text))
            ' Each saved value box gets its background reset to WhiteSmoke.
            tbxCompVal1(I).BackColor = Color.WhiteSmoke
        Next
        SW.WriteLine("2.222222E+222")
        For I = 1 To NParm
            SW.WriteLine(Trim(tbxParmVal1(I).Text))
            tbxParmVal1(I).BackColor = Color.WhiteSmoke
        Next
        SW.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Draws the frame for values plotted against Qmod and sets Am, Bm, Cm(0) and Dm(0) for the
    ''' parameterless Draw_Stab. With "Stab" the bottom margin equals the top margin; otherwise it
    ''' is 24.
    ''' </summary>
    Private Sub Grid_SSS(ByVal PictureBox_SSS As PictureBox, ByRef objGraph_SSS As Graphics, _
                         ByVal Graf As String)
        '*************************************************************************
        Dim Зазор_Ниж As Integer
        If Graf = "Stab" Then Зазор_Ниж = Зазор_Вер Else Зазор_Ниж = 24
        Dim Ширина_Вся, Высота_Вся, Ширина_Рис, Высота_Рис, Край_Пра, Край_Ниж As Integer
        Dim R As Rectangle
        '*************************************************************************
        Lay_Out(PictureBox_SSS, Зазор_Ниж, Ширина_Вся, Ширина_Рис, Край_Пра, _
                Высота_Вся, Высота_Рис, Край_Ниж)
        Dim X2, Y2, XG, YG, TQ As Integer
        Dim DyQmax, DyQmin, DxTitle, DyMin As Integer
        Dim TitleS As String
        Dim Ptn, PtnQ As Pen
        '*************************************************************************

        R = New Rectangle(Зазор_Лев, Зазор_Вер, Ширина_Рис, Высота_Рис)

        ' When rbt_Temp_SS is checked, the previous Graphics is disposed and a new one is created
        ' directly on the control. Otherwise GetGraphicsObject supplies it.
        If rbt_Temp_SS.Checked Then
            If objGraph_SSS IsNot Nothing Then objGraph_SSS.Dispose()
            objGraph_SSS = PictureBox_SSS.CreateGraphics()
        Else
            GetGraphicsObject(PictureBox_SSS, objGraph_SSS)
        End If
        objGraph_SSS.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' For "SSol" the Graphics objects of the three other picture boxes are also disposed and
        ' recreated.
        If Graf = "SSol" Then
            If objGraph_IN IsNot Nothing Then objGraph_IN.Dispose()
            If objGraph_NS IsNot Nothing Then objGraph_NS.Dispose()
            If objGraph_QM IsNot Nothing Then objGraph_QM.Dispose()
            objGraph_IN = pcb_IN.CreateGraphics()
            objGraph_NS = pcb_NS.CreateGraphics()
            objGraph_QM = pcb_QM.CreateGraphics()
        End If

        ' Maps Q from QMIN..QMAX onto the frame width, so QMAX must differ from QMIN. For example,
        ' with a width of 400, QMIN = 0 and QMAX = 2, Am = 200 and Q = 1 lands at the frame
        ' centre.
        Am = Ширина_Рис / (QMAX - QMIN) : Bm = Зазор_Лев
        Cm(0) = -Высота_Рис / (Xmax(0) - Xmin(0)) : Dm(0) = Зазор_Вер + Высота_Рис ' Преобразование
        With objGraph_SSS
            .Clear(PictureBox_SSS.BackColor)
            .DrawRectangle(Pns(0), R)
            '*************************************************************************
            X2 = CInt(Ширина_Рис / 2) : Y2 = CInt(Высота_Рис / 2)
            XG = Зазор_Лев + X2 : YG = Зазор_Вер + Y2
            Ptn = New Pen(Clr(13), 2) : Ptn.DashStyle = Drawing2D.DashStyle.Dot
            .DrawLine(Ptn, XG, Зазор_Вер + 1, XG, Зазор_Вер + Высота_Рис - 1)
            .DrawLine(Ptn, Зазор_Лев + 1, YG, Край_Пра - 1, YG)

            '*************************************************************************
            DyMin = 8 : DxTitle = 88 : DyQmin = 2 : DyQmax = 2
            TitleS = "Plot of a function Xi(Qmod), i = IComp"
            If Graf = "SSol" Then
                PtnQ = New Pen(Color.Brown, 2) : PtnQ.DashStyle = Drawing2D.DashStyle.Dot
                TQ = CInt(Am * (QSOLV - QMIN) + Bm)
                .DrawLine(PtnQ, TQ, Зазор_Вер + 1, TQ, Край_Ниж - 1)
                .DrawString("Qsolv", txtFont1, Brushes.Black, TQ - 18, Край_Ниж + 7)
                DyMin = 14 : DxTitle = 74 : DyQmin = -2 : DyQmax = -2
                TitleS = "Plot of a function Xi(Qmod)"
            End If

            .DrawString(XminS(0), txtFont1, Brushes.Black, 0, Край_Ниж - DyMin)
            .DrawString(XmaxS(0), txtFont1, Brushes.Black, 0, Зазор_Вер - 8)
            .DrawString("Xi", txtFont1, Brushes.Black, Зазор_Лев, 2)
            .DrawString(TitleS, txtFont1, New SolidBrush(Clr(0)), Зазор_Лев + Ширина_Рис / 2 - DxTitle, 2)
            .DrawString(QminS, txtFont1, Brushes.Black, Зазор_Лев - 21, Край_Ниж + DyQmin)
            .DrawString(QmaxS, txtFont1, Brushes.Black, Край_Пра - 21, Край_Ниж + DyQmax)
            .DrawString("Qmod", txtFont1, Brushes.Black, Край_Пра, Край_Ниж - 14)
            '*************************************************************************
        End With

        ' Later curves drawn on this Graphics are clipped to the frame.
        objGraph_SSS.SetClip(R)

    End Sub

    ''' <summary>
    ''' Derives the plot frame from the picture box size and the four margins. For example, with a
    ''' width of 500, Зазор_Лев = 50 and Зазор_Пра = 30, the frame is 420 wide and its right edge is
    ''' at 470.
    ''' </summary>
    Private Sub Lay_Out(ByVal PicBox As PictureBox, ByVal Зазор_Ниж As Integer, _
                        ByRef Ширина_Вся As Integer, ByRef Ширина_Рис As Integer, ByRef Край_Пра As Integer, _
                        ByRef Высота_Вся As Integer, ByRef Высота_Рис As Integer, ByRef Край_Ниж As Integer)
        Ширина_Вся = PicBox.Width
        Ширина_Рис = Ширина_Вся - (Зазор_Лев + Зазор_Пра)
        Край_Пра = Зазор_Лев + Ширина_Рис
        Высота_Вся = PicBox.Height
        Высота_Рис = Высота_Вся - (Зазор_Вер + Зазор_Ниж)
        Край_Ниж = Зазор_Вер + Высота_Рис
    End Sub

    ''' <summary>
    ''' Plots CompS against AlphS for points 1 to NStat using the scale set by Grid_SSS. Each
    ''' segment takes its colour from the status of its end point: "STABLE" gives Pns1(9), anything
    ''' else gives Pns1(4). With NStat below 2, nothing is drawn.
    ''' </summary>
    Private Sub Draw_Stab()
        Dim PenStab As Pen
        T1G = CInt(Am * (AlphS(1) - QMIN) + Bm)
        Y1G(1) = CInt(Cm(0) * (CompS(1) - Xmin(0)) + Dm(0))
        For I = 2 To NStat
            T2G = CInt(Am * (AlphS(I) - QMIN) + Bm)
            Y2G(1) = CInt(Cm(0) * (CompS(I) - Xmin(0)) + Dm(0))
            If StatS(I) = "STABLE" Then PenStab = Pns1(9) Else PenStab = Pns1(4)
            objGraph_Stab.DrawLine(PenStab, T1G, Y1G(1), T2G, Y2G(1))
            ' And binds tighter than Or, so this is true on a change in either direction. For
            ' example, StatS(3) = "STABLE" and StatS(4) = "UNSTABLE" puts a blue dot on point 3.
            If StatS(I - 1) = "STABLE" And StatS(I) = "UNSTABLE" Or _
               StatS(I - 1) = "UNSTABLE" And StatS(I) = "STABLE" Then
                objGraph_Stab.FillEllipse(Brushes.Blue, T1G - 4, Y1G(1) - 4, 8, 8)
            End If
            T1G = T2G : Y1G(1) = Y2G(1)
        Next
    End Sub

    Private Sub mi_Stab_Clear_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mi_Stab_Clear.Click
        PictureBox_Stab.Image = Nothing
    End Sub

#Region " SUBs "

    ''' <summary>
    ''' On OK, leaves SR open on the chosen file for the caller to read and close. On cancel, CNCLS
    ''' is True and SR is not touched.
    ''' </summary>
    Private Sub OpenFilDial(ByVal FilterS As String, ByVal Num As Integer, _
                            ByRef CNCLS As Boolean)
        '*************************************************************************
        Dim OpenFileDialog1 As New OpenFileDialog()
        '*************************************************************************

        With OpenFileDialog1
            .InitialDirectory = WorkDirRe
            .Filter = FilterS
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            CNCLS = True : Exit Sub : Else : CNCLS = False
        End If
        SR = New StreamReader(OpenFileDialog1.FileName)

        If Num = 0 Then Exit Sub
        ' A non-zero Num shows the file name in that status-bar panel, with the work-directory
        ' prefix replaced by a space. For example, "<WorkDirRe>\a.dat" becomes " a.dat", and files
        ' elsewhere keep their full path.
        Dim FileName As String = OpenFileDialog1.FileName.Replace(WorkDirRe & "\", " ")

        StatusBar1.Panels(Num).Text = FileName

    End Sub


    ''' <summary>
    ''' Behaves like OpenFilDial with Num = 0, leaving SR open on the chosen file.
    ''' </summary>
    Private Sub OpenFilDial1(ByVal FilterS As String, ByRef CNCLS As Boolean)
        '*************************************************************************
        Dim OpenFileDialog1 As New OpenFileDialog()
        '*************************************************************************

        With OpenFileDialog1
            .InitialDirectory = WorkDirRe
            .Filter = FilterS
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            CNCLS = True : Exit Sub : Else : CNCLS = False
        End If
        SR = New StreamReader(OpenFileDialog1.FileName)

    End Sub


    ''' <summary>
    ''' Suggests FileNameS as the file name. On OK, SW is opened on the chosen file and replaces any
    ''' existing content; the caller writes and closes it.
    ''' </summary>
    Private Sub SaveFilDial(ByVal FilterS As String, ByVal FileNameS As String, _
                            ByRef CNCLS As Boolean)
        Dim SaveFileDialog1 As New SaveFileDialog()
        With SaveFileDialog1
            .InitialDirectory = WorkDirRe
            .Filter = FilterS : .FileName = FileNameS
        End With

        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then
            CNCLS = True : Exit Sub : Else : CNCLS = False
        End If
        SW = New StreamWriter(SaveFileDialog1.FileName)

    End Sub

#End Region

End Class
End Namespace
