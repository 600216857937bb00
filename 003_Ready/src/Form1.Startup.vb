' Holds the form-wide state of Form1: numeric work arrays, parameter and result buffers, plotting
' pens, fonts, colours, plot titles and text box slots, plus construction and disposal. The fields
' are class-level, so every member of Form1 shares them, and array fields declared without bounds
' stay Nothing until sized. The constructor builds the designer controls, and Dispose releases the
' component container before the base form cleans up.
Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " class "

    'component param
    Dim d_S, d_B, dd1, dd2, dd3 As String
    Dim iC() As Integer
    Dim G As System.Text.StringBuilder
    ''' <summary>
    ''' Every name on this line is Double: A and C are two-dimensional, B, A1, A2 and A3 are
    ''' one-dimensional, and t is a scalar.
    ''' </summary>
    Dim A(,), B(), C(,), A1(), A2(), A3(), t As Double
    Dim Ty, Id_B As String
    Dim GrRnd, GrPa, NSetka As Integer
    Dim Ncg As Integer = 12
    ''' <summary>
    ''' Ncg is an upper bound, so Icg gets 13 slots, indices 0 to 12, and changing Ncg later does
    ''' not resize it.
    ''' </summary>
    Dim Icg(Ncg) As Integer
    ' запись файла
    Dim F_Param(20) As Double
    Dim I_Param(20) As Integer
    Dim F_Risolv(20) As Double
    Dim I_Risolv(20) As Integer
    Dim I_Y(2) As Integer
    Dim Methods, NRen, NpagePrn, NpageRez As Integer
    Dim Pg As Double
    Dim Rk2 As Double
    Dim Es As Double
    Dim Eq As Double
    Dim RkRed As Double
    Dim Xpr() As Double
    Dim Xpv() As Double
    Dim Xi() As Double
    Dim F_X As Double
    Dim X1, X2, Y1, Y2, Xin, Yin As Double
    Dim d_T1, d_T2, Rash2, Rash3 As String
    Dim R_err() As Double
    Dim Col_sch As Double
    Dim Col_sm As Double
    Dim Mas_An() As Double
    Dim Mas_Cm() As Double
    Dim Mas_Px() As Double
    Dim Mas_Py() As Double
    Dim [iN]() As Integer
    Dim Ncm, Mcg As Integer
    'graph param
    Dim Pns1() As Pen = New Pen() {New Pen(Color.Black, 2), New Pen(Color.Red, 2), New Pen(Color.Gold, 2), New Pen(Color.Lime, 2), New Pen(Color.Cyan, 2), New Pen(Color.DodgerBlue, 2), New Pen(Color.Fuchsia, 2), New Pen(Color.Firebrick, 2), New Pen(Color.Peru, 2), New Pen(Color.Green, 2), New Pen(Color.LightSteelBlue, 2), New Pen(Color.Blue, 2), New Pen(Color.MediumVioletRed, 2), New Pen(Color.LightGray, 2)}
    Dim PnsPhas() As Pen = New Pen() {New Pen(Color.FromArgb(170, 0, 170), 2)}
    Dim Read_Comp As Integer = 0
    Dim Read_Para As Integer = 0
    Dim Read_Meth As Integer = 0
    Dim K1 As Integer
    Dim txtFont As New Font("Courier New", 9, FontStyle.Bold)
    ''' <summary>
    ''' Field initializers run in declaration order, so txtFont already exists when its height is
    ''' read, once, here.
    ''' </summary>
    Dim tFH As Single = txtFont.Height
    Dim txtFont1 As New Font("Microsoft Sans Serif", 9)
    Dim Clr(21) As Color
    Dim p(1) As Double
    Dim dZag1 As String = "     X"
    Dim dZag2 As String = "-------------+"
    Dim aa As Integer 'выбор уравн движ
    Dim Pns() As Pen = New Pen() {Pens.Black, Pens.Red, Pens.Gold, Pens.Lime, Pens.Cyan, Pens.DodgerBlue, Pens.Fuchsia, Pens.Firebrick, Pens.Peru, Pens.Green, Pens.LightSteelBlue, Pens.Blue, Pens.MediumVioletRed, Pens.LightGray}
    Dim FileName, ErrS As String
    Dim Title_Xit As String = "Plot of a vector-function Xi(t)"
    Dim Title_XiXj As String = "Plot of a function Xj(Xi)"
    Dim Title_Rsch As String = "Plot of a function Xi(alfa)"
    Dim Txb_IM(17) As System.Windows.Forms.TextBox
    Dim Txb_SM(34) As System.Windows.Forms.TextBox
    Dim Xk(8), Yk(8), Zk(8), Rk(8), Sk(8) As Double
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' VB runs the field initializers right after this base call, before InitializeComponent.
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

End Class

End Namespace
