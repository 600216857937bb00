Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Namespace Ready
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

End Class
End Namespace
