' Keeps the form's parameter text boxes limited to numeric input, in two groups of boxes that each
' share one keystroke filter and one leave-time check. The KeyPress filter works one character at
' a time, so it cannot stop malformed strings such as "1e+-" or "..". The Leave check then parses
' the whole text as a Double and returns focus to the box if parsing fails. The parsed value is
' thrown away; only whether parsing succeeds matters.
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same parse-and-refocus check as the Leave handlers, but takes any Control, so it
    ''' needs only a Text property and Focus.
    ''' </summary>
    Private Sub TheHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As Control = CType(sender, Control)
        Dim dbl As Double
        Try
            dbl = Convert.ToDouble(c.Text)
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            c.Focus()
        End Try
    End Sub

    Private Sub Handler_KeyPress_I(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txb_TMIN.KeyPress, txb_TMAX.KeyPress, txb_ATOL.KeyPress, txb_XMIN.KeyPress, txb_XMAX.KeyPress, txb_H.KeyPress, txb_MF.KeyPress, txb_IOPT.KeyPress, txb_MAXORD.KeyPress, txb_MXSTEP.KeyPress, txb_MXHNIL.KeyPress, txb_RTOL.KeyPress, txb_H0.KeyPress, txb_HMAX.KeyPress, txb_I_YPOS.KeyPress
        Dim t As TextBox = CType(sender, TextBox)
        Dim allowedChars As String
        allowedChars = "0123456789Ee+-."
        ' Control characters such as Backspace pass through untouched, so the user can still edit
        ' the box.
        If Char.IsControl(e.KeyChar) Then
        Else
            ' A character outside the allowed set is swallowed by setting Handled, so "a" never
            ' appears but "1.5e3" can be typed.
            If allowedChars.IndexOf(e.KeyChar.ToString()) < 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Handler_Leave_I(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Tmin.Leave, txb_Tmax.Leave, txb_ATOL.Leave, txb_XMIN.Leave, txb_XMAX.Leave, txb_H.Leave, txb_MF.Leave, txb_IOPT.Leave, txb_MAXORD.Leave, txb_MXSTEP.Leave, txb_MXHNIL.Leave, txb_RTOL.Leave, txb_H0.Leave, txb_HMAX.Leave, txb_I_YPOS.Leave
        Dim t As TextBox = CType(sender, TextBox)
        Dim dbl As Double
        Try
            dbl = Convert.ToDouble(t.Text)
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            ' Calling Focus sends the user straight back to the bad box.
            t.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same character filter as the first group, for the second set of boxes.
    ''' </summary>
    Private Sub Handler_KeyPress_S(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txb_NALPHA.KeyPress, txb_ACCEL.KeyPress, txb_QMIN.KeyPress, txb_QMAX.KeyPress, txb_HSTEP.KeyPress, txb_QSOLV.KeyPress, txb_H00.KeyPress, txb_LIMIT.KeyPress, txb_LIMIT0.KeyPress, txb_IPREDICT.KeyPress, txb_EXACT.KeyPress, txb_EMIN.KeyPress, txb_STAB.KeyPress, txb_IPARAM.KeyPress, txb_EMAX.KeyPress, txb_NDEX.KeyPress, txb_Nbif.KeyPress, txb_Nturn.KeyPress, txb_Nstep.KeyPress, txb_H1N.KeyPress, txb_YY1N1.KeyPress, txb_NHs.KeyPress, txb_VHs.KeyPress, txb_NYYs.KeyPress, txb_VYYs.KeyPress, txb_U11N.KeyPress, txb_NU1s.KeyPress, txb_VU1s.KeyPress, txb_U21N.KeyPress, txb_NU2s.KeyPress, txb_VU2s.KeyPress, txb_XMIN_S.KeyPress, txb_XMAX_S.KeyPress
        Dim t As TextBox = CType(sender, TextBox)
        Dim allowedChars As String
        allowedChars = "0123456789Ee+-."
        If Char.IsControl(e.KeyChar) Then
        Else
            If allowedChars.IndexOf(e.KeyChar.ToString()) < 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the second group of boxes the same way on leaving. "1500" passes, while "1e" fails
    ''' and returns focus.
    ''' </summary>
    Private Sub Handler_Leave_S(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_NALPHA.Leave, txb_ACCEL.Leave, txb_QMIN.Leave, txb_QMAX.Leave, txb_HSTEP.Leave, txb_QSOLV.Leave, txb_H00.Leave, txb_LIMIT.Leave, txb_LIMIT0.Leave, txb_IPREDICT.Leave, txb_EXACT.Leave, txb_EMIN.Leave, txb_STAB.Leave, txb_IPARAM.Leave, txb_EMAX.Leave, txb_NDEX.Leave, txb_Nbif.Leave, txb_Nturn.Leave, txb_Nstep.Leave, txb_H1N.Leave, txb_YY1N1.Leave, txb_NHs.Leave, txb_VHs.Leave, txb_NYYs.Leave, txb_VYYs.Leave, txb_U11N.Leave, txb_NU1s.Leave, txb_VU1s.Leave, txb_U21N.Leave, txb_NU2s.Leave, txb_VU2s.Leave, txb_XMIN_S.Leave, txb_XMAX_S.Leave
        Dim t As TextBox = CType(sender, TextBox)
        Dim dbl As Double
        Try
            dbl = Convert.ToDouble(t.Text)
        Catch ex As Exception
            MsgBox("Is Not Numeric")
            t.Focus()
        End Try
    End Sub


End Class
End Namespace
