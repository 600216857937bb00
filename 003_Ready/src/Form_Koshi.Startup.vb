' Starts the application and declares the per-instance state of the main form. Main runs a new
' form on a single-threaded apartment thread and blocks until it closes. The constructor builds
' the designer controls, and Dispose releases them. The remaining fields are fonts, colour and pen
' tables, text-box slots and numeric arrays, all created with each form instance.
Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for its message loop and for COM-based
    ''' features such as dialogs and the clipboard.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form_Koshi)
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The designer container is released only when disposing is true, while the base call runs on
    ''' every path so the form's own resources are still freed.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    '<Объявление переменных>============================================================================
    Private Ncg As Integer = 12
    ''' <summary>
    ''' An upper bound of 12 gives thirteen slots, indexes 0 to 12, which is one more than Ncg.
    ''' </summary>
    Private Icg_IVP(12) As Integer
    Private Icg_SS(12) As Integer

    Private txtFont1 As New Font("Microsoft Sans Serif", 9)
    Private txtFont2 As New Font("Microsoft Sans Serif", 8)
    Private txtFont3 As New Font("Courier New", 10, FontStyle.Bold)

    Dim I_Param(20) As Integer
    Dim p(1) As Double
    Dim Cm(3), Dm(3) As Double
    Dim Xmin(3), Xmax(3) As Double
    Dim XminS(3), XmaxS(3) As String
    Dim XmaXmi(3), XmaXmi3(3) As Double
    Dim NMeth0 As Integer = 31
    Dim Nums0 As Integer() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 15, 18, 20, 23, 25, 27, 28, 29, 30, 31}
    Dim Clr As Color() = {Color.Black, Color.Red, Color.Lime, Color.DodgerBlue, _
    Color.Cyan, Color.Gold, Color.Fuchsia, Color.Firebrick, Color.Green, _
    Color.Blue, Color.LightSteelBlue, Color.Peru, Color.MediumVioletRed, Color.LightGray}
    ''' <summary>
    ''' These pens are built in the same order as Clr, so Pns1(k) and Pns(k) share colour Clr(k) for
    ''' k from 0 to 13 and differ only in width.
    ''' </summary>
    Dim Pns1 As System.Drawing.Pen() = {New Pen(Clr(0), 2), New Pen(Clr(1), 2), _
    New Pen(Clr(2), 2), New Pen(Clr(3), 2), New Pen(Clr(4), 2), _
    New Pen(Clr(5), 2), New Pen(Clr(6), 2), New Pen(Clr(7), 2), _
    New Pen(Clr(8), 2), New Pen(Clr(9), 2), New Pen(Clr(10), 2), _
    New Pen(Clr(11), 2), New Pen(Clr(12), 2), New Pen(Clr(13), 2)}

    Dim Pns As System.Drawing.Pen() = {New Pen(Clr(0), 1), New Pen(Clr(1), 1), _
    New Pen(Clr(2), 1), New Pen(Clr(3), 1), New Pen(Clr(4), 1), _
    New Pen(Clr(5), 1), New Pen(Clr(6), 1), New Pen(Clr(7), 1), _
    New Pen(Clr(8), 1), New Pen(Clr(9), 1), New Pen(Clr(10), 1), _
    New Pen(Clr(11), 1), New Pen(Clr(12), 1), New Pen(Clr(13), 1)}

    Private NMeth1 As Integer = 32
    Private NMeth2 As Integer = 12
    Dim Nums1 As Integer() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 13, 14, 15, 16, 17, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32}
    Dim Nums2 As Integer() = {1, 4, 7, 10}

    Dim Num_Add As Integer = 18
    ''' <summary>
    ''' Each array has 19 slots, 0 to 18, matching Num_Add, and its elements stay Nothing until text
    ''' boxes are assigned.
    ''' </summary>
    Dim tbxMeth2_HH_Num(18) As TextBox
    Dim tbxMeth2_HH_Val(18) As TextBox
    Dim tbxMeth2_YY_Num(18) As TextBox
    Dim tbxMeth2_YY_Val(18) As TextBox
    Dim tbxMeth2_U1_Num(18) As TextBox
    Dim tbxMeth2_U1_Val(18) As TextBox
    Dim tbxMeth2_U2_Num(18) As TextBox
    Dim tbxMeth2_U2_Val(18) As TextBox

    Dim F_Param(20) As Double
    Dim I_Y(2) As Integer
    Dim dZag1 As String = "      X"
    Dim dZag2 As String = "--------------+"
    Dim PnsPhas As System.Drawing.Pen() = {New System.Drawing.Pen(Color.FromArgb(&HAA, 0, &HAA), 2)}

    Dim FiN As Double = 0.2
    Dim TeN As Double = 0.2
    Dim dFi As Double = 0.03
    Dim dTe As Double = 0.03
    Dim eps As Double = 0.005
    ''' <summary>
    ''' This is evaluated once at field initialisation, so Peps sits eps (0.005) below PId2, and
    ''' later changes to eps do not update it.
    ''' </summary>
    Dim Peps As Double = PId2 - eps
    Dim dFid As Double = 0.0001
    Dim dTed As Double = 0.0001
    Dim Xk(8) As Double
    Dim Yk(8) As Double
    Dim Zk(8) As Double
    Dim Rk(8) As Double
    Dim Sk(8) As Double

    Dim F_Risolv(20) As Double
    Dim I_Risolv(20) As Integer

    Dim Ncg_D As Integer = 12
    Dim Icg_D(12) As Integer
    Dim Зазор_Лев As Integer = 55
    Dim Зазор_Вер As Integer = 18
    Dim Зазор_Пра As Integer = 42
    Dim Rrp(4), Srp(4) As Double

End Class
End Namespace
