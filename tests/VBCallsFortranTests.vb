Imports System.Diagnostics

''' <summary>
''' VBCallsFortran's Solve button. Its handler ends with End, which ends the process, so the test
''' runs it in a process of its own: Tests.exe vbcallsfortran (Main below).
''' </summary>
Public Class VBCallsFortranTests
    <Fact>
    Sub Solve_button_runs_through_Solve_and_RiSolve_and_ends_the_program()
        Dim Bin = AppDomain.CurrentDomain.BaseDirectory
        Dim D = Path.Combine(Path.GetTempPath(), "vbcftest-" & Guid.NewGuid().ToString("N"))
        Process.Start("bash", Repo & "/run.sh vbcallsfortran-libs " & D & " " & Bin).WaitForExit()
        Dim Info As New ProcessStartInfo("mono", Path.Combine(Bin, "Tests.exe") & " vbcallsfortran") With {
            .WorkingDirectory = D, .UseShellExecute = False, .RedirectStandardOutput = True}
        Using P = Process.Start(Info)
            Dim Texts = P.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.True(P.WaitForExit(60000))
            Assert.DoesNotContain(Texts, Function(T) T.Contains("Error IDO"))
            Dim Expected = {"Begin Solve - Model", "End Solve", "Begin RiSolve - Model", "End RiSolve"}
            Assert.Equal(Expected.Length, Texts.Length)
            For I = 0 To Expected.Length - 1
                Assert.Contains(Expected(I), Texts(I))
            Next
        End Using
        Dim Rows = File.ReadAllLines(Path.Combine(D, "stability.dat"))
        Assert.Equal(32, Rows.Length)
        Assert.All(Rows.Skip(1), Sub(R) Assert.EndsWith("  STABLE", R))
    End Sub
End Class

Module VBCallsFortranHost
    ''' <summary>
    ''' Tests.exe vbcallsfortran: opens VBCallsFortran's window and presses Solve while a timer
    ''' prints each message box's text and closes it.
    ''' </summary>
    <STAThread>
    Sub Main(Args() As String)
        If Args.Length = 0 OrElse Args(0) <> "vbcallsfortran" Then Return
        Dim F As New VBCallsFortran.Form1()
        F.Show()
        ModalCloser(Sub(S) Console.WriteLine(S))
        F.Button2.PerformClick()
    End Sub
End Module
