Namespace Create
Public Class FormMess
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A message window: the caller puts the text into RichTextBox1 and shows it.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    Public Sub New()
        MyBase.New()
        RichTextBox1 = New System.Windows.Forms.RichTextBox()
        RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        RichTextBox1.Name = "RichTextBox1"
        RichTextBox1.WordWrap = False
        ClientSize = New System.Drawing.Size(600, 400)
        Controls.Add(RichTextBox1)
        Name = "FormMess"
        Text = "Messages"
    End Sub
End Class
End Namespace
