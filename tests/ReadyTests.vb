''' <summary>
''' Ready's runs of Model2 (x1' = p1 - x1^2, x2' = -p2 x2; p = 1, 2; x(0) = 0.5, 0.5).
''' </summary>
Public Class ReadyTests
    ''' <summary>
    ''' Skips the first line, stops at the first blank line, and parses each value with the
    ''' invariant culture, so a dot is the decimal mark on any machine; RemoveEmptyEntries allows
    ''' runs of spaces between the columns.
    ''' </summary>
    Private Shared Function Rows(FileName As String) As List(Of Double())
        Dim R As New List(Of Double())
        For Each Line In File.ReadAllLines(FileName).Skip(1)
            If Line.Trim() = "" Then Exit For
            R.Add(Line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(W) Double.Parse(W, Globalization.CultureInfo.InvariantCulture)).ToArray())
        Next
        Return R
    End Function

    <Fact>
    Sub IVP_Run_writes_the_known_solution_to_Results_rsl()
        Using F = ReadyOnModel2()
            Assert.Empty(Modals(Sub() Press(F.tbb_IVP_Calc_Run)))
            Dim R = Rows(Path.Combine(CurDir(), "Results.rsl"))
            Assert.Equal(1001, R.Count)
            For Each Row In R
                Dim T = Row(0)
                ' x1' = 1 - x1² with x1(0) = 0.5 gives tanh(t + c) with tanh c = 0.5, so c =
                ' 0.5·ln 3 ≈ 0.549; x2' = -2·x2 gives 0.5·e^(-2t). Both are compared to 3 decimal
                ' places.
                Assert.Equal(Math.Tanh(T + 0.5 * Math.Log(3)), Row(1), 3)
                Assert.Equal(0.5 * Math.Exp(-2 * T), Row(2), 3)
            Next
            Assert.Equal(10, R.Last()(0), 6)
            ' With one solver step allowed a call (fields 15 and 23), the first failure ends the run.
            Dim Meth = CType(Member(F, "tbxMeth0Val"), TextBox())
            ' With both fields set to 1, the solver gives up early, so the run must stop with
            ' exactly one message.
            Meth(15).Text = "1" : Meth(23).Text = "1"
            Dim Said = Modals(Sub() Press(F.tbb_IVP_Calc_Run))
            Assert.Equal(1, Said.Count)
            Assert.Contains("Excess work", Said(0))
            ' The file is rewritten with at least one row but fewer than the full 1001, so the run
            ' ended before t = 10.
            Assert.InRange(Rows(Path.Combine(CurDir(), "Results.rsl")).Count, 1, 1000)
        End Using
    End Sub

    <Fact>
    Sub Each_Continue_goes_on_from_the_time_the_last_one_reached()
        Using F = ReadyOnModel2()
            ' Run reaches t = 10 and the first Continue reaches 20; the windows of these two steps
            ' are closed but not checked.
            Modals(Sub() Press(F.tbb_IVP_Calc_Run))
            Modals(Sub() Press(F.tbb_IVP_Calc_Cont))
            Assert.Empty(Modals(Sub() Press(F.tbb_IVP_Calc_Cont)))
            Dim R = Rows(Path.Combine(CurDir(), "Results.rsl"))
            ' The file holds only the last leg, from 20 to 30, so each Continue writes its own
            ' span.
            Assert.Equal(20, R.First()(0), 6)
            Assert.Equal(30, R.Last()(0), 6)
            For Each Row In R
                ' The same tanh formula still holds up to t = 30, so each continuation starts from
                ' the state the previous leg reached.
                Assert.Equal(Math.Tanh(Row(0) + 0.5 * Math.Log(3)), Row(1), 3)
            Next
        End Using
    End Sub

    <Fact>
    Sub Poincare_view_of_a_two_component_model_without_RoiPoi_draws()
        Using F = ReadyOnModel2()
            Modals(Sub() Press(F.tbb_IVP_Calc_Run))
            ' Clearing the image lets the NotNull check below show that this run drew a new one.
            F.PictureBox_Graph.Image = Nothing
            F.rbt_Const_IVP.Checked = True
            F.rbt_Poin.Checked = True
            ' This call is not wrapped in Modals, so any modal window here would block the test.
            Press(F.tbb_IVP_Calc_Run)
            Dim N = CType(Member(F, "tbxPuan_N"), TextBox())
            Assert.Equal({"1", "1"}, {N(1).Text, N(2).Text})
            Assert.NotNull(F.PictureBox_Graph.Image)
        End Using
    End Sub

    ''' <summary>
    ''' SS Run from the initial approximation x = (1, 0) at p = (P1, 2), as Read_IAp loads it.
    ''' </summary>
    Private Shared Function SsRun(F As Ready.Form_Koshi, P1 As Double) As String
        ' Member returns the form's own arrays, so writing their elements sets the starting state
        ' and parameters of SS Run directly.
        Dim Y = CType(Member(F, "F_Y"), Double())
        Dim P = CType(Member(F, "p"), Double())
        Y(1) = 1 : Y(2) = 0 : P(1) = P1 : P(2) = 2
        ' The button is enabled directly, so Press can raise its click.
        F.tbb_SS_Calc_Run.Enabled = True
        Return String.Join("|", Modals(Sub() Press(F.tbb_SS_Calc_Run)))
    End Function

    <Fact>
    Sub SS_Run_follows_the_steady_states_to_QMAX()
        Using F = ReadyOnModel2()
            ' At p1 = 1 the steady state of x1' = p1 - x1², x2' = -2·x2 is x1 = √1 = 1, x2 = 0,
            ' the same as the start point.
            Assert.Contains("Calculations are finished", SsRun(F, 1))
            Dim R = Rows(Path.Combine(CurDir(), "results.dat"))
            Assert.True(R.Count >= 20)
            For Each Row In R
                ' Columns are p1, x1, x2, so each row must lie on the branch x1 = √p1, x2 = 0.
                Assert.Equal(Math.Sqrt(Row(0)), Row(1), 4)
                Assert.Equal(0, Row(2), 6)
            Next
            Assert.Equal(1, R.First()(0), 6)
            Assert.Equal(3, R.Last()(0), 6)
        End Using
    End Sub

    <Fact>
    Sub Stability_reads_HTMLresults_and_draws_the_stable_branch()
        Using F = ReadyOnModel2()
            SsRun(F, 1)
            F.txb_IComp.Text = "1"
            F.PictureBox_Stab.Image = Nothing
            F.RadioButton1.Checked = True
            Press(F.tbb_SS_Stab_Draw)
            Dim Stat = CType(Member(F, "StatS"), String())
            ' StatS has one entry more than results.dat has rows, and entry 0 is skipped. On this
            ' branch the Jacobian is diag(-2√p1, -2), so every point is stable.
            Assert.Equal(Rows(Path.Combine(CurDir(), "results.dat")).Count, Stat.Length - 1)
            Assert.All(Stat.Skip(1), Sub(S) Assert.Equal("STABLE", S))
            Assert.NotNull(F.PictureBox_Stab.Image)
        End Using
    End Sub

    <Fact>
    Sub SS_Run_from_a_parameter_outside_QMIN_QMAX_shows_code_4()
        Using F = ReadyOnModel2()
            ' p1 = 5 lies beyond the end value 3 that the branch reaches in the other test, so the
            ' run stops at once and never finishes.
            Dim Said = SsRun(F, 5)
            Assert.Contains("Parameter value doesn't belong the interval of its variation at the start point!", Said)
            Assert.DoesNotContain("Calculations are finished", Said)
        End Using
    End Sub
End Class
