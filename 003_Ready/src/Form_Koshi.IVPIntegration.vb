' Runs an initial-value integration of an NComp-component system through an external Solve
' routine, then prepares its plot and result files. Run_IVP first makes sure Solve.dll matches the
' requested Jacobian kind. It then either integrates for the time ("Phys") or phase ("Phas")
' diagram, or hands the 3D and Poincaré cases to RunGen. An integration goes through Sborka1: it
' opens Results.rsl and MinMax.rsl, draws the grid, steps Solve LTmax times in Schyot, writes the
' min/max lines and reads Results.rsl back into XYZ_I. Continue repeats that path from the last
' state, with form fields such as F_Y, I_Y, Xo, SW, SW1 and Am, Bm, Cm, Dm shared between the
' steps.
Imports System.Drawing.Drawing2D
Imports System.IO


Namespace Ready
Partial Public Class Form_Koshi
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

#Region " РЕШЕНИЕ ПО МЕТОДУ ГИР-а "

    ''' <summary>
    ''' Retrans runs before any branch, so every diagram kind, including the RunGen cases, works
    ''' with a Solve.dll built for the current I_Param(0).
    ''' </summary>
    Private Sub Run_IVP()

        Retrans()

        ' Only "Phys" and "Phas" integrate here and then enable the three radio buttons and the
        ' continue button; any other DiagName does nothing after Retrans.
        Select Case DiagName
            Case "Phys"
                Start_Integr()
                rbt_3D.Enabled = True : rbt_Poin.Enabled = True : rbt_PhaPua.Enabled = True
                tbb_IVP_Calc_Cont.Enabled = True

            Case "Phas"
                Start_Integr()
                rbt_3D.Enabled = True : rbt_Poin.Enabled = True : rbt_PhaPua.Enabled = True
                tbb_IVP_Calc_Cont.Enabled = True

            Case "3d_Phas", "3d_Poin", "PhasPoin"
                If RadioButton_Yes.Checked Then
                    Fi = FiN
                    Te = TeN
                End If
                RunGen()
        End Select

    End Sub
    '
    Private Sub Retrans()

        ' Jacob.txt holds one word naming the Jacobian kind the current Solve.dll was built for;
        ' only its first line is read.
        SR = New StreamReader(WorkDirRe & "\Jacob.txt")
        JacobS = SR.ReadLine()
        SR.Close()

        ' The DLL is rebuilt only on a mismatch: code 22 with an "Analytical" build, or code 21
        ' with any other word; any other I_Param(0) leaves both the DLL and the file untouched,
        ' and after a rebuild the file is rewritten so the next run skips it.
        If JacobS = "Analytical" Then
            If I_Param(0) = 22 Then

                MsgBox("Создание Solve.dll для численного Якобиана")

                ' Shell with Wait set to True blocks until the batch file ends, so the rebuilt DLL
                ' exists before Start_Integr or RunGen calls into it.
                Shell("make_solve_dll.bat 22", AppWinStyle.NormalFocus, True)

                'Перезаписывание файла Jacob.txt
                SW = New StreamWriter(WorkDirRe & "\Jacob.txt")
                SW.WriteLine("Numerical")
                SW.Close()

                MsgBox("Return")
            End If

        Else
            If I_Param(0) = 21 Then

                MsgBox("Создание Solve.dll для аналитического Якобиана")

                Shell("make_solve_dll.bat 21", AppWinStyle.NormalFocus, True)

                'Перезаписывание файла Jacob.txt
                SW = New StreamWriter(WorkDirRe & "\Jacob.txt")
                SW.WriteLine("Analytical")
                SW.Close()

                MsgBox("Return")
            End If
        End If
    End Sub
    '
    Private Sub Grid_fIz()
        Dim Nam As String

        Dim WidInObl As Object = PictureBox_Graph.Width - Зазор_Лев - Зазор_Пра   'Ширина рабочей области
        Dim HeiInObl As Object = PictureBox_Graph.Height - 2 * Зазор_Вер          'Высота рабочей области
        Dim yOcOs As Object = Зазор_Вер + HeiInObl
        Dim xOcOs As Object = Зазор_Лев + WidInObl
        Dim OsRec_A As New Rectangle(Зазор_Лев, Зазор_Вер, WidInObl, HeiInObl)
        Dim Pen As Pen
        Dim LblBrush As New SolidBrush(Clr(0))
        Dim t As Double
        Dim ii_t As Integer, D_Pix As Double, x_Pix As Integer, xs_Pix As Integer, AscisS As String

        Dim D_H, ytOs, i_tOs, D_Pixx As Double
        Dim y_Pix As Integer, yt_Pix As Integer
        Dim OrdinS As String
        Dim xi As Integer, yi As Integer, jp As Integer

        ' The previous Graphics is disposed first; with rbt_Temp_IVP checked drawing goes straight
        ' onto the control surface, otherwise onto a new bitmap kept as the PictureBox image.
        If objGraph_I IsNot Nothing Then objGraph_I.Dispose()
        If rbt_Temp_IVP.Checked Then
            objGraph_I = PictureBox_Graph.CreateGraphics
        Else
            GetGraphicsObject(PictureBox_Graph, objGraph_I)
        End If

        objGraph_I.SmoothingMode = SmoothingMode.HighQuality

        With objGraph_I
            .Clear(PictureBox_Graph.BackColor)
            .DrawRectangle(Pns(0), OsRec_A)

            '--- Подготовка сетки ---'
            Колон = txbCols.Text
            ' D_Pix is one major column in pixels and DxPix one minor tick; a 400-pixel area with
            ' 5 columns and scale 4 gives D_Pix = 80 and DxPix = 20, so ticks fall at 0, 20, 40,
            ' 60 and 80 in each column.
            D_Pix = WidInObl / Колон
            Строк = txbRows.Text
            D_Pixx = HeiInObl / Строк
            Шкала = txbScale.Text
            Dim DxPix As Double = D_Pix / Шкала   ' Делений малой шкалы
            Dim DyPix As Double = D_Pixx / Шкала
            Pen = New Pen(Clr(13))
            Pen.DashStyle = DashStyle.Dash

            ' i_tOs is the time per column; with Tmin = 0, Tmax = 10 and 5 columns the labels read
            ' 0.00E+0, 2.00E+0 up to 1.00E+1.
            i_tOs = (Tmax - Tmin) / Колон

            For ii_t = 0 To Колон
                '--- Вертикальные линии большим пунктиром ---'
                x_Pix = Зазор_Лев + ii_t * D_Pix   'Laz + NTtoPix(ti2)'
                ' Dashed lines are skipped at the first and last index because the frame rectangle
                ' already draws those edges.
                If ii_t <> 0 And ii_t <> Колон Then
                    .DrawLine(Pen, x_Pix, Зазор_Вер + 1, x_Pix, yOcOs - 1)
                End If
                t = Tmin + ii_t * i_tOs
                ' The label starts 27 pixels left of its grid line so it sits roughly centred
                ' under it.
                xs_Pix = Зазор_Лев - 27 + ii_t * D_Pix
                AscisS = t.ToString("0.00E+0")
                .DrawString(AscisS, txtFont1, LblBrush, xs_Pix, yOcOs + 2)

                '--- Подготовка рисования сетки по оси t ---'
                If ii_t = Колон Then Exit For 'Colon - длина интервала сетки
                ' Ticks run jp = 0 to Шкала, so both ends of a column get one; the exit just above
                ' stops them from being drawn past the right edge.
                For jp = 0 To Шкала
                    xi = x_Pix + DxPix * jp
                    .DrawLine(Pns(0), xi, yOcOs, xi, yOcOs + 3)
                Next jp
            Next ii_t

            ' Rows count down from Xmax(0) at the top, D_H being the value step per row.
            D_H = (Xmax(0) - Xmin(0)) / Строк
            For ii_t = 0 To Строк
                '----------------------------------------------'
                y_Pix = Зазор_Вер + ii_t * D_Pixx   'Laz + NTtoPix(ti2)'
                If ii_t <> 0 And ii_t <> Строк Then
                    .DrawLine(Pen, Зазор_Лев + 1, y_Pix, xOcOs - 1, y_Pix)
                End If
                ytOs = Xmax(0) - ii_t * D_H
                yt_Pix = 9 + ii_t * D_Pixx
                OrdinS = ytOs.ToString("0.00E+0")
                ' A leading space on non-negative labels lines their digits up with negative
                ' labels that begin with a minus sign.
                If ytOs >= 0 Then OrdinS = " " & OrdinS
                .DrawString(OrdinS, txtFont1, LblBrush, 0, yt_Pix)

                If ii_t = Строк Then Exit For
                For jp = 0 To Шкала
                    yi = y_Pix + DyPix * jp
                    .DrawLine(Pns(0), Зазор_Лев - 3, yi, Зазор_Лев, yi)
                Next jp
            Next ii_t
            Nam = "Plot of a vector-function Xi(t)"

            .DrawString(Nam, txtFont1, Brushes.Black, Зазор_Лев + WidInObl / 2 - 77, 2)

            .DrawString("Xi", txtFont1, Brushes.Black, Зазор_Лев, 2)
            .DrawString("t", txtFont1, Brushes.Black, xOcOs + 7, yOcOs - 12)

        End With
        Pen.Dispose()
        LblBrush.Dispose()

        '------------ Сетка Вычислена !!!  ---------------'
        Am = WidInObl / (Tmax - Tmin)
        ' Am is pixels per time unit (width 400 over a span of 10 gives 40) and Bm the left offset
        ' where Tmin sits; Cm(0) is negative because screen y grows downward, so with Dm(0) at the
        ' bottom edge larger values map higher.
        Bm = Зазор_Лев
        Cm(0) = -HeiInObl / XmaXmi(0)
        Dm(0) = yOcOs
        ' Clipping to the frame keeps later drawing on this Graphics inside the plot area.
        objGraph_I.SetClip(OsRec_A)
    End Sub
    '
    Private Sub Grid_fAz()
        Dim Nam As String

        Dim WидтхИнОбл As Object = PictureBox_Graph.Width - Зазор_Лев - Зазор_Пра
        Dim ВидсИнОбл As Object = PictureBox_Graph.Height - 2 * Зазор_Вер
        Dim yОцОс As Object = Зазор_Вер + ВидсИнОбл
        Dim xОцОс As Object = Зазор_Лев + WидтхИнОбл

        Dim ОсРец_А As New Rectangle(Зазор_Лев, Зазор_Вер, WидтхИнОбл, ВидсИнОбл)
        Dim pЕн As Pen
        Dim Iph, IphX, IphY As Integer

        If objGraph_I IsNot Nothing Then objGraph_I.Dispose()
        If rbt_Temp_IVP.Checked Then
            objGraph_I = PictureBox_Graph.CreateGraphics
        Else
            GetGraphicsObject(PictureBox_Graph, objGraph_I)
        End If

        objGraph_I.SmoothingMode = SmoothingMode.HighQuality
        With objGraph_I
            .Clear(PictureBox_Graph.BackColor)
            .DrawRectangle(Pns(0), ОсРец_А)

            pЕн = New Pen(Clr(13))
            pЕн.DashStyle = DashStyle.Dash

            ' Iph is half the area height, so the dashed vertical axis sits half the height right
            ' of the left gap and the horizontal one half the height down, marking the centre of a
            ' square of that height.
            Iph = ВидсИнОбл / 2
            IphX = Зазор_Лев + Iph
            IphY = Зазор_Вер + Iph
            '----- Серединные оси -----'
            .DrawLine(pЕн, IphX, Зазор_Вер + 1, IphX, yОцОс - 1)
            .DrawLine(pЕн, Зазор_Лев + 1, IphY, xОцОс - 1, IphY)

            Nam = "Plot of a function Xj(Xi)"

            .DrawString(Nam, txtFont1, Brushes.Black, Зазор_Лев + ВидсИнОбл / 2 - 63, 2)

            .DrawString("Xj", txtFont1, Brushes.Black, Зазор_Лев, 2)
            .DrawString("Xi", txtFont1, Brushes.Black, xОцОс + 7, yОцОс - 12)

            ' The range ends arrive as ready strings: XmaxS(2) and XminS(2) label the vertical
            ' range, XminS(1) and XmaxS(1) the horizontal ends.
            .DrawString(XmaxS(2), txtFont1, Brushes.Black, Зазор_Лев - 55, Зазор_Вер - 8)
            .DrawString(XminS(2), txtFont1, Brushes.Black, Зазор_Лев - 55, yОцОс - 9)
            .DrawString(XminS(1), txtFont1, Brushes.Black, Зазор_Лев - 31, yОцОс + 1)
            .DrawString(XmaxS(1), txtFont1, Brushes.Black, xОцОс - 30, yОцОс + 1)

        End With
        pЕн.Dispose()

        '------------ Сетка Вычислена !!!  ---------------'
        Cm(1) = ВидсИнОбл / XmaXmi(1)
        ' Both components scale by the area height, so Cm(1) maps XmaXmi(1) onto a horizontal span
        ' equal to the height; Cm(2) is negative for the downward screen axis, with Dm(2) at the
        ' bottom edge.
        Dm(1) = Зазор_Лев
        Cm(2) = -ВидсИнОбл / XmaXmi(2)
        Dm(2) = yОцОс
        objGraph_I.SetClip(ОсРец_А)
    End Sub
    '
    Private Sub GetGraphicsObject(ByVal PBox As PictureBox, _
                    ByRef objGr As Graphics)
        ' The old image is disposed only after the PictureBox holds the new bitmap, so the control
        ' never shows a disposed image; objGr comes back by reference, draws on that bitmap and is
        ' disposed by the caller on the next grid call.
        Dim OldImg As Image = PBox.Image
        Dim Bmp As New Bitmap(PBox.Width, PBox.Height)
        PBox.Image = Bmp
        If OldImg IsNot Nothing Then OldImg.Dispose()
        objGr = Graphics.FromImage(Bmp)
    End Sub
    '
    Private Sub Start_Integr()

        ' Schyot also uses I_Y(2) to place the target time in F_Y(NComp + 1).
        I_Y(2) = NComp  'Число дифф уравнений = 6 заменяется на - NComp - ДУ первого пор
        ''Режим на начало ----------------------------------------'

        For I = 0 To NComp
            ' F_Y(0) is the start time and F_Y(1..NComp) the state, all copied from Xo.
            F_Y(I) = Xo(I)
        Next I

        I_Y(0) = 1           ' Флаг работы с GIR
        ''Каркас файла на продолжение     
        Sborka1()
    End Sub
    '
    Private Sub Sborka1()

        ' Order matters: both files must be open before ORV and Schyot, Schyot closes Results.rsl,
        ' Mascht_MM writes and closes MinMax.rsl, and only then can Massiv_I reopen Results.rsl
        ' for reading.
        NazPotTab()     'Results.rsl - вызвать форму на печать в файл !
        NazPotTab_MM()  'MinMax.rsl - вызвать форму на печать в файл !

        ' For any other DiagName no grid is drawn, so the previous Graphics and mapping
        ' coefficients stay in use.
        Select Case DiagName       ' Намечается сетка на графике
            Case "Phys" : Grid_fIz()
            Case "Phas" : Grid_fAz()
        End Select

        ' Row 0 receives the starting state before any Solve step.
        ORV(0, F_Y)       ' Запомнили начальные зн-я  из F_Y

        ' Schyot's Solve.DLL is looked up in the folder that is current when Schyot is first
        ' compiled, so the model folder is made current before the call.
        Environment.CurrentDirectory = WorkDirRe
        Schyot()         ' Цикл LTmax  вычислений

        Mascht_MM()    ' Записываем в файл MinMax.rsl

        Massiv_I()          ' Массив из файла Results.rsl
    End Sub
    '
    Private Sub [Continue]()

        ' The run restarts from the previous end time, which Solve left in F_Y(0). Flag 1 starts
        ' a new integration, and Xo takes the last state.
        I_Y(0) = 1

        ' The extremes are reset to ±1E10 so the first value of the new run replaces them.
        For I = 0 To NComp
            Xo(I) = F_Y(I)
            XUmin(I) = 1.0E+10
            XUmax(I) = -1.0E+10
        Next I

        Tmin = 0
        ' Continue neither calls Retrans nor sets I_Y(2), so it relies on the DLL and equation
        ' count left by the earlier Start_Integr.
        Tmax = tbxMeth0Val(2).Text
        Tmax0 = Tmax

        Sborka1()  ' ! Sborka1 находится с Form_Koshi

    End Sub
    '

    Private Sub NazPotTab()
        ''--- Строка заголовка отладочной таблицы ---'
        Dim Zag10 As String = "      t       "

        ' Each column header is 14 characters wide, the width of the "t" header: five spaces, X,
        ' the index and padding that shrinks as the index gains digits.
        Dim dZag1 As String = "     X"
        '\\--- Строка заголовка отладочной таблицы ---//'
        SW = New StreamWriter(WorkDirRe & "\Results.rsl")

        '--- Основная часть отладочной таблицы ---'

        Form_ZagD(dZag1, Zag10)

        ' SW stays open here; Schyot closes it after the last step.
        SW.WriteLine(Zag10)
    End Sub

    ''' <summary>
    ''' The MinMax.rsl header has no time column, only a leading space before the X columns; SW1
    ''' stays open until Mascht_MM.
    ''' </summary>
    Private Sub NazPotTab_MM()

        Dim Zag10 As String = " "

        Dim dZag1 As String = "     X"

        SW1 = New StreamWriter(WorkDirRe & "\MinMax.rsl")

        Form_ZagD(dZag1, Zag10)

        SW1.WriteLine(Zag10)
    End Sub
    '
    Private Sub Form_ZagD(ByVal dZag1T As String, ByRef Zag10T As String)
        Dim NSzTx As Integer, dNSzTx As String
        '
        For I = 1 To NComp
            NSzTx = I
            ' I = 7 gives "     X7" plus seven spaces and I = 12 gives "     X12" plus six, both
            ' 14 characters.
            Select Case NSzTx
                Case 1 To 9 : dNSzTx = "       "
                Case 10 To 99 : dNSzTx = "      "
                Case 100 To 999 : dNSzTx = "     "
                Case 1000 To 9999 : dNSzTx = "    "
            End Select
            ' Zag10T is by reference, so each call appends to the caller's starting string.
            Zag10T = Zag10T & dZag1T & I & dNSzTx
        Next I
    End Sub
    '
    Private Sub Schyot()
        Environment.CurrentDirectory = WorkDirRe

        Dim iStep As Integer
        For iStep = 1 To LTmax

            ' The slot after the last component holds the time to reach, one step H past the
            ' current time F_Y(0); with NComp = 6, F_Y(0) = 2 and H = 0.5, F_Y(7) becomes 2.5.
            F_Y(I_Y(2) + 1) = F_Y(0) + H

            ' Flag 3 is set only before the final call of the loop.
            If iStep = LTmax Then I_Y(0) = 3

            ' After the call, I_Y(0) holds the status checked below.
            Solve(F_Y(0), F_Param(0), I_Param(0), I_Y(0), p(1))

            ' A negative flag shows a message and ends the loop without recording F_Y for
            ' this step.
            If I_Y(0) = -1 Then MsgBox("Excess work done on this call " & _
            "(perhaps wrong MF)")
            If I_Y(0) = -2 Then MsgBox("Excess accuracy requested " & _
            "(tolerances too small)")
            If I_Y(0) = -3 Then MsgBox("Illegal input detected " & _
            "(see printed message)")
            If I_Y(0) = -4 Then MsgBox("Repeated error test failures " & _
            "(check all inputs)")
            If I_Y(0) = -5 Then MsgBox("Repeated convergence failures " & _
            "(perhaps bad" & vbNewLine & "Jacobian supplied or wrong choice " & _
            "of MF or tolerances)")
            If I_Y(0) = -6 Then MsgBox("Error weight became zero during " & _
            "problem" & vbNewLine & "(solution component i vanished, and " & _
            "ATOL or ATOL(i) = 0)")
            If I_Y(0) < 0 Then Exit For

            ' Each successful step's F_Y goes to row iStep; after an early exit the later rows are
            ' never recorded.
            If iStep <= LTmax Then ORV(iStep, F_Y)              ' Заполнение массивов
        Next iStep
        ''===========================
        SW.Close()    'Закрыли Results.rsl

        Max_F()  ' Выведение к печати максимальных f(t,X)

        ' blCauchy and the two menu items are set even when the loop ended on a negative flag.
        blCauchy = True
        miResl.Enabled = True
        miMinMax.Enabled = True

    End Sub
    '
    Private Sub Max_F()

        ' The relative path resolves against the current directory, which Sborka1 and Schyot set
        ' to WorkDirRe; this local SW shadows the form's writer.
        Dim SW As New StreamWriter("Max_F.rsl")
        SW.WriteLine("Max_|f(" & I_Param(20) & ")| = " & F_Param(20).ToString("0.00000E+000"))
        SW.Close()
    End Sub
    '
    Private Sub Mascht_MM() 'Записываем в файл MinMax.rsl

        Dim dAU As String, dAD As String
        Dim St1 As String = "", St2 As String = ""

        For I = 1 To NComp
            ' Non-negative values use the standard "E" format (1.500000E+003) and negative ones
            ' "0.00000E+000" (-1.50000E+003), so both take 13 characters.
            dAU = Format(XUmin(I), "E")

            If XUmin(I) < 0 Then
                dAU = Format(XUmin(I), "0.00000E+000")

            End If
            St1 = St1 & " " & dAU

            dAD = Format(XUmax(I), "E")

            If XUmax(I) < 0 Then

                dAD = Format(XUmax(I), "0.00000E+000")

            End If
            St2 = St2 & " " & dAD
        Next I

        ' The first line holds all minima and the second all maxima, each entry preceded by a
        ' space.
        SW1.WriteLine(St1 & " ")   'Записываем массив XUmin(i) в файл MinMax.rsl
        SW1.WriteLine(St2 & " ")   'Записываем массив XUmax(i) в файл MinMax.rsl
        SW1.Close()        ' Закрыли файл MinMax.rsl !!!!!!!!!!!!!!!!!
    End Sub
    '
    Private Sub Massiv_I()
        SR = New StreamReader(WorkDirRe & "\Results.rsl")
        ' ReDim without Preserve clears both arrays; XYZ_P is left empty here.
        ReDim XYZ_I(LTmax, NComp)
        ReDim XYZ_P(LTmax, NComp)
        'Считываем заголовочную строку из файла Results.rsl
        SR.ReadLine()
        For I = 0 To LTmax
            Str = SR.ReadLine 'Считываем строку из файла Results.rsl с номером I
            ' Component J is taken from Words(J), so Words(0) is skipped. If the file has fewer
            ' than LTmax + 1 data rows, reading stops at its end.
            If Str Is Nothing Then Exit For
            ' Split on a single space turns each extra space into an empty entry, so Words(J) is
            ' the J-th value only when the row separates values by single spaces.
            Words = Str.Split(" ") ' Разделяем строку в массив Words() (разделитель пробел)
            For J = 1 To NComp
                XYZ_I(I, J) = Words(J) 'Получаем массив из файла Results.rsl
            Next J
        Next I
        SR.Close()
    End Sub
    '
#End Region
End Class
End Namespace
