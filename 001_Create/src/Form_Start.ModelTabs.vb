' Drives the model-creation window. At load it reads model names from ModelList.txt in the start
' directory and derives a parallel Ready directory, under which each model gets its own folder.
' Pressing Enter in the name box creates that folder and sets WorkDirCr. The save handlers refuse
' to run until WorkDirCr is set, then write Fcn.mpl, Neq.mpl, Nparam.mpl and Comp.cmp into it,
' copying some of them into the shared Taldavel\INPUT folder. Solve and RiSolve run batch builds
' and copy the resulting DLLs into the model folder. The handlers share the module-level reader
' SR, writer SW, the CNCL flag and the current directory, which several handlers change before
' starting external programs.
Imports System.IO
Imports System.Math

Namespace Create
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form


    Private Sub Form_Start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0

        ' The Ready directory is found by replacing "Create\bin" with "Ready\bin", so
        ' ...\Create\bin becomes ...\Ready\bin. The match is case-sensitive, and if the text is
        ' absent both paths stay equal.
        CurDirCr_Create = Directory.GetCurrentDirectory()
        CurDirCr_Ready = CurDirCr_Create.Replace("Create\bin", "Ready\bin")
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        ComboBox_ModList.Items.Clear()
        ' ReadLine returns Nothing at end of file, and VB's = treats Nothing as equal to "". The
        ' loop therefore stops at the end or at the first blank line, and names after a blank line
        ' never reach the list.
        Do
            Str = SR.ReadLine
            If Str = vbNullString Then Exit Do
            ComboBox_ModList.Items.Add(Str)
        Loop
        SR.Close()
        ' The Clear above left the index at -1, so this raises SelectedIndexChanged, which loads
        ' that model's Fcn.mpl and writes SlctModel.txt. An empty ModelList.txt makes index 0
        ' invalid and this line throws.
        ComboBox_ModList.SelectedIndex = 0

        rb_Anal.Checked = True

        ' These keep each editor box so a Find handler can point rtxBox at the right one before
        ' showing frmE.
        rtxBoxE = rtb_Equa
        rtxBoxC = rtb_Comp1
        rtxBoxP = rtb_Parm1
        StatusBar1.Panels(4).Text = DateTime.Today
        ' Looking up the type Mono.Runtime returns a non-null value only when running on Mono, so
        ' separators are hidden there alone.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then HideSeparators(Me)
    End Sub

    ''' <summary>
    ''' Mono lays a separator of these vertical toolbars out as tall as a button, which pushes the
    ''' last buttons under the group boxes below them (and Find_Repl's Replace under its text boxes);
    ''' there the separators are hidden.
    ''' </summary>
    Friend Shared Sub HideSeparators(ByVal Parent As Control)
        For Each C As Control In Parent.Controls
            If TypeOf C Is ToolBar Then
                For Each B As ToolBarButton In CType(C, ToolBar).Buttons
                    If B.Style = ToolBarButtonStyle.Separator Then B.Visible = False
                Next
            End If
            ' The recursion also walks into each toolbar and container, so toolbars nested at any
            ' depth are reached.
            HideSeparators(C)
        Next
    End Sub

    Private Sub TabControl_Create_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl_Create.SelectedIndexChanged
        ' Only tab pages 1 and 4 react to a change of tab; every other index does nothing.
        Select Case TabControl_Create.SelectedIndex
            Case 1
                txb_NewModNam.Focus()
            Case 4
                Meth_All_Temp()
        End Select
    End Sub

    Private Sub tb_PS_Main_ButtonClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_PS_Main.ButtonClick
        If e.Button Is tbb_PS_Main_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm")
        End If
        If e.Button Is tbb_PS_Main_Exit Then
            Me.Close()
        End If
    End Sub

    Private Sub MenuItem_About_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_About.Click
        Dim AboutForm As New Form_About
        AboutForm.Show()
    End Sub

    Private Sub ComboBox_ModList_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_ModList.SelectedIndexChanged
        ' SelectedItem is an Object that is converted to String implicitly.
        ModelNameSlct = ComboBox_ModList.SelectedItem
        StatusBar1.Panels(0).Text = ModelNameSlct
        txb_NewModNam.Text = ModelNameSlct
        ' The "(none)" entry has no folder under Ready, so the preview is simply emptied.
        If ModelNameSlct = "(none)" Then
            RichTextBox2.Text = ""
        Else
            Dim FN As String = CurDirCr_Ready & "\" & ModelNameSlct & "\Fcn.mpl"
            ' When Fcn.mpl is missing the handler returns here, before SlctModel.txt is written,
            ' so that file keeps the previous selection.
            If Not File.Exists(FN) Then
                MsgBox("File  '" & FN & "'  is not exist")
                RichTextBox2.Text = ""
                Exit Sub
            End If
            SR = New StreamReader(FN)
            RichTextBox2.Text = SR.ReadToEnd
            SR.Close()
        End If
        ' SlctModel.txt is rewritten on every successful selection, including "(none)".
        SW = New StreamWriter(CurDirCr_Create & "\SlctModel.txt")
        SW.WriteLine(ModelNameSlct)
        SW.Close()
    End Sub

    Private Sub tb_PS_ReMo_ButtonClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_PS_ReMo.ButtonClick
        If e.Button Is tbb_PS_ReMo_Work Then
            ' The program started below inherits this working directory. Wait is False, so control
            ' returns at once. Path.Combine gives the path in the system's own form, so that on
            ' Mono the runtime also finds Ready.exe.config beside it.
            Environment.CurrentDirectory = CurDirCr_Create
            Shell(Path.Combine(CurDirCr_Ready, "Ready.exe"), AppWinStyle.NormalFocus, False, -1)
        End If
        If e.Button Is tbb_PS_ReMo_Dele Then
            Delete_()
        End If
        If e.Button Is tbb_PS_ReMo_Refr Then
            Refresh_()
        End If
        If e.Button Is tbb_PS_ReMo_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Ready_Models.html")
        End If
        If e.Button Is tbb_PS_ReMo_Exit Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected model's folder and its name from ModelList.txt. The combo box is not
    ''' reloaded here; the Refresh button does that.
    ''' </summary>
    Private Sub Delete_()                       '---- Delete model
        Dim DELE As Boolean
        Dim CHOOSE As DialogResult
        Dim ModelName As String
        Dim TempWriter As StreamWriter
        ModelName = ComboBox_ModList.SelectedItem
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        ' Lines are counted up to the first blank one, so refusing at a count of 1 keeps at least
        ' one name in the list.
        Dim KolSt As Integer = 0
        Do
            Dim Line As String = SR.ReadLine
            If Line = "" Then Exit Do
            KolSt = KolSt + 1
        Loop
        If KolSt = 1 Then
            SR.Close()
            MsgBox("The last model cannot be deleted from the list!")
            Exit Sub
        End If
        SR.Close()

        Dim model As String = CurDirCr_Ready + "\" + ModelName
        Dim di As New DirectoryInfo(model)

        CHOOSE = MessageBox.Show("Do you want to delete  '" + model + "'  ?", "  Ready", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If CHOOSE = DialogResult.Yes Then
            DELE = True
        ElseIf CHOOSE = DialogResult.No Then
            DELE = False
            Exit Sub
        End If
        If Not DELE Then Exit Sub

        ' Delete(True) removes the folder with all its files and subfolders. A missing folder is
        ' skipped, and the name is still removed from the list.
        If Directory.Exists(model) Then
            di.Delete(True)
        End If

        ' Every line equal to ModelName is dropped, so duplicates go too. Copying stops at the
        ' first blank line, so anything after it is lost from the rewritten list.
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        TempWriter = New StreamWriter(CurDirCr_Create & "\ModelList_temp.txt")
        Do
            Dim Line As String = SR.ReadLine
            If Line = "" Then Exit Do

            If Line <> ModelName Then
                TempWriter.WriteLine(Line)
            End If
        Loop
        SR.Close()
        TempWriter.Close()

        ' The temp file overwrites the list and is left in place; the next delete overwrites it
        ' again.
        File.Copy(CurDirCr_Create & "\ModelList_temp.txt", CurDirCr_Create & "\ModelList.txt", True)
        MsgBox("Model  '" + ModelName + "'  is deleted")
    End Sub

    Private Sub Refresh_()                      '---- Refresh
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        ComboBox_ModList.Items.Clear()
        Do
            Str = SR.ReadLine
            If Str = vbNullString Then Exit Do
            ComboBox_ModList.Items.Add(Str)
        Loop
        SR.Close()
        ' The Clear above set the index to -1, so this raises SelectedIndexChanged, which reloads
        ' the preview and rewrites SlctModel.txt, just as at load.
        ComboBox_ModList.SelectedIndex = 0
        MsgBox("Model List is refreshed")

        '---Clear
        Meth_All_Temp()

        ' Resets the name, count and editor boxes. Clearing the name box raises TextChanged, which
        ' also empties WorkDirCr.
        txb_NewModNam.Text = Nothing : txb_NewModNam.BackColor = Color.Ivory
        txb_NComp.Text = Nothing : txb_NComp.BackColor = Color.Ivory
        txb_NParm.Text = Nothing : txb_NParm.BackColor = Color.Ivory
        rtb_Equa.Text = Nothing : rtb_Equa.BackColor = Color.Ivory
        rtb_Comp1.Text = Nothing : rtb_Comp1.BackColor = Color.Ivory
        rtb_Parm1.Text = Nothing : rtb_Parm1.BackColor = Color.Ivory


    End Sub

    Private Sub tb_MC_Main_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_MC_Main.ButtonClick
        If e.Button Is tbb_MC_Main_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Main_MC.html")
        End If
        If e.Button Is tbb_MC_Main_Exit Then
            Me.Close()
        End If
    End Sub

    Private Sub rb_Anal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Anal.CheckedChanged
        If rb_Anal.Checked Then
            ' JacobS later picks the batch argument in mi_Solve_Click and is written to Jacob.txt
            ' in the model folder.
            JacobS = "Analytical"
        Else : JacobS = "Numerical"
        End If
    End Sub

    Private Sub txb_NewModNam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_NewModNam.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txb_NewModNam.Text = "" Then
                MsgBox("Set a  'Name of Model'  and press  'ENTER'")
                Exit Sub
            End If
            ' Only Enter commits a name. Typing a different name without pressing Enter leaves
            ' WorkDirCr pointing at the previous folder, and choosing from the combo fills the box
            ' without setting WorkDirCr either.
            ModelNameCr = txb_NewModNam.Text

            ' WorkDirCr is the gate tested by every save and build handler. A name of "(none)"
            ' still creates a folder here, but the save handlers reject that path.
            WorkDirCr = CurDirCr_Ready & "\" & ModelNameCr
            If Not Directory.Exists(WorkDirCr) Then
                Directory.CreateDirectory(WorkDirCr)
            End If

            txb_NewModNam.BackColor = Clr(1)

            StatusBar1.Panels(0).Text = ModelNameCr

            Dim S1 As String, D1 As String
            S1 = CurDirCr_Ready & "\View_HTML.bat"
            D1 = WorkDirCr & "\View_HTML.bat"
            ' The third argument True overwrites an older copy in the model folder.
            File.Copy(S1, D1, True)
        End If
    End Sub

    Private Sub txb_NewModNam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_NewModNam.TextChanged
        If txb_NewModNam.Text = "" Then
            ' Emptying the box clears WorkDirCr, so saves are refused until a name is entered
            ' again with Enter.
            txb_NewModNam.BackColor = Clr(5)
            WorkDirCr = "" : StatusBar1.Panels(0).Text = ""
        End If
    End Sub

    Private Sub tb_MC_Equa_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_MC_Equa.ButtonClick
        If e.Button Is tbb_MC_Equa_PSPad Then
            ' Wait is False, so the editor opens alongside this form and control returns at once.
            Shell(CurDirCr_Create & "\PS_Pad\PSPad.exe", AppWinStyle.NormalFocus, False, -1)
        End If
        If e.Button Is tbb_MC_Equa_Read Then
            Read_Equa()
        End If
        If e.Button Is tbb_MC_Equa_Save Then
            Save_Equa()
        End If
        If e.Button Is tbb_MC_Equa_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Equations.html")
        End If
        If e.Button Is tbb_MC_Equa_Exit Then
            Me.Close()
        End If
    End Sub

    Private Sub Read_Equa()
        ' Each dialog helper sets CNCL. The reads that follow use SR when CNCL is False, so the
        ' helper must leave SR open on the chosen file.
        OpenFilDial1("Fcn.mpl|Fcn.mpl", CNCL)
        If Not CNCL Then
            rtb_Equa.Text = SR.ReadToEnd
            SR.Close()
        End If

        OpenFilDial("Neq.mpl|Neq.mpl", CNCL)
        If Not CNCL Then
            ' Neq.mpl and Nparam.mpl hold one number each, so only their first line is read.
            txb_NComp.Text = SR.ReadLine
            SR.Close()
        End If

        OpenFilDial("Nparam.mpl|Nparam.mpl", CNCL)
        If Not CNCL Then
            txb_NParm.Text = SR.ReadLine
            SR.Close()
        End If
    End Sub

    Private Sub mi_MC_Equa_Temp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Equa_Temp.Click
        If txb_NComp.Text = "" Then
            MsgBox("Set a  'Number of components'  and press  'ENTER'")
            Exit Sub
        End If
        rtb_Equa.BackColor = Clr(5)
        rtb_Equa.Text = ""
        rtb_Equa.Text = "# Model:  '" & txb_NewModNam.Text & "'" & vbCrLf & vbCrLf & _
                        "# Parameters of Model" & vbCrLf & vbCrLf & _
                        "# Combinations of Parameters" & vbCrLf & vbCrLf & _
                        "# Right Memders of the Equations" & vbCrLf
        ' One placeholder line is added per component. For example, NComp 2 gives "f[1] := ;" and
        ' "f[2] := ;" under the header comments.
        For I = 1 To CInt(txb_NComp.Text)
            rtb_Equa.Text += "f[" & I & "] := ;" & vbCrLf
        Next
    End Sub

    Private Sub mi_MC_Equa_Find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Equa_Find.Click
        ' frmE is one shared search form; rtxBox tells it which editor to search, and the current
        ' selection becomes the search word.
        frmE.searchWord.Text = rtb_Equa.SelectedText
        rtxBox = rtxBoxE
        frmE.Show()
    End Sub

    Private Sub mi_MC_Equa_EquaClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Equa_EquaClear.Click
        rtb_Equa.Text = "" : rtb_Equa.BackColor = Clr(5)
    End Sub

    Private Sub mi_MC_Equa_ClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txb_NewModNam.Text = "" : txb_NewModNam.BackColor = Clr(5)
        txb_NComp.Text = "" : txb_NComp.BackColor = Clr(5)
        txb_NParm.Text = "" : txb_NParm.BackColor = Clr(5)
        rtb_Equa.Text = "" : rtb_Equa.BackColor = Clr(5)
        WorkDirCr = ""
    End Sub

    Private Sub Save_Equa()
        ' Or evaluates both sides. An empty WorkDirCr equals Nothing here, so it fails this test
        ' just as an unset one does.
        If WorkDirCr = Nothing Or WorkDirCr = CurDirCr_Ready & "\(none)" Then
            MsgBox("Set a  'Name of Model',  press  'ENTER'  and try again")
            Exit Sub
        End If

        If rtb_Equa.Text = "" Then
            MsgBox("Set a  'Equations'  and try again")
            Exit Sub
        End If

        ' Overwrites any existing Fcn.mpl in the model folder with the editor text as shown.
        SW = New StreamWriter(WorkDirCr & "\Fcn.mpl")
        SW.Write(rtb_Equa.Text)
        SW.Close()

        ' The model folder keeps its own copy; the one under Taldavel\INPUT is shared and
        ' overwritten for each model.
        File.Copy(WorkDirCr & "\Fcn.mpl", CurDirCr_Create & "\Taldavel\INPUT\Fcn.mpl", True)
        rtb_Equa.BackColor = Clr(1)
    End Sub

    Private Sub mi_Maple_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_Maple.Click
        Help.ShowHelp(Me, CurDirCr_Create & "\Maple_Input.chm")
    End Sub

    Private Sub mi_Syntax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_Syntax.Click
        Environment.CurrentDirectory = CurDirCr_Create & "\Taldavel"
        ' Runs from Taldavel so the relative exe name resolves there. It waits, so Test.txt is
        ' complete before it is read.
        Shell("test_input.exe", AppWinStyle.NormalFocus, True)

        ' Test.txt is the output of test_input.exe run above; its text is shown in a new FormMess
        ' window.
        SR = New StreamReader(CurDirCr_Create & "\Taldavel\Output\Test.txt")
        Форма1 = New FormMess
        With Форма1
            .Show()
            .RichTextBox1.Text = SR.ReadToEnd
            SR.Close()
        End With

        ' Restores the directory changed above, so later relative paths such as make_solve_dll.bat
        ' and Temp.rtb resolve in the Create folder again.
        Environment.CurrentDirectory = CurDirCr_Create
    End Sub

    Private Sub mi_Solve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_Solve.Click
        If WorkDirCr = Nothing Then
            MsgBox("Set a  'Name of Model',  press  'ENTER'  and try again")
            Exit Sub
        End If
        ' The batch files are named relatively, so they must be found in the Create folder.
        Environment.CurrentDirectory = CurDirCr_Create
        If JacobS = "Analytical" Then
            ' Wait is True, so Solve.dll exists in Taldavel\OUTPUT before it is copied. Argument
            ' 21 is passed for Analytical and 22 for any other JacobS.
            Shell("make_solve_dll.bat 21", AppWinStyle.NormalFocus, True)
        Else : Shell("make_solve_dll.bat 22", AppWinStyle.NormalFocus, True)
        End If

        Dim S1 As String, D1 As String
        S1 = CurDirCr_Create & "\Taldavel\OUTPUT\Solve.dll"
        D1 = WorkDirCr & "\Solve.dll"
        ' File.Copy throws if the build produced no Solve.dll, and then Jacob.txt is not written.
        File.Copy(S1, D1, True)

        SW = New StreamWriter(WorkDirCr & "\Jacob.txt")
        SW.WriteLine(JacobS) : SW.Close()

        Environment.CurrentDirectory = CurDirCr_Create
    End Sub

    Private Sub mi_RiSolve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_RiSolve.Click
        If WorkDirCr = Nothing Then
            MsgBox("Set a  'Name of Model',  press  'ENTER'  and try again")
            Exit Sub
        End If
        Environment.CurrentDirectory = CurDirCr_Create
        ' Same pattern as Solve: a waited build with argument 0, then RiSolve.dll is copied into
        ' the model folder.
        Shell("make_risolve_dll.bat 0", AppWinStyle.NormalFocus, True)
        Dim S1, D1
        S1 = CurDirCr_Create & "\Taldavel\OUTPUT\RiSolve.dll"
        D1 = WorkDirCr & "\RiSolve.dll"
        File.Copy(S1, D1, True)

        Environment.CurrentDirectory = CurDirCr_Create

    End Sub

    Private Sub mi_ModList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_ModList.Click
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        ' The list is read twice, first to count and then to fill the array. ReDim S(KolSt) makes
        ' indices 0 to KolSt, and only 1 to KolSt are used.
        Dim KolSt As Integer = 0, S() As String
        Dim Line As String
        Do
            Line = SR.ReadLine
            If Line = "" Then Exit Do
            KolSt += 1
        Loop
        SR.Close()

        ReDim S(KolSt)
        SR = New StreamReader(CurDirCr_Create & "\ModelList.txt")
        For I = 1 To KolSt
            S(I) = SR.ReadLine
        Next
        SR.Close()

        ' Rewrites the list without ModelNameCr and appends it last. For example, A, B, C with
        ' ModelNameCr B becomes A, C, B; a new name is simply added at the end.
        SW = New StreamWriter(CurDirCr_Create & "\ModelList.txt")
        For I = 1 To KolSt
            If S(I) <> ModelNameCr Then SW.WriteLine(S(I))
        Next
        SW.WriteLine(ModelNameCr)
        SW.Close()

        MsgBox("Models List is updated")
    End Sub

    Private Sub txb_NComp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_NComp.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The count is capped at 3 before the shared check, so the helper's 9999 limit can
            ' only be reached through the parameter box.
            If txb_NComp.Text <> "" AndAlso CInt(txb_NComp.Text) > 3 Then
                MsgBox("In demo-versions of the package is allowed dimensionality of the system <= 3")
                Exit Sub
            End If
            ' Passing NComp ByRef means the helper stores the parsed count straight into NComp.
            txb_NNNNN_KeyDown(txb_NComp, "'Number a component'", "'NComp'", "\Neq.mpl", NComp, CNCL)
            If CNCL Then Exit Sub
        End If
    End Sub

    Private Sub txb_NComp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_NComp.TextChanged
        If txb_NComp.Text = "" Then txb_NComp.BackColor = Clr(5)
    End Sub

    Private Sub tb_MC_Comp1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_MC_Comp1.ButtonClick
        If e.Button Is tbb_MC_Comp1_Read Then
            Comp1_Read()
        End If
        If e.Button Is tbb_MC_Comp1_Save Then
            Comp1_Save()
        End If
        If e.Button Is tbb_MC_Comp1_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Components_MC.html")
        End If
        If e.Button Is tbb_MC_Comp1_Exit Then
            Me.Close()
        End If
    End Sub

    Private Sub Comp1_Read()
        ' Neq.mpl fixes NComp, which sizes both arrays and sets how many component lines are read
        ' next.
        OpenFilDial1("Neq.mpl|Neq.mpl|All Files|*.*", CNCL)
        If CNCL Then Exit Sub

        Dim NCompLine As String = SR.ReadLine() : SR.Close()
        NComp = CInt(NCompLine)
        txb_NComp.Text = NComp
        ReDim Comp1Val(NComp), Comp1Nam(NComp)

        OpenFilDial("Comp*.cmp|Comp*.cmp|All Files|*.*", CNCL)
        rtb_Comp1.Text = ""
        If Not CNCL Then
            For I = 1 To NComp
                Words = Split(SR.ReadLine, "'")
                ' For a Comp.cmp line "1.000000E-008    '    X1", Words(0) is the number and
                ' Words(1) the name. Format with "E" gives "1.000000E-008", and a non-negative
                ' value gets a leading space so it lines up with a minus sign.
                Str = Format(CDbl(Words(0)), "E")
                If CDbl(Str) >= 0 Then Str = " " & Str
                With rtb_Comp1
                    .Text += " xo(" & Format(I, "0000") & ") = '" & Str & "        ' " & Trim(Words(1)) & vbCrLf
                End With
            Next
            SR.Close()
        End If
    End Sub

    Private Sub Handler_KeyPress_C(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txb_NComp.KeyPress, txb_NParm.KeyPress
        ' Only digits and control keys such as Backspace reach the two count boxes; any other
        ' typed character is marked handled and dropped.
        Dim txtBox As TextBox = CType(sender, TextBox)
        Dim validChars As String = "0123456789"

        If Not Char.IsControl(e.KeyChar) Then
            If (validChars.IndexOf(e.KeyChar.ToString()) < 0) Then e.Handled = True
        End If
    End Sub

    Private Sub txb_NNNNN_KeyDown(ByVal txt As TextBox, ByVal Str1 As String, ByVal Str2 As String, _
                                  ByVal Str3 As String, ByRef NNN As Integer, ByRef CNCLs As Boolean)
        If WorkDirCr = Nothing Or WorkDirCr = CurDirCr_Ready & "\(none)" Then
            MsgBox("Set a  'Name of Model',  press 'ENTER'  and try again")
            Exit Sub
        End If

        If txt.Text = "" Then
            MsgBox("Set a  " & Str1 & "  and press  'ENTER'")
            Exit Sub
        End If

        ' NNN is assigned before the range checks, so a rejected 0 or 10000 still replaces the
        ' caller's NComp or NParm.
        NNN = CInt(txt.Text)
        If NNN = 0 Then
            MsgBox(Str2 & "  must be > 0")
            Exit Sub
        End If
        ' Only this branch sets CNCLs, and no branch here clears it. The 9999 ceiling matches the
        ' four-digit indices written by the components template.
        If NNN > 9999 Then
            MsgBox(Str2 & "  must be <= 9999")
            CNCLs = True
            Exit Sub
        End If

        ' Str3 starts with a backslash, so this yields e.g. WorkDirCr & "\Neq.mpl". The same name
        ' is then overwritten under Taldavel\INPUT.
        SW = New StreamWriter(WorkDirCr & Str3)
        SW.Write(txt.Text) : SW.Close()
        File.Copy(WorkDirCr & Str3, CurDirCr_Create & "\Taldavel\INPUT" & Str3, True)

        txt.BackColor = Clr(1)
    End Sub

    Private Sub mi_MC_Comp1_Temp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Comp1_Temp.Click
        If txb_NComp.Text = Nothing Then
            MsgBox("Set a  'Number a component'  and try again")
            Exit Sub
        End If

        NComp = CInt(txb_NComp.Text)
        rtb_Comp1.Text = ""
        For I = 1 To NComp
            With rtb_Comp1
                ' Format(I, "0000") pads the index to four digits, so I = 12 gives " xo(0012) = '
                ' 1.000000E-008        ' X12". Comp1_Save splits each line on these apostrophes.
                .Text += " xo(" & Format(I, "0000") & ") = ' 1.000000E-008        ' X" & I & vbCrLf
            End With
        Next
    End Sub

    Private Sub mi_MC_Comp1_Find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Comp1_Find.Click
        frmE.searchWord.Text = rtb_Comp1.SelectedText
        rtxBox = rtxBoxC
        frmE.Show()
    End Sub

    Private Sub mi_MC_Comp1_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mi_MC_Comp1_Clear.Click
        rtb_Comp1.Text = "" : rtb_Comp1.BackColor = Clr(5)
    End Sub

    Private Sub Comp1_Save()
        If WorkDirCr = Nothing Or WorkDirCr = CurDirCr_Ready & "\(none)" Then
            MsgBox("Set a  'Name of Model',  press 'ENTER'  and try again")
            Exit Sub
        End If

        ' NComp is set by Enter in the count box, by Comp1_Read or by the template; until one of
        ' these runs it stays 0 and saving is refused.
        If NComp = 0 Then
            MsgBox("Set a  'Number of component',  press  'ENTER'  and try again")
            Exit Sub
        End If

        If rtb_Comp1.Text = "" Then
            MsgBox("Set a  'Components'  and try again")
            Exit Sub
        End If

        ' Temp.rtb is a relative path, so it lands in whatever the current directory is at the
        ' time; other handlers set that to CurDirCr_Create or to Taldavel.
        rtb_Comp1.SaveFile("Temp.rtb", RichTextBoxStreamType.PlainText)
        ' The editor is saved as plain text and read back, so each display line becomes a separate
        ' ReadLine.
        SR = New StreamReader("Temp.rtb")

        SW = New StreamWriter(WorkDirCr & "\Comp.cmp")
        Try
            For I = 1 To NComp
                ' From " xo(0001) = ' 1.000000E-008        ' X1", Words(1) is the value and
                ' Words(2) the name, giving "1.000000E-008    '    X1". A line without two
                ' apostrophes, or fewer than NComp lines, throws here.
                Words = (SR.ReadLine).Split("'"c)
                SW.WriteLine(Trim(Words(1)) & "    '    " & Trim(Words(2)))
            Next
        Finally
            SW.Close()
            SR.Close()
        End Try

        rtb_Comp1.BackColor = Clr(1)

    End Sub

    Private Sub txt_NParm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_NParm.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The same helper as the component count, but NParm has no ceiling below 9999.
            txb_NNNNN_KeyDown(txb_NParm, "'Number of parameters'", "'NParm'", "\Nparam.mpl", NParm, CNCL)
            If CNCL Then Exit Sub
        End If
    End Sub

    Private Sub txb_NParm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_NParm.TextChanged
        If txb_NParm.Text = "" Then txb_NParm.BackColor = Clr(5)
    End Sub

    Private Sub tb_MC_Parm1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_MC_Parm1.ButtonClick
        ' Each button is tested on its own; a click matches at most one of them.
        If e.Button Is tbb_MC_Parm1_Read Then
            Parm1_Read()
        End If
        If e.Button Is tbb_MC_Parm1_Save Then
            Parm1_Save()
        End If
        If e.Button Is tbb_MC_Parm1_Help Then
            Help.ShowHelp(Me, CurDirCr_Create & "\STEP+_Help.chm", "Parameters_MC.html")
        End If
        If e.Button Is tbb_MC_Parm1_Exit Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
