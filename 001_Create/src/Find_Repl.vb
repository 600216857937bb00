' Provides a find-and-replace window that works on the rich text box of the main form's current
' tab. Find starts at the top of the text, and Find Next starts just past the current selection.
' Replace overwrites the selected match and then searches again. Replace All rewrites the whole
' text and puts the selection back. Closing or Exit only hides the form, so it can be shown again.
Namespace Create
Public Class Find_Repl
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The box of the tab the window was last opened from (Form_Start.rtxBox).
    ''' </summary>
    Private ReadOnly Property TxtBox As RichTextBox
        Get
            Return Form_Start.rtxBox
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frm_Find_Repl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Replace stays disabled until replacement text is typed.
        tbb_Replace.Enabled = False
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Form_Start.HideSeparators(Me)
    End Sub
    Private Sub tb_Find_Repl1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_Find_Repl1.ButtonClick
        If e.Button Is tbb_Find Then FindNorm(1)
        If e.Button Is tbb_Replace Then Replace_()
    End Sub
    Private Sub tb_Find_Repl2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb_Find_Repl2.ButtonClick
        ' SelectionStart is 0-based and InStr is 1-based, so adding 2 starts the search one
        ' character after the current match.
        If e.Button Is tbb_Find_Next Then FindNorm(TxtBox.SelectionStart + 2)
        If e.Button Is tbb_Exit Then Me.Hide()
    End Sub
    Private Sub Find_Repl_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The window X hides the form as Exit does, so the next Find can show it again.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True : Me.Hide()
    End Sub
    Private Sub mi_Replace_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_Replace_All.Click
        Replace_All()
    End Sub
    Private Sub FindNorm(ByVal FindStart As Integer)
        Dim SPos As Integer
        With TxtBox
            ' The text comparison ignores case. InStr returns 0 when nothing matches.
            SPos = InStr(FindStart, .Text, searchWord.Text, CompareMethod.Text)
            If SPos = 0 Then
                MsgBox("No more matches")
            Else
                ' Subtracting 1 turns the 1-based InStr position back into a 0-based selection
                ' index.
                .[Select](SPos - 1, searchWord.Text.Length)
            End If
        End With
    End Sub
    Private Sub ReplaceWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceWord.TextChanged
        If ReplaceWord.Text.Length > 0 Then
            tbb_Replace.Enabled = True
        Else
            tbb_Replace.Enabled = False
        End If
    End Sub
    Private Sub Replace_()
        With TxtBox
            If .SelectedText <> "" Then .SelectedText = ReplaceWord.Text
        End With
        FindNorm(TxtBox.SelectionStart + 1)
    End Sub
    Private Sub Replace_All()
        Dim SPos, SLen As Integer
        With TxtBox
            SPos = .SelectionStart
            SLen = .SelectionLength
            ' Unlike Find, this trims both words, and Replace compares with case.
            .Text = Replace(.Text, Trim(searchWord.Text), Trim(ReplaceWord.Text))
            ' Assigning Text resets the selection, so the saved start and length are applied
            ' again.
            .SelectionStart = SPos
            .SelectionLength = SLen
        End With
    End Sub

End Class
End Namespace
