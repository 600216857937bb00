Imports Microsoft.Win32


Namespace Create
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


End Class
End Namespace
