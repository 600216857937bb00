''' <summary>
''' Each program opens its main window from its run folder.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Create_lists_the_models_and_selecting_one_writes_SlctModel()
        Dim D = NewRunFolder("Model2")
        File.WriteAllText(Path.Combine(D, "ModelList.txt"), "(none)" & vbLf & "Model2" & vbLf)
        File.WriteAllText(Path.Combine(D, "Model2/Fcn.mpl"), "f[1] := -x[1];")
        Using F As New Create.Form_Start()
            F.Show()
            Assert.Equal({"(none)", "Model2"}, F.ComboBox_ModList.Items.Cast(Of String)().ToArray())
            ' Showing the form alone is expected to write the first list entry to SlctModel.txt,
            ' before any selection; Trim drops the trailing line break.
            Assert.Equal("(none)", File.ReadAllText(Path.Combine(D, "SlctModel.txt")).Trim())
            ' Changing the index raises the selection event, which must both rewrite SlctModel.txt
            ' and load Model2/Fcn.mpl into RichTextBox2.
            F.ComboBox_ModList.SelectedIndex = 1
            Assert.Equal("Model2", File.ReadAllText(Path.Combine(D, "SlctModel.txt")).Trim())
            Assert.Equal("f[1] := -x[1];", F.RichTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Sub Ready_opens_the_selected_model_with_its_values()
        Dim D = NewRunFolder("Model2")
        ' Form_Koshi takes its model from this file when shown, so it must exist before Show.
        File.WriteAllText(Path.Combine(D, "SlctModel.txt"), "Model2" & vbLf)
        Using F As New Ready.Form_Koshi()
            F.Show()
            Dim Comp = CType(Member(F, "tbxCompVal"), TextBox())
            Dim Parm = CType(Member(F, "tbxParmVal"), TextBox())
            ' These values are not written by this test, so they come from what NewRunFolder puts
            ' in Model2; element 0 of each array goes unchecked.
            Assert.Equal({"0.5", "0.5"}, {Comp(1).Text, Comp(2).Text})
            Assert.Equal({"1", "2"}, {Parm(1).Text, Parm(2).Text})
            Assert.Equal("Model2", F.StatusBar1.Panels(0).Text)
        End Using
    End Sub
End Class
