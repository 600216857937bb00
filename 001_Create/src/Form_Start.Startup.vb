' Starts the program by running a Form_Start window on a single-threaded apartment thread, and
' declares the form's fonts, background colors and fixed-size arrays of text boxes and strings.
Imports System
Imports System.ComponentModel
Imports System.Drawing.Color
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Create
Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and common dialogs.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form_Start())
    End Sub

    Dim Ncg As Integer = 12
    Dim txtFont As Font = New Font("Courier New", 9.0F, FontStyle.Bold)
    ''' <summary>
    ''' Read from txtFont when the field is initialized, so it keeps that height even if txtFont is
    ''' replaced later.
    ''' </summary>
    Dim tFH As Integer = txtFont.Height
    Dim Clr As Color() = {Color.FromArgb(235, 235, 255), Color.FromArgb(235, 255, 235), Color.FromArgb(235, 255, 255), Color.FromArgb(255, 235, 235), Color.FromArgb(255, 235, 255), Color.FromArgb(255, 255, 235)}
    Dim txtFont_CN As Font = New Font("Courier New", 9.0F, FontStyle.Bold)
    Dim frmE As Find_Repl = New Find_Repl()
    ''' <summary>
    ''' A Visual Basic array bound is the highest index, so (11) gives 12 text boxes, (8) gives 9
    ''' and (4) gives 5.
    ''' </summary>
    Dim tbxMeth0Num(11) As TextBox
    Dim tbxMeth0Dsc(11) As TextBox
    Dim tbxMeth0Val(11) As TextBox
    Dim tbxMeth1Num(8) As TextBox
    Dim tbxMeth1Dsc(8) As TextBox
    Dim tbxMeth1Val(8) As TextBox
    Dim tbxMeth2Num(4) As TextBox
    Dim tbxMeth2Dsc(4) As TextBox
    Dim tbxMeth2Val(4) As TextBox
    Dim txbForGraph(13) As TextBox
    Dim FileMeth0Temp(22) As String
    Dim FileMeth1Temp(26) As String
    Dim FileMeth2Temp(8) As String
    Dim FileForGraph(12) As String
    Dim Nums2 As Integer() = {1, 4, 7, 10}

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Designer components are released only when disposing is True, and the base class is called
    ''' in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

#End Region

End Class
End Namespace
