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
        For Each S In {"Taldavel/INPUT", "Taldavel/Output", "Taldavel/OUTPUT"}
            Directory.CreateDirectory(Path.Combine(D, S))
        Next
        For Each F In Directory.GetFiles(Path.Combine(Repo, "001_Create/data"))
            File.Copy(F, Path.Combine(D, Path.GetFileName(F)))
        Next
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
    ''' Runs Act while a timer closes every modal window that opens (message boxes, dialogs) and
    ''' returns their texts, so that a test is never blocked by one.
    ''' </summary>
    Function Modals(Act As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim T As New Timer With {.Interval = 300}
        AddHandler T.Tick, Sub()
                               For Each F As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                   If F.Modal Then
                                       Texts.Add(FormText(F))
                                       F.Close()
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Act()
        Finally
            T.Stop()
            T.Dispose()
        End Try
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
End Module
