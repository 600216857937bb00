' Handles the steady-state tab of the form. Toolbar handlers load and save method settings,
' component lists and initial approximations through text files, and DataRInput with Spec_R turns
' the text boxes into numeric arrays. Run_RiSolve then calls RiSolve step by step, passing each
' status code to Diagnostics and each step to Draw_SR. The Run button only becomes usable after
' Read_Init_Appr succeeds, and Stab_Draw only after a run. Prepar reads results.dat and
' HTMLresults.dat from WorkDirRe to build the arrays behind the stability plot.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Environment

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region "  Secondary calculations "


    ''' <summary>
    ''' Rotates only while the left button is held over one of the three listed diagrams. Each angle
    ''' moves by the pixel offset from Xprd/Yprd times dFid or dTed; for example, with dFid = 0.01,
    ''' a pointer 20 px right of Xprd lowers Fi by 0.2.
    ''' </summary>
    Private Sub PictureBox_Graph_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Graph.MouseMove
        If (DiagName = "3d_Phas" Or DiagName = "3d_Poin" Or DiagName = "PhasPoin") And e.Button = System.Windows.Forms.MouseButtons.Left Then
            Fi = Fi - dFid * (e.X - Xprd)  ' rotation over Fi
            Te = Te + dTed * (e.Y - Yprd)  ' rotation over Teta
            ' Both angles are clamped to eps..Peps before RunGen redraws, so dragging past an edge
            ' leaves the angle at that limit.
            If Fi > Peps Then Fi = Peps
            If Fi < eps Then Fi = eps
            If Te < eps Then Te = eps
            If Te > Peps Then Te = Peps
            RunGen()  ' redraw
        End If
    End Sub

    Private Sub tb_SS_Main_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_SS_Main.ButtonClick
        If e.Button Is tbb_SS_Main_Help Then
            System.Windows.Forms.Help.ShowHelp(Me, CurDirRe_Create + "\STEP+_Help.chm", "Main_SS.html")
        End If
        If e.Button Is tbb_SS_Main_Exit Then Me.Close()
    End Sub

    Private Sub tb_SS_Met1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_SS_Met1.ButtonClick
        If e.Button Is tbb_SS_Meth1_Read Then Meth1_Read()
        If e.Button Is tbb_SS_Meth1_Save Then Meth1_Save()
        If e.Button Is tbb_SS_Meth1_Help Then
            System.Windows.Forms.Help.ShowHelp(Me, CurDirRe_Create + "\STEP+_Help.chm", "Method1.html")
        End If
        If e.Button Is tbb_SS_Meth1_Exit Then Me.Close()
    End Sub

    ''' <summary>
    ''' OpenFilDial sets CNCL and supplies SR. One line is read into each box in Nums1 order; once
    ''' the file runs out, ReadLine returns Nothing and the remaining boxes end up empty.
    ''' </summary>
    Private Sub Meth1_Read()
        OpenFilDial("Meth1*.mt1|Meth1*.mt1|All Files|*.*", 4, CNCL)
        If CNCL Then Return
        For Each I In Nums1
            tbxMeth1Val(I).Text = SR.ReadLine
        Next
        SR.Close()
    End Sub

    ''' <summary>
    ''' Writes the boxes in the same Nums1 order that Meth1_Read uses, so a saved file loads back
    ''' into the same boxes; values are trimmed first.
    ''' </summary>
    Private Sub Meth1_Save()
        SaveFilDial("Meth1*.mt1|Meth1*.mt1|All Files|*.*", "Meth1", CNCL)
        If CNCL Then Return
        For Each I In Nums1
            SW.WriteLine(Trim(tbxMeth1Val(I).Text))
        Next
        SW.Close()
    End Sub

    Private Sub tlb_SR_Meth2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_SS_Meth2.ButtonClick
        If e.Button Is tbb_SS_Meth2_Read Then Meth2_SS_Read()
        If e.Button Is tbb_SS_Meth2_Save Then Meth2_SS_Save()

        If e.Button Is tbb_SS_Meth2_Help Then
            System.Windows.Forms.Help.ShowHelp(Me, CurDirRe_Create + "\STEP+_Help.chm", "Method2.html")
        End If
        If e.Button Is tbb_SS_Meth2_Exit Then Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the fixed Meth2 values first, then rebuilds the four pairs of dynamic box columns (HH,
    ''' YY, U1, U2). Each old column is removed before its replacement is added, so no stale boxes
    ''' stay on the panel. SR is closed only after all four Meth2_Words calls.
    ''' </summary>
    Private Sub Meth2_SS_Read()
        OpenFilDial("Meth2*.mt2|Meth2*.mt2|All Files|*.*", 5, CNCL)
        If CNCL Then Return
        For Each I In Nums2
            tbxMeth2Val(I).Text = SR.ReadLine
        Next
        tbxMeth2_Del(1, tbxMeth2_HH_Num)
        tbxMeth2_Add(1, tbxMeth2_HH_Num, 0, 58)
        tbxMeth2_Del(2, tbxMeth2_HH_Val)
        tbxMeth2_Add(2, tbxMeth2_HH_Val, 59, 137)
        Meth2_Words(Num_HH, tbxMeth2_HH_Num, tbxMeth2_HH_Val)

        tbxMeth2_Del(1, tbxMeth2_YY_Num)
        tbxMeth2_Add(1, tbxMeth2_YY_Num, 208, 58)
        tbxMeth2_Del(2, tbxMeth2_YY_Val)
        tbxMeth2_Add(2, tbxMeth2_YY_Val, 267, 137)
        Meth2_Words(Num_YY, tbxMeth2_YY_Num, tbxMeth2_YY_Val)

        tbxMeth2_Del(1, tbxMeth2_U1_Num)
        tbxMeth2_Add(1, tbxMeth2_U1_Num, 416, 58)
        tbxMeth2_Del(2, tbxMeth2_U1_Val)
        tbxMeth2_Add(2, tbxMeth2_U1_Val, 475, 137)
        Meth2_Words(Num_U1, tbxMeth2_U1_Num, tbxMeth2_U1_Val)

        tbxMeth2_Del(1, tbxMeth2_U2_Num)
        tbxMeth2_Add(1, tbxMeth2_U2_Num, 624, 58)
        tbxMeth2_Del(2, tbxMeth2_U2_Val)
        tbxMeth2_Add(2, tbxMeth2_U2_Val, 683, 137)
        Meth2_Words(Num_U2, tbxMeth2_U2_Num, tbxMeth2_U2_Val)
        SR.Close()
    End Sub

    ''' <summary>
    ''' Removes boxes I1..Num_Add from Panel_Method21. Number columns are removed from index 1 and
    ''' value columns from index 2, matching Save_HYUU and Spec_R, which read the count from number
    ''' box 1 and never use value box 1.
    ''' </summary>
    Private Sub tbxMeth2_Del(ByVal I1 As Integer, ByVal tbxMethS() As System.Windows.Forms.TextBox)
        For I = I1 To Num_Add
            Panel_Method21.Controls.Remove(tbxMethS(I))
        Next
    End Sub

    ''' <summary>
    ''' Writes the file in this layout: the fixed values in Nums2 order, then a block for each of
    ''' HH, YY, U1 and U2, each block being a count line followed by that many "number ' value"
    ''' lines.
    ''' </summary>
    Private Sub Meth2_SS_Save()
        SaveFilDial("Meth2*.mt2|Meth2*.mt2|All Files|*.*", "Meth2", CNCL)
        If CNCL Then Return
        For Each I In Nums2
            SW.WriteLine(Trim(tbxMeth2Val(I).Text))
        Next
        Save_HYUU(tbxMeth2_HH_Num, tbxMeth2_HH_Val)
        Save_HYUU(tbxMeth2_YY_Num, tbxMeth2_YY_Val)
        Save_HYUU(tbxMeth2_U1_Num, tbxMeth2_U1_Val)
        Save_HYUU(tbxMeth2_U2_Num, tbxMeth2_U2_Val)
        SW.Close()
    End Sub

    ''' <summary>
    ''' Box 1 of the number column holds the row count and is written first; rows 2 to count+1
    ''' follow. For example, a count of 3 writes rows 2, 3 and 4. CInt throws if that box is not
    ''' numeric.
    ''' </summary>
    Private Sub Save_HYUU(ByVal tbxMeth2_sN() As System.Windows.Forms.TextBox, ByVal tbxMeth2_sV() As System.Windows.Forms.TextBox)
        Str = tbxMeth2_sN(1).Text
        SW.WriteLine(Str)
        For I = 2 To CInt(Str) + 1
            SW.WriteLine(tbxMeth2_sN(I).Text + " ' " + tbxMeth2_sV(I).Text)
        Next
    End Sub

    ''' <summary>
    ''' Order matters here: DataRInput must parse QMIN, QMAX, the Xmin/Xmax bounds and the
    ''' HH/YY/U1/U2 arrays before Run_RiSolve copies them. Grid_SSS prepares objGraph_S before any
    ''' step is drawn.
    ''' </summary>
    Private Sub tb_SS_Calc_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_SS_Calc.ButtonClick
        If e.Button Is tbb_SS_Calc_Read_N Then Read_Icg_SS()
        If e.Button Is tbb_SS_Calc_Read_I Then Read_Init_Appr()
        If e.Button Is tbb_SS_Calc_Run Then
            DataRInput()
            Grid_SSS(PictureBox_Graph_S, objGraph_S, "SSol")
            INQ_Delay = TrackBar1.Value()
            ' As for Schyot: RiSolve.DLL is looked up in the folder current at this call.
            Environment.CurrentDirectory = WorkDirRe
            Run_RiSolve()
            ' Reached once Run_RiSolve returns, whether the run finished or a diagnostic stopped
            ' it.
            tbb_SS_Stab_Draw.Enabled = True
        End If
        If e.Button Is tbb_SS_Calc_Help Then
            System.Windows.Forms.Help.ShowHelp(Me, CurDirRe_Create + "\STEP+_Help.chm", "Calc_Draw_SS.html")
        End If
        If e.Button Is tbb_SS_Calc_Exit Then Me.Close()
    End Sub

    Private Sub mi_SS_NC_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_SS_NC_Save.Click
        SaveFilDial("Icg_SS*.txt|Icg_SS*.txt|All Files|*.*", "Icg_SS", CNCL)
        If CNCL Then Return
        ' Writes exactly Ncg lines, one per component box.
        For I = 1 To Ncg : SW.WriteLine(Trim(tbxIcg_SS(I).Text)) : Next
        SW.Close()
    End Sub

    Private Sub Read_Icg_SS()
        OpenFilDial("Icg_SS*.txt)|Icg_SS*.txt|All Files|*.*", 0, CNCL)
        If CNCL Then Return
        ' Reads Ncg lines back into the boxes in the order mi_SS_NC_Save_Click writes them.
        For I = 1 To Ncg : tbxIcg_SS(I).Text = SR.ReadLine : Next
        SR.Close()
    End Sub

    ''' <summary>
    ''' The file must hold NC1+1 values for F_Y(0..NC1) followed by NParm values for p(1..NParm),
    ''' one per line. If CDbl throws, Finally still closes SR, but the exception skips the enabling
    ''' of Run.
    ''' </summary>
    Private Sub Read_Init_Appr()
        OpenFilDial("Init Appr files (InApp*.txt)|InApp*.txt|All Files|*.*", 6, CNCL)
        If CNCL Then Return
        Try
            For I = 0 To NC1 : F_Y(I) = CDbl(SR.ReadLine) : Next
            For I = 1 To NParm : p(I) = CDbl(SR.ReadLine) : Next
        Finally
            SR.Close()
        End Try
        tbb_SS_Calc_Run.Enabled = True
    End Sub

    Private Sub mi_Viewing_IA_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_Viewing_IA.Click
        OpenFilDial("Init Appr files (InApp*.txt)|InApp*.txt|All Files|*.*", 0, CNCL)
        If CNCL Then Return
        ' The whole file is shown in the modal viewer; SR is closed only after that dialog is
        ' dismissed.
        fView.RichTextBox1.Text = SR.ReadToEnd
        fView.ShowDialog()
        SR.Close()
    End Sub

    'Preparation of input data for subroutines RiSolve(x(0), y(0), t, h, 
    '                         y, w, L, u1, u2, NREG, LIST) and DIAGNOST2(SSS)
    Private Sub DataRInput()
        NALPHA = CInt(tbxMeth1Val(1).Text)
        QMIN = CDbl(tbxMeth1Val(2).Text)
        ' Non-negative bounds get a leading space so they line up with negative ones: 0.5 becomes
        ' " 5.00E-1" and -0.5 becomes "-5.00E-1".
        QminS = Format(QMIN, "0.00E+0") : If QMIN >= 0 Then QminS = " " + QminS
        QMAX = CDbl(tbxMeth1Val(3).Text)
        QmaxS = Format(QMAX, "0.00E+0") : If QMAX >= 0 Then QmaxS = " " + QmaxS
        Xmin(0) = CDbl(tbxMeth1Val(4).Text)
        XminS(0) = Format(Xmin(0), "0.00E+0") : If Xmin(0) >= 0 Then XminS(0) = " " + XminS(0)
        Xmax(0) = CDbl(tbxMeth1Val(5).Text)
        XmaxS(0) = Format(Xmax(0), "0.00E+0") : If Xmax(0) >= 0 Then XmaxS(0) = " " + XmaxS(0)
        QSOLV = CDbl(tbxMeth1Val(7).Text)
        ' Going through CDbl lets text such as "10.0" or "1E2" become an integer; CInt then
        ' rounds, with halves going to even (2.5 gives 2).
        NSOLV = CInt(CDbl(tbxMeth1Val(32).Text))

        ' Indices 1, 4, 7 and 10 of tbxMeth2Val hold the default value for each of the four
        ' arrays.
        Spec_R(HHN1, 1, tbxMeth2Val, tbxMeth2_HH_Num, tbxMeth2_HH_Val)
        Spec_R(YYN1, 4, tbxMeth2Val, tbxMeth2_YY_Num, tbxMeth2_YY_Val)
        Spec_R(U1N1, 7, tbxMeth2Val, tbxMeth2_U1_Num, tbxMeth2_U1_Val)
        Spec_R(U2N1, 10, tbxMeth2Val, tbxMeth2_U2_Num, tbxMeth2_U2_Val)
        For I = 1 To Ncg : Icg_SS(I) = CInt(tbxIcg_SS(I).Text) : Next
    End Sub

    ''' <summary>
    ''' Every W(1..NC1) gets the default, then the listed entries override single elements. For
    ''' example, with default 0, count 2 and rows (3, 1.5) and (7, 2.0), W(3) = 1.5 and W(7) = 2.0
    ''' while the others stay 0. Because an array passed ByVal still refers to the caller's array,
    ''' these writes change HHN1 and the other arrays directly.
    ''' </summary>
    Private Sub Spec_R(ByVal W() As Double, ByVal II As Integer, ByVal tbxMeth2s() As System.Windows.Forms.TextBox, _
         ByVal tbxMeth2n() As System.Windows.Forms.TextBox, ByVal tbxMeth2v() As System.Windows.Forms.TextBox)

        For I = 1 To NC1 : W(I) = CDbl(tbxMeth2s(II).Text) : Next

        For I = 2 To CInt(tbxMeth2n(1).Text) + 1
            W(CInt(tbxMeth2n(I).Text)) = CDbl(tbxMeth2v(I).Text)
        Next
    End Sub

    ''' <summary>
    ''' Copies the method parameters and the four NC1-element arrays into the *_Risolv arrays that
    ''' are passed to RiSolve. The scalars QMIN, QMAX and QSOLV come from the earlier DataRInput
    ''' call.
    ''' </summary>
    Private Sub Run_RiSolve()
        CurrentDirectory = WorkDirRe
        I_Risolv(1) = CInt(tbxMeth1Val(1).Text)
        F_Risolv(1) = QMIN
        F_Risolv(2) = QMAX
        F_Risolv(3) = CDbl(tbxMeth1Val(6).Text)
        F_Risolv(4) = QSOLV
        F_Risolv(5) = CDbl(tbxMeth1Val(8).Text)
        I_Risolv(2) = CInt(tbxMeth1Val(9).Text)
        I_Risolv(3) = CInt(tbxMeth1Val(13).Text)
        F_Risolv(11) = CDbl(tbxMeth1Val(14).Text)
        I_Risolv(4) = CInt(tbxMeth1Val(15).Text)
        I_Risolv(5) = CInt(tbxMeth1Val(16).Text)
        I_Risolv(6) = CInt(tbxMeth1Val(17).Text)
        F_Risolv(6) = CDbl(tbxMeth1Val(21).Text)
        F_Risolv(7) = CDbl(tbxMeth1Val(22).Text)
        I_Risolv(7) = CInt(tbxMeth1Val(23).Text)
        F_Risolv(8) = CDbl(tbxMeth1Val(24).Text)
        F_Risolv(9) = CDbl(tbxMeth1Val(25).Text)
        F_Risolv(10) = CDbl(tbxMeth1Val(26).Text)
        I_Risolv(11) = CInt(tbxMeth1Val(27).Text)
        I_Risolv(12) = CInt(tbxMeth1Val(28).Text)
        I_Risolv(13) = CInt(tbxMeth1Val(29).Text)
        I_Risolv(16) = CInt(tbxMeth1Val(30).Text)
        dNstep = CInt(tbxMeth1Val(31).Text)

        For I = 1 To NC1
            HH_Risolv(I) = HHN1(I)
            YY_Risolv(I) = YYN1(I)
        Next
        For I = 1 To NC1
            U1_Risolv(I) = U1N1(I)
            U2_Risolv(I) = U2N1(I)
        Next
        ' Starting at -1 makes the loop run at least once. After each call, a code from 1 to 14
        ' ends the run through Diagnostics. Any other nonzero code continues the loop, and 0 ends
        ' it.
        I_Risolv(20) = -1 'Inizializzazione I_Risolv(20)
        LIST = 0 : I_Risolv(17) = 0
        Dim KNStep As Integer = 0
        Do While I_Risolv(20) <> 0
            KNStep = KNStep + 1
            ' Every dNstep passes, fCont asks whether to finish. Choosing to finish sets
            ' I_Risolv(17) = 1 for the next call and leaves KNStep unreset, so the dialog appears
            ' again on each later pass. Otherwise the count restarts; with dNstep = 50, the dialog
            ' comes every 50 passes.
            If KNStep >= dNstep Then
                fCont.ShowDialog()
                If Finish_Resl Then I_Risolv(17) = 1 Else KNStep = 0
            End If
            ' Each array is passed by its first element, and LIST and YYstep receive the step's
            ' output for Draw_SR.
            RiSolve(F_Y(0), p(1), F_Risolv(0), I_Risolv(0), HH_Risolv(0), _
                      YY_Risolv(0), U1_Risolv(0), U2_Risolv(0), LIST, YYstep(0))
            NDEX = I_Risolv(7)
            Call Diagnostics(CNCL)
            If CNCL Then GoTo EndCalc
            Draw_SR()
        Loop
        ' Once a call leaves I_Risolv(20) at 0, one more RiSolve call runs with the same checks.
        ' The finish message appears only if that call raises no diagnostic.
        RiSolve(F_Y(0), p(1), F_Risolv(0), I_Risolv(0), HH_Risolv(0), _
                    YY_Risolv(0), U1_Risolv(0), U2_Risolv(0), LIST, YYstep(0))
        NDEX = I_Risolv(7)
        Call Diagnostics(CNCL)
        If Not CNCL Then
            Call Draw_SR()
            fMess.TextBox1.Text = "  Calculations are finished"
            fMess.ShowDialog()
        End If
