Option Strict Off
Option Explicit On 
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form-Designer generierter Code "
#End Region

End Class
End Namespace
