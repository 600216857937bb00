Imports System.Reflection

''' <summary>
''' Shared steps of the tests: a fresh run folder, private members of the forms, modal windows.
''' </summary>
Module Helpers
    Public ReadOnly Repo As String = FindRepo()

    Private Function FindRepo() As String
        Dim D As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(D, "run.sh"))
            D = Path.GetDirectoryName(D)
        Loop
        Return D
    End Function

    ''' <summary>
    ''' A new folder laid out like the programs' run folder, made current; copies the named test
    ''' data folders into it.
    ''' </summary>
    Function NewRunFolder(ParamArray Models() As String) As String
        Dim D As String = Path.Combine(Path.GetTempPath(), "runtest-" & Guid.NewGuid().ToString("N"))
        Diagnostics.Process.Start("bash", Repo & "/run.sh layout " & D).WaitForExit()
        For Each M In Models
            Directory.CreateDirectory(Path.Combine(D, M))
            For Each F In Directory.GetFiles(Path.Combine(Repo, "tests/data", M))
                File.Copy(F, Path.Combine(D, M, Path.GetFileName(F)))
            Next
        Next
        Environment.CurrentDirectory = D
        Return D
    End Function

    Function Member(Obj As Object, Name As String) As Object
        Return Obj.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Obj)
    End Function

    Function CallPrivate(Obj As Object, Name As String, ParamArray Args() As Object) As Object
        Return Obj.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Obj, Args)
    End Function

    ''' <summary>
    ''' Starts a timer that closes every modal window that opens (message boxes, dialogs) and
    ''' hands its text to Said, so that a test is never blocked by one.
    ''' </summary>
    Function ModalCloser(Said As Action(Of String)) As Timer
        Dim T As New Timer With {.Interval = 300}
        AddHandler T.Tick, Sub()
                               For Each F As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                   If F.Modal Then
                                       Said(FormText(F))
                                       F.Close()
                                   End If
                               Next
                           End Sub
        T.Start()
        Return T
    End Function

    ''' <summary>
    ''' Runs Act with a ModalCloser and returns the texts of the modal windows it closed.
    ''' </summary>
    Function Modals(Act As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Using T = ModalCloser(AddressOf Texts.Add)
            Act()
        End Using
        Return Texts
    End Function

    Private Function FormText(F As Form) As String
        Dim S As String = F.Text
        For Each C As Control In F.Controls
            S &= " " & C.Text
        Next
        For Each Fi In F.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If Fi.FieldType Is GetType(String) Then S &= " " & CStr(Fi.GetValue(F))
        Next
        Return S
    End Function

    ''' <summary>
    ''' Raises a toolbar button's click as a user's click does.
    ''' </summary>
    Sub Press(Button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Button.Parent, {New ToolBarButtonClickEventArgs(Button)})
    End Sub

    Sub PressEnter(F As Form, Handler As String, Box As TextBox, Text As String)
        Box.Text = Text
        CallPrivate(F, Handler, Box, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Create's steps for a model: name, counts, equations saved; returns the open window.
    ''' </summary>
    Function CreateModel(Name As String, NComp As Integer, NParm As Integer, Equations As String) As Create.Form_Start
        Dim F As New Create.Form_Start()
        F.Show()
        PressEnter(F, "txb_NewModNam_KeyDown", F.txb_NewModNam, Name)
        PressEnter(F, "txb_NComp_KeyDown", F.txb_NComp, CStr(NComp))
        PressEnter(F, "txt_NParm_KeyDown", F.txb_NParm, CStr(NParm))
        F.rtb_Equa.Text = Equations
        Press(F.tbb_MC_Equa_Save)
        Return F
    End Function

    ''' <summary>
    ''' Model2's Solve.dll and RiSolve.dll, built once through Create. Mono binds a Declare to the
    ''' first library it loads for the whole process, so every Ready test uses this one model.
    ''' </summary>
    Private ReadOnly Libraries As New Lazy(Of String)(
        Function()
            Dim D = NewRunFolder("Model2")
            Using F = CreateModel("Model2", 2, 2, File.ReadAllText(Path.Combine(D, "Model2/Fcn.mpl")))
                F.mi_Solve.PerformClick()
                F.mi_RiSolve.PerformClick()
            End Using
            Return Path.Combine(D, "Model2")
        End Function)

    ''' <summary>
    ''' A run folder with Model2 and its libraries, selected, and Ready opened on it.
    ''' </summary>
    Function ReadyOnModel2() As Ready.Form_Koshi
        Dim Libs = Libraries.Value
        Dim D = NewRunFolder("Model2")
        For Each N In {"Solve.dll", "RiSolve.dll"}
            File.Copy(Path.Combine(Libs, N), Path.Combine(D, "Model2", N))
        Next
        File.WriteAllText(Path.Combine(D, "SlctModel.txt"), "Model2" & vbLf)
        Dim F As New Ready.Form_Koshi()
        F.Show()
        Return F
    End Function
End Module
