' A yes/no dialog whose buttons store the answer in Finish_Resl and close the form: Yes stores
' False, No stores True, so callers read Finish_Resl after it closes.
Imports System.Windows.Forms

Namespace Ready
Public Class Form_Cont
  Public Sub New()
    '
    ' Required for Windows Form Designer support.
    '
    InitializeComponent()
  End Sub

#Region "Buttons Click"
  Private Sub But_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Yes.Click
    Finish_Resl = False
    Me.Close()
  End Sub

  Private Sub But_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_No.Click
    Finish_Resl = True
    Me.Close()
  End Sub
#End Region '.Buttons Click

End Class
End Namespace
