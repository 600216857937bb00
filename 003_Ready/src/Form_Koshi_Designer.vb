Option Strict Off
Option Explicit On

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region
End Class
End Namespace
