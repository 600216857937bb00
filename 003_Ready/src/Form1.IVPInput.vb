' Loads a model chosen in a sibling Create folder and lets the user enter, save and reload its
' initial component values, parameters and integration-method settings before running and
' continuing an integration. Load reads the model name and the component and parameter counts from
' text files, sizes every per-component and per-parameter array from them, and maps the method
' text boxes to fixed indices. The component, parameter and method loaders set Read_Comp,
' Read_Para and Read_Meth to 1, 2 and 3. The integration toolbar checks their sum before enabling
' Run. Continue then restarts from the last computed state.
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every model path derives from this start directory. The Create path holds the selection
        ' and model-size files, and the Ready path holds the model's data folders.
        CurDir_Cr = System.IO.Directory.GetCurrentDirectory()
        ' The Ready folder is assumed to sit beside Create with the same layout. If the path has
        ' no "Create\bin", the string comes back unchanged and both roots are the same folder.
        CurDir_Re = CurDir_Cr.Replace("Create\bin", "Ready\bin")
        SR = New System.IO.StreamReader(CurDir_Cr & "\Sel_Model.txt")
        ' Only the first line of Sel_Model.txt is used. It names the model subfolder under both
        ' roots.
        ModelName = SR.ReadLine()
        SR.Close()
        StatusBar1.Panels(0).Text = ModelName
        CurDir_Model = CurDir_Re & "\" & ModelName
        CurDir_Cr_Model = CurDir_Cr & "\" & ModelName
        SR = New System.IO.StreamReader(CurDir_Cr_Model & "\Neq.mpl")
        ' The first line of Neq.mpl is the component count. A non-numeric line throws here and
        ' Load stops.
        NComp = CType(SR.ReadLine(), Integer)
        SR.Close()
        ' ReDim gives an upper bound, so each array holds indices 0 to NComp. The loops below use
        ' 1 to NComp, and Continue also uses index 0. F_Y gets one extra slot.
        ReDim Zmin(NComp), Zmax(NComp), Xo(NComp), F_Y(NComp + 1)
        ReDim lblNameComp(NComp), tbxValComp(NComp)
        ' Ncg is set only when NComp is below 12. Otherwise it keeps whatever value it already
        ' had.
        If NComp < 12 Then Ncg = NComp
        ReDim txb_Ic(Ncg), lbl_Clr(Ncg), txb_IcR(Ncg + 1), lbl_ClrR(Ncg)
        ReDim Y1G(Ncg), Y2G(Ncg)
        SR = New System.IO.StreamReader(CurDir_Cr_Model & "\Nparam.mpl")
        NParm = CType(SR.ReadLine(), Integer)
        SR.Close()
        ' Nparam.mpl supplies the parameter count the same way. A count of zero leaves the
        ' parameter panel without rows.
        ReDim lblNamePar(NParm), lbl1NamePar(NParm), tbxValPar(NParm), p(NParm)

        SR = New System.IO.StreamReader(CurDir_Cr & "\Opt_Graph.txt")
        Opt_Graph = SR.ReadLine()
        SR.Close()
        ' This is a palette of 14 colors at indices 0 to 13.
        Clr(0) = Color.Black : Clr(1) = Color.Red : Clr(2) = Color.Gold
        Clr(3) = Color.Lime : Clr(4) = Color.Cyan : Clr(5) = Color.DodgerBlue
        Clr(6) = Color.Fuchsia : Clr(7) = Color.Firebrick : Clr(8) = Color.Peru
        Clr(9) = Color.Green : Clr(10) = Color.LightSteelBlue
        Clr(11) = Color.Blue : Clr(12) = Color.MediumVioletRed
        Clr(13) = Color.LightGray
        ' Selecting index 0 raises SelectedIndexChanged, which sets DiagName and the panel states
        ' before any run.
        ListBox_Plots.SelectedIndex = 0
        ' The run-related buttons stay disabled until data is loaded and checked through the
        ' integration toolbar.
        ToolBarButton_Components.Enabled = False
        ToolBarButton_Run.Enabled = False
        ToolBarButton_Continue.Enabled = False
        ToolBarButton_Calc.Enabled = False
        ToolBarButton_Draw_Rs.Enabled = False
        ToolBarButton_Comp_Rs.Enabled = False

        Txb_IM(1) = New System.Windows.Forms.TextBox
        Txb_IM(1) = txb_Tmin
        Txb_IM(2) = New System.Windows.Forms.TextBox
        Txb_IM(2) = txb_Tmax
        Txb_IM(3) = New System.Windows.Forms.TextBox
        Txb_IM(3) = txb_Xmin
        Txb_IM(4) = New System.Windows.Forms.TextBox
        Txb_IM(4) = txb_Xmax
        Txb_IM(5) = New System.Windows.Forms.TextBox
        Txb_IM(5) = txb_H
        Txb_IM(6) = New System.Windows.Forms.TextBox
        Txb_IM(6) = txb_MF
        Txb_IM(7) = New System.Windows.Forms.TextBox
        Txb_IM(7) = txb_IOPT
        Txb_IM(8) = New System.Windows.Forms.TextBox
        Txb_IM(8) = txb_I_Ypos
        Txb_IM(9) = New System.Windows.Forms.TextBox
        Txb_IM(9) = txb_MAXORD
        Txb_IM(10) = New System.Windows.Forms.TextBox
        Txb_IM(10) = txb_MXSTEP
        Txb_IM(11) = New System.Windows.Forms.TextBox
        Txb_IM(11) = txb_MXHNIL
        Txb_IM(12) = New System.Windows.Forms.TextBox
        Txb_IM(12) = txb_RTOL
        Txb_IM(13) = New System.Windows.Forms.TextBox
        Txb_IM(13) = txb_ATOL
        Txb_IM(14) = New System.Windows.Forms.TextBox
        Txb_IM(14) = txb_H0
        Txb_IM(15) = New System.Windows.Forms.TextBox
        Txb_IM(15) = txb_HMAX
        Txb_IM(16) = New System.Windows.Forms.TextBox
        Txb_IM(16) = txb_HMIN
        Txb_IM(17) = New System.Windows.Forms.TextBox
        Txb_IM(17) = txb_Nums

        ' Txb_SM(1) to Txb_SM(34) index the second group of setting boxes in the same fixed way.
        ' The last entry is txb_Nums_S.
        Txb_SM(1) = New System.Windows.Forms.TextBox
        Txb_SM(1) = txb_NALPHA
        Txb_SM(2) = New System.Windows.Forms.TextBox
        Txb_SM(2) = txb_QMIN
        Txb_SM(3) = New System.Windows.Forms.TextBox
        Txb_SM(3) = txb_QMAX
        Txb_SM(4) = New System.Windows.Forms.TextBox
        Txb_SM(4) = txb_XMIN_S
        Txb_SM(5) = New System.Windows.Forms.TextBox
        Txb_SM(5) = txb_XMAX_S
        Txb_SM(6) = New System.Windows.Forms.TextBox
        Txb_SM(6) = txb_HSTEP
        Txb_SM(7) = New System.Windows.Forms.TextBox
        Txb_SM(7) = txb_QSOLV
        Txb_SM(8) = New System.Windows.Forms.TextBox
        Txb_SM(8) = txb_H00
        Txb_SM(9) = New System.Windows.Forms.TextBox
        Txb_SM(9) = txb_IPARAM
        Txb_SM(10) = New System.Windows.Forms.TextBox
        Txb_SM(10) = txb_LIMIT
        Txb_SM(11) = New System.Windows.Forms.TextBox
        Txb_SM(11) = txb_LIMIT0
        Txb_SM(12) = New System.Windows.Forms.TextBox
        Txb_SM(12) = txb_IPREDICT
        Txb_SM(13) = New System.Windows.Forms.TextBox
        Txb_SM(13) = txb_ACCEL
        Txb_SM(14) = New System.Windows.Forms.TextBox
        Txb_SM(14) = txb_EXACT
        Txb_SM(15) = New System.Windows.Forms.TextBox
        Txb_SM(15) = txb_NDEX
        Txb_SM(16) = New System.Windows.Forms.TextBox
        Txb_SM(16) = txb_EMIN
        Txb_SM(17) = New System.Windows.Forms.TextBox
        Txb_SM(17) = txb_EMAX
        Txb_SM(18) = New System.Windows.Forms.TextBox
        Txb_SM(18) = txb_STAB
        Txb_SM(19) = New System.Windows.Forms.TextBox
        Txb_SM(19) = txb_Nbif
        Txb_SM(20) = New System.Windows.Forms.TextBox
        Txb_SM(20) = txb_Nturn
        Txb_SM(21) = New System.Windows.Forms.TextBox
        Txb_SM(21) = txb_Nstep
        Txb_SM(22) = New System.Windows.Forms.TextBox
        Txb_SM(22) = txb_H1N
        Txb_SM(23) = New System.Windows.Forms.TextBox
        Txb_SM(23) = txb_NHs
        Txb_SM(24) = New System.Windows.Forms.TextBox
        Txb_SM(24) = txb_VHs
        Txb_SM(25) = New System.Windows.Forms.TextBox
        Txb_SM(25) = txb_YY1N1
        Txb_SM(26) = New System.Windows.Forms.TextBox
        Txb_SM(26) = txb_NYYs
        Txb_SM(27) = New System.Windows.Forms.TextBox
        Txb_SM(27) = txb_VYYs
        Txb_SM(28) = New System.Windows.Forms.TextBox
        Txb_SM(28) = txb_U11N
        Txb_SM(29) = New System.Windows.Forms.TextBox
        Txb_SM(29) = txb_NU1s
        Txb_SM(30) = New System.Windows.Forms.TextBox
        Txb_SM(30) = txb_VU1s
        Txb_SM(31) = New System.Windows.Forms.TextBox
        Txb_SM(31) = txb_U21N
        Txb_SM(32) = New System.Windows.Forms.TextBox
        Txb_SM(32) = txb_NU2s
        Txb_SM(33) = New System.Windows.Forms.TextBox
        Txb_SM(33) = txb_VU2s
        Txb_SM(34) = New System.Windows.Forms.TextBox
        Txb_SM(34) = txb_Nums_S
        Pens_Blue = Color.FromArgb(100, 100, 255)
        MeshMaskG3()
        Input2_k()
    End Sub

    Private Sub ListBox_Plots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Plots.SelectedIndexChanged
        'Select index of plot
        Dim SelItem As Object = ListBox_Plots.Items.Item(ListBox_Plots.SelectedIndex)
        ' The item text itself drives both the panel switch here and the branch taken by the Run
        ' button. A list item spelled differently from these three cases leaves the panels
        ' unchanged.
        DiagName = CStr(SelItem)
        Select Case DiagName
            Case "Xi(t)"
                Panel_Phys.Enabled = True
                Panel_Phase_P.Enabled = False
                Panel_Phase_S.Enabled = False
            Case "Xj(Xi)"
                Panel_Phys.Enabled = False
                Panel_Phase_P.Enabled = True
                Panel_Phase_S.Enabled = False
            Case "3_D"
                Panel_Phys.Enabled = False
                Panel_Phase_P.Enabled = False
                Panel_Phase_S.Enabled = True
        End Select
    End Sub

    Private Sub tlb_Com_Par_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlb_Com_Par.ButtonClick
        ' Cases are chosen by the button's position in the toolbar's Buttons collection, so
        ' reordering buttons changes the action. Index 7 does nothing.
        Select Case tlb_Com_Par.Buttons.IndexOf(e.Button)
            Case 3
                ReadComp("Read")
                ToolBarButton_Components.Enabled = True

            Case 5
                ReadParam("Read")

            Case 7

            Case 9
                Me.Close()
        End Select
    End Sub

    Private Sub MenuItem_Comp_I_Def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Comp_I_Def.Click
        ReadComp("Dflt")
        ' ReadComp already sets Read_Comp to 1 on success, so this repeats the value.
        Read_Comp = 1
        ToolBarButton_Components.Enabled = True
    End Sub

    ''' <summary>
    ''' With Flag "Read" it fills the component rows from a user-chosen .cmp file. Any other flag
    ''' fills zeros. Each call rebuilds the rows from scratch.
    ''' </summary>
    Private Sub ReadComp(ByVal Flag As String)
        Dim i As Integer
        'Set numbers of components
        If Flag = "Read" Then
            Dim OpenFileDialog As New OpenFileDialog
            With OpenFileDialog
                .InitialDirectory = CurDir_Model
                .Filter = "Component files (*.cmp)|*.cmp|All Files|*.*"
                ' On Cancel the panel keeps its current rows, and Read_Comp
                ' is left unchanged.
                If .ShowDialog = DialogResult.Cancel Then Exit Sub
                SR = New System.IO.StreamReader(.FileName)
            End With
        End If
        ' Clearing removes the old row controls, so only the rows created below remain. The header
        ' label is put back first.
        pnl_IniDat.Controls.Clear()
        pnl_IniDat.Controls.Add(Me.lblIniDat)
        'Create Names, Values, 3D for components 
        Try
            For i = 1 To NComp
                lblNameComp(i) = New System.Windows.Forms.Label
                With lblNameComp(i)
                    .BackColor = System.Drawing.Color.Gainsboro
                    .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                    ' Rows are 20 pixels apart, starting at 40. For example, component 3 sits at y
                    ' = 40 + 2*20 = 80.
                    .Location = New System.Drawing.Point(50, 40 + (i - 1) * 20)
                    .Size = New System.Drawing.Size(100, 21)
                    .Font = txtFont1
                    .Text = "xo(" & i & ") = "
                    .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                    pnl_IniDat.Controls.Add(lblNameComp(i))
                End With
                tbxValComp(i) = New System.Windows.Forms.TextBox
                With tbxValComp(i)
                    .BackColor = System.Drawing.Color.White
                    .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                    .Location = New System.Drawing.Point(149, 40 + (i - 1) * 20)
                    .Size = New System.Drawing.Size(120, 20)
                    .Font = txtFont
                    If Flag = "Read" Then
                        ' The file needs one numeric line per component, in index order. For
                        ' example, a line "0.5" shows as "5.000000E-01". A non-numeric or missing
                        ' line throws, and Read_Comp is then not set.
                        .Text = Format(CType(SR.ReadLine(), Double), "0.000000E+00")
                    Else
                        .Text = "0.000000E+00"
                    End If
                    .TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                    pnl_IniDat.Controls.Add(tbxValComp(i))
                    ' Each new box gets its own KeyPress and Leave handlers. Rebuilding the rows
                    ' replaces the boxes rather than adding handlers to old ones.
                    AddHandler .KeyPress, AddressOf TheHandler0
                    AddHandler .Leave, AddressOf TheHandler
                End With
            Next
        Finally
            ' The reader is closed even if a line fails to parse. In the default path this is the
            ' SR left from an earlier use.
            SR.Close()
        End Try
        ' 1 is this loader's share of the readiness sum checked by the integration toolbar.
        Read_Comp = 1
    End Sub

    Private Sub MenuItem_Comp_I_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Comp_I_Save.Click
        Dim i As Integer
        Dim SaveFileDialog As New SaveFileDialog
        With SaveFileDialog
            .InitialDirectory = CurDir_Model
            .Filter = "Component files (*.cmp)|*.cmp|All Files|*.*"
            .FileName = "Compn"
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            SW = New System.IO.StreamWriter(.FileName)
        End With
        With SW
            For i = 1 To NComp
                ' One line per component is written, in index order, exactly as the box shows it.
                ' This gives the layout that ReadComp reads back.
                .WriteLine(tbxValComp(i).Text)
            Next
            .Close()
        End With
    End Sub

    Private Sub MenuItem_Par_I_Def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Par_I_Def.Click
        ReadParam("Dflt")
        ' The default path of ReadParam does not set Read_Para, so it is set here.
        Read_Para = 2
    End Sub

    Private Sub ReadParam(ByVal Flag As String)
        'Read Parameters or fill All Parameters            
        Dim i As Integer
        ' Unlike ReadComp, the panel is cleared before the file dialog. Cancelling therefore
        ' leaves only the header label.
        pnl_ModPar.Controls.Clear()
        pnl_ModPar.Controls.Add(Me.lblModPar)
        If Flag = "Read" Then
            Dim OpenFileDialog As New OpenFileDialog
            With OpenFileDialog
                .InitialDirectory = CurDir_Model
                .Filter = "Parameters files (*.prm)|*.prm|All Files|*.*"
                If .ShowDialog = DialogResult.Cancel Then Exit Sub
                SR = New System.IO.StreamReader(.FileName)
            End With
            Try
                ' Names.nms in the model folder supplies the caption for each parameter's third
                ' column. If it cannot be opened, the already-open .prm reader is closed and the
                ' exception is passed on.
                SR1 = New System.IO.StreamReader(CurDir_Model & "\Names.nms")
            Catch
                SR.Close()
                Throw
            End Try
        End If
        Try
            If NParm <> 0 Then
                For i = 1 To NParm
                    lblNamePar(i) = New System.Windows.Forms.Label
                    With lblNamePar(i)
                        .BackColor = System.Drawing.Color.Gainsboro
                        .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                        .Location = New System.Drawing.Point(50, 40 + (i - 1) * 20)
                        .Size = New System.Drawing.Size(100, 21)
                        .Font = txtFont1
                        ' Each row has three columns: the index label at x=50, the value box at
                        ' x=149 and the name label at x=268.
                        .Text = "p(" & i & ") = "
                        .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                        pnl_ModPar.Controls.Add(lblNamePar(i))
                    End With

                    tbxValPar(i) = New System.Windows.Forms.TextBox
                    With tbxValPar(i)
                        .BackColor = System.Drawing.Color.White
                        .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                        .Location = New System.Drawing.Point(149, 40 + (i - 1) * 20)
                        .Size = New System.Drawing.Size(120, 20)
                        .Font = txtFont
                        If Flag = "Read" Then
                            ' One numeric line per parameter is read, in index order, and
                            ' formatted like the components. The default value is 1.000000E+00
                            ' instead of zero.
                            .Text = Format(CType(SR.ReadLine(), Double), "0.000000E+00")
                        Else
                            .Text = "1.000000E+00"
                        End If
                        .TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                        pnl_ModPar.Controls.Add(tbxValPar(i))
                        AddHandler .KeyPress, AddressOf TheHandler0
                        AddHandler .Leave, AddressOf TheHandler
                    End With
                    lbl1NamePar(i) = New System.Windows.Forms.Label
                    With lbl1NamePar(i)
                        .BackColor = System.Drawing.Color.Gainsboro
                        .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                        .Location = New System.Drawing.Point(268, 40 + (i - 1) * 20)
                        .Size = New System.Drawing.Size(130, 21)
                        .Font = txtFont1
                        ' The name label stays empty in the default path.
                        If Flag = "Read" Then .Text = SR1.ReadLine()
                        .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                        pnl_ModPar.Controls.Add(lbl1NamePar(i))
                    End With
                Next
            End If
        Finally
            SR.Close()
            ' SR1 is only opened in the read path, so only that path closes it.
            If Flag = "Read" Then SR1.Close()
        End Try
        ' 2 is the parameters' share of the readiness sum.
        If Flag = "Read" Then Read_Para = 2


    End Sub

    Private Sub MenuItem_Par_I_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Par_I_Sav.Click
        Dim i As Integer
        ' With no parameters there is nothing to save, so no dialog is shown.
        If NParm = 0 Then Exit Sub
        Dim SaveFileDialog As New SaveFileDialog
        With SaveFileDialog
            .InitialDirectory = CurDir_Model
            .Filter = "Parameters files (*.prm)|*.prm|All Files|*.*"
            .FileName = "Param"
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            SW = New System.IO.StreamWriter(.FileName)
        End With
        With SW
            For i = 1 To NParm
                .WriteLine(tbxValPar(i).Text)
            Next
            .Close()
        End With
    End Sub
    'Read Method for Integration
    Private Sub Meth_I_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlb_Meth_I.ButtonClick
        ' The action again depends on button position. Index 5 does nothing.
        Select Case tlb_Meth_I.Buttons.IndexOf(e.Button)
            Case 3
                ReadMeth()

            Case 5

            Case 7
                Me.Close()
        End Select
    End Sub

    Private Sub ReadMeth()
        Dim OpenFileDialog As New OpenFileDialog
        Dim i As Integer
        With OpenFileDialog
            .InitialDirectory = CurDir_Model
            .Filter = "Method files (*.mth)|*.mth|All Files|*.*"
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            SR = New System.IO.StreamReader(.FileName)
        End With

        With SR
            ' Exactly 17 lines are read, one per Txb_IM slot. A shorter file leaves later boxes
            ' set to Nothing from ReadLine.
            For i = 1 To 17
                Txb_IM(i).Text = .ReadLine()
            Next
            .Close()
        End With
        ' 3 is the method's share of the readiness sum.
        Read_Meth = 3
    End Sub
    'Default for method
    Private Sub MenuItem_Meth_Def_Int_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Meth_Def_Int.Click
        Dim i As Integer
        ' Defaults come from the Ready root itself, not from the model folder.
        SR = New System.IO.StreamReader(CurDir_Re & "\Methd_Dflt.mth")
        With SR
            For i = 1 To 17
                Txb_IM(i).Text = .ReadLine()
            Next
            .Close()
        End With
        Read_Meth = 3
        ' This changes the process working directory. Any later relative file path resolves
        ' against the model folder.
        System.Environment.CurrentDirectory = CurDir_Model
    End Sub

    'Save Method for Integration
    Private Sub MenuItem_Meth_Sav_Int_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Meth_Sav_Int.Click
        Dim SaveFileDialog As New SaveFileDialog
        Dim i As Integer
        With SaveFileDialog
            .InitialDirectory = CurDir_Model
            .Filter = "Method files (*.mth)|*.mth|All Files|*.*"
            .FileName = "Methd"
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            SW = New System.IO.StreamWriter(.FileName)
        End With

        With SW
            For i = 1 To 17
                ' This writes the 17 boxes in Txb_IM order, the layout that ReadMeth expects.
                .WriteLine(Txb_IM(i).Text)
            Next
            .Close()
        End With
    End Sub
    'Run Integration
    Private Sub ToolBar_Integr_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Integr.ButtonClick
        Select Case ToolBar_Integr.Buttons.IndexOf(e.Button)
            Case 3
                ' The shares 1, 2 and 3 make 6 only when all three are loaded. For example,
                ' components plus method give 1+0+3 = 4, and components plus parameters give 3.
                ' Every sum not listed is reported as missing components.
                Select Case Read_Comp + Read_Para + Read_Meth
                    Case 6
                        ToolBarButton_Run.Enabled = True
                    Case 4
                        MsgBox("Is Not given data 'Parameters'")
                        Exit Sub
                    Case 3
                        MsgBox("Is Not given data 'Method'")
                        Exit Sub
                    Case 1
                        MsgBox("Is Not given data 'Parameters' and 'Method'")
                        Exit Sub
                    Case Else
                        MsgBox("Is Not given data 'Components'")
                        Exit Sub
                End Select
                ' This runs only when all three inputs are present. The Run button is enabled just
                ' before it.
                ViewComp()

            Case 5
                DataInput(0)
                ' DataInput fills H. A magnitude below 1e-33 aborts before any grid or integration
                ' call.
                If Math.Abs(H) < 1.0E-33 Then Exit Sub
                Select Case DiagName
                    Case "Xi(t)"
                        InitGrid_I()
                        Start_Integr()
                    Case "Xj(Xi)"
                        ' For the phase plot, a zero Jg skips the run.
                        If Jg = 0 Then Exit Sub
                        InitGrid_I()
                        Start_Integr()
                    Case "3_D"
                        If Kg = 0 Then Exit Sub
                        ' The 3-D branch calls InputPar instead of InitGrid_I, and adds RunGen
                        ' after integrating.
                        InputPar()
                        Start_Integr()
                        RunGen()
                End Select
                ' Continue becomes available only after a Run that got past the checks.
                ToolBarButton_Continue.Enabled = True
            Case 7
                ' DataInput is called with 1 here and with 0 for Run.
                DataInput(1)
                If Math.Abs(H) < 1.0E-33 Then Exit Sub
                [Continue]()
                ' RunGen follows only for the 3-D plot with a non-zero Kg, matching the Run
                ' branch.
                If DiagName = "3_D" And Not Kg = 0 Then RunGen()
            Case 9
                MsgBox("Help")
            Case 11
                Me.Close()
        End Select

    End Sub

    Private Sub MenuItem_Clear_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Clear_I.Click
        ' Only the displayed image is dropped. No stored results are touched.
        PictureBox_Graph.Image = Nothing
    End Sub
    'Procedure for initial condition
    Private Sub [Continue]()

        ' This uses the same Jg guard as the Run branch for the phase plot.
        If DiagName = "Xj(Xi)" And Jg = 0 Then Exit Sub
        Dim i As Integer
        ' Slot 0 of F_Y is set to the previous end time before the copy. The whole final state,
        ' including time, then becomes the new start vector Xo.
        F_Y(0) = Tmax
        I_Y(0) = 1
        For i = 0 To NComp
            Xo(i) = F_Y(i)
            ' The bounds start at the opposite extremes (+1e6 and -1e6), so the first computed
            ' value replaces both.
            Zmin(i) = 1000000#
            Zmax(i) = -1000000#
        Next
        ' Tmin and Tmax are set only after the state copy. The copy above therefore uses the old
        ' Tmax, and the new interval starts at zero with the end taken again from the text box.
        Tmin = 0 : Tmax = CDbl(txb_Tmax.Text)
        NazPotTab()
        ' The 3-D plot keeps its own setup, so the grid is rebuilt only for the other plots.
        If Not (DiagName = "3_D") Then InitGrid_I()
        ' These calls run in a fixed order once the new start state and limits are set: ORV on
        ' F_Y, then Schyot, Mascht and Massiv_I.
        ORV(0, F_Y)
        Schyot()
        Mascht()
        Massiv_I()
    End Sub

End Class
End Namespace