' Reached on both normal completion and a diagnostic stop, so the unrolling read button is enabled
' either way.
EndCalc:
        tbb_SS_Unrol_Read_N.Enabled = True
    End Sub ' Run_RiSolve

    ''' <summary>
    ''' The If blocks test mutually exclusive values, so at most one message appears. Codes 1 to 14
    ''' set CNCLS; any other value leaves it False.
    ''' </summary>
    Private Sub Diagnostics(ByRef CNCLS As Boolean)
        CNCLS = False
        If I_Risolv(20) = 1 Then
            fMess.TextBox1.Text = "Jacoby matrix is degenerated at the start point!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 2 Then
            fMess.TextBox1.Text = "Number of iterations is larger than given LIMIT0!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 3 Then
            fMess.TextBox1.Text = "Start solution doesn't belong the domain of definition!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 4 Then
            fMess.TextBox1.Text = "Parameter value doesn't belong the interval of its variation at the start point!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 5 Then
            fMess.TextBox1.Text = "Number of steps is equal to given one!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 6 Then
            fMess.TextBox1.Text = "Jacoby matrix is degenerated at this point!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 7 Then
            fMess.TextBox1.Text = "Absol. value of step is smaller than admissible!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 8 Then
            fMess.TextBox1.Text = "The solution doesn't belong the domain of definition!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 9 Then
            fMess.TextBox1.Text = "Number of turning points is reached the given Nturn!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 10 Then
            fMess.TextBox1.Text = "The number of solutions larger the given Nsolv!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 11 Then
            fMess.TextBox1.Text = "User interruption of the program!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 12 Then
            fMess.TextBox1.Text = "The values of 'standard' steps must be positive!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 13 Then
            fMess.TextBox1.Text = "Number of bifurcations is reached the given Nbif*2!"
            fMess.ShowDialog() : CNCLS = True
        End If
        If I_Risolv(20) = 14 Then
            fMess.TextBox1.Text = "Start solution isn't appropriate !"
            fMess.ShowDialog() : CNCLS = True
        End If
    End Sub ' Diagnostics

    '                            Drawing the current solution
    Private Sub Draw_SR()
        ' Maps YYstep(0) to x as Am*(v-QMIN)+Bm and each selected component to y with Cm(0) and
        ' Dm(0). When LIST = 1, the start point is set from the current step, so the first segment
        ' has zero length.
        Dim j As Integer
        If LIST = 1 Then
            T1G = CInt(Am * (YYstep(0) - QMIN) + Bm)
            For I = 1 To Ncg
                j = Icg_SS(I) : Y1G(j) = CInt(Cm(0) * (YYstep(j) - Xmin(0)) + Dm(0))
            Next
        End If
        T2G = CInt(Am * (YYstep(0) - QMIN) + Bm)
        For I = 1 To Ncg
            j = Icg_SS(I) : Y2G(j) = CInt(Cm(0) * (YYstep(j) - Xmin(0)) + Dm(0))
            ' The radio button chooses between the Pns1 and Pns pen sets. A component whose Icg_SS
            ' entry is 0 still has its point computed but no line drawn.
            If RadioButton_Thick_SS.Checked Then
                If Icg_SS(I) <> 0 Then objGraph_S.DrawLine(Pns1(I), T1G, Y1G(j), T2G, Y2G(j))
            Else
                If Icg_SS(I) <> 0 Then objGraph_S.DrawLine(Pns(I), T1G, Y1G(j), T2G, Y2G(j))
            End If
        Next
        ' The new end point becomes the start of the next segment, so successive calls draw a
        ' continuous polyline.
        T1G = T2G : For I = 1 To Ncg : j = Icg_SS(I) : Y1G(j) = Y2G(j) : Next

        ' The counters are drawn, held for INQ_Delay empty iterations, and then covered with white
        ' before the next step writes over them. Once LIST reaches I_Risolv(13)-1 the method
        ' returns before covering them, so the last values stay visible.
        If rbt_On.Checked Then
            objGraph_IN.DrawString(Format(NDEX, "####"), txtFont1, Brushes.Black, 6, -2)
            objGraph_NS.DrawString(Format(LIST, "####"), txtFont1, Brushes.Black, 6, -2)
            objGraph_QM.DrawString(Format(YYstep(0), "0.00E0"), txtFont1, Brushes.Black, 2, -2)
            For I = 1 To INQ_Delay : Next
            If LIST >= I_Risolv(13) - 1 Then Return
            objGraph_IN.FillRectangle(Brushes.White, 0, 0, 80, 18)
            objGraph_NS.FillRectangle(Brushes.White, 0, 0, 80, 18)
            objGraph_QM.FillRectangle(Brushes.White, 0, 0, 80, 18)
        End If
    End Sub
