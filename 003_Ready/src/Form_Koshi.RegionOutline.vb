Option Strict Off
Option Explicit On
Imports Ready.General
Imports Ready.Classes
Imports System.Object

Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region " Канал IVP"
#Region "Toolbar's"
#Region "Toolbar - Вычисления"
#End Region
#Region "Toolbar - Начальные условия"
#End Region
#Region "Toolbar - Параметры"
#End Region
#Region "Toolbar - Методы"
#End Region
#End Region
#Region "Вычисления"
#End Region
#End Region
#Region "Канал SS"
#Region "Toolbar's"
#End Region
#End Region
#Region "25-06-2005"
#End Region
#Region "15-08-2005"
#End Region

End Class
End Namespace
