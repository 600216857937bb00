Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

End Class
End Namespace
