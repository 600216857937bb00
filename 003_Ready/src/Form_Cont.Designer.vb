Namespace Ready
Partial Class Form_Cont
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents But_Yes As System.Windows.Forms.Button
    Friend WithEvents But_No As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Cont))
        Me.But_Yes = New System.Windows.Forms.Button()
        Me.But_No = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'But_Yes
        '
        Me.But_Yes.BackColor = System.Drawing.SystemColors.Control
        Me.But_Yes.Location = New System.Drawing.Point(20, 33)
        Me.But_Yes.Name = "But_Yes"
        Me.But_Yes.Size = New System.Drawing.Size(40, 22)
        Me.But_Yes.TabIndex = 2
        Me.But_Yes.Text = "Yes"
        '
        'But_No
        '
        Me.But_No.BackColor = System.Drawing.SystemColors.Control
        Me.But_No.Location = New System.Drawing.Point(80, 33)
        Me.But_No.Name = "But_No"
        Me.But_No.Size = New System.Drawing.Size(40, 22)
        Me.But_No.TabIndex = 1
        Me.But_No.Text = "No"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Continue?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_Cont
        '
        Me.AcceptButton = Me.But_No
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Wheat
        Me.ClientSize = New System.Drawing.Size(140, 65)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.But_No)
        Me.Controls.Add(Me.But_Yes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Cont"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " Stat_Solution"
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
