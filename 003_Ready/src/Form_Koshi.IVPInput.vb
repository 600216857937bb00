' Loads and saves the initial-value problem's inputs (components, parameters, method settings,
' drawn component numbers) as plain text files, builds runtime text boxes, switches the form
' between diagram modes and turns the method text boxes into the numeric state used by the run.
' Reading and writing share the form-level SR, SW, CNCL, Words and I: each read or save routine
' calls OpenFilDial or SaveFilDial, stops when CNCL comes back True, and otherwise streams lines
' through SR or SW and closes it. Each save routine writes lines in the same order and format that
' its read counterpart consumes, so files round-trip. DataInput must run before any run or
' continue, because it fills Xo, p, the axis ranges, H, LTmax and the result arrays.
Option Strict Off
Option Explicit On 
Imports System.IO
Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a count line from SR into row 1, then that many "number ' value" lines into rows 2 to
    ''' Num_S+1; for Num_S = 3 rows 2, 3 and 4 are filled. SR must already be open at the count
    ''' line. Loaded cells get a pale red background.
    ''' </summary>
    Private Sub Meth2_Words(ByRef Num_S As Integer, ByRef tbxMeth2_HH_NumS() As TextBox, ByRef tbxMeth2_HH_ValS() As TextBox)

        Num_S = CInt(SR.ReadLine)
        tbxMeth2_HH_NumS(1).Text = CStr(Num_S)
        tbxMeth2_HH_NumS(1).BackColor = Color.FromArgb(255, 235, 235)

        For I = 2 To Num_S + 1
            ' Splitting on the apostrophe gives the text before it in Words(0) and after it in
            ' Words(1); a line without an apostrophe has no Words(1) and fails on the next
            ' assignment but one.
            Words = Split(SR.ReadLine, "'")
            tbxMeth2_HH_NumS(I).Text = Trim(Words(0))
            tbxMeth2_HH_NumS(I).BackColor = Color.FromArgb(255, 235, 235)
            tbxMeth2_HH_ValS(I).Text = Trim(Words(1))
            tbxMeth2_HH_ValS(I).BackColor = Color.FromArgb(255, 235, 235)
        Next I

    End Sub


    ''' <summary>
    ''' Replaces tbxIcg_SS with Ncg new boxes, each taking one line of Icg_SS.txt in order, and adds
    ''' them to gb_NumCol_SS. Index 0 of the ReDim array is left empty.
    ''' </summary>
    Private Sub Depend_Ncg_SS()
        ReDim tbxIcg_SS(Ncg)
        SR = New StreamReader(WorkDirRe & "\Icg_SS.txt")

        For I = 1 To Ncg
            tbxIcg_SS(I) = New TextBox
            With tbxIcg_SS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Clr(I)
                ' Rows are 18 pixels apart starting at 21; I = 3 sits at 21 + 2*18 = 57.
                .Location = New Point(38, 21 + (I - 1) * 18)
                .Size = New Size(48, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = SR.ReadLine
                .TextAlign = HorizontalAlignment.Center
                AddHandler .KeyPress, AddressOf TheHandler1
                AddHandler .Leave, AddressOf TheHandler2
            End With

            gb_NumCol_SS.Controls.Add(tbxIcg_SS(I))
        Next I
        SR.Close()


    End Sub

    Private Sub Depend_Unroll()

        ' Closes the shared reader only; SR must have been opened before this is called.
        SR.Close()

    End Sub

    Private Sub Depend_PoinHP()
        ' Clearing first keeps boxes from an earlier component count from staying on the panel.
        Panel_PoinHP.Controls.Clear()
        For Ir As Integer = 1 To NComp
            ' Each component row holds three boxes: Num at x 0 (26 wide), N at x 27 and Xo at x 65
            ' (37 wide each), leaving one pixel between them.
            tbxComp_(Ir, tbxPuan_Num, "Num", 0, 26)
            tbxComp_(Ir, tbxPuan_N, "N", 27, 37)
            tbxComp_(Ir, tbxPuan_Xo, "Xo", 65, 37)
        Next Ir
    End Sub

    ''' <summary>
    ''' The array is passed ByVal, but arrays are reference types, so the new box stored at
    ''' tbxCom(Ir) is visible in the caller's array. Str selects the read-only numbering style only
    ''' for "Num"; any other value gives an editable box starting at 0.
    ''' </summary>
    Sub tbxComp_(ByVal Ir As Integer, ByVal tbxCom() As TextBox, _
    ByVal Str As String, ByVal Left As Integer, ByVal Width As Integer)
        tbxCom(Ir) = New TextBox
        With tbxCom(Ir)
            .BorderStyle = BorderStyle.None
            .TextAlign = HorizontalAlignment.Center
            .Font = txtFont2
            If Str = "Num" Then
                .BackColor = Color.Gainsboro
                .ReadOnly = True
                ' Four-digit numbering: component 7 shows "0007".
                .Text = Format(Ir, "0000")
            Else
                .BackColor = Color.FromArgb(255, 255, 235)
                .Text = CStr(0)
            End If
            .Location = New Point(Left, (Ir - 1) * 18)
            .Size = New Size(Width, 17)
            .AutoSize = False
        End With
        Panel_PoinHP.Controls.Add(tbxCom(Ir))

    End Sub

    Private Sub SetColRow()
        ' ColRow.net holds three "key = value" lines written by miSaveCoRo_Click, read back in the
        ' same Cols, Rows, Scale order.
        Dim path As String = WorkDirRe & "\ColRow.net"
        If File.Exists(path) Then
            Dim reader As New StreamReader(path)
            Dim Parts() As String = Split(reader.ReadLine, "=")
            ' Parts(1) is everything after the equals sign, so "Cols  = 4" puts " 4" with its
            ' leading space into the box.
            txbCols.Text = Parts(1)
            Parts = Split(reader.ReadLine, "=")
            txbRows.Text = Parts(1)
            Parts = Split(reader.ReadLine, "=")
            txbScale.Text = Parts(1)

            reader.Close()
        Else
            ' Without a saved file the grid defaults to 4 columns, 4 rows and scale 5.
            txbCols.Text = CStr(4)
            txbRows.Text = CStr(4)
            txbScale.Text = CStr(5)
        End If
    End Sub

    Private Sub miSaveCoRo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miSaveCoRo.Click

        ' Overwrites ColRow.net in the format SetColRow parses; values are trimmed, and the key
        ' padding keeps the equals signs aligned.
        Dim value As IO.StreamWriter = New IO.StreamWriter(WorkDirRe & "\ColRow.net")
        With value
            .WriteLine("Cols  = " + Trim(txbCols.Text))
            .WriteLine("Rows  = " + Trim(txbRows.Text))
            .WriteLine("Scale = " + Trim(txbScale.Text))
        End With
        value.Close()
        MsgBox("Values  Cols, Rows and  Scale are saved")


    End Sub

    Private Sub tb_IVP_Main_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tb_IVP_Main.ButtonClick

        If e.Button Is tbb_IVP_Main_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Main_IVP.html")
        End If
        If e.Button Is tbb_IVP_Main_Exit Then
            Me.Close()
        End If

    End Sub

    Private Sub tb_IVP_Init_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tb_IVP_Init.ButtonClick

        If e.Button Is tbb_IVP_Comp_Read Then
            ' Comp_Read and Comp_Save exchange one "value   '   name" line per component with the
            ' component text boxes.
            Comp_Read()
        End If
        If e.Button Is tbb_IVP_Comp_Save Then
            Comp_Save()
        End If
        If e.Button Is tbb_IVP_Comp_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Components_IVP.html")
        End If
        If e.Button Is tbb_IVP_Comp_Exit Then
            Me.Close()
        End If

    End Sub


    Private Sub Comp_Read()

        ' The third argument is passed to OpenFilDial, which reports a cancel through CNCL; SR is
        ' read only when it did not.
        OpenFilDial("Comp*.cmp|Comp*.cmp|All Files|*.*", 1, CNCL)
        If CNCL Then Exit Sub

        For I = 1 To NComp
            Words = Split(SR.ReadLine, "'")
            ' Trim removes the padding Comp_Save puts around the apostrophe: "1.5   '   x" gives
            ' "1.5" and "x".
            tbxCompVal(I).Text = Trim(Words(0))
            tbxCompSpcNam(I).Text = Trim(Words(1))
        Next I
        SR.Close()

    End Sub

    Private Sub Comp_Save()

        SaveFilDial("Comp*.cmp|Comp*.cmp|All Files|*.*", "Comp", CNCL)
        If CNCL Then Exit Sub

        For I = 1 To NComp
            SW.WriteLine(Trim(tbxCompVal(I).Text) + "   '   " + Trim(tbxCompSpcNam(I).Text))
        Next I
        SW.Close()


    End Sub

    Private Sub tb_IVP_Parm_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tb_IVP_Parm.ButtonClick

        If e.Button Is tbb_IVP_Parm_Read Then
            Parm_Read()
        End If
        If e.Button Is tbb_IVP_Parm_Save Then
            Parm_Save()
        End If
        If e.Button Is tbb_IVP_Parm_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Parameters_IVP.html")
        End If
        If e.Button Is tbb_IVP_Parm_Exit Then
            Me.Close()
        End If

    End Sub

    Private Sub Parm_Read()

        ' Same line format as the component files, one line per parameter in index order.
        OpenFilDial("Parm*.prm|Parm*.prm|All Files|*.*", 2, CNCL)
        If CNCL Then Exit Sub

        For I = 1 To NParm
            Words = Split(SR.ReadLine, "'")
            tbxParmVal(I).Text = Trim(Words(0))
            tbxParmSpcNam(I).Text = Trim(Words(1))
        Next I
        SR.Close()

    End Sub

    Private Sub Parm_Save()

        SaveFilDial("Parm*.prm|Parm*.prm|All Files|*.*", "Parm", CNCL)
        If CNCL Then Exit Sub

        For I = 1 To NParm
            SW.WriteLine(Trim(tbxParmVal(I).Text) + "   '   " + Trim(tbxParmSpcNam(I).Text))
        Next I
        SW.Close()

    End Sub

    Private Sub tb_IVP_Meth_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tb_IVP_Meth.ButtonClick

        If e.Button Is tbb_IVP_Meth_Read Then
            Meth_Read()
        End If
        If e.Button Is tbb_IVP_Meth_Save Then
            Meth_Save()
        End If
        If e.Button Is tbb_IVP_Meth_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Method_IVP.html")
        End If
        If e.Button Is tbb_IVP_Meth_Exit Then
            Me.Close()
        End If

    End Sub

    Private Sub Meth_Read()
        OpenFilDial("Meth0*.mt0|Meth0*.mt0|All Files|*.*", 3, CNCL)
        If CNCL Then Exit Sub

        ' Method values are read one line per index in Nums0, in the order Nums0 lists them, and
        ' Meth_Save writes them in that same order so a saved file reloads into the same boxes.
        For Each I In Nums0
            tbxMeth0Val(I).Text = SR.ReadLine
        Next I
        SR.Close()

    End Sub

    Private Sub Meth_Save()

        SaveFilDial("Meth0*.mt0|Meth0*.mt0|All Files|*.*", "Meth0", CNCL)
        If CNCL Then Exit Sub

        For Each I In Nums0
            SW.WriteLine(Trim(tbxMeth0Val(I).Text))
        Next I
        SW.Close()

    End Sub

    Private Sub tb_IVP_Calc_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tb_IVP_Calc.ButtonClick

        If e.Button Is tbb_IVP_Calc_Read Then
            Calc_Read()
        End If
        If e.Button Is tbb_IVP_Calc_Run Then
            ' Run starts from the initial values typed in the component boxes (Flag 0); Continue
            ' starts from F_Y, the last computed state (Flag 1). Neither runs when DataInput
            ' cancels on a tiny step.
            DataInput(0, CNCL)
            If Not CNCL Then Run_IVP()
        End If
        If e.Button Is tbb_IVP_Calc_Cont Then
            DataInput(1, CNCL)
            If Not CNCL Then [Continue]()
        End If
        If e.Button Is tbb_IVP_Calc_Up Then
            ' The four arrow buttons turn the 3D view: Up and Down move Te, Right and Left move
            ' Fi, each clamped to the range eps to Peps before RunGen redraws. With Te = 0.1 and
            ' dTe = 0.2, Up gives -0.1, which is raised to eps.
            Te -= dTe
            If Te < eps Then Te = eps
            RunGen()
        End If
        If e.Button Is tbb_IVP_Calc_Right Then
            Fi -= dFi
            If Fi < eps Then Fi = eps
            RunGen()
        End If
        If e.Button Is tbb_IVP_Calc_Down Then
            Te += dTe
            If Te > Peps Then Te = Peps
            RunGen()
        End If
        If e.Button Is tbb_IVP_Calc_Left Then
            Fi += dFi
            If Fi > Peps Then Fi = Peps
            RunGen()
        End If
        If e.Button Is tbb_IVP_Calc_Save Then
            Calc_Save()
        End If
        If e.Button Is tbb_IVP_Calc_Help Then
            Help.ShowHelp(Me, CurDirRe_Create & "\STEP+_Help.chm", "Calculation_Drawing.html")
        End If
        If e.Button Is tbb_IVP_Calc_Exit Then
            Me.Close()
        End If

    End Sub

    Private Sub mi_IVP_NC_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mi_IVP_NC_Save.Click

        ' Saves the drawn component numbers one per line, the format Calc_Read loads and DataInput
        ' parses with CInt.
        SaveFilDial("Icg_IVP*.txt|Icg_IVP*.txt|All Files|*.*", "Icg_IVP", CNCL)
        If CNCL Then Exit Sub

        For I = 1 To Ncg
            SW.WriteLine(Trim(tbxIcg_IVP(I).Text))
        Next I
        SW.Close()

    End Sub


    Private Sub Calc_Read()

        ' Each of the Ncg lines goes unchanged into its box; conversion to integers happens later
        ' in DataInput.
        OpenFilDial("Icg_IVP*.txt)|Icg_IVP*.txt|All Files|*.*", 0, CNCL)
        If CNCL Then Exit Sub

        For I = 1 To Ncg
            tbxIcg_IVP(I).Text = SR.ReadLine
        Next I
        SR.Close()

    End Sub

    Private Sub mi_IVP_Clуar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mi_IVP_Clуar.Click

        PictureBox_Graph.Image = Nothing

    End Sub

    Private Sub Calc_Save()

        ' First file: F_Y from index 0 to NC1, then parameters 1 to NParm. Cancelling it skips
        ' only this file; the second dialog still opens.
        SaveFilDial("Init Appr files (InAppS*.txt)|InAppS*.txt|All Files|*.*", "InAppS", CNCL)
        If Not CNCL Then
            For I = 0 To NC1
                SW.WriteLine(F_Y(I))
            Next I
            For I = 1 To NParm
                SW.WriteLine(p(I))
            Next I
            SW.Close()
        End If

        ' Second file: F_Y(1) to F_Y(NComp), the components without index 0.
        SaveFilDial("StaSol*.txt)|StaSol*.txt|All Files|*.*", "StaSol", CNCL)
        If CNCL Then Exit Sub
        For I = 1 To NComp
            SW.WriteLine(F_Y(I))
        Next I
        SW.Close()


    End Sub

    Private Sub miResl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miResl.Click

        ' Results.rsl is opened before the dialog, so it is closed on the cancel path too. The
        ' copy takes 1 + 1 + LTmax lines, two lines plus one per step, with LTmax as last set by
        ' DataInput.
        SR = New StreamReader(WorkDirRe & "\Results.rsl")
        SaveFilDial("Results*.rsl|Results*.rsl|All Files|*.*", "Results", CNCL)
        If CNCL Then
            SR.Close()
            Exit Sub
        End If

        For I = 1 To 1 + 1 + LTmax
            SW.WriteLine(SR.ReadLine)
        Next I
        SR.Close()
        SW.Close()

    End Sub


    Private Sub miMinMax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miMinMax.Click

        ' MinMax.rsl is copied as exactly three lines.
        SR = New StreamReader(WorkDirRe & "\MinMax.rsl")
        SaveFilDial("MinMax*.rsl|MinMax*.rsl|All Files|*.*", "MinMax", CNCL)
        If CNCL Then
            SR.Close()
            Exit Sub
        End If

        For I = 1 To 3
            SW.WriteLine(SR.ReadLine)
        Next I
        SR.Close()
        SW.Close()

    End Sub


    Private Sub mi_Poincare_Point_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_Poincare_Point.Click

        ' Writes all N values, then all Xo values, one per line, the order N_Xo reads them back.
        SW = New StreamWriter(WorkDirRe & "\RoiPoi.pnc")

        With SW
            For I As Integer = 1 To NComp
                .WriteLine(tbxPuan_N(I).Text)
            Next I

            For I As Integer = 1 To NComp
                .WriteLine(tbxPuan_Xo(I).Text)
            Next I
            .Close()
        End With

        MsgBox("Poincare Point is saved")

    End Sub
    'Chagging Diagrams
    Private Sub rbt_Xit_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbt_Xit.CheckedChanged

        ' CheckedChanged also fires on the button being unchecked, so each handler acts only when
        ' its own button became checked. DiagName selects how DataInput assigns Ig, Jg and Kg.
        If rbt_Xit.Checked Then
            miResl.Enabled = True
            miMinMax.Enabled = True
            miSaveCoRo.Enabled = True
            mi_Poincare_Point.Enabled = False
            DiagName = "Phys"
            ' Turn_Off disables the rotation arrows, which Turn_On enables only for the 3D and
            ' Poincare modes.
            Turn_Off()
            gb_Poin_HP.Hide()
            gb_NumCol.Show()
            gbNet.Show()
            GroupBox_PHP.Hide()
        End If

    End Sub

    Private Sub rbt_XjXi_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbt_XjXi.CheckedChanged

        If rbt_XjXi.Checked Then
            miResl.Enabled = False
            miMinMax.Enabled = False
            mi_Poincare_Point.Enabled = False
            miSaveCoRo.Enabled = False
            DiagName = "Phas"
            Turn_Off()
            gb_Poin_HP.Hide()
            gb_NumCol.Show()
            gbNet.Hide()
            GroupBox_PHP.Hide()
        End If

    End Sub

    Private Sub rbt_3D_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbt_3D.CheckedChanged

        If rbt_3D.Checked Then
            mi_Poincare_Point.Enabled = False
            miSaveCoRo.Enabled = False
            gbNet.Hide()
            GroupBox_PHP.Hide()
            miResl.Enabled = False
            miMinMax.Enabled = False
            DiagName = "3d_Phas"
            ' The Continue button is disabled in this mode and in both Poincare modes.
            tbb_IVP_Calc_Cont.Enabled = False
            Turn_On()
            gb_Poin_HP.Hide()
            gb_NumCol.Show()

        End If

    End Sub

    Private Sub rbt_Poin_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbt_Poin.CheckedChanged

        If rbt_Poin.Checked Then
            miResl.Enabled = False
            miMinMax.Enabled = False
            miSaveCoRo.Enabled = False
            mi_Poincare_Point.Enabled = True
            DiagName = "3d_Poin"
            tbb_IVP_Calc_Cont.Enabled = False
            Turn_On()
            gb_NumCol.Hide()
            gb_Poin_HP.Show()
            gbNet.Hide()
            GroupBox_PHP.Show()
            ' Uses the component numbers from the last DataInput, which N_Xo needs for its default
            ' rows.
            Ig = Icg_IVP(1)
            Jg = Icg_IVP(2)
            Kg = Icg_IVP(3)
            ' N_Xo_Yes becomes True after the first N_Xo call, so the Poincare values are filled
            ' at most once and later edits are kept when modes change.
            If Not N_Xo_Yes Then N_Xo()


        End If

    End Sub

    Private Sub rbt_PhaPua_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbt_PhaPua.CheckedChanged

        If rbt_PhaPua.Checked Then
            miResl.Enabled = False
            miMinMax.Enabled = False
            miSaveCoRo.Enabled = False
            mi_Poincare_Point.Enabled = True
            DiagName = "PhasPoin"
            tbb_IVP_Calc_Cont.Enabled = False
            Turn_On()
            gb_NumCol.Hide()
            gb_Poin_HP.Show()
            gbNet.Hide()
            GroupBox_PHP.Show()
            Ig = Icg_IVP(1)
            Jg = Icg_IVP(2)
            Kg = Icg_IVP(3)

            If Not N_Xo_Yes Then N_Xo()
        End If

    End Sub

    Private Sub N_Xo()

        Dim Xom As Double

        ' A saved Poincare point takes precedence over defaults; the file has NComp N lines
        ' followed by NComp Xo lines.
        If File.Exists(WorkDirRe & "\RoiPoi.pnc") Then
            SR = New StreamReader(WorkDirRe & "\RoiPoi.pnc")
            For I As Integer = 1 To NComp
                tbxPuan_N(I).Text = SR.ReadLine
            Next I

            For I As Integer = 1 To NComp
                tbxPuan_Xo(I).Text = SR.ReadLine
            Next I
            SR.Close()
        Else
            'N
            Xom = CDbl(Format((XmaXmi3(0)), "0.00E+0"))
            For Each K In {Ig, Jg, Kg}
                ' A model with fewer than 3 drawn components has 0 for the axes it lacks.
                If K > 0 Then tbxPuan_N(K).Text = CStr(1) : tbxPuan_Xo(K).Text = CStr(Xom)
            Next

        End If
        N_Xo_Yes = True
    End Sub

    Private Sub Turn_Off()
        tbb_IVP_Calc_Up.Enabled = False
        tbb_IVP_Calc_Right.Enabled = False
        tbb_IVP_Calc_Down.Enabled = False
        tbb_IVP_Calc_Left.Enabled = False

    End Sub

    Private Sub Turn_On()
        tbb_IVP_Calc_Up.Enabled = True
        tbb_IVP_Calc_Right.Enabled = True
        tbb_IVP_Calc_Down.Enabled = True
        tbb_IVP_Calc_Left.Enabled = True
    End Sub

    ''' <summary>
    ''' Converts the method, component and parameter text boxes into the numeric state the run uses;
    ''' CNCLs returns True only when the step H is too small to use. Any text box with non-numeric
    ''' text makes CDbl or CInt throw.
    ''' </summary>
    Private Sub DataInput(ByVal Flag As Integer, ByRef CNCLs As Boolean)

        For I = 1 To NComp
            If Flag = 0 Then
                Xo(I) = CDbl(tbxCompVal(I).Text)
            Else
                Xo(I) = F_Y(I)
            End If
            ' Starting XUmin at 1E+10 and XUmax at -1E+10 lets the first computed value replace
            ' both.
            XUmin(I) = 1.0E+10
            XUmax(I) = -XUmin(I)
        Next I
        If NParm = 0 Then
            ' With no parameters, p(1) is still set to 1.
            p(1) = 1
        Else
            For I = 1 To NParm
                p(I) = CDbl(tbxParmVal(I).Text)
            Next I
        End If
        For I = 1 To Ncg
            Icg_IVP(I) = CInt(tbxIcg_IVP(I).Text) 'Integer
        Next I

        Select Case DiagName
            ' Phys leaves Ig, Jg and Kg as they were; Phas sets Kg to 0 so only two components are
            ' drawn.
            Case "Phys"

            Case "Phas"
                Ig = Icg_IVP(1)
                Jg = Icg_IVP(2)
                Kg = 0
            Case "3d_Phas"
                Ig = Icg_IVP(1)
                Jg = Icg_IVP(2)
                Kg = Icg_IVP(3)
            Case "3d_Phas", "3d_Poin", "PhasPoin"
                Ig = Icg_IVP(1)
                Jg = Icg_IVP(2)
                Kg = Icg_IVP(3)
        End Select

        Tmin = CDbl(tbxMeth0Val(1).Text)
        Xo(0) = Tmin
        Tmax = CDbl(tbxMeth0Val(2).Text)
        Tmax0 = Tmax

        ' Method boxes 3 to 10 hold Xmin and Xmax pairs for axes 0 to 3: axis 0 uses boxes 3 and
        ' 4, axis 3 uses 9 and 10.
        For Axis As Integer = 0 To 3
            Xmin(Axis) = CDbl(tbxMeth0Val(2 * (Axis + 1) + 1).Text)
            Xmax(Axis) = CDbl(tbxMeth0Val(2 * (Axis + 1 + 1)).Text)
            XminS(Axis) = Format(Xmin(Axis), "0.00E+0")
            ' A leading space on non-negative values lines them up with negative ones that start
            ' with a minus sign.
            If Xmin(Axis) >= 0 Then XminS(Axis) = " " + XminS(Axis)
            XmaxS(Axis) = Format(Xmax(Axis), "0.00E+0")
            If Xmax(Axis) >= 0 Then XmaxS(Axis) = " " + XmaxS(Axis)
            ' XmaXmi is the axis span and XmaXmi3 its midpoint, the value N_Xo rounds to get its
            ' default Xo.
            XmaXmi(Axis) = Xmax(Axis) - Xmin(Axis)
            XmaXmi3(Axis) = (Xmax(Axis) + Xmin(Axis)) / 2
        Next Axis
        H = CDbl(tbxMeth0Val(11).Text)
        ' Returning here leaves LTmax, the result arrays and I_Param/F_Param holding the values
        ' from the previous call, so CNCLs tells the caller not to run.
        CNCLs = Math.Abs(H) < 1.0E-33
        If CNCLs Then
            MsgBox("H it is not enough")
            Exit Sub
        End If
        ' CInt rounds to the nearest integer: Tmin 0, Tmax 10, H 0.01 give 1000 steps, and the
        ' ReDim arrays below hold indices 0 to 1000.
        LTmax = CInt((Tmax - Tmin) / H)

        ReDim Xfn(LTmax), Yfn(LTmax), Zfn(LTmax), Rfn(LTmax), Sfn(LTmax)
        ' Integer settings come from boxes 12, 15 and 18; the extra ones from 20, 23 and 25 are
        ' read only when I_Param(1) is 1, otherwise I_Param(5) to I_Param(7) keep their earlier
        ' values.
        I_Param(0) = CInt(tbxMeth0Val(12).Text)
        I_Param(1) = CInt(tbxMeth0Val(15).Text)
        I_Param(2) = CInt(tbxMeth0Val(18).Text)
        If I_Param(1) = 1 Then
            I_Param(5) = CInt(tbxMeth0Val(20).Text)
            I_Param(6) = CInt(tbxMeth0Val(23).Text)
            I_Param(7) = CInt(tbxMeth0Val(25).Text)
        End If
        ' Same rule for the real settings: boxes 27 and 28 always, boxes 29 to 31 only when
        ' I_Param(1) is 1.
        F_Param(0) = CDbl(tbxMeth0Val(27).Text)
        F_Param(1) = CDbl(tbxMeth0Val(28).Text)
        If I_Param(1) = 1 Then
            F_Param(5) = CDbl(tbxMeth0Val(29).Text)
            F_Param(6) = CDbl(tbxMeth0Val(30).Text)
            F_Param(7) = CDbl(tbxMeth0Val(31).Text)
        End If

    End Sub


End Class
End Namespace
