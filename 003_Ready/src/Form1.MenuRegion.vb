Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    'メニューのクリア
#End Region

End Class
'Form1
End Namespace
