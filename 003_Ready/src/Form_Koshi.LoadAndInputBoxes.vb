Imports System.IO

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    Private Sub Form_Koshi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CurDirRe_Create = Directory.GetCurrentDirectory()
        ' Only the first "Create\bin" in the path is mapped, so "...\Create\bin\Debug" becomes
        ' "...\Ready\bin\Debug"; a path without that text is left unchanged.
        CurDirRe_Ready = CurDirRe_Create.Replace("Create\bin", "Ready\bin")
        SR = New StreamReader(CurDirRe_Create + "\SlctModel.txt")
        ModelNameRe = SR.ReadLine()
        SR.Close()
        StatusBar1.Panels(0).Text = ModelNameRe
        ' "(none)" means no model is selected, and then everything model-specific is skipped,
        ' including the method grids that read from the Create directory.
        If ModelNameRe <> "(none)" Then
            WorkDirRe = CurDirRe_Ready + "\" + ModelNameRe
            SR = New StreamReader(WorkDirRe + "\Neq.mpl")
            NComp = CInt(SR.ReadLine())
            SR.Close()
            ' ReDim X(n) gives indices 0..n, so arrays sized NC1 hold one element more than those
            ' sized NComp; the code fills indices from 1.
            NC1 = NComp + 1
            ReDim Xo(NComp)
            ReDim F_Y(NC1)
            ReDim HHN1(NC1)
            ReDim YYN1(NC1)
            ReDim U1N1(NC1)
            ReDim U2N1(NC1)
            ReDim Y1G(NComp)
            ReDim Y2G(NComp)
            ReDim XUmin(NComp)
            ReDim XUmax(NComp)
            ReDim NrmP(NComp + 1)
            ReDim PntP(NComp + 1)
            ReDim Xpoi(NComp)
            ReDim PntPp(NComp)
            ReDim tbxPuan_Num(NComp)
            ReDim tbxPuan_N(NComp)
            ReDim tbxPuan_Xo(NComp)
            ReDim HH_Risolv(NC1)
            ReDim YY_Risolv(NC1)
            ReDim U1_Risolv(NC1)
            ReDim U2_Risolv(NC1)
            ReDim YYstep(NComp)
            ReDim CompSS(NComp)
            ' Caps the colour-group count at 12: NComp=5 gives 5 boxes in Depend_Ncg_IVP, and
            ' NComp=20 gives 12.
            If NComp < 12 Then
                Ncg = NComp
            Else
                Ncg = 12
            End If
            SR = New StreamReader(WorkDirRe + "\Nparam.mpl")
            NParm = CInt(SR.ReadLine())
            SR.Close()
            ' With no parameters p still gets indices 0..1, while ParmSS gets only index 0 and the
            ' loops in Depend_NParm run zero times.
            If NParm = 0 Then
                ReDim p(1)
            Else
                ReDim p(NParm)
            End If
            ReDim ParmSS(NParm)
            ' These calls must follow the counts and directories set above, because each one sizes
            ' its arrays from NComp, NParm or Ncg and opens files under WorkDirRe or
            ' CurDirRe_Create.
            Depend_NComp()
            Depend_NParm()
            Depend_NMeth0()
            Depend_Ncg_IVP()
            Depend_NMeth1()
            Depend_NMeth2()
            Depend_Ncg_SS()
            Depend_Unroll()
            Depend_PoinHP()
        End If

        rbt_On.Checked = True
        rbt_Temp_IVP.Checked = True
        rbt_Temp_SS.Checked = True
        rbt_Xit.Checked = True

        Pens_Blue = Color.FromArgb(100, 100, 255)

        MeshMaskG3()
        Input2_k()

        tbb_IVP_Calc_Cont.Enabled = False
        tbb_SS_Calc_Run.Enabled = False
        tbb_SS_Unrol_Read_N.Enabled = False
        tbb_SS_Unrol_Run.Enabled = False

        miResl.Enabled = False
        miMinMax.Enabled = False
        mi_Poincare_Point.Enabled = False

        miUnrl_Save.Enabled = False
        miUnrl_View.Enabled = False

        ' Paints an 8x8 blue dot into PictureBox_Stab_Vspm through the graphics object that
        ' GetGraphicsObject returns.
        Dim g As Graphics
        GetGraphicsObject(PictureBox_Stab_Vspm, g)
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.FillEllipse(Brushes.Blue, 0, 0, 8, 8)

        blCauchy = False

        ' The three helper forms are created once here and placed at this form's top-left corner
        ' as it stands during Load.
        fMess = New Form_Mess()
        fMess.Top = Me.Top
        fMess.Left = Me.Left

        fCont = New Form_Cont()
        fCont.Top = Me.Top
        fCont.Left = Me.Left

        fView = New Form_View()
        fView.Top = Me.Top
        fView.Left = Me.Left

        SetColRow()
        Turn_Off()

        rbt_3D.Enabled = False
        rbt_Poin.Enabled = False
        rbt_PhaPua.Enabled = False

        With Me
            RadioButton_Thick.Checked = True
            RadioButton_One.Checked = True
            RadioButton_Yes.Checked = True
            RadioButton_PHPY.Checked = True
            RadioButton_Thick_SS.Checked = True
            N_Xo_Yes = False
            ' Today is converted to text with the current culture's short date format.
            .StatusBar1.Panels(7).Text = Today
        End With
        ' Type.GetType("Mono.Runtime") returns a type only when running on Mono, so separators are
        ' hidden only there.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then HideSeparators(Me)
    End Sub

    ''' <summary>
    ''' Mono lays a separator of these vertical toolbars out as tall as a button, which pushes the
    ''' last buttons under the group boxes below them; there the separators are hidden.
    ''' </summary>
    Private Sub HideSeparators(ByVal Parent As Control)
        ' Recurses into every child, so toolbars nested in panels or group boxes are found too.
        For Each C As Control In Parent.Controls
            If TypeOf C Is ToolBar Then
                For Each B As ToolBarButton In CType(C, ToolBar).Buttons
                    If B.Style = ToolBarButtonStyle.Separator Then B.Visible = False
                Next
            End If
            HideSeparators(C)
        Next
    End Sub

    Private Sub Depend_NComp()
        ReDim tbxCompArrNam(NComp), tbxCompVal(NComp)
        ReDim tbxCompSpcNam(NComp)
        ' Comp.cmp is read twice: the first pass finds the longest name to size the name column,
        ' the second fills the rows. Each line holds the value before an apostrophe and the name
        ' after it, so every line needs an apostrophe.
        Dim Ln, MaxCmp, CmpWidth As Integer

        SR = New StreamReader(WorkDirRe + "\Comp.cmp")
        For I = 1 To NComp
            Words = Split(SR.ReadLine(), "'")
            Ln = Words(1).Length
            If MaxCmp < Ln Then MaxCmp = Ln
        Next
        SR.Close()

        ' Allows 7 pixels per character with a floor of 542: a longest name of 100 characters
        ' gives 700, and one of 50 gives 350, which is raised to 542.
        CmpWidth = 7 * MaxCmp
        If CmpWidth < 542 Then CmpWidth = 542

        ' The three columns start at x=0, 88 and 244; tbxCoPa trims each width by 2, so the
        ' 89-wide label column ends at 86, just short of the value column.
        tbxCoPa("ArrNam", NComp, tbxCompArrNam, 0, 89, " xo(", Panel_Comp)
        tbxCoPa("Val", NComp, tbxCompVal, 88, 157, Str, Panel_Comp)
        tbxCoPa("SpcNam", NComp, tbxCompSpcNam, 244, CmpWidth, Str, Panel_Comp)

        SR = New StreamReader(WorkDirRe + "\Comp.cmp")
        For I = 1 To NComp
            Words = Split(SR.ReadLine(), "'")
            With tbxCompVal(I)
                ' The value goes through CDbl and back to text in the current culture, so "1.50"
                ' shows as "1.5", and a non-numeric value raises a conversion error.
                .Text = CDbl(Words(0))
                ' Only the value column gets the edit handlers; the label and name columns take
                ' none here.
                AddHandler .KeyPress, AddressOf TheHandler0
                AddHandler .Leave, AddressOf TheHandler
            End With
            tbxCompSpcNam(I).Text = Trim(Words(1))
        Next
        SR.Close()
        StatusBar1.Panels(1).Text = "Comp.cmp"
    End Sub

    ''' <summary>
    ''' Follows the same two-pass layout as Depend_NComp, using Parm.prm and the "  p(" label
    ''' prefix.
    ''' </summary>
    Private Sub Depend_NParm()
        ReDim tbxParmArrNam(NParm), tbxParmVal(NParm)
        ReDim tbxParmSpcNam(NParm)
        Dim Ln, MaxPrm, PrmWidth As Integer

        SR = New StreamReader(WorkDirRe + "\Parm.prm")
        For I = 1 To NParm
            Words = Split(SR.ReadLine(), "'")
            Ln = Words(1).Length
            If MaxPrm < Ln Then MaxPrm = Ln
        Next
        SR.Close()

        ' 7 pixels per character with the same 542-pixel floor.
        PrmWidth = 7 * MaxPrm
        If PrmWidth < 542 Then PrmWidth = 542
        tbxCoPa("ArrNam", NParm, tbxParmArrNam, 0, 89, "  p(", Panel_Parm)
        tbxCoPa("Val", NParm, tbxParmVal, 88, 157, Str, Panel_Parm)
        tbxCoPa("SpcNam", NParm, tbxParmSpcNam, 244, PrmWidth, Str, Panel_Parm)

        SR = New StreamReader(WorkDirRe + "\Parm.prm")
        For I = 1 To NParm
            Words = Split(SR.ReadLine(), "'")
            With tbxParmVal(I)
                .Text = CDbl(Words(0))
                AddHandler .KeyPress, AddressOf TheHandler0
                AddHandler .Leave, AddressOf TheHandler
            End With
            tbxParmSpcNam(I).Text = Trim(Words(1))
        Next
        SR.Close()
        StatusBar1.Panels(2).Text = "Parm.prm"
    End Sub

    ''' <summary>
    ''' Creates NCoPa boxes at indices 1..NCoPa in the given array. Pan_CoPa is typed Object, so its
    ''' Controls.Add call is late-bound.
    ''' </summary>
    Public Sub tbxCoPa(ByVal Str As String, ByVal NCoPa As Integer, ByVal tbxCoPa As TextBox(), ByVal Left As Integer, ByVal Width As Integer, ByVal Str1 As String, ByVal Pan_CoPa As Object)
        For I = 1 To NCoPa
            tbxCoPa(I) = New TextBox()
            With tbxCoPa(I)
                .BorderStyle = BorderStyle.None

                .BackColor = Color.FromArgb(255, 255, 235)

                ' Label mode makes the box read-only with a label such as " xo(0003) = " for I=3;
                ' indices above 9999 print with more digits.
                If Str = "ArrNam" Then
                    .BackColor = Color.WhiteSmoke
                    .Text = Str1 + Format(I, "0000") + ") = "
                    .ReadOnly = True
                End If

                .TextAlign = HorizontalAlignment.Left
                .Location = New System.Drawing.Point(Left, (I - 1) * 18)
                .Size = New System.Drawing.Size(Width - 2, 17)
                .AutoSize = False
                .Font = txtFont_CN
            End With
            Pan_CoPa.Controls.Add(tbxCoPa(I))
        Next
    End Sub

    ''' <summary>
    ''' The number and description columns come from files in the Create directory, one line per row
    ''' for NMeth0 rows. Values come from the model's Meth0.mt0, one line for each index in Nums0,
    ''' read in the order Nums0 lists them.
    ''' </summary>
    Private Sub Depend_NMeth0()
        ReDim tbxMeth0Num(NMeth0), tbxMeth0Dsc(NMeth0), tbxMeth0Val(NMeth0)
        SR = New StreamReader(CurDirRe_Create + "\Meth0_Num_IVP_1.mt0")
        SR1 = New StreamReader(CurDirRe_Create + "\Meth0_Dscr_IVP_1.mt0")

        tbxMeth0(SR, tbxMeth0Num, 0, 25)
        tbxMeth0(SR1, tbxMeth0Dsc, 24, 643)
        SR.Close()
        SR1.Close()
        SR = New StreamReader(WorkDirRe + "\Meth0.mt0")

        For Each I In Nums0
            tbxMeth0Val(I) = New TextBox()
            With tbxMeth0Val(I)
                ' Indices below 12 get the pale yellow background, and 12 and above get pale pink.
                If I < 12 Then
                    .BackColor = Color.FromArgb(255, 255, 235)
                Else
                    .BackColor = Color.FromArgb(255, 235, 235)
                End If
                .BorderStyle = BorderStyle.None
                ' x=666 sits just right of the description column, which runs from 24 and is 641
                ' pixels wide.
                .Location = New System.Drawing.Point(666, (I - 1) * 18)
                .Size = New System.Drawing.Size(166, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = SR.ReadLine()
                .TextAlign = HorizontalAlignment.Left
                AddHandler .KeyPress, AddressOf TheHandler0
                AddHandler .Leave, AddressOf TheHandler
            End With
            Panel_Meth.Controls.Add(tbxMeth0Val(I))
        Next
        SR.Close()
        StatusBar1.Panels(3).Text = "Meth0.mt0"
    End Sub

    ''' <summary>
    ''' Builds NMeth0 read-only rows from successive lines of SRs; at end of file ReadLine returns
    ''' Nothing and the box stays empty.
    ''' </summary>
    Private Sub tbxMeth0(ByVal SRs As StreamReader, ByVal tbxMethS As TextBox(), _
    ByVal LeftS As Integer, ByVal WidthS As Integer)
        For I = 1 To NMeth0
            tbxMethS(I) = New TextBox()
            With tbxMethS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Color.WhiteSmoke
                .Location = New System.Drawing.Point(LeftS, (I - 1) * 18)
                .Size = New System.Drawing.Size(WidthS - 2, 17)
                .AutoSize = False
                .Text = SRs.ReadLine()
                .ReadOnly = True
                .Font = txtFont_CN
                .TextAlign = HorizontalAlignment.Left
            End With
            Panel_Meth.Controls.Add(tbxMethS(I))
        Next
    End Sub

    ''' <summary>
    ''' Builds one box per colour group, using Clr(I) as its background and one line of Icg_IVP.txt
    ''' as its text. The rows start 21 pixels down inside gb_NumCol, and these boxes use TheHandler1
    ''' and TheHandler2 instead of the handlers the grids use.
    ''' </summary>
    Private Sub Depend_Ncg_IVP()
        SR = New StreamReader(WorkDirRe + "\Icg_IVP.txt")
        ReDim tbxIcg_IVP(Ncg)

        For I = 1 To Ncg
            tbxIcg_IVP(I) = New TextBox()
            With tbxIcg_IVP(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Clr(I)
                .Location = New System.Drawing.Point(38, 21 + (I - 1) * 18)
                .Size = New System.Drawing.Size(48, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = SR.ReadLine()
                .TextAlign = HorizontalAlignment.Center
                AddHandler .KeyPress, AddressOf TheHandler1
                AddHandler .Leave, AddressOf TheHandler2
            End With
            gb_NumCol.Controls.Add(tbxIcg_IVP(I))
        Next

        SR.Close()
    End Sub

    ''' <summary>
    ''' Works like Depend_NMeth0 for the steady-state method grid in Panel_Met1, except that the
    ''' values are read through SR1.
    ''' </summary>
    Private Sub Depend_NMeth1()
        ReDim tbxMeth1Num(NMeth1), tbxMeth1Dsc(NMeth1), tbxMeth1Val(NMeth1)
        With Me
            SR = New StreamReader(CurDirRe_Create + "\Meth1_Num_SS_1.mt1")
            SR1 = New StreamReader(CurDirRe_Create + "\Meth1_Dsc_SS_1.mt1")

            tbxMeth1(SR, tbxMeth1Num, 0, 25)
            tbxMeth1(SR1, tbxMeth1Dsc, 24, 643)
            SR.Close()
            SR1.Close()
            SR1 = New StreamReader(WorkDirRe + "\Meth1.mt1")

            For Each I In Nums1
                tbxMeth1Val(I) = New TextBox()
                With tbxMeth1Val(I)
                    .BorderStyle = BorderStyle.None
                    ' Here the colour threshold is index 9 instead of 12.
                    If I < 9 Then
                        .BackColor = Color.FromArgb(255, 255, 235)
                    Else
                        .BackColor = Color.FromArgb(255, 235, 235)
                    End If
                    .Location = New System.Drawing.Point(666, (I - 1) * 18)
                    .Size = New System.Drawing.Size(166, 17)
                    .AutoSize = False
                    .Font = txtFont_CN
                    .Text = SR1.ReadLine()
                    .TextAlign = HorizontalAlignment.Left
                    AddHandler .KeyPress, AddressOf TheHandler0
                    AddHandler .Leave, AddressOf TheHandler
                End With
                Panel_Met1.Controls.Add(tbxMeth1Val(I))
            Next
            SR1.Close()
            ' Row 23 always shows NComp+1, whatever Meth1.mt1 holds; this needs 23 to be among
            ' Nums1 so that the box exists.
            tbxMeth1Val(23).Text = NComp + 1
            .StatusBar1.Panels(4).Text = "Meth1.mt1"
        End With
    End Sub

    Private Sub tbxMeth1(ByVal SRs As StreamReader, ByVal tbxMethS As TextBox(), _
    ByVal LeftS As Integer, ByVal WidthS As Integer)

        For I = 1 To NMeth1
            tbxMethS(I) = New TextBox()
            With tbxMethS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Color.WhiteSmoke
                .Location = New System.Drawing.Point(LeftS, (I - 1) * 18)
                .Size = New System.Drawing.Size(WidthS - 2, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = SRs.ReadLine()
                .ReadOnly = True
                .TextAlign = HorizontalAlignment.Left
            End With
            Panel_Met1.Controls.Add(tbxMethS(I))
        Next

    End Sub

    ''' <summary>
    ''' Works like Depend_NMeth1 for Panel_Method2, but every value row is pink.
    ''' </summary>
    Private Sub Depend_NMeth2()
        ReDim tbxMeth2Num(NMeth2), tbxMeth2Dsc(NMeth2), tbxMeth2Val(NMeth2)
        With Me
            SR = New StreamReader(CurDirRe_Create + "\Meth2_Num_SS_1.mt2")
            SR1 = New StreamReader(CurDirRe_Create + "\Meth2_Dscr_SS_1.mt2")

            tbxMeth2(SR, tbxMeth2Num, 0, 25)
            tbxMeth2(SR1, tbxMeth2Dsc, 24, 643)
            SR.Close()
            SR1.Close()
            SR = New StreamReader(WorkDirRe + "\Meth2.mt2")

            For Each I In Nums2
                tbxMeth2Val(I) = New TextBox()
                With tbxMeth2Val(I)
                    .BorderStyle = BorderStyle.None
                    .BackColor = Color.FromArgb(255, 235, 235)
                    .Location = New System.Drawing.Point(666, (I - 1) * 18)
                    .Size = New System.Drawing.Size(166, 17)
                    .AutoSize = False
                    .Font = txtFont_CN
                    .Text = SR.ReadLine()
                    .TextAlign = HorizontalAlignment.Left
                    AddHandler .KeyPress, AddressOf TheHandler0
                    AddHandler .Leave, AddressOf TheHandler
                End With
                Panel_Method2.Controls.Add(tbxMeth2Val(I))
            Next
            ' SR stays open on Meth2.mt2 until after Meth2_Add returns.
            Meth2_Add()
            SR.Close()
            .StatusBar1.Panels(5).Text = "Meth2.mt2"
        End With
    End Sub

    Private Sub tbxMeth2(ByVal SRs As StreamReader, ByVal tbxMethS As TextBox(), _
    ByVal LeftS As Integer, ByVal WidthS As Integer)

        For I = 1 To NMeth2
            tbxMethS(I) = New TextBox()
            With tbxMethS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Color.WhiteSmoke
                .Location = New System.Drawing.Point(LeftS, (I - 1) * 18)
                .Size = New System.Drawing.Size(WidthS - 2, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .Text = SRs.ReadLine()
                .ReadOnly = True
                .TextAlign = HorizontalAlignment.Left
            End With
            Panel_Method2.Controls.Add(tbxMethS(I))
        Next

    End Sub

    ''' <summary>
    ''' Lays out four number/value column pairs at x=0, 199, 398 and 597. Each pair is a 58-wide
    ''' number column and a 128-wide value column one pixel to its right, and consecutive pairs are
    ''' 199 pixels apart.
    ''' </summary>
    Private Sub Meth2_Add()

        ' The value column starts at index 2, so each value array has no box at index 1 and its
        ' first row is left blank beside number row 1.
        tbxMeth2_Add(1, tbxMeth2_HH_Num, 0, 58)
        tbxMeth2_Add(2, tbxMeth2_HH_Val, 59, 128)
        Meth2_Words(Num_HH, tbxMeth2_HH_Num, tbxMeth2_HH_Val)

        tbxMeth2_Add(1, tbxMeth2_YY_Num, 199, 58)
        tbxMeth2_Add(2, tbxMeth2_YY_Val, 258, 128)
        Meth2_Words(Num_YY, tbxMeth2_YY_Num, tbxMeth2_YY_Val)

        tbxMeth2_Add(1, tbxMeth2_U1_Num, 398, 58)
        tbxMeth2_Add(2, tbxMeth2_U1_Val, 457, 128)
        Meth2_Words(Num_U1, tbxMeth2_U1_Num, tbxMeth2_U1_Val)

        tbxMeth2_Add(1, tbxMeth2_U2_Num, 597, 58)
        tbxMeth2_Add(2, tbxMeth2_U2_Val, 666, 128)
        Meth2_Words(Num_U2, tbxMeth2_U2_Num, tbxMeth2_U2_Val)

    End Sub

    ''' <summary>
    ''' Creates rows I1..Num_Add in Panel_Method21 at full width, without the 2-pixel trim the other
    ''' helpers apply. Every box, number column included, is editable and gets the edit handlers.
    ''' </summary>
    Private Sub tbxMeth2_Add(ByVal I1 As Integer, ByVal tbxMethS As TextBox(), _
    ByVal LeftS As Integer, ByVal WidthS As Integer)

        For I = I1 To Num_Add
            tbxMethS(I) = New TextBox()
            With tbxMethS(I)
                .BorderStyle = BorderStyle.None
                .BackColor = Color.WhiteSmoke
                .Location = New System.Drawing.Point(LeftS, (I - 1) * 18)
                .Size = New System.Drawing.Size(WidthS, 17)
                .AutoSize = False
                .Font = txtFont_CN
                .TextAlign = HorizontalAlignment.Left
                AddHandler .KeyPress, AddressOf TheHandler0
                AddHandler .Leave, AddressOf TheHandler
            End With
            Panel_Method21.Controls.Add(tbxMethS(I))
        Next

    End Sub

End Class
End Namespace
