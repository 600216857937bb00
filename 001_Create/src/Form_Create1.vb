' Lets a user build a new model or change an existing one from three inputs: an equation text, a
' number of components and a number of parameters. Each input is loaded from a file or typed in,
' then saved into the model's folder under the create directory. Each save sets a flag, and
' Check_Cre enables the Create button only when all three flags are set. Create copies the saved
' files into the Taldavel INPUT folder and runs Make_DLL.exe there. It then copies the two
' resulting DLLs into the model's folder under the ready directory and records the model name in
' TaskList.txt.
Imports System.IO

Namespace Create
Public Class Form_Create1
    ''' <summary>
    ''' Folder of the model under CurDir_Create. It holds the saved .mpl inputs and stays Nothing
    ''' until a name is confirmed with Enter; every save handler checks it before writing.
    ''' </summary>
    Dim Dir_NewModel_Cr As String
    ''' <summary>
    ''' Folder of the model under CurDir_Ready, which receives Solve.dll and RiSolve.dll from
    ''' Create.
    ''' </summary>
    Dim Dir_NewModel_Re As String
    Dim Str As String
    Dim NComp_C As String
    Dim NParm_C As String
    Dim lblComp() As Label
    Dim txtComp() As TextBox
    Dim txtFont As New System.Drawing.Font("Courier New", 9, FontStyle.Bold)
    Dim txtFont1 As New System.Drawing.Font("Microsoft Sans Serif", 9)
    Dim tFH As Integer = txtFont.Height
    Dim lblParm() As Label
    Dim txtParm() As TextBox
    Dim Txb_IM(17) As TextBox
    Dim Txb_SM(34) As TextBox
    ''' <summary>
    ''' First line of Cre_Cha.txt, compared against the literal text 'Change' with the single quotes
    ''' included.
    ''' </summary>
    Dim Mode_C As String
    ''' <summary>
    ''' Set only after a successful save and cleared by the matching Clear menu item. All three must
    ''' be True before Create can be used.
    ''' </summary>
    Dim Chk_Equ As Boolean
    Dim Chk_Init As Boolean
    Dim Chk_Par As Boolean

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The mode file decides whether the name box starts filled from Sel_Model.txt. The save,
    ''' syntax, template and Create commands start disabled and are enabled step by step as inputs
    ''' are given.
    ''' </summary>
    Private Sub Form_Create1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SR = New StreamReader(CurDir_Create & "\Cre_Cha.txt")
        Mode_C = SR.ReadLine
        SR.Close()

        StatusBar1.Panels(1).Text = Mode_C

        If Mode_C = "'Change'" Then
            SR = New StreamReader(CurDir_Create & "\Sel_Model.txt")
            txb_NewModNam.Text = SR.ReadLine
            StatusBar1.Panels(0).Text = txb_NewModNam.Text
            SR.Close()
        End If

        MenuItem_Template.Enabled = False
        MenuItem_Save_Eq.Enabled = False
        MenuItem_Syntax.Enabled = False
        MenuItem_Save_Init.Enabled = False
        MenuItem_Par_Save.Enabled = False
        ToolBarButton_Create_M.Enabled = False
    End Sub
    ''' <summary>
    ''' Focus returns to the name box on every repaint, so typing goes there by default.
    ''' </summary>
    Private Sub Form_Create1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        txb_NewModNam.Focus()
    End Sub
    ''' <summary>
    ''' Each load button opens a file of its section and enables the matching Save item. Button 8
    ''' builds the model, 10 opens the help file, and 12 clears ModelName before closing.
    ''' </summary>
    Private Sub ToolBar_Equa_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Equa.ButtonClick
        Select Case ToolBar_Equa.Buttons.IndexOf(e.Button)
            Case 2
                OpnFilDial("fcn")
                MenuItem_Save_Eq.Enabled = True
            Case 4
                OpnFilDial("Neq")
                MenuItem_Save_Init.Enabled = True
            Case 6
                OpnFilDial("Nparam")
                MenuItem_Par_Save.Enabled = True
            Case 8
                Call Create()
            Case 10
                Dim MyFileHelp As String = CurDir_Create & "\Maple_Input.chm"
                Call Help_Gen(MyFileHelp)
            Case 12
                ModelName = Nothing
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Sect is both the file stem and the section key. For example, "Neq" gives the filter
    ''' "Equation-file (Neq.mpl)|Neq.mpl|All Files|*.*".
    ''' </summary>
    Private Sub OpnFilDial(ByVal Sect As String)

        Dim OpenFileDialog1 As New OpenFileDialog()

        With OpenFileDialog1

            ' In Change mode the dialog starts in the model's creation folder, the one set when
            ' the name was confirmed.
            If Mode_C = "'Change'" Then
                .InitialDirectory = Dir_NewModel_Cr
            Else
                .InitialDirectory = CurDir_Create
            End If

            .Filter = "Equation-file (" & Sect & ".mpl)|" & Sect & ".mpl|" & "All Files|*.*"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub

            SR = New StreamReader(.FileName)

            ' The equation file is read whole. The count files use only their first line, which
            ' then goes through the same validation as typed input.
            Select Case Sect
                Case "fcn"
                    RichTextBox1.Text = SR.ReadToEnd
                Case "Neq"
                    txb_Ncomp.Text = SR.ReadLine
                    Call Nco()
                Case "Nparam"
                    txb_Nparm.Text = SR.ReadLine
                    Call Npa()
            End Select

            SR.Close()
        End With

    End Sub
    '# Name of the Set Equation #
    Private Sub txb_NewModNam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_NewModNam.KeyDown

        ' CreateDirectory does nothing when the folder already exists, so confirming an existing
        ' name reuses its folders.
        If e.KeyCode = Keys.Enter Then

            If txb_NewModNam.Text = "" Then
                MsgBox("Set a  New Model Name  and press  'ENTER'")
                Exit Sub
            End If

            ModelName = txb_NewModNam.Text
            Dir_NewModel_Cr = Module_Glob_Create.CurDir_Create & "\" & ModelName
            System.IO.Directory.CreateDirectory(Dir_NewModel_Cr)

            Dir_NewModel_Re = Module_Glob_Create.CurDir_Ready & "\" & ModelName
            System.IO.Directory.CreateDirectory(Dir_NewModel_Re)

            ' Pale green marks an accepted or saved input, and the pale yellow set by the Clear
            ' items marks an unsaved one.
            txb_NewModNam.BackColor = Color.FromArgb(245, 255, 245)
            StatusBar1.Panels(0).Text = txb_NewModNam.Text

        End If

    End Sub
    '# Set of equation #
    Private Sub MenuItem_Clear_Eq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Clear_Eq.Click
        txb_NewModNam.Text = ""
        txb_NewModNam.BackColor = Color.FromArgb(255, 255, 245)
        RichTextBox1.Text = ""
        RichTextBox1.BackColor = Color.FromArgb(255, 255, 245)
        MenuItem_Save_Eq.Enabled = False
        Chk_Equ = False
    End Sub
    ''' <summary>
    ''' Builds one empty assignment per component. For example, NComp = 3 gives the lines "f[1] :=
    ''' ;", "f[2] := ;" and "f[3] := ;".
    ''' </summary>
    Private Sub MenuItem_Template_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Template.Click

        If txb_Ncomp.Text = "" Then
            MsgBox("Set a  Number of Components  and press  'ENTER'")
            Exit Sub
        End If

        RichTextBox1.Text = ""

        For i As Integer = 1 To NComp
            RichTextBox1.Text &= "f" & "[" & i & "]" & " := ;" & vbCrLf
        Next

        RichTextBox1.BackColor = Color.FromArgb(255, 255, 245)
        MenuItem_Save_Eq.Enabled = True

    End Sub
    ''' <summary>
    ''' Saving requires a confirmed name because the file is written into that model's folder.
    ''' </summary>
    Private Sub MenuItem_Save_Eq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Save_Eq.Click

        If Dir_NewModel_Cr = Nothing Then
            MsgBox("First set a  New Model Name  and press  'ENTER'")
            Exit Sub
        End If

        SW = New StreamWriter(Dir_NewModel_Cr & "\fcn.mpl")
        SW.Write(RichTextBox1.Text)
        SW.Close()

        RichTextBox1.BackColor = Color.FromArgb(245, 255, 245)
        MenuItem_Syntax.Enabled = True
        Chk_Equ = True
        Call Check_Cre()
    End Sub
    ''' <summary>
    ''' The equation file is copied into Taldavel\INPUT before the checker runs, so the check sees
    ''' what was last saved.
    ''' </summary>
    Private Sub MenuItem_Syntax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Syntax.Click

        System.IO.File.Copy(Dir_NewModel_Cr & "\fcn.mpl", Module_Glob_Create.CurDir_Create & "\Taldavel\INPUT\fcn.mpl", True)

        ' The working directory is switched so that test_input.exe is found and run in the
        ' Taldavel folder.
        Environment.CurrentDirectory = CurDir_Create & "\Taldavel"
        ' Shell with Wait set to True blocks until the checker exits, so Test.txt is complete
        ' before it is read.
        Dim x As Integer = Shell("test_input.exe", AppWinStyle.NormalFocus, True)

        SR = New StreamReader(CurDir_Create & "\Taldavel\Output\Test.txt")

        Форма1 = New FormMess
        Форма1.RichTextBox1.Text = SR.ReadToEnd
        SR.Close()
        Форма1.Show()

        ' Restoring the working directory keeps later relative paths tied to the create folder.
        Environment.CurrentDirectory = CurDir_Create

    End Sub
    '# Number of components #
    Private Sub txb_Ncomp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Ncomp.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Nco()
        End If
        ' This runs on every key press, not only Enter, so the Template item becomes available as
        ' soon as typing starts.
        MenuItem_Template.Enabled = True
    End Sub
    ''' <summary>
    ''' NComp is updated only when the text converts to a number that is not negative. Otherwise the
    ''' box keeps focus and NComp keeps its old value.
    ''' </summary>
    Private Sub Nco()
        Try
            Dim DNComp As Double
            DNComp = Convert.ToDouble(txb_Ncomp.Text)
            If DNComp < 0 Then
                MsgBox("NComp should be > 0")
                txb_Ncomp.Focus()
                Exit Sub
            End If
            NComp = txb_Ncomp.Text
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            txb_Ncomp.Focus()
            Exit Sub
        End Try
    End Sub
    Private Sub MenuItem_Clear_Init_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Clear_Init.Click
        txb_Ncomp.Text = ""
        txb_Ncomp.BackColor = Color.FromArgb(255, 255, 245)
        MenuItem_Save_Init.Enabled = False
        Chk_Init = False
    End Sub
    ''' <summary>
    ''' Neq.mpl holds a single line with the component count.
    ''' </summary>
    Private Sub MenuItem_Save_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Save_Init.Click

        If Dir_NewModel_Cr = Nothing Then
            MsgBox("First set a  New Model Name  and press  'ENTER'")
            Exit Sub
        End If

        SW = New StreamWriter(Dir_NewModel_Cr & "\Neq.mpl")
        SW.WriteLine(NComp)
        SW.Close()

        txb_Ncomp.BackColor = Color.FromArgb(245, 255, 245)
        Chk_Init = True
        Call Check_Cre()

    End Sub
    '# Number of parameters #
    Private Sub txb_Nparm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Nparm.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Npa()
        End If
    End Sub
    ''' <summary>
    ''' Works like Nco, but validates txb_Nparm and stores NPar.
    ''' </summary>
    Private Sub Npa()
        Try
            Dim DNCoef As Double
            DNCoef = Convert.ToDouble(txb_Nparm.Text)
            If DNCoef < 0 Then
                MsgBox("NPar should be > 0")
                txb_Nparm.Focus()
                Exit Sub
            End If
            NPar = txb_Nparm.Text
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            txb_Nparm.Focus()
            Exit Sub
        End Try
    End Sub
    Private Sub MenuItem_Par_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Par_Clear.Click
        txb_Nparm.Text = ""
        txb_Nparm.BackColor = Color.FromArgb(255, 255, 245)
        MenuItem_Par_Save.Enabled = False
        Chk_Par = False
    End Sub
    Private Sub MenuItem_Par_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Par_Save.Click

        If Dir_NewModel_Cr = Nothing Then
            MsgBox("First set a  New Model Name  and press  'ENTER'")
            Exit Sub
        End If

        ' Nparam.mpl holds a single line with the parameter count.
        SW = New StreamWriter(Dir_NewModel_Cr & "\Nparam.mpl")

        SW.WriteLine(NPar)
        SW.Close()

        txb_Nparm.BackColor = Color.FromArgb(245, 255, 245)
        Chk_Par = True
        Call Check_Cre()

    End Sub

    ''' <summary>
    ''' Any failed copy in the first step stops the build before Make_DLL.exe runs, so a DLL is
    ''' never made from a partial set of inputs.
    ''' </summary>
    Private Sub Create()

        '###############################################################################################
        'copy files from "...\Create\.." to "...\Taldavel\INPUT\.."
        Try
            System.IO.File.Copy(Dir_NewModel_Cr & "\fcn.mpl", Module_Glob_Create.CurDir_Create & "\Taldavel\INPUT\fcn.mpl", True)
            System.IO.File.Copy(Dir_NewModel_Cr & "\Neq.mpl", Module_Glob_Create.CurDir_Create & "\Taldavel\INPUT\Neq.mpl", True)
            System.IO.File.Copy(Dir_NewModel_Cr & "\Nparam.mpl", Module_Glob_Create.CurDir_Create & "\Taldavel\INPUT\Nparam.mpl", True)
        Catch e As Exception
            Beep()
            MsgBox("Error:  " & e.Message)
            Exit Sub
        End Try

        ' Make_DLL.exe is run from the Taldavel folder and waited for. Its two DLLs are then
        ' copied to the model's ready folder, and the Finally block restores the working directory
        ' even when a copy fails.
        Environment.CurrentDirectory = CurDir_Create & "\Taldavel"
        Try
            Dim x As Integer = Shell("Make_DLL.exe", AppWinStyle.NormalFocus, True)

            '###############################################################################################
            'copy files from "...\Taldavel\OUTPUT\.." to "...\Ready\.."
            Dim OldCopyName As String = Module_Glob_Create.CurDir_Create & "\Taldavel\OUTPUT\Solve.dll"

            Dim NewCopyName As String = Dir_NewModel_Re & "\Solve.dll"

            System.IO.File.Copy(OldCopyName, NewCopyName, True)

            OldCopyName = Module_Glob_Create.CurDir_Create & "\Taldavel\OUTPUT\RiSolve.dll"

            NewCopyName = Dir_NewModel_Re & "\RiSolve.dll"

            System.IO.File.Copy(OldCopyName, NewCopyName, True)
        Catch e As Exception
            Beep()
            MsgBox("Error:  " & e.Message)
            Exit Sub
        Finally
            Environment.CurrentDirectory = Module_Glob_Create.CurDir_Create
        End Try

        '###############################################################################################
        'Read in the file "TaskList.txt"
        SR = New StreamReader(CurDir_Create & "\TaskList.txt")
        'determination of number of lines
        Dim CX As Integer = 0

        ' Counting ends at the first empty line or at end of file, since ReadLine's Nothing
        ' compares equal to "". Only the lines before that point are read back and rewritten.
        Do
            Dim Myline As String
            Myline = SR.ReadLine()

            If Myline = "" Then
                Exit Do
            End If

            CX += 1

        Loop
        SR.Close()

        'initialization matrix
        Dim MS(CX) As String
        'reading task file
        SR = New StreamReader(CurDir_Create & "\TaskList.txt")

        ' MS is filled from index 1, matching the 1-based loop that writes it back.
        For i As Integer = 1 To CX
            MS(i) = SR.ReadLine()
        Next

        'close reading task file
        SR.Close()

        '###############################################################################################
        'write new in task file
        SW = New StreamWriter(CurDir_Create & "\TaskList.txt")

        ' Every earlier entry equal to ModelName is skipped and the name is appended once. For
        ' example, A, B, C with ModelName B becomes A, C, B.
        For i As Integer = 1 To CX

            If MS(i) = ModelName Then
                Continue For
            End If
            SW.WriteLine(MS(i))

        Next

        SW.WriteLine(ModelName)

        'close writing task file
        SW.Close()

    End Sub
    ''' <summary>
    ''' Buttons 2 and 4 only show a message box with the action name, and button 6 closes the form.
    ''' </summary>
    Private Sub ToolBar_Mess_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Mess.ButtonClick
        Select Case ToolBar_Mess.Buttons.IndexOf(e.Button)
            Case 2
                MsgBox("View")
            Case 4
                MsgBox("Help")
            Case 6
                Me.Close()
        End Select
    End Sub
    Private Sub MenuItem_Clear_Mess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Clear_Mess.Click
        RichTextBox2.Text = ""
    End Sub
    ''' <summary>
    ''' The help file path is handed to CHelpC.Show.
    ''' </summary>
    Private Sub Help_Gen(ByVal strFile As String)
        Dim xCHelpC As CHelpC
        xCHelpC = New CHelpC
        xCHelpC.Show(strFile)
        xCHelpC = Nothing
    End Sub
    ''' <summary>
    ''' Lets through control keys such as Backspace, plus only digits, E or e, signs and the decimal
    ''' point. Any other key is marked handled so it never appears in the box.
    ''' </summary>
    Private Sub TheHandler0(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim aTextBox As TextBox
        aTextBox = CType(sender, TextBox)
        Dim TheValidChars As String = "0123456789Ee+-."

        ' Check if the keypressed is a control character 
        If Not Char.IsControl(e.KeyChar) Then
            ' If it's not a control character check if the keypressed is a valid entry 
            If TheValidChars.IndexOf(e.KeyChar.ToString) < 0 Then
                ' If it's an invalid entry, handle the keypress so that the entry is not displayed 
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reformats the control's text in scientific notation with six decimals. For example, "1234.5"
    ''' becomes "1.234500E+03", while non-numeric text is left as is and the control gets focus.
    ''' </summary>
    Private Sub TheHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aCntrl As Control
        aCntrl = CType(sender, Control)
        Dim AtrCX As Double
        Try
            AtrCX = Convert.ToDouble(aCntrl.Text)
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            aCntrl.Focus()
            Exit Sub
        End Try
        aCntrl.Text = Format(AtrCX, "0.000000E+00")
    End Sub
    ''' <summary>
    ''' Uses the same key filter as TheHandler0.
    ''' </summary>
    Private Sub Handler_KeyPress_S(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim aTextBox As TextBox
        aTextBox = CType(sender, TextBox)
        Dim TheValidChars As String = "0123456789Ee+-."

        ' Check if the keypressed is a control character 
        If Not Char.IsControl(e.KeyChar) Then
            ' If it's not a control character check if the keypressed is a valid entry 
            If TheValidChars.IndexOf(e.KeyChar.ToString) < 0 Then
                ' If it's an invalid entry, handle the keypress so that the entry is not displayed 
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Create button is only ever enabled here and never disabled again by a Clear item.
    ''' </summary>
    Private Sub Check_Cre()
        If Chk_Equ And Chk_Init And Chk_Par Then ToolBarButton_Create_M.Enabled = True
    End Sub
End Class
End Namespace
