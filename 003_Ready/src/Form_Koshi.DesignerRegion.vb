Option Strict Off
Option Explicit On 
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math
Imports VB = Microsoft.VisualBasic

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード"

#End Region

End Class
End Namespace
