Namespace Ready
''' <summary>
''' The message window: the VB form of the designer that stands in C# in
''' 001_Create/src/Form_Mess.Designer.cs, with the same control and sizes.
''' </summary>
Public Class Form_Mess
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()
        TextBox1 = New System.Windows.Forms.TextBox()
        SuspendLayout()
        TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        TextBox1.Location = New System.Drawing.Point(0, 0)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        TextBox1.Size = New System.Drawing.Size(792, 573)
        TextBox1.TabIndex = 0
        TextBox1.Text = ""
        TextBox1.WordWrap = False
        AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        ClientSize = New System.Drawing.Size(792, 573)
        Controls.Add(TextBox1)
        Name = "Form_Mess"
        Text = "Form_Mess"
        ResumeLayout(False)
    End Sub
End Class
End Namespace
