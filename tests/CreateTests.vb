''' <summary>
''' Create's own jobs, through its form.
''' </summary>
Public Class CreateTests
    ''' <summary>
    ''' A Create window on a fresh run folder, with the model named as Enter in its name box does.
    ''' </summary>
    Private Function NamedModel(Name As String) As Create.Form_Start
        ' NewRunFolder makes a new temporary folder the current one, so the model folder M created
        ' here starts empty for every test.
        NewRunFolder()
        Dim F As New Create.Form_Start()
        F.Show()
        F.txb_NewModNam.Text = Name
        ' The KeyDown handler is private, so it is called by reflection with an Enter
        ' KeyEventArgs, the same arguments an Enter press in the name box would pass.
        CallPrivate(F, "txb_NewModNam_KeyDown", F.txb_NewModNam, New KeyEventArgs(Keys.Enter))
        Return F
    End Function

    <Fact>
    Sub Find_and_Replace_All_act_on_the_box_of_the_tab_they_were_opened_from()
        Using F = NamedModel("M")
            ' frmE is read once, and the same Find_Repl object serves both rounds below, so each
            ' round reopens a window that was already closed.
            Dim Find = CType(Member(F, "frmE"), Create.Find_Repl)
            F.rtb_Equa.Text = "f[1] := x[1];"
            F.rtb_Comp1.Text = "ab x ab"
            ' Opening Find from the Equations tab and closing it first sets up the case where a
            ' later opening from Components must act on the components box instead.
            F.mi_MC_Equa_Find.PerformClick()
            Find.Close()
            For Round = 1 To 2
                ' Opened from the Components tab after the Equations tab; the second time after
                ' the window was closed with its X.
                F.rtb_Comp1.Select(0, 0)
                F.mi_MC_Comp1_Find.PerformClick()
                Find.searchWord.Text = "x"
                ' Modals closes any message box that FindNorm opens, so the test never blocks; the
                ' only "x" in "ab x ab" starts at index 3.
                Modals(Sub() CallPrivate(Find, "FindNorm", 1))
                Assert.Equal(3, F.rtb_Comp1.SelectionStart)
                Find.searchWord.Text = "ab"
                Find.ReplaceWord.Text = "cd"
                Find.mi_Replace_All.PerformClick()
                ' Both "ab" become "cd" in the components box while the equations text stays
                ' unchanged, so Replace All acted only on the tab it was opened from.
                Assert.Equal("cd x cd", F.rtb_Comp1.Text)
                Assert.Equal("f[1] := x[1];", F.rtb_Equa.Text)
                Find.Close()
                ' The text is restored so that the second round searches the same "ab x ab" and
                ' expects the same indexes.
                F.rtb_Comp1.Text = "ab x ab"
            Next
            ' Replace selects the match that follows the replaced text at once.
            F.rtb_Comp1.Text = "abab"
            ' This selects the first "ab"; searchWord and ReplaceWord still hold "ab" and "cd"
            ' from the loop.
            F.rtb_Comp1.Select(0, 2)
            Assert.Empty(Modals(Sub() Press(Find.tbb_Replace)))
            Assert.Equal("cdab", F.rtb_Comp1.Text)
            ' After "abab" becomes "cdab", the next "ab" starts at index 2, so SelectionStart 2 is
            ' the match that follows the replaced text.
            Assert.Equal(2, F.rtb_Comp1.SelectionStart)
        End Using
    End Sub

    <Fact>
    Sub Number_of_components_refuses_an_empty_box_and_more_than_three()
        Using F = NamedModel("M")
            ' The accepted component count ends up in Neq.mpl, so the test reads this file to see
            ' whether a count was taken.
            Dim Neq = Path.Combine(CurDir(), "M/Neq.mpl")
            F.txb_NComp.Text = ""
            ' String.Join with "|" joins the texts of all closed windows, so Contains can search
            ' them as one string.
            Dim Said = Modals(Sub() CallPrivate(F, "txb_NComp_KeyDown", F.txb_NComp, New KeyEventArgs(Keys.Enter)))
            Assert.Contains("Set a  'Number a component'  and press  'ENTER'", String.Join("|", Said))
            F.txb_NComp.Text = "4"
            Said = Modals(Sub() CallPrivate(F, "txb_NComp_KeyDown", F.txb_NComp, New KeyEventArgs(Keys.Enter)))
            Assert.Contains("dimensionality of the system <= 3", String.Join("|", Said))
            ' Neither the empty box nor 4 may reach the file.
            Assert.False(File.Exists(Neq))
            F.txb_NComp.Text = "3"
            CallPrivate(F, "txb_NComp_KeyDown", F.txb_NComp, New KeyEventArgs(Keys.Enter))
            ' The valid count 3 is written as the bare text "3".
            Assert.Equal("3", File.ReadAllText(Neq))
        End Using
    End Sub
End Class

''' <summary>
''' Create's model tools: the syntax check and the library builds, through its menu items.
''' </summary>
Public Class ModelToolTests
    <Fact>
    Sub Syntax_check_finds_no_errors_in_a_good_model_and_names_the_line_of_a_bad_one()
        NewRunFolder()
        Using F = CreateModel("M", 2, 2, "# good" & vbLf & "k := p[1]/2;" & vbLf & "f[1] := -k*x[1];" & vbLf & "f[2] := sin(t) - p[2]*x[2];")
            F.mi_Syntax.PerformClick()
            ' Форма1 is a private field whose RichTextBox1 holds the report of the check.
            Assert.Contains("no errors", CType(Member(F, "Форма1"), Create.FormMess).RichTextBox1.Text)
            F.rtb_Equa.Text = "f[1] := -x[1];" & vbLf & "# bad" & vbLf & "f[2] := x[3] *;"
            Press(F.tbb_MC_Equa_Save)
            F.mi_Syntax.PerformClick()
            Dim Said = CType(Member(F, "Форма1"), Create.FormMess).RichTextBox1.Text
            Assert.Contains("Line 3", Said)
            Assert.DoesNotContain("no errors", Said)
        End Using
    End Sub

    <Fact>
    Sub Solve_and_RiSolve_builds_put_the_libraries_into_the_model_folder()
        Dim D = NewRunFolder()
        Using F As New Create.Form_Start()
            F.Show()
            ' Without a named model, both build items answer only with the request for a model
            ' name.
            For Each Item In {F.mi_Solve, F.mi_RiSolve}
                Assert.Contains("Set a  'Name of Model'", String.Join("|", Modals(Sub() Item.PerformClick())))
            Next
        End Using
        Using F = CreateModel("M", 1, 1, "f[1] := -p[1]*x[1];")
            F.mi_Solve.PerformClick()
            Assert.True(File.Exists(Path.Combine(D, "M/Solve.dll")))
            ' Trim drops the line break around the text, so only "Analytical" is compared.
            Assert.Equal("Analytical", File.ReadAllText(Path.Combine(D, "M/Jacob.txt")).Trim())
            F.mi_RiSolve.PerformClick()
            Assert.True(File.Exists(Path.Combine(D, "M/RiSolve.dll")))
        End Using
    End Sub
End Class