#End Region

#Region " Secondary calculations "


    Private Sub mi_SS_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_SS_Clear.Click
        PictureBox_Graph_S.Image = Nothing
    End Sub

#End Region

#Region " Plot the stability region "

    Private Sub TabControl_StaResh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl_StaResh.SelectedIndexChanged
        ' Whenever the tab changes, drawing is disabled if F_Risolv(10), taken from
        ' tbxMeth1Val(26) during a run, is 0.
        If F_Risolv(10) = 0 Then tbb_SS_Stab_Draw.Enabled = False
    End Sub

    Private Sub tb_SS_Stab_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_SS_Stab.ButtonClick
        If e.Button Is tbb_SS_Stab_Draw Then
            ' IComp must be non-empty and within 1..NComp before Prepar uses it to pick a column;
            ' CInt throws on non-numeric text.
            If txb_IComp.Text = "" Then MsgBox("Set  'IComp'  and try again ") : Exit Sub
            IComp = CInt(txb_IComp.Text)
            ' Only values from 1 to NComp are accepted here.
            If IComp < 1 Or IComp > NComp Then
                MsgBox("Should be:" + vbCrLf + "1 <= IComp" + " <= " + CStr(NComp) + vbCrLf + "Try again")
                Exit Sub
            End If
            Call Prepar()
            Grid_SSS(PictureBox_Stab, objGraph_Stab, "Stab")
            Draw_Stab()
        End If
        If e.Button Is tbb_SS_Stab_Help Then
            System.Windows.Forms.Help.ShowHelp(Me, CurDirRe_Create + "\STEP+_Help.chm", "Stability.html")
        End If
        If e.Button Is tbb_SS_Stab_Exit Then Me.Close()
    End Sub

    ''' <summary>
    ''' The first pass skips the header and counts lines until ReadLine = Nothing. Because VB's =
    ''' treats Nothing as an empty string, counting also stops at the first empty line. The arrays
    ''' are sized 0..NStat, but only 1..NStat are filled.
    ''' </summary>
    Private Sub Prepar()
        SR = New System.IO.StreamReader(WorkDirRe + "\results.dat")
        SR.ReadLine() : NStat = 0
        Do Until SR.ReadLine = Nothing
            NStat = NStat + 1
        Loop
        SR.Close()
        ReDim AlphS(NStat), CompS(NStat), StatS(NStat)

        SR = New System.IO.StreamReader(WorkDirRe + "\results.dat")
        SR.ReadLine()
        Try
            For I = 1 To NStat
                ' Splitting on single spaces puts alpha in Words(1) and component IComp in
                ' Words(IComp+1). For example, " 0.5 1.2 3.4" with IComp = 2 gives Words(0) = "",
                ' alpha 0.5 and component 3.4.
                Str = SR.ReadLine : Words = Split(Str, " ")
                AlphS(I) = CDbl(Words(1)) : CompS(I) = CDbl(Words(IComp + 1))
            Next
        Finally
            SR.Close()
        End Try

        SR = New System.IO.StreamReader(WorkDirRe + "\HTMLresults.dat")
        ' The first 11 lines are skipped; the last space-separated word of each of the next NStat
        ' lines becomes that point's stability entry.
        For I = 1 To 11 : SR.ReadLine() : Next
        For I = 1 To NStat
            Str = SR.ReadLine() : Words = Split(Trim(Str), " ") : StatS(I) = Words(UBound(Words))
        Next
        SR.Close()
    End Sub

#End Region

End Class ' Form_Koshi
End Namespace
