' Drives the research part of the form: it reads start vectors and solver settings from text
' boxes, packs them into the F_Risolv and I_Risolv arrays for RiSolve, and plots the rows of
' stability.dat as curves of chosen components against the parameter column. DataRInput must run
' before Run_RiSolve, and InitGrid_R, Massiv_R and ViewComp_R must all run before Draw_R, because
' Draw_R uses their scale factors, graphics object, XIJ rows and legend boxes. A separate 3D phase
' view projects a unit cube and a trajectory through two angles, Fi and Te. These angles are
' loaded by InputPar, changed by the toolbar or a mouse drag, and redrawn through RunGen using the
' scale that MeshMaskG3 sets.
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the legend panel with one row per curve, 20 px apart from y=40, and pre-fills each
    ''' row's box with its curve number. For I=3 the box sits at y=80 and its 3 px colour strip
    ''' Clr(3) at y=89, centred in the row. Draw_R later reads these boxes to decide which component
    ''' each curve shows.
    ''' </summary>
    Private Sub ViewComp_R()
        Dim I As Integer
        Dim txtR As TextBox
        Dim lblR As Label
        Dim lblE As Label
        With Panel_Compon.Controls
            .Clear()
            .Add(Label_Compon)
        End With
        For I = 1 To Ncg
            txb_IcR(I) = New TextBox
            txtR = txb_IcR(I)
            With txtR
                .BackColor = Color.FromArgb(255, 255, 245)
                .BorderStyle = BorderStyle.FixedSingle
                .Location = New Point(10, 40 + (I - 1) * 20)
                .Size = New Size(65, 14)
                .Font = txtFont
                .Text = I
                .TextAlign = HorizontalAlignment.Center
            End With
            Panel_Compon.Controls.Add(txb_IcR(I))
            lbl_ClrR(I) = New Label
            lblR = lbl_ClrR(I)
            With lblR
                .BackColor = Clr(I)
                .BorderStyle = BorderStyle.None
                .Location = New Point(85, 49 + (I - 1) * 20)
                .Size = New Size(78, 3)
            End With
            Panel_Compon.Controls.Add(lblR)
        Next
        ' The Qsolv row sits at 40+(Ncg+1)*20, two rows below the last curve row at 40+(Ncg-1)*20,
        ' so one row stays empty. This needs txb_IcR to hold index Ncg+1.
        txb_IcR(Ncg + 1) = New TextBox
        txtR = txb_IcR(Ncg + 1)
        With txtR
            .BackColor = Color.FromArgb(255, 255, 245)
            .Location = New Point(10, 40 + (Ncg + 1) * 20)
            .Size = New Size(65, 14)
            .BorderStyle = BorderStyle.FixedSingle
            .Font = txtFont
            .Text = "Qsolv"
            .TextAlign = HorizontalAlignment.Center
        End With
        Panel_Compon.Controls.Add(txb_IcR(Ncg + 1))
        ' Forty 2 px labels in alternating brown and white fill x=85..165, the same span as the
        ' curve strips. Together they imitate the brown dotted QSOLV line that InitGrid_R draws.
        Dim lbls(40) As Label
        For I = 1 To 40
            lbls(I) = New Label
            lblE = lbls(I)
            If I Mod 2 = 1 Then
                lblE.BackColor = Color.Brown
            Else
                lblE.BackColor = Color.White
            End If
            With lblE
                .BorderStyle = BorderStyle.None
                .Location = New Point(83 + 2 * I, 49 + (Ncg + 1) * 20)
                .Size = New Size(2, 3)
            End With
            Panel_Compon.Controls.Add(lbls(I))
        Next
    End Sub


    ''' <summary>
    ''' QMIN, QMAX and QSOLV come from fields set by DataRInput, and so do H1N, YY1N1, U11N and
    ''' U21N. DataRInput must therefore run first, or stale or empty arrays are copied.
    ''' </summary>
    Private Sub Run_RiSolve()
        Dim c As Integer
        I_Risolv(1) = CInt(txb_NALPHA.Text)
        F_Risolv(1) = QMIN
        F_Risolv(2) = QMAX
        F_Risolv(3) = CDbl(txb_HSTEP.Text)
        F_Risolv(4) = QSOLV
        F_Risolv(5) = CDbl(txb_H00.Text)
        I_Risolv(2) = CInt(txb_IPARAM.Text)
        I_Risolv(4) = CInt(txb_LIMIT.Text)
        I_Risolv(5) = CInt(txb_LIMIT0.Text)
        I_Risolv(6) = CInt(txb_IPREDICT.Text)
        F_Risolv(6) = CDbl(txb_ACCEL.Text)
        F_Risolv(7) = CDbl(txb_EXACT.Text)
        I_Risolv(7) = CInt(txb_NDEX.Text)
        F_Risolv(8) = CDbl(txb_EMIN.Text)
        F_Risolv(9) = CDbl(txb_EMAX.Text)
        F_Risolv(10) = CDbl(txb_STAB.Text)
        I_Risolv(11) = CInt(txb_Nbif.Text)
        I_Risolv(12) = CInt(txb_Nturn.Text)
        I_Risolv(13) = CInt(txb_Nstep.Text)
        ' H and YY carry NComp+1 entries while U1 and U2 carry NComp. The extra last H and YY
        ' entries are copied after the loop.
        ReDim H_Risolv(NComp + 1)
        ReDim YY_Risolv(NComp + 1)
        ReDim U1_Risolv(NComp)
        ReDim U2_Risolv(NComp)

        For c = 1 To NComp
            H_Risolv(c) = H1N(c)
            YY_Risolv(c) = YY1N1(c)
            U1_Risolv(c) = U11N(c)
            U2_Risolv(c) = U21N(c)
        Next
        H_Risolv(NComp + 1) = H1N(NComp + 1)
        YY_Risolv(NComp + 1) = YY1N1(NComp + 1)

        RiSolve(F_Y(0), I_Param(0), p(1), F_Risolv(0), I_Risolv(0), H_Risolv(0), YY_Risolv(0), U1_Risolv(0), U2_Risolv(0))

        ' RiSolve reports its outcome in I_Risolv(20). Codes 1 to 4 each raise a message, and any
        ' other value passes silently.
        If I_Risolv(20) = 1 Then
            ' Jacoby matrix is degenerated at the start point
            MsgBox("Jacoby matrix is degenerated at the start point!")
        End If
        If I_Risolv(20) = 2 Then
            ' Absolute value of the step is smaller than admissible
            MsgBox("Absol.value of step is smaller than admissible!")
        End If
        If I_Risolv(20) = 3 Then
            ' number of iterations is larger than given
            MsgBox("Number of iterations is larger than given!")
        End If
        If I_Risolv(20) = 4 Then
            ' Start solution doesn't belong the domain of definition
            MsgBox("Start solution doesn't belong the domain of definition!")
        End If

    End Sub

    Private Sub DataRInput()
        Dim i As Integer
        ' I N P U T   S T A T I S T   D A T A
        NALPHA = CInt(txb_NALPHA.Text)
        QMIN = CDbl(txb_QMIN.Text)
        QMAX = CDbl(txb_QMAX.Text)
        Xmin = CDbl(txb_XMIN_S.Text)
        Xmax = CDbl(txb_XMAX_S.Text)
        QSOLV = CDbl(txb_QSOLV.Text)

        ' Each vector is redimensioned before Spec_R writes into it. YY1N1 is filled up to
        ' NComp+1, but H1N only up to NComp, so H1N(NComp+1) stays 0 unless it is listed in the
        ' override boxes.
        ReDim H1N(NComp + 1)
        Spec_R(H1N, txb_H1N, txb_NHs, txb_VHs, NComp)
        ReDim YY1N1(NComp + 1)
        Spec_R(YY1N1, txb_YY1N1, txb_NYYs, txb_VYYs, NComp + 1)
        ReDim U11N(NComp)
        Spec_R(U11N, txb_U11N, txb_NU1s, txb_VU1s, NComp)
        ReDim U21N(NComp)
        Spec_R(U21N, txb_U21N, txb_NU2s, txb_VU2s, NComp)

    End Sub
    'Procedure reading special data
    Private Sub Spec_R(ByVal W() As Double, ByVal txb_W As TextBox, ByVal txb_NWs As TextBox, ByVal txb_VWs As TextBox, ByVal Nc As Integer)
        ' Every slot 1..Nc first receives the single default from txb_W, and the index and value
        ' boxes then override chosen slots. The index box holds either one number or a comma list,
        ' matched by position with the value list: "2,5" with "0.1,0.3" sets W(2)=0.1 and
        ' W(5)=0.3. Writes land in the caller's array because an array is a reference even when
        ' passed ByVal. Non-numeric text, or fewer values than indices, makes the conversion or
        ' indexing throw.
        Dim i As Integer
        For i = 1 To Nc
            W(i) = txb_W.Text
        Next
        ' A blank index box leaves the defaults untouched.
        If txb_NWs.Text = "" Then Exit Sub
        If IsNumeric(txb_NWs.Text) Then
            W(txb_NWs.Text) = txb_VWs.Text
        Else
            Dim nWs() As String = txb_NWs.Text.Split(","c)
            Dim VWs() As String = txb_VWs.Text.Split(","c)
            For i = 0 To nWs.GetUpperBound(0)
                W(CInt(nWs(i))) = CDbl(VWs(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Margins are Lev=6*8+2=50 px on the left, LenMAX_R=5*8+2=42 px on the right and 23 px top and
    ''' bottom. The parameter q maps to x=AmR*(q-QMIN)+BmR and a value v to y=CmR*(v-Xmin)+DmR. With
    ''' WidthR=400, QMIN=0 and QMAX=2, AmR is 200 and q=1 lands at x=250. CmR is negative, so Xmin
    ''' lands on the bottom edge DmR and Xmax on the top edge Vsp_S.
    ''' </summary>
    Private Sub InitGrid_R()
        ' Graphic Output of Bifurcation diagram
        Dim Width, Height As Integer
        Dim LenMAX_R, Vsp_S, Lev As Integer
        Dim WidthR, HeightR As Integer
        Lev = Len(".000E0") * 8 + 2
        LenMAX_R = Len("QQQQQ") * 8 + 2
        Vsp_S = 23
        Width = PictureBox_Research.Width
        Height = PictureBox_Research.Height

        WidthR = Width - (Lev + LenMAX_R)
        HeightR = Height - 2 * Vsp_S
        Dim rectR As New Rectangle(Lev, Vsp_S, WidthR, HeightR)
        rectBoundsI = rectR

        'Graphic Output of Bifurcation diagram Start
        Dim StrMIN_R$, StrMAX_R$, StrMIN_S$, StrMAX_S$

        StrMIN_R = Format(QMIN, ".000E0")
        ' Non-negative labels get a leading space so their digits line up with negative labels
        ' that carry a minus sign.
        If QMIN >= 0 Then StrMIN_R = " " + StrMIN_R
        StrMAX_R = Format(QMAX, ".000E0")
        If QMAX >= 0 Then StrMAX_R = " " + StrMAX_R
        StrMIN_S = Format(Xmin, ".000E0")
        If Xmin >= 0 Then StrMIN_S = " " + StrMIN_S
        StrMAX_S = Format(Xmax, ".000E0")
        If Xmax >= 0 Then StrMAX_S = " " + StrMAX_S

        BmR = Lev
        AmR = WidthR / (QMAX - QMIN)
        DmR = Vsp_S + HeightR
        CmR = -HeightR / (Xmax - Xmin)

        GetGraphicsObject(PictureBox_Research, objGraph_S)
        objGraph_S.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        With objGraph_S
            .Clear(PictureBox_Research.BackColor)
            .DrawRectangle(Pns(0), rectR)

            Dim WW As Integer, HH As Integer

            ' The dotted cross marks the rectangle's pixel centre, not the data zero.
            WW = WidthR / 2
            HH = HeightR / 2
            Dim penAxis As New Pen(Clr(0))
            penAxis.DashStyle = Drawing2D.DashStyle.Dot
            Dim XX As Integer = Lev + WW
            .DrawLine(penAxis, XX, Vsp_S + 1, XX, Vsp_S + HeightR - 1)
            Dim YY As Integer = Vsp_S + HH
            .DrawLine(penAxis, Lev + 1, YY, Lev + WidthR - 1, YY)

            Dim pen1 As New Pen(Color.Brown, 2)
            pen1.DashStyle = Drawing2D.DashStyle.Dot
            ' QSOLV uses the same x mapping as the curves, so this brown line lines up with their
            ' parameter axis.
            Dim XX1 As Integer = AmR * (QSOLV - QMIN) + BmR
            .DrawLine(pen1, XX1, Vsp_S + 1, XX1, Vsp_S + HeightR - 1)


            .DrawString(StrMIN_S, txtFont1, Brushes.Black, 0, Height - Vsp_S - 12)
            .DrawString(StrMAX_S, txtFont1, Brushes.Black, 0, 20)
            .DrawString("Xi", txtFont1, Brushes.Black, Lev, 7)

            ' QMIN is written below the left bottom corner, QMAX near the right bottom corner, and
            ' "alfa" to the right of the plot.
            Dim X1, Y1, X2, Y2, X3, Y3 As Integer
            X1 = Width - LenMAX_R + 3
            Y1 = Height - Vsp_S - 12
            X2 = Lev - 3
            Y2 = Height - Vsp_S
            X3 = Width - LenMAX_R - 39
            Y3 = Height - Vsp_S

            .DrawString(Title_Rsch, txtFont1, New SolidBrush(Clr(0)), Lev + 223, 7)

            .DrawString(StrMIN_R, txtFont1, Brushes.Black, X2, Y2)
            .DrawString(StrMAX_R, txtFont1, Brushes.Black, X3, Y3)
            .DrawString("alfa", txtFont1, Brushes.Black, X1, Y1)
        End With

    End Sub

    ''' <summary>
    ''' Reads stability.dat in two passes. The first skips the header and counts rows until the end
    ''' of file or the first empty line, because VB treats "" as equal to Nothing. The second
    ''' rereads the rows into XIJ(1..Num_Resch, 0..NComp).
    ''' </summary>
    Private Sub Massiv_R()
        Dim FS As New System.IO.FileStream(CurDir_Model & "\" & "stability.dat", IO.FileMode.Open)
        SR = New System.IO.StreamReader(FS)
        Try

            SR.ReadLine()
            Num_Resch = 0
            Do While SR.ReadLine() <> Nothing
                Num_Resch = Num_Resch + 1
            Loop

            ' RESIZE THE XIJ() ARRAY SO THAT IT WILL CONTAIN ALL THE DATA
            ReDim XIJ(Num_Resch, NComp)

            Dim rez() As String
            Dim g As Char()
            g = New Char() {" "c}
            Dim Line_Str As String
            Dim i, j As Integer

            ' Seek alone would leave old text in the reader's buffer, so DiscardBufferedData is
            ' needed before reading from the start again.
            FS.Seek(0, IO.SeekOrigin.Begin)
            SR.DiscardBufferedData()
            SR.ReadLine()
            For i = 1 To Num_Resch
                Line_Str = SR.ReadLine()
                ' Rows are split on single spaces, and value j is taken from field 2+2j. For
                ' NComp=2 these are fields 2, 4 and 6, where column 0 is the parameter and
                ' 1..NComp are the components. Extra spaces shift the fields.
                rez = Line_Str.Split(g)
                For j = 0 To NComp
                    XIJ(i, j) = CDbl(rez(2 + j * 2))
                Next
            Next
        Finally
            ' The Finally block closes both streams even when a row fails to parse.
            SR.Close()
            FS.Close()
        End Try
    End Sub

    Private Sub Draw_R()
        Dim i, j, k As Integer

        ' Clipping to the plot rectangle cuts off segments whose values fall outside QMIN..QMAX or
        ' Xmin..Xmax.
        objGraph_S.SetClip(rectBoundsI)

        objGraph_S.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        For i = 1 To NComp
            ' A blank box selects component 0. For that curve the points are still computed, from
            ' the parameter column, but never drawn.
            If txb_IcR(i).Text = "" Then
                Icg(i) = 0
            Else
                Icg(i) = CInt(txb_IcR(i).Text)
            End If
        Next

        ' Each curve is drawn segment by segment from the previous point (T1G, Y1G) to the current
        ' one (T2G, Y2G), and the current point then becomes the previous one. Y1G and Y2G are
        ' indexed by component, so two curves that pick the same component share slots.
        T1G = AmR * (XIJ(1, 0) - QMIN) + BmR
        For i = 1 To Ncg
            j = Icg(i)
            Y1G(j) = CmR * (XIJ(1, j) - Xmin) + DmR
        Next
        For k = 2 To Num_Resch
            T2G = AmR * (XIJ(k, 0) - QMIN) + BmR
            For i = 1 To Ncg
                j = Icg(i)
                Y2G(j) = CmR * (XIJ(k, j) - Xmin) + DmR
                If Icg(i) <> 0 Then objGraph_S.DrawLine(Pns1(i), T1G, Y1G(j), T2G, Y2G(j))
            Next
            T1G = T2G
            For i = 1 To Ncg
                j = Icg(i)
                Y1G(j) = Y2G(j)
            Next
        Next
    End Sub

    ' Event procedures for designing of Bifurcation graph
    Private Sub ToolBar_Resl_R_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Resl_R.ButtonClick
        ' Button index 2 shows a results table, 4 shows help and 6 closes the form. Other indices
        ' do nothing.
        Select Case ToolBar_Resl_R.Buttons.IndexOf(e.Button)
            Case 2
                Tables_R()
            Case 4
                MsgBox("Help")
            Case 6
                Me.Close()
        End Select
    End Sub

    ' Reads and shows tables during of research
    Private Sub Tables_R()
        ' The dialog opens in CurDir_Model. Cancel leaves RichTextBox_Resl_R unchanged; otherwise
        ' the whole chosen file replaces its text, read through the shared SR field.
        Dim lResult As DialogResult
        'Creating of an OpenFileDialog object
        Dim ofdFileOpenDialog As New OpenFileDialog()
        With ofdFileOpenDialog
            .InitialDirectory = CurDir_Model
            .Filter = "Results files (*.dat)|*.dat|All Files|*.*"
            ' Running  file opening dialog
            lResult = .ShowDialog()
            ' If user pressed Cancel button, leave procedure
            If lResult = DialogResult.Cancel Then
                Exit Sub

            Else
                ' Otherwise open the chosen file
                SR = New System.IO.StreamReader(.FileName)
            End If
        End With

        ' Reading file contents and displaying in the RichTextBox
        RichTextBox_Resl_R.Text = SR.ReadToEnd
        RichTextBox_Resl_R.Font = txtFont
        SR.Close()
    End Sub

    Private Sub ToolBar_3D_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_3D.ButtonClick
        ' Buttons 1 and 3 lower or raise Te by dTe, and buttons 5 and 7 raise or lower Fi by dFi.
        ' Each angle is clamped to eps..Peps. RunGen redraws after every click, even when no case
        ' matched.
        Select Case ToolBar_3D.Buttons.IndexOf(e.Button)
            Case 1
                Te = Te - dTe
                If Te < eps Then Te = eps
            Case 3
                Te = Te + dTe
                If Te > Peps Then Te = Peps
            Case 5
                Fi = Fi + dFi
                If Fi > Peps Then Fi = Peps
            Case 7
                Fi = Fi - dFi
                If Fi < eps Then Fi = eps
        End Select
        RunGen()
    End Sub

    Private Sub PictureBox_Graph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Graph.MouseDown
        ' The press point stays the drag reference until the next press.
        CurX = e.X : CurY = e.Y
    End Sub

    Private Sub PictureBox_Graph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Graph.MouseMove
        If Panel_Phase_S.Enabled And e.Button = MouseButtons.Left Then
            ' Each move event shifts the angles by the offset from the press point, not from the
            ' last move, scaled by 1/1000 of the step per pixel. A drag 200 px to the right lowers
            ' Fi by 0.2*dFi on every event, so rotation continues while the pointer stays away
            ' from the press point.
            Fi = Fi - dFi * ((e.X - CurX) / 1000) : Te = Te + dTe * ((e.Y - CurY) / 1000)
            If Fi > Peps Then Fi = Peps
            If Fi < eps Then Fi = eps
            If Te < eps Then Te = eps
            If Te > Peps Then Te = Peps
            RunGen()
        End If
    End Sub

    ''' <summary>
    ''' Sets the eight corners of a cube of side 1 centred at the origin. Corners 1–4 have y=+0.5
    ''' and corners 5–8 have y=-0.5.
    ''' </summary>
    Public Sub Input2_k()
        ' Input of cube's gorges coordinates on the (x,y) plane
        Xk(1) = 0.5 : Yk(1) = 0.5 : Zk(1) = 0.5
        Xk(2) = 0.5 : Yk(2) = 0.5 : Zk(2) = -0.5
        Xk(3) = -0.5 : Yk(3) = 0.5 : Zk(3) = -0.5
        Xk(4) = -0.5 : Yk(4) = 0.5 : Zk(4) = 0.5
        Xk(5) = 0.5 : Yk(5) = -0.5 : Zk(5) = 0.5
        Xk(6) = 0.5 : Yk(6) = -0.5 : Zk(6) = -0.5
        Xk(7) = -0.5 : Yk(7) = -0.5 : Zk(7) = -0.5
        Xk(8) = -0.5 : Yk(8) = -0.5 : Zk(8) = 0.5
    End Sub

    Private Sub InputPar()
        ' Angles.ang must list Fi, Te, dFi, dTe and eps on its first five lines in that order.
        ' Each value is multiplied by PId2, and Peps mirrors eps below PId2.
        SR = New System.IO.StreamReader(CurDir_Re & "\" & "Angles" & ".ang")
        txt_Fi.Text = SR.ReadLine()
        txt_Te.Text = SR.ReadLine()
        txt_dFi.Text = SR.ReadLine()
        txt_dTe.Text = SR.ReadLine()
        txt_eps.Text = SR.ReadLine()
        SR.Close()
        Fi = CDbl(txt_Fi.Text) * PId2
        dFi = CDbl(txt_dFi.Text) * PId2
        Te = CDbl(txt_Te.Text) * PId2
        dTe = CDbl(txt_dTe.Text) * PId2
        eps = CDbl(txt_eps.Text) * PId2
        Peps = PId2 - eps
    End Sub

    Public Sub MeshMaskG3()
        ' Computes the scale of the 3D graphic from the picture box bounds
        Dim Vsp As Integer, Vpr As Integer, Vcx As Integer, Vmny As Integer
        ' ro is half the smaller side. The centre is (Bx, Dy), shifted 40 px left, and Ax=1.2*ro
        ' with Cy=-Ax so that up is positive. For a 300x400 box at Left 0 and Top 0 this gives
        ' ro=150, Bx=110, Dy=150 and Ax=180.
        With PictureBox_Graph
            Vsp = .Left
            Vpr = Vsp + .Width
            Vmny = .Top
            Vcx = Vmny + .Height
            ro = Math.Min(.Height, .Width) / 2
            Bx = Vsp + ro - 40 : Dy = Vmny + ro
            Ax = 2 * ro * 0.6 : Cy = -Ax
        End With
    End Sub

    Private Sub RunGen()
        Dim I As Integer, j As Integer
        ' Components Ig, Jg and Kg of each trajectory point are scaled with the same Xmin..Xmax
        ' into -0.5..0.5, matching the cube. With Xmin=0 and Xmax=10, a value of 7.5 becomes 0.25.
        For I = 1 To LTmax
            For j = 1 To NComp
                If j = Ig Then Xfn(I) = (XYZ_I(I, j) - Xmin) / (Xmax - Xmin) - 0.5
                If j = Jg Then Yfn(I) = (XYZ_I(I, j) - Xmin) / (Xmax - Xmin) - 0.5
                If j = Kg Then Zfn(I) = (XYZ_I(I, j) - Xmin) / (Xmax - Xmin) - 0.5
            Next
        Next
        ' The cached sines and cosines are shared by DrawKub and PereSchet. DrawKub must run
        ' before DrawPhase because it fetches and clears objGraph_3.
        sf = Math.Sin(Fi) : cf = Math.Cos(Fi)
        st = Math.Sin(Te) : ct = Math.Cos(Te)
        DrawKub() : DrawPhase()
    End Sub

    Private Sub DrawKub()
        Dim I As Integer
        For I = 1 To 8
            ' Rotates by Fi about the vertical axis and then tilts by Te, keeping only the two
            ' screen coordinates. PereSchet applies the same formula to trajectory points.
            Rk(I) = Xk(I) * cf - Zk(I) * sf
            Sk(I) = -Xk(I) * sf * st + Yk(I) * ct - Zk(I) * cf * st
        Next
        GetGraphicsObject(PictureBox_Graph, objGraph_3)
        objGraph_3.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        With objGraph_3
            .Clear(PictureBox_Graph.BackColor)

            Dim PP1, PP2, PP3 As Point()
            Dim penR As New Pen(Color.Red, 2)
            Dim penG As New Pen(Color.Lime, 2)
            Dim penB As New Pen(Pens_Blue, 2)
            Dim penSG As New Pen(Color.DarkGray, 2)

            ' Corners 2–8 are projected. Corner 6, at (0.5,-0.5,-0.5), is the shared vertex of the
            ' three filled faces. Its red, green and blue edges run along z, y and x.
            Dim P1 As New Point(newx(Rk(2)), newy(Sk(2)))
            Dim P2 As New Point(newx(Rk(3)), newy(Sk(3)))
            Dim P3 As New Point(newx(Rk(4)), newy(Sk(4)))
            Dim P4 As New Point(newx(Rk(5)), newy(Sk(5)))
            Dim P5 As New Point(newx(Rk(6)), newy(Sk(6)))
            Dim P6 As New Point(newx(Rk(7)), newy(Sk(7)))
            Dim P7 As New Point(newx(Rk(8)), newy(Sk(8)))

            PP1 = New Point() {P5, P1, P2, P6}
            PP2 = New Point() {P2, P3, P7, P6}
            PP3 = New Point() {P7, P4, P5, P6}
            ' And binds tighter than Or here. When neither sign pattern holds, the cube is not
            ' drawn and only the cleared background remains.
            If sf >= 0 And cf >= 0 And st >= 0 And ct >= 0 Or sf <= 0 And cf <= 0 And st >= 0 And ct <= 0 Then
                .FillPolygon(Brushes.White, PP1)
                .FillPolygon(Brushes.Gainsboro, PP2)
                .FillPolygon(Brushes.WhiteSmoke, PP3)
                .DrawLine(penR, P6, P5)
                .DrawLine(penG, P6, P2)
                .DrawLine(penB, P6, P7)
                .DrawLine(penSG, P5, P1)
                .DrawLine(penSG, P2, P1)
                .DrawLine(penSG, P2, P3)
                .DrawLine(penSG, P3, P7)
                .DrawLine(penSG, P7, P4)
                .DrawLine(penSG, P4, P5)
            End If
            penR.Dispose()
            penG.Dispose()
            penB.Dispose()
            penSG.Dispose()
        End With
    End Sub

    Function newx(ByVal xcoord As Double) As Integer
        ' Converts a projected unit coordinate to pixels, rounded to Integer. With Ax=180 and
        ' Bx=110, x=0.5 maps to 200.
        Return Ax * xcoord + Bx
    End Function

    Function newy(ByVal ycoord As Double) As Integer
        Return Cy * ycoord + Dy
    End Function

    Private Sub PictureBox_Graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_Graph.Resize
        MeshMaskG3()
    End Sub

    Public Sub DrawPhase()
        Dim I As Integer
        Dim X1, X2, Y1, Y2 As Single
        ' Point 1 is marked by a 6 px circle centred on it, and every later point is joined to the
        ' one before it with Pns1(12). The drawing goes onto objGraph_3 without clearing, on top
        ' of DrawKub's output.
        For I = 1 To LTmax
            PereSchet(Xfn(I), Yfn(I), Zfn(I), Rfn(I), Sfn(I))
            If I = 1 Then
                objGraph_3.DrawEllipse(PnsPhas(0), newx(Rfn(I)) - 3, newy(Sfn(I)) - 3, 6, 6)
            Else
                X1 = newx(Rfn(I - 1)) : X2 = newx(Rfn(I))
                Y1 = newy(Sfn(I - 1)) : Y2 = newy(Sfn(I))
                objGraph_3.DrawLine(Pns1(12), X1, Y1, X2, Y2)
            End If
        Next
    End Sub

    Private Sub PereSchet(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByRef R As Double, ByRef S As Double)
        R = X * cf - Z * sf
        S = -X * sf * st + Y * ct - Z * cf * st
    End Sub

    Private Sub MenuItem_Int_Tab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Int_Tab.Click
        RichTextBox_Results.Text = Nothing
    End Sub
    Private Sub MenuItem_Stat_Tab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Stat_Tab.Click
        RichTextBox_Resl_R.Text = Nothing
    End Sub

    'This event handler blocks any characters other than digits, signs, exponent and point
    Private Sub TheHandler0(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Checks each typed character on its own: control keys such as Backspace pass, and any
        ' other character outside the list is swallowed. The order and count of characters are not
        ' checked, so later CDbl conversions can still fail.
        Dim t As TextBox = CType(sender, TextBox)
        Dim strAllowable As String = "0123456789Ee+-."
        If Not Char.IsControl(e.KeyChar) Then
            If strAllowable.IndexOf(e.KeyChar.ToString()) < 0 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
End Namespace
