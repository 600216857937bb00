Namespace Ready
''' <summary>
''' A text viewer: the caller puts the text into RichTextBox1 and shows it with ShowDialog.
''' </summary>
Public Class Form_View
    Inherits System.Windows.Forms.Form

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    Public Sub New()
        MyBase.New()
        RichTextBox1 = New System.Windows.Forms.RichTextBox()
        RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        RichTextBox1.Name = "RichTextBox1"
        RichTextBox1.WordWrap = False
        ClientSize = New System.Drawing.Size(600, 500)
        Controls.Add(RichTextBox1)
        Name = "Form_View"
        Text = "View"
    End Sub
End Class
End Namespace
