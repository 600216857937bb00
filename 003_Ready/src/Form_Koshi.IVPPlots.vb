' Draws and loads the views of an initial-value-problem run on one form. ORV gets one solution
' step per call, writes it as a text line and tracks each component's extremes. For the 2D
' diagrams it also extends a time plot or phase curve from the previous step, which it keeps in
' shared fields. For the 3D diagrams, RunGen maps the stored trajectory into a unit cube, caches
' the view-angle sines and cosines and draws the cube. It then draws the phase curve, the
' crossings with a user-given hyperplane and the plane's outline on the cube faces, all through
' newx/newy and the mapping MeshMaskG3 sets on resize. Toolbar handlers load min/max,
' stationary-solution and result files into separate views.
Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call with ls = 0 first and then with rising ls. Each call draws from the point the previous
    ''' call left in T1G/Y1G and stores its own point there at the end. X1s(0) feeds the horizontal
    ''' axis of the Phys plot; X1s(1..Ncomp) are the components.
    ''' </summary>
    Private Sub ORV(ByVal ls As Integer, ByVal X1s() As Double)
        Dim S As String, Q As Integer

        ' Builds one space-separated line: X1s(0) first, then each component, with a trailing
        ' space. Negative components use the explicit pattern instead of the "E" format.
        S = Format(X1s(0), "E")
        For I = 1 To Ncomp
            Dim Quoc As String
            Quoc = Format(X1s(I), "E")
            If X1s(I) < 0# Then Quoc = Format(X1s(I), "0.00000E+000")
            S = S & " " & Quoc

            ' XUmin/XUmax keep running extremes per component across every call, including calls
            ' for the 3D diagrams, which leave before any drawing.
            If XUmin(I) > X1s(I) Then XUmin(I) = X1s(I)
            If XUmax(I) < X1s(I) Then XUmax(I) = X1s(I)
        Next I
        SW.WriteLine(S & " ")


        'Ветка
        If DiagName = "3d_Phas" Or DiagName = "3d_Poin" Or DiagName = "PhasPoin" Then Exit Sub

        ' Only the 2D diagrams reach this point. Thin selects a pen width of 1, otherwise 2.
        If RadioButton_Thin.Checked = True Then W_pen_ll = 1 Else W_pen_ll = 2
        ' The previous step's pen is released before a new one replaces it, so pen_ll holds one
        ' live pen at a time.
        If pen_ll IsNot Nothing Then pen_ll.Dispose()

        ' Two-colour mode fades along the run with LL = ls/LTmax: ls = 0 gives RGB (255, 0, 255),
        ' ls = LTmax gives (0, 255, 255), and ls = LTmax/2 gives about (128, 128, 255). LTmax must
        ' be non-zero here.
        If RadioButton_Two.Checked = True Then
            LL = ls / LTmax
            MM = 1.0# - LL
            pen_ll = New Pen(Color.FromArgb(255 * MM, 255 * LL, &HFF), W_pen_ll)
        Else
            pen_ll = New Pen(Color.FromArgb(255, 0, 255), W_pen_ll)
        End If

        ' The first step seeds the previous-point fields. Phys starts the horizontal axis at Bm
        ' and takes each listed component's start from Xo. Phas marks the start taken from Xo with
        ' a 4-pixel circle.
        If ls = 0 Then
            If DiagName = "Phys" Then
                'X1(0)
                T1G = Bm
                For I = 1 To Ncg
                    Q = Icg_IVP(I)
                    Y1G(Q) = Cm(0) * (Xo(Q) - Xmin(0)) + Dm(0)
                Next I
            ElseIf DiagName = "Phas" Then
                T1G = Cm(1) * (Xo(Ig) - Xmin(1)) + Dm(1)
                Y1G(Jg) = Cm(2) * (Xo(Jg) - Xmin(2)) + Dm(2)
                objGraph_I.DrawEllipse(pen_ll, CInt(T1G) - 2, CInt(Y1G(Jg)) - 2, 4, 4)
            End If
        End If

        ' Phys draws one segment per component listed in Icg_IVP, from the stored previous point
        ' to this step. The horizontal position is Am times the offset of X1s(0) from Xo(0), plus
        ' Bm. Pens are picked by list position I, not by component number Q.
        If DiagName = "Phys" Then
            'ls-е
            T2G = Am * (X1s(0) - Xo(0)) + Bm
            For I = 1 To Ncg
                Q = Icg_IVP(I)
                Y2G(Q) = Cm(0) * (X1s(Q) - Xmin(0)) + Dm(0)
                ' A listed component 0 still gets its Y2G value but no line.
                If Q = 0 Then Continue For

                If RadioButton_Thin.Checked = True Then
                    objGraph_I.DrawLine(Pns(I), T1G, Y1G(Q), T2G, Y2G(Q))
                Else
                    objGraph_I.DrawLine(Pns1(I), T1G, Y1G(Q), T2G, Y2G(Q))
                End If
            Next I
        ElseIf DiagName = "Phas" Then
            ' Phas plots component Ig against Jg, scaled with Cm(1)/Dm(1) and Cm(2)/Dm(2).
            T2G = Cm(1) * (X1s(Ig) - Xmin(1)) + Dm(1)
            Y2G(Jg) = Cm(2) * (X1s(Jg) - Xmin(2)) + Dm(2)
            objGraph_I.DrawLine(pen_ll, CInt(T1G), CInt(Y1G(Jg)), CInt(T2G), CInt(Y2G(Jg)))
        End If

        ' The current point becomes the previous one for the next call. Only the entries the
        ' active diagram uses are copied.
        T1G = T2G
        If DiagName = "Phys" Then
            For I = 1 To Ncg
                Q = Icg_IVP(I)
                Y1G(Q) = Y2G(Q)
            Next I
        ElseIf DiagName = "Phas" Then
            Y1G(Jg) = Y2G(Jg)
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar button is compared by reference, so only the action of the clicked button runs.
    ''' </summary>
    Private Sub tbUnroll_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbUnroll.ButtonClick
        If e.Button Is tbbMiMa_Unrl Then
            MiMa_Unrl()
        End If

        If e.Button Is tbbStat_Unrl Then
            Stat_Unrl()
        End If

        If e.Button Is tbbHelp_Unrl Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "UnrollingIVP.html")
        End If

        If e.Button Is tbbExit_Unrl Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Reads a min/max file that the dialog leaves open in SR. The first line is skipped; the next
    ''' two lines give the two ends of each component's bar. Fields are split on single spaces, so
    ''' token 0 is the leading value and tokens 1..Ncomp are the components, matching the layout of
    ''' the lines ORV writes. String tokens become numbers through the arithmetic.
    ''' </summary>
    Private Sub MiMa_Unrl()
        OpenFilDial("MinMax*.rsl)|MinMax*.rsl|All Files|*.*", 0, CNCL)
        ' A cancelled dialog returns before any read.
        If CNCL = True Then Exit Sub

        SR.ReadLine()
        Dim mas0() As String = SR.ReadLine.Split(New Char() {" "c})
        Dim mas1() As String = SR.ReadLine.Split(New Char() {" "c})
        SR.Close()

        ' Grid_Unrl is called before anything is drawn, so the bars go on top of it.
        Grid_Unrl(PictureBox_Unroll, objGraph_U, "MiMa")

        Dim PN_G As New Pen(Clr(12), 1)
        PN_G.DashStyle = Drawing2D.DashStyle.Solid
        Dim P_XU As New Pen(Clr(12), 3)
        P_XU.DashStyle = Drawing2D.DashStyle.Solid

        Dim Временная, Px, Py As Integer
        Dim Px_Last, Py_Last As Integer

        Временная = AmR * 1 + BmR
        Px_Last = CmR * (mas0(1) - Xmin(0)) + DmR
        Py_Last = CmR * (mas1(1) - Xmin(0)) + DmR

        For I = 1 To Ncomp
            Px = AmR * (I - 0) + BmR
            Py = CmR * (mas0(I) - Xmin(0)) + DmR
            Dim Py1 As Integer
            Py1 = CmR * (mas1(I) - Xmin(0)) + DmR
            With objGraph_U
                .DrawEllipse(P_XU, Px - 2, Py - 2, 4, 4)
                .DrawEllipse(P_XU, Px - 2, Py1 - 2, 4, 4)
                .DrawLine(P_XU, Px, Py, Px, Py1)
            End With

            Временная = Px
            Px_Last = Py
            Py_Last = Py1
        Next I
    End Sub

    Private Sub miClear_MinMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClear_MinMax.Click
        PictureBox_Unroll.Image = Nothing
    End Sub

    ''' <summary>
    ''' Expects one number per line, one for each component in order. The Finally closes SR even
    ''' when a line cannot be converted and the conversion throws. With no Catch, that exception
    ''' still propagates and nothing is drawn.
    ''' </summary>
    Private Sub Stat_Unrl()
        OpenFilDial("StaSol*.txt)|StaSol*.txt|All Files|*.*", 0, CNCL)
        If CNCL = True Then Exit Sub
        Dim X1(NComp) As Double


        Try
            For I = 1 To Ncomp
                X1(I) = SR.ReadLine
            Next I
        Finally
            SR.Close()
        End Try

        Grid_Unrl(PictureBox_Unroll, objGraph_U, "Stat")

        Dim PN_G As New Pen(Clr(8), 1)
        PN_G.DashStyle = Drawing2D.DashStyle.Solid
        Dim P_XU As New Pen(Clr(8), 3)
        P_XU.DashStyle = Drawing2D.DashStyle.Solid

        Dim Временная, Px, Py As Integer
        Dim Px_Last, Py_Last As Integer

        Временная = AmR * 1 + BmR
        ' Component 1 is drawn before the loop, which starts at 2, so every component from 1 to
        ' Ncomp gets one dot at x = AmR*I + BmR.
        Px_Last = CmR * (X1(1) - Xmin(0)) + DmR
        objGraph_U.DrawEllipse(P_XU, Временная - 2, Px_Last - 2, 4, 4)


        For I = 2 To Ncomp
            Px = AmR * (I - 0) + BmR
            Py = CmR * (X1(I) - Xmin(0)) + DmR
            objGraph_U.DrawEllipse(P_XU, Px - 2, Py - 2, 4, 4)
            Временная = Px
            Px_Last = Py
        Next I
    End Sub

    ''' <summary>
    ''' Same dispatch pattern as tbUnroll_ButtonClick, here for the results-table toolbar.
    ''' </summary>
    Private Sub tlb_ZK_Tabl_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_IVP_Tabl.ButtonClick
        If e.Button Is tbb_IVP_Tab_Tabl Then
            Tables_IVP()
        End If

        If e.Button Is tbb_IVP_Tab_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Tables_IVP.html")
        End If

        If e.Button Is tbb_IVP_Tab_Exit Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the chosen results file as plain text in txtFont_CN. SR is read to its end and then
    ''' closed.
    ''' </summary>
    Private Sub Tables_IVP()
        OpenFilDial("Results files (*.rsl)|*.rsl|All Files|*.*", 0, CNCL)
        If CNCL = True Then Exit Sub

        RichTextBox_ZK_Results.Text = ""
        RichTextBox_ZK_Results.Text = SR.ReadToEnd
        RichTextBox_ZK_Results.Font = txtFont_CN
        SR.Close()

    End Sub

    Private Sub mi_IVP_Tab_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_IVP_Tab_Clear.Click
        RichTextBox_ZK_Results.Text = Nothing
    End Sub

    ''' <summary>
    ''' Fits the unit cube into the picture: its side is 70 % of the smaller dimension, centred,
    ''' with y flipped. Example: 400x300 gives Sc = 210, SdvigX = 95, SdvigY = 255, Bx = 200, Dy =
    ''' 150. So x = -0.5 maps to 95, x = 0.5 to 305, and y = 0 to row 150, the middle.
    ''' </summary>
    Private Sub MeshMaskG3()
        Dim XL As Integer = PictureBox_Graph.Width
        Dim YH As Integer = PictureBox_Graph.Height
        Sc = CInt(System.Math.Min(XL, YH) * 0.7)

        Dim SdvigX, SdvigY As Integer
        SdvigX = CInt((XL - Sc) / 2)
        SdvigY = CInt((YH + Sc) / 2)

        Ax = CInt(Sc)
        Cy = -Sc
        Bx = SdvigX - Ax * (-0.5)
        Dy = SdvigY - Cy * (-0.5)
    End Sub

    ''' <summary>
    ''' Vertex 7 (-0.5, -0.5, -0.5) is the corner shared by the three axis edges drawn in DrawKub.
    ''' Vertices 6, 3 and 8 differ from it only in the first, second and third coordinate.
    ''' </summary>
    Private Sub Input2_k()
        'План - 3d-куб (вколоченный (*почти*)).
        'Точки куба [в пространстве мировых координат]
        Xk(1) = 0.5 : Yk(1) = 0.5 : Zk(1) = 0.5
        Xk(2) = 0.5 : Yk(2) = 0.5 : Zk(2) = -0.5
        Xk(3) = -0.5 : Yk(3) = 0.5 : Zk(3) = -0.5
        Xk(4) = -0.5 : Yk(4) = 0.5 : Zk(4) = 0.5
        Xk(5) = 0.5 : Yk(5) = -0.5 : Zk(5) = 0.5
        Xk(6) = 0.5 : Yk(6) = -0.5 : Zk(6) = -0.5
        Xk(7) = -0.5 : Yk(7) = -0.5 : Zk(7) = -0.5
        Xk(8) = -0.5 : Yk(8) = -0.5 : Zk(8) = 0.5
    End Sub

    ''' <summary>
    ''' Order matters. The plane point is normalized by Point_HP and the trajectory by the loop, and
    ''' the sines and cosines are set, before DrawKub clears the picture and anything is projected.
    ''' </summary>
    Private Sub RunGen()
        For I = 1 To Ncomp
            ' CDbl throws on empty or non-numeric text, which stops the whole redraw.
            NrmP(I) = CDbl(tbxPuan_N(I).Text)
            PntP(I) = CDbl(tbxPuan_Xo(I).Text)
        Next I

        Point_HP()

        ' Each selected component is mapped into the cube: value minus its minimum, divided by the
        ' range XmaXmi, minus 0.5. Example: Xmin(1) = 2, XmaXmi(1) = 4 and value 5 give 0.75 - 0.5
        ' = 0.25.
        For I = 0 To LTmax
            Xfn(I) = (XYZ_I(I, Ig) - Xmin(1)) / XmaXmi(1) - 0.5
            Yfn(I) = (XYZ_I(I, Jg) - Xmin(2)) / XmaXmi(2) - 0.5
            Zfn(I) = (XYZ_I(I, Kg) - Xmin(3)) / XmaXmi(3) - 0.5
        Next I

        ' Every projection uses rotation Fi and tilt Te: R = x cos Fi - z sin Fi, and S = -x sin
        ' Fi sin Te + y cos Te - z cos Fi sin Te. ss and cs hold the two products.
        sf = Math.Sin(Fi)
        cf = Math.Cos(Fi)
        st = Math.Sin(Te)
        ct = Math.Cos(Te)

        ss = sf * st
        cs = cf * st

        DrawKub()


        ' DrawKub has already cleared the picture, so each case overlays the curve, the crossing
        ' dots and the plane outline. The outline is drawn only when RadioButton_PHPY is checked.
        Select Case DiagName
            Case "3d_Phas"
                DrawPhase()
            Case "3d_Poin"
                DrawPoin()
                If RadioButton_PHPY.Checked = True Then Poinc_Draw()
            Case "PhasPoin"
                DrawPhase()
                DrawPoin()
                If RadioButton_PHPY.Checked = True Then Poinc_Draw()
        End Select
    End Sub

    Private Sub DrawKub()

        For I = 1 To 8
            Rk(I) = Xk(I) * cf - Zk(I) * sf
            Sk(I) = -Xk(I) * ss + Yk(I) * ct - Zk(I) * cs
        Next I

        ' Temp mode draws straight onto the control's surface and first releases the previous
        ' Graphics; otherwise GetGraphicsObject supplies objGraph_I.
        If rbt_Temp_IVP.Checked = True Then
            If objGraph_I IsNot Nothing Then objGraph_I.Dispose()
            objGraph_I = PictureBox_Graph.CreateGraphics
        Else
            GetGraphicsObject(PictureBox_Graph, objGraph_I)
        End If

        objGraph_I.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        objGraph_I.Clear(PictureBox_Graph.BackColor)

        Dim Pen_I As New Pen(Color.Red, 2)
        Pen_I.DashStyle = Drawing2D.DashStyle.Dash
        Dim Pen_J As New Pen(Color.Lime, 2)
        Pen_J.DashStyle = Drawing2D.DashStyle.Dash

        Dim Pen_K As New Pen(Color.Blue, 2)
        Pen_K.DashStyle = Drawing2D.DashStyle.Dash
        Dim Pen_Go As New Pen(Color.DarkGray, 1)

        ' Screen points of the eight vertices, each projected to R/S and mapped through newx/newy.
        Dim XiR As New Point(newx(Rk(1)), newy(Sk(1)))
        Dim XiJ As New Point(newx(Rk(2)), newy(Sk(2)))
        Dim XiK As New Point(newx(Rk(3)), newy(Sk(3)))
        Dim XiM As New Point(newx(Rk(4)), newy(Sk(4)))
        Dim XiMK As New Point(newx(Rk(5)), newy(Sk(5)))
        Dim XiMJ As New Point(newx(Rk(6)), newy(Sk(6)))
        Dim XiMM As New Point(newx(Rk(7)), newy(Sk(7)))
        Dim XiRKr As New Point(newx(Rk(8)), newy(Sk(8)))

        ' VB And binds tighter than Or. The cube is drawn when sin Fi, cos Fi, sin Te and cos Te
        ' are all non-negative, or when sin Fi and cos Fi are non-positive, sin Te is non-negative
        ' and cos Te is non-positive. For other angles the picture stays cleared. The three dashed
        ' edges from vertex 7 are the I (red), J (lime) and K (blue) axes; the nine grey lines
        ' complete the twelve edges.
        If sf >= 0 And cf >= 0 And (st >= 0 And ct >= 0) _
            Or sf <= 0 And cf <= 0 And (st >= 0 And ct <= 0) Then
            With objGraph_I
                .DrawLine(Pen_I, XiMM, XiMJ)
                .DrawLine(Pen_J, XiMM, XiK)
                .DrawLine(Pen_K, XiMM, XiRKr)

                .DrawLine(Pen_Go, XiMJ, XiJ)
                .DrawLine(Pen_Go, XiK, XiJ)

                .DrawLine(Pen_Go, XiK, XiM)
                .DrawLine(Pen_Go, XiM, XiRKr)
                .DrawLine(Pen_Go, XiRKr, XiMK)
                .DrawLine(Pen_Go, XiMK, XiMJ)

                .DrawLine(Pen_Go, XiR, XiM)
                .DrawLine(Pen_Go, XiR, XiMK)
                .DrawLine(Pen_Go, XiR, XiJ)
                .DrawString("I", txtFont3, Brushes.Red, CSng(newx(Rk(6)) + 3), CSng(newy(Sk(6)) - 8))
                .DrawString("J", txtFont3, Brushes.MediumSeaGreen, CSng(newx(Rk(3)) - 6), CSng(newy(Sk(3)) - 17))
                .DrawString("K", txtFont3, Brushes.Blue, CSng(newx(Rk(8)) - 14), CSng(newy(Sk(8)) + 2))
            End With
        End If
    End Sub

    ''' <summary>
    ''' newx and newy depend on Ax, Bx, Cy and Dy from MeshMaskG3. A cube coordinate of 0 maps to
    ''' the picture centre.
    ''' </summary>
    Private Function newx(ByVal xcoord As Double) As Integer
        Dim x As Integer
        x = CInt(Ax * xcoord + Bx)
        Return x
    End Function

    ''' <summary>
    ''' Cy is negative, so larger values go up the screen.
    ''' </summary>
    Private Function newy(ByVal ycoord As Double) As Integer
        Dim y As Integer
        y = CInt(Cy * ycoord + Dy)
        Return y
    End Function

    ''' <summary>
    ''' Recomputes the mapping on each resize so later redraws fit the new size. The picture itself
    ''' is not redrawn here.
    ''' </summary>
    Private Sub PictureBox_Graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_Graph.Resize
        WidthLeft = PictureBox_Graph.Width
        HeightGen = PictureBox_Graph.Height
        MeshMaskG3()
    End Sub

    Private Sub DrawPhase()

        For I = 0 To LTmax
            If RadioButton_Thin.Checked = True Then
                W_pen_ll = 1
            Else
                W_pen_ll = 2
            End If

            If pen_ll IsNot Nothing Then pen_ll.Dispose()
            If RadioButton_Two.Checked = True Then
                LL = I / LTmax
                MM = 1.0# - LL
                pen_ll = New Pen(Color.FromArgb(255 * MM, 255 * LL, &HFF), W_pen_ll)
            Else
                pen_ll = New Pen(Color.FromArgb(255, 0, 255), W_pen_ll)
            End If

            Rfn(I) = Xfn(I) * cf - Zfn(I) * sf
            Sfn(I) = -Xfn(I) * ss + Yfn(I) * ct - Zfn(I) * cs

            If I = 0 Then
                objGraph_I.DrawEllipse(pen_ll, newx(Rfn(I)) - 2, newy(Sfn(I)) - 2, 4, 4)
            Else
                objGraph_I.DrawLine(pen_ll, newx(Rfn(I - 1)), newy(Sfn(I - 1)), newx(Rfn(I)), newy(Sfn(I)))
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Maps the plane point into cube coordinates the same way as the trajectory. It then finds
    ''' where the plane N·(X - P) = 0 meets each of the three edges through corner (-0.5, -0.5,
    ''' -0.5). Setting the other two coordinates to -0.5 and solving gives P1 + (N2(P2 + 0.5) +
    ''' N3(P3 + 0.5))/N1.
    ''' </summary>
    Private Sub Point_HP()
        'Приведение уравнения гиперплоскости в мировых координатах
        '                   к 2-ум единичного куба
        If Ncomp = 2 Then
            ' With two components, the third axis gets point 0 and a tiny normal of 0.0001. The
            ' plane then stands almost parallel to that axis, and divisions by NrmP(Kg) stay
            ' finite.
            PntP(Kg) = 0 : NrmP(Kg) = 0.0001
        End If
        PntPp(Ig) = (PntP(Ig) - Xmin(1)) / XmaXmi(1) - 0.5
        PntPp(Jg) = (PntP(Jg) - Xmin(2)) / XmaXmi(2) - 0.5
        PntPp(Kg) = (PntP(Kg) - Xmin(3)) / XmaXmi(3) - 0.5

        Xpoi(Ig) = PntPp(Ig) + (NrmP(Jg) * (PntPp(Jg) + 0.5) + NrmP(Kg) * (PntPp(Kg) + 0.5)) / NrmP(Ig)

        Xpoi(Jg) = PntPp(Jg) + (NrmP(Kg) * (PntPp(Kg) + 0.5) + NrmP(Ig) * (PntPp(Ig) + 0.5)) / NrmP(Jg)

        Xpoi(Kg) = PntPp(Kg) + (NrmP(Ig) * (PntPp(Ig) + 0.5) + NrmP(Jg) * (PntPp(Jg) + 0.5)) / NrmP(Kg)
    End Sub

    ''' <summary>
    ''' Outlines the plane on the cube. Each case fixes one coordinate to a face value and walks
    ''' that face's four edges. Per edge it fixes a second coordinate and solves for the third with
    ''' Xpoi1 (Ig), Xpoi2 (Jg) or Xpoi3 (Kg). Edge numbers 1 to 12 each occur in two faces.
    ''' </summary>
    Private Sub Poinc_Draw()
        For I As Integer = 1 To 6
            ' K counts the points collected on the current face, so it is reset before each face.
            K = 0
            Select Case I
                Case 1
                    Dim Mas1() As Integer = New Integer() {1, 2, 3, 4}
                    Xpoi(Kg) = -0.5
                    For Each J As Integer In Mas1
                        Select Case J
                            Case 1
                                Xpoi(Jg) = -0.5
                                Xpoi1(J)
                            Case 2
                                Xpoi(Ig) = 0.5
                                Xpoi2(J)
                            Case 3
                                Xpoi(Jg) = 0.5
                                Xpoi1(J)
                            Case 4
                                Xpoi(Ig) = -0.5
                                Xpoi2(J)

                        End Select
                    Next
                    k1DrawLine()
                Case 2
                    Dim Mas2() As Integer = New Integer() {4, 5, 6, 7}
                    Xpoi(Ig) = -0.5
                    For Each J As Integer In Mas2
                        Select Case J
                            Case 4
                                Xpoi(Kg) = -0.5
                                Xpoi2(J)
                            Case 5
                                Xpoi(Jg) = 0.5
                                Xpoi3(J)
                            Case 6
                                Xpoi(Kg) = 0.5
                                Xpoi2(J)
                            Case 7
                                Xpoi(Jg) = -0.5
                                Xpoi3(J)
                        End Select
                    Next
                    k1DrawLine()
                Case 3
                    Dim Mas3() As Integer = New Integer() {1, 7, 8, 9}
                    Xpoi(Jg) = -0.5
                    For Each J As Integer In Mas3
                        Select Case J
                            Case 1
                                Xpoi(Kg) = -0.5
                                Xpoi1(J)
                            Case 7
                                Xpoi(Ig) = -0.5
                                Xpoi3(J)
                            Case 8
                                Xpoi(Kg) = 0.5
                                Xpoi1(J)
                            Case 9
                                Xpoi(Ig) = 0.5
                                Xpoi3(J)
                        End Select
                    Next
                    k1DrawLine()
                Case 4
                    Dim Mas4() As Integer = New Integer() {6, 8, 10, 11}
                    Xpoi(Kg) = 0.5
                    For Each J As Integer In Mas4
                        Select Case J
                            Case 6
                                Xpoi(Ig) = -0.5
                                Xpoi2(J)
                            Case 8
                                Xpoi(Jg) = -0.5
                                Xpoi1(J)
                            Case 10
                                Xpoi(Ig) = 0.5
                                Xpoi2(J)
                            Case 11
                                Xpoi(Jg) = 0.5
                                Xpoi1(J)
                        End Select
                    Next
                    k1DrawLine()
                Case 5
                    Dim Mas5() As Integer = New Integer() {2, 9, 10, 12}
                    Xpoi(Ig) = 0.5
                    For Each J As Integer In Mas5
                        Select Case J
                            Case 2
                                Xpoi(Kg) = -0.5
                                Xpoi2(J)
                            Case 9
                                Xpoi(Jg) = -0.5
                                Xpoi3(J)
                            Case 10
                                Xpoi(Kg) = 0.5
                                Xpoi2(J)
                            Case 12
                                Xpoi(Jg) = 0.5
                                Xpoi3(J)
                        End Select
                    Next
                    k1DrawLine()
                Case 6
                    Dim Mas6() As Integer = New Integer() {3, 5, 11, 12}
                    Xpoi(Jg) = 0.5
                    For Each J As Integer In Mas6
                        Select Case J
                            Case 3
                                Xpoi(Kg) = -0.5
                                Xpoi1(J)
                            Case 5
                                Xpoi(Ig) = -0.5
                                Xpoi3(J)
                            Case 11
                                Xpoi(Kg) = 0.5
                                Xpoi1(J)
                            Case 12
                                Xpoi(Ig) = 0.5
                                Xpoi3(J)
                        End Select
                    Next
                    k1DrawLine()
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Joins the collected points in order as an open light-grey polyline of K - 1 segments. With
    ''' fewer than two points nothing is drawn; two points give one segment.
    ''' </summary>
    Private Sub k1DrawLine()
        For J As Integer = 1 To K
            If J > 1 Then
                objGraph_I.DrawLine(Pens.LightGray, newx(Rrp(J - 1)), newy(Srp(J - 1)), newx(Rrp(J)), newy(Srp(J)))

            End If
        Next
    End Sub

    ''' <summary>
    ''' Solves the plane equation for the Ig coordinate with Jg and Kg fixed. A zero NrmP(Ig) gives
    ''' an infinite or NaN result, which fails the range test, so no point is added.
    ''' </summary>
    Private Sub Xpoi1(ByVal Ребро As Integer)
        Xpoi(Ig) = PntPp(Ig) + (NrmP(Jg) * (PntPp(Jg) - Xpoi(Jg)) + NrmP(Kg) * (PntPp(Kg) - Xpoi(Kg))) / NrmP(Ig)
        If -0.5 <= Xpoi(Ig) And Xpoi(Ig) <= 0.5 Then Rebro(Ребро)
    End Sub

    Private Sub Xpoi2(ByVal Ребро As Integer)
        Xpoi(Jg) = PntPp(Jg) + (NrmP(Kg) * (PntPp(Kg) - Xpoi(Kg)) + NrmP(Ig) * (PntPp(Ig) - Xpoi(Ig))) / NrmP(Jg)
        If -0.5 <= Xpoi(Jg) And Xpoi(Jg) <= 0.5 Then Rebro(Ребро)
    End Sub

    Private Sub Xpoi3(ByVal Ребро As Integer)
        Xpoi(Kg) = PntPp(Kg) + (NrmP(Ig) * (PntPp(Ig) - Xpoi(Ig)) + NrmP(Jg) * (PntPp(Jg) - Xpoi(Jg))) / NrmP(Kg)
        If -0.5 <= Xpoi(Kg) And Xpoi(Kg) <= 0.5 Then Rebro(Ребро)
    End Sub

    ''' <summary>
    ''' Appends the current Xpoi point at index K + 1 in Rrp/Srp, projected with the cube's formula.
    ''' </summary>
    Private Sub Rebro(ByVal Ребро As Integer)
        K = K + 1
        Rrp(K) = Xpoi(Ig) * cf - Xpoi(Kg) * sf
        Srp(K) = -Xpoi(Ig) * ss + Xpoi(Jg) * ct - Xpoi(Kg) * cs
    End Sub

    ''' <summary>
    ''' For each step, S1 and S0 are the plane function N·(X - P) at the previous and the current
    ''' point. They are computed in the original, unnormalized coordinates over all Ncomp
    ''' components.
    ''' </summary>
    Private Sub DrawPoin()
        Dim F1, S1, S0, X1, Y1 As Double, S0p As String = "Назад"
        Dim PointColor As Color

        For I = 1 To LTmax
            'Значение параметрического выражения для t[i-1] и t[i]
            S1 = 0 : S0 = 0
            For J = 1 To Ncomp
                S1 = S1 + NrmP(J) * (XYZ_I(I - 1, J) - PntP(J))
                S0 = S0 + NrmP(J) * (XYZ_I(I, J) - PntP(J))
            Next J
            'Если произведение (1-ых) сомножителей меньше нуля, то
            '                    имеется пересечение c гиперплоскостью
            If Math.Sign(S1) + Math.Sign(S0) = 0 Then
                'Искомая точка пересечения [в пространстве I] 
                S0 = 0
                ' Reached when the signs of S1 and S0 sum to zero: opposite signs, or both zero.
                ' The sum built here equals S1 - S0, so F1 = S1/(S1 - S0) is the fraction of the
                ' step where the function reaches zero. Example: S1 = 2 and S0 = -1 give F1 = 2/3.
                For J = 1 To Ncomp
                    S0 = S0 + NrmP(J) * (XYZ_I(I - 1, J) - XYZ_I(I, J))
                Next J
                'Получаем искомые координаты пересечения в пространстве I
                F1 = S1 / S0
                For J = 1 To Ncomp
                    ' The crossing point is stored per step in XYZ_P, by linear interpolation
                    ' between the two states.
                    XYZ_P(I, J) = XYZ_I(I - 1, J) + F1 * (XYZ_I(I, J) - XYZ_I(I - 1, J))
                Next J

                'Построение точки пересечения
                'В плоскости параметров
                X1 = (XYZ_P(I, Ig) - Xmin(1)) / XmaXmi(1) - 0.5
                Y1 = (XYZ_P(I, Jg) - Xmin(2)) / XmaXmi(2) - 0.5
                ' Normalized like the trajectory. x0 and y0 repeat the R/S projection with the
                ' products written out.
                Dim Z1 As Double = (XYZ_P(I, Kg) - Xmin(3)) / XmaXmi(3) - 0.5

                Dim x0 As Double = X1 * cf - Z1 * sf
                Dim y0 As Double = -X1 * sf * st + Y1 * ct - Z1 * cf * st
                ' The colour alternates with each crossing found: the first gets Clr(7), the
                ' second Clr(9), and so on.
                If S0p = "Назад" Then
                    S0p = "Вперёд"
                    PointColor = Clr(7)
                ElseIf S0p = "Вперёд" Then
                    S0p = "Назад"
                    PointColor = Clr(9)
                End If

                ' Draws a 6-pixel circle centred on the crossing. Using releases each pen right
                ' after drawing.
                If RadioButton_Thin.Checked = True Then
                    Using pn As New Pen(PointColor, 1)
                        objGraph_I.DrawEllipse(pn, newx(x0) - 3, newy(y0) - 3, 6, 6)
                    End Using
                Else
                    Using pn As New Pen(PointColor, 2)
                        objGraph_I.DrawEllipse(pn, newx(x0) - 3, newy(y0) - 3, 6, 6)
                    End Using
                End If

            End If
        Next I
    End Sub

    ''' <summary>
    ''' Records the press position in Xprd/Yprd; nothing is drawn here.
    ''' </summary>
    Private Sub PictureBox_Graph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Graph.MouseDown
        Xprd = e.X
        Yprd = e.Y
    End Sub

End Class
End Namespace
