Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Each array is passed by its first element ByRef, so the native routine gets the address
    ''' where that array starts and reads the elements after it. Array sizes here must cover every
    ''' index the library touches.
    ''' </summary>
    Declare Sub Solve Lib "Solve.DLL" _
    (ByRef F_Y As Double, _
     ByRef F_Param As Double, _
     ByRef I_Param As Integer, _
     ByRef I_Y As Integer, _
     ByRef Param_Model As Double)

    Declare Sub RiSolve Lib "RiSolve.DLL" _
    (ByRef F_Y As Double, _
     ByRef I_Param As Integer, _
     ByRef Param_Model As Double, _
     ByRef F_Risolv As Double, _
     ByRef I_Risolv As Integer, _
     ByRef H_Risolv As Double, _
     ByRef YY_Risolv As Double, _
     ByRef U1_Risolv As Double, _
     ByRef U2_Risolv As Double)

    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim I As Integer
        Dim I_Param(0 To 20) As Integer
        Dim I_Risolv(0 To 20) As Integer
        Dim F_Param(0 To 20) As Double
        Dim F_Risolv(0 To 20) As Double
        '-----------------------------------------
        Dim H_In As Double
        Dim YY_Risol() As Double
        Dim U1_Risolv() As Double
        Dim U2_Risolv() As Double
        Dim FY() As Double
        Dim Y_In() As Double
        Dim Param_Mod() As Double
        Dim Key(2) As Integer
        Dim Number_Params As Integer
        Dim Number_Unknown As Integer
        '----------------------------
        ' Message not needed line
        MsgBox("Begin Solve - Model")
        '--------------------------------------------------------------
        I_Param(0) = 21
        ' 1 turns on the extra settings at I_Param(5..7) and F_Param(5).
        I_Param(1) = 1
        I_Param(2) = 0 'Max Step
        If (I_Param(1) = 1) Then
            I_Param(5) = 1000000 'max j
            I_Param(6) = 100000000 'max corr
            I_Param(7) = 100 'max iter
        End If
        'Param 0 = R0 (Acceuracite selon Y(1)) relatif
        'Param 1 = R1 (Acceuracite selon Y(2)) relatif
        F_Param(0) = 0.0001
        F_Param(1) = 0.0001
        If (I_Param(1) = 1) Then
            F_Param(5) = 0.0000000000001  'Tolerance for steady-state
        End If
        ' Options of Solve.dll
        '---------------------------------------------------------
        Number_Unknown = 8   'Nombre de Variables a Calculer...=8
        Number_Params = 48 'Number_Params
        ReDim Param_Mod(0 To Number_Params)
        ReDim Y_In(0 To Number_Unknown + 1)
        Key(2) = Number_Unknown
        Param_Mod(1) = 0.03
        Param_Mod(2) = 0.03
        Param_Mod(3) = 1
        Param_Mod(4) = 0.1
        Param_Mod(5) = 1
        Param_Mod(6) = 10
        Param_Mod(7) = 2
        Param_Mod(8) = 35 'M0
        Param_Mod(9) = 0.005 'fi_r
        Param_Mod(10) = 0.3
        Param_Mod(11) = 0.1
        Param_Mod(12) = 1
        Param_Mod(13) = 0.25
        Param_Mod(14) = 0.1
        Param_Mod(15) = 0.04
        Param_Mod(16) = 0.1
        Param_Mod(17) = 0.01
        Param_Mod(18) = 1
        Param_Mod(19) = 3
        Param_Mod(20) = 0.1
        Param_Mod(21) = 0.1
        Param_Mod(22) = 1.5
        Param_Mod(23) = 1
        Param_Mod(24) = 2
        Param_Mod(25) = 0.05
        Param_Mod(26) = 5
        Param_Mod(27) = 0.001
        Param_Mod(28) = 0.01
        Param_Mod(29) = 0.01
        Param_Mod(30) = 0.3  'A3
        Param_Mod(31) = 0.001
        Param_Mod(32) = 0.001
        Param_Mod(33) = 0.01
        Param_Mod(34) = 0.01
        Param_Mod(35) = 0.01
        Param_Mod(36) = 0.01
        Param_Mod(37) = 0.25
        Param_Mod(38) = 1
        Param_Mod(39) = 0.01
        Param_Mod(40) = 0.01
        Param_Mod(41) = 1
        Param_Mod(42) = 0.25
        Param_Mod(43) = 0.01
        Param_Mod(44) = 0.01
        Param_Mod(45) = 0.15
        Param_Mod(46) = 0.3
        Param_Mod(47) = 0.005
        Param_Mod(48) = 0.001
        Y_In(0) = 0
        Y_In(1) = 0.1
        Y_In(2) = 0.025
        Y_In(3) = 1.0#
        Y_In(4) = 0
        Y_In(5) = 1.18
        Y_In(6) = 0
        Y_In(7) = 0.1
        Y_In(8) = 0
        ' Key is passed as I_Y. Key(0) = 1 is used for the first call, later calls use whatever
        ' the library writes back, and the last call is made with 3. Key(1) stays 0.
        Key(0) = 1
        Dim Max As Double = 10000
        Dim N As Integer = 10
        H_In = CDbl(Max) / N
        For I = 1 To N Step 1
            ' The end point goes in the slot just past the unknowns: Key(2) = 8, so Y_In(9). With
            ' H_In = 10000 / 10 = 1000, the steps end at 1000, 2000, ..., 10000 if Y_In(0)
            ' advances by H_In each call.
            Y_In(Key(2) + 1) = Y_In(0) + H_In
            If I = N Then
                Key(0) = 3
            End If
            ' Param_Mod(1) is passed, not Param_Mod(0), so the library sees the 48 model
            ' parameters starting at index 1. Y_In(0) carries the independent variable, Y_In(1..8)
            ' the unknowns, and Y_In(9) the end point of the step.
            Call Solve(Y_In(0), F_Param(0), I_Param(0), Key(0), Param_Mod(1))
            ' A negative Key(0) is reported, but the loop carries on with the next step.
            If Key(0) = -1 Then
                'Message for user
                MsgBox("Error IDO=-1")
            End If
            If Key(0) = -2 Then
                'Message for user
                MsgBox("Error IDO=-2")
            End If
            If Key(0) = -3 Then
                'Message for user
                MsgBox("Error IDO=-3")
            End If
            If Key(0) = -4 Then
                'Message for user
                MsgBox("Error IDO=-4")
            End If
            If Key(0) = -5 Then
                'Message for user
                MsgBox("Error IDO=-5")
            End If
            If Key(0) = -6 Then
                'Message for user
                MsgBox("Error IDO=-6")
            End If
        Next I
        'Message Not needed
        MsgBox("End Solve")
        '-------------------------------------------------------------
        ' Beginning of RiSolve.dll (tangent continuation)
        '-------------------------------------------------------------
        MsgBox("Begin RiSolve - Model")
        '-------------------------------------------------------------
        ReDim U1_Risolv(0 To Number_Unknown + 1)
        ReDim U2_Risolv(0 To Number_Unknown)
        ReDim YY_Risol(0 To Number_Unknown + 1)
        ReDim FY(0 To Number_Unknown)
        '-------------------------------------------------------------
        I_Risolv(1) = 48     'Number of parameters of model
        '-------------------------------------------------------------
        '-------- Option vector of RiSolve
        F_Risolv(1) = 0              'Min Load Factor
        F_Risolv(2) = 3              'Max Load Factor
        F_Risolv(3) = 0.1            'Step of Load Factor variation
        F_Risolv(4) = 0.548          'Parameter of Adaptive Law (it there's one)
        F_Risolv(5) = 0.1            'Starting value of tangent stepping variarion
        I_Risolv(2) = 0              'Kind of solution:0-bifurcation,2-max Lf, 1-min Lf
        I_Risolv(4) = 3              'What to do on 1-st bifuration point
        I_Risolv(5) = 5              'What to do on odd bifuration points
        I_Risolv(6) = 3              'What to do on even bifuration points
        '
        F_Risolv(6) = 1.2            'Max stepping parameter of tangent continuation step
        F_Risolv(7) = 1E-09          'Tolerance for jacoby matrix
        ' 8 unknowns + 1 = 9.
        I_Risolv(7) = Number_Unknown + 1     'Dimension of F_Risolv (the jacoby matrix)
        '-------- Option vector of RiSolve
        F_Risolv(8) = 0.0000000000001
        F_Risolv(9) = 1              'relative tolerance
        F_Risolv(10) = 1E+25         'Max norms of solution
        I_Risolv(11) = 100            'max numbers of Load Factor
        I_Risolv(12) = 100            'max numbers of adaptive step
        I_Risolv(13) = 1000          'initial value of largest Load factor
        '--------------------------------------------------------------
        '----- Initial value of Y and my weights vector
        For I = 1 To Number_Unknown + 1
            YY_Risol(I) = 0.1
        Next I
        For I = 1 To Number_Unknown + 1
            U1_Risolv(I) = 1
        Next I
        For I = 1 To Number_Unknown
            FY(I) = -1
            U2_Risolv(I) = 1000000000000000000
        Next I
        '---------------- Call of RiSolve
        Call RiSolve(Y_In(0), I_Param(0), Param_Mod(1), F_Risolv(0), I_Risolv(0), YY_Risol(0), U1_Risolv(0), FY(0), U2_Risolv(0))
        '----------------- Finish Solve
        If I_Risolv(20) = 1 Then
            MsgBox("Jacoby matrix is degenerated at the start point!")
        End If
        If I_Risolv(20) = 2 Then
            MsgBox("Absol.value of step is smaller than admissible!")
        End If
        If I_Risolv(20) = 3 Then
            MsgBox("Number of iterations is larger than given!")
        End If
        If I_Risolv(20) = 4 Then
            MsgBox("Start solution doesn't belong the domain of definition!")
        End If
        If I_Risolv(20) <= 0 Then
            MsgBox("End RiSolve")
        End If
        End 'Program
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
