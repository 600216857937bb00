Namespace Create
Public Class Form_About
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The About window opened from the Help drop-down: the program's name and version.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim Lbl As New System.Windows.Forms.Label()
        Lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lbl.Text = Application.ProductName & "  " & Application.ProductVersion
        ClientSize = New System.Drawing.Size(300, 120)
        Controls.Add(Lbl)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Text = "About"
    End Sub
End Class
End Namespace
