' Key-press and text-validation handlers for Form_Koshi text boxes. The key-press filters reject
' characters outside a fixed set, and the other handlers parse the box as Double, warn and refocus
' on bad input, and otherwise rewrite the text from the parsed value.
Imports System

Namespace Ready
 Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region "Hendlers"
''' <summary>
''' On a parse failure the text is left unchanged. On success it is rewritten in normalized form, so
''' "1e2" becomes "100".
''' </summary>
Private Sub TheHandler(ByVal sender As Object, ByVal e As EventArgs)
  Dim TextBox_1 As TextBox = CType(sender, TextBox)
  Dim X As Double
  Try
    X = Convert.ToDouble(TextBox_1.Text)
  Catch ex As Exception
    MsgBox("Is Not Numeric")
    TextBox_1.Focus()
    Exit Sub
  End Try
  TextBox_1.Text = CStr(X)
End Sub 'TheHandler

Private Sub TheHandler0(ByVal sender As Object, ByVal e As KeyPressEventArgs)
  Dim TextBox_1 As TextBox = CType(sender, TextBox)
  Dim CS As String = "0123456789Ee+-."
  ' Control keys such as Backspace pass through, and any other character outside CS is swallowed.
  If Not Char.IsControl(e.KeyChar) Then
    Dim Temp As Integer = CS.IndexOf(e.KeyChar.ToString)
    If Temp < 0 Then e.Handled = True
  End If
End Sub 'TheHandler0

Private Sub TheHandler1(ByVal sender As Object, ByVal e As KeyPressEventArgs)
  Dim TextBox_1 As TextBox = CType(sender, TextBox)
  Dim CS As String = "0123456789"
  ' Digits only, so signs, exponents and decimal points cannot be typed.
  If Not Char.IsControl(e.KeyChar) Then
    Dim Temp As Integer = CS.IndexOf(e.KeyChar.ToString)
    If Temp < 0 Then e.Handled = True
  End If
End Sub 'TheHandler1

Private Sub TheHandler2(ByVal sender As Object, ByVal e As EventArgs)
  Dim TextBox_1 As TextBox = CType(sender, TextBox)
  Dim X As Double
  Try
    X = Convert.ToDouble(TextBox_1.Text)
  Catch ex As Exception
    MsgBox("Is Not Numeric")
    TextBox_1.Focus()
    Exit Sub
  End Try
  ' Only an upper bound is checked. With NComp = 5, entering 7 warns and keeps the typed text,
  ' while -3 or 2.5 is accepted.
  If X > NComp Then
    MsgBox("Must be:" & Chr(13) & Chr(10) & "Number <= " & CStr(NComp))
    TextBox_1.Focus()
  Else
    TextBox_1.Text = CStr(X)
  End If
End Sub 'TheHandler2

Private Sub TheHandler3(ByVal sender As Object, ByVal e As EventArgs)
  Dim TextBox_1 As TextBox = CType(sender, TextBox)
  Dim X As Double
  Try
    X = Convert.ToDouble(TextBox_1.Text)
  Catch ex As Exception
    MsgBox("Is Not Numeric")
    TextBox_1.Focus()
    Exit Sub
  End Try
  ' Same check as TheHandler2, against NSolt.
  If X > NSolt Then
    MsgBox("Must be:" & Chr(13) & Chr(10) & "Number <= " & CStr(NSolt))
    TextBox_1.Focus()
  Else
    TextBox_1.Text = CStr(X)
  End If
End Sub 'TheHandler3
#End Region '.Hendlers

End Class 'Form_Koshi
End Namespace
