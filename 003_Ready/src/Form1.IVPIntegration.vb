Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Runtime.InteropServices


Namespace Ready
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'ORV i-го  приращения
    'для разных пар окон
    '       пересчета gnmf-координат в серверные координаты первого графика:
    'Horizontal: P = Am*X + Bm ;  Vertical: Q = Cm*Y + Dm
    'где X, Y - gnmf-координаты, P, Q - сервер-координаты.
    'масштабируемой координаты
    '   в научной нотации, заканчивающей значение Ymax при назначении 
    '   ,например, метки "1.23e-5"
    '___________________ __________для интегратора SOLV 

    '       начальное приращение h,относительную RTOL и абсолютную ATOL точности, 
    '       заданные вами значения наименьшей HMIN и наибольшей HMAX 
    '       величины модуля шага интегрирования. 
    '       управляющие величины:
    '   MF          - счетчик вызовов вычислителя правых частей
    '   MAXORD      - метод интегрирования
    '   IOPT        - задание (IOPT=0) или отсутствие задания (IOPT=1) 
    '                 значений величин F_Param(1..6) и I_Param(5..8)
    '   I_Param(9)  - размерность массива I_Y(i)
    '                          ,действительных и производных при вызове
    '                            интегратора
    'Координаты точки в первом графике:

    'Объявление механизмов вывода
    '                             вычерчивания координатных осей
    'директория библиотечных режимов



    'Объявление графических переменных

    'Объявление графический переменных по второму подходу


    Private Sub ViewComp()

        'В соответствии с полученными от пользователя значениями NComp и 
        'NParm строится изображение физической модели
        Dim j As Integer
        Dim strNums() As String

        With Panel_Phys.Controls
            'Комбинированный код, применяемый с целью исключения появления 
            '     текстбоксов и меток цвета в местах расположения старых 
            'композиций оных, поскольку программа содержит операторы 
            '         "Panel_Phys.Controls.Add(..)", а не "Panel_Phys.Controls.Refresh(...)",
            '         то код. выполнение операторов "Panel_Phys.Controls.Add(...)" не 
            '     исключает добавления новых текстбоксов и меток, но не отменяет 
            '     наличие старых
            .Clear()
            .Add(lblPhysical)
        End With

        strNums = Me.txb_Nums.Text.Split(","c)

        ' strNums must have at least Ncg entries, or the Text assignment throws. For example,
        ' "1,2,3" with Ncg = 3 fills boxes 1 to 3.
        For j = 1 To Ncg
            '       ----Создание текстбоксов задания режимов j-го окна и 
            '               заполнение их строковыми значениями, взятыми из nums----

            txb_Ic(j) = New TextBox()
            With txb_Ic(j)
                .BackColor = Color.FromArgb(255, 255, 245)
                .BorderStyle = BorderStyle.FixedSingle
                .Location = New Point(30, 40 + (j - 1) * (20))
                .Size = New System.Drawing.Size(65, 14)
                .Font = txtFont
                .Text = strNums(j - 1)
                .TextAlign = HorizontalAlignment.Center
                Panel_Phys.Controls.Add(txb_Ic(j))
            End With

            '       ----Создание j-ой цветовой метки и оттенение их цветом----

            lbl_Clr(j) = New Label
            With lbl_Clr(j)
                .BackColor = Clr(j)
                .BorderStyle = BorderStyle.None
                .Location = New Point(105, 49 + (j - 1) * 20)
                .Size = New System.Drawing.Size(60, 3)
                Panel_Phys.Controls.Add(lbl_Clr(j))
            End With

        Next j

        Me.txtIg.Text = Me.txb_Ic(1).Text
        Me.txtIgS.Text = Me.txb_Ic(1).Text

        ' Case 2 reads txb_Ic(2), and the last case also reads txb_Ic(3), so Ncg must reach those
        ' indices.
        Select Case NComp
            Case 1
                Me.txtJg.Text = Nothing
                Me.txtJgS.Text = Nothing
                Me.txtKgS.Text = Nothing
            Case 2
                Me.txtJg.Text = Me.txb_Ic(2).Text
                Me.txtJgS.Text = Me.txb_Ic(2).Text
                Me.txtKgS.Text = Nothing
            Case Else
                Me.txtJg.Text = Me.txb_Ic(2).Text
                Me.txtJgS.Text = Me.txb_Ic(2).Text
                Me.txtKgS.Text = Me.txb_Ic(3).Text
        End Select

    End Sub

    '------------------------start_DataInput-----------------------
    Private Sub DataInput(ByVal Flag As Integer)

        Dim ls As Integer
        Dim Str_1 As String

        'Получаем от пользователя значения начальных условий
        'системы
        If NParm = 0 Then GoTo 20

        For ls = 1 To NParm
            p(ls) = CDbl(Me.tbxValPar(ls).Text)
        Next ls

20:
        '       ----Обнуляем значения начальных режимных условий ICi----
        For ls = 1 To Ncg
            ' An empty mode box gives component 0. ORV computes a point for it but never draws it.
            If Me.txb_Ic(ls).Text = "" Then
                Icg(ls) = 0
            Else
                Icg(ls) = CInt(Me.txb_Ic(ls).Text)
            End If
        Next ls

        '       ----Обнуление значений переменных Zmin() и Zmax()----

        For ls = 1 To NComp
            ' Flag = 0 starts from the values typed in the boxes. Any other value continues from
            ' the last integration result in F_Y.
            If Flag = 0 Then
                Xo(ls) = CDbl(Me.tbxValComp(ls).Text)
            Else
                Xo(ls) = F_Y(ls)
            End If
            ' ORV narrows these starting values on every recorded step.
            Zmin(ls) = 1.0E+6 : Zmax(ls) = -1.0E+6    'Обнуление min и max значений
        Next ls

        '       ----Frame_Graphic-----
        Str_1 = Me.DiagName

        Select Case Str_1

            Case "Xj(Xi)"
                Ig = CInt(Me.txtIg.Text)
                ' In VB an empty string compares equal to Nothing, so an empty box sets Jg to 0.
                If Me.txtJg.Text <> Nothing Then _
                Jg = CInt(Me.txtJg.Text) Else Jg = 0
            Case "3_D"
                Ig = CInt(Me.txtIgS.Text)
                If Me.txtJgS.Text <> Nothing Then _
                Jg = CInt(Me.txtJgS.Text) Else Jg = 0
                If Me.txtKgS.Text <> Nothing Then _
                Kg = CInt(Me.txtKgS.Text) Else Kg = 0

        End Select


        '       ----Frame_Time----

        Tmin = CDbl(Me.txb_Tmin.Text)
        Xo(0) = Tmin 'Начальное значение своб. перем.-го времени
        Tmax = CDbl(Me.txb_Tmax.Text)
        Tmax0 = Tmax 'Значение Tmax для сохранения прежнего Tmax 
        '               ,предусмотренного программой при увеличении
        '               ,например, рисунка

        '       ----Bottom_of_Graphic----

        Xmin = CDbl(Me.txb_Xmin.Text)
        Xmax = CDbl(Me.txb_Xmax.Text)

        '       ----Dimension_of_Arrays----

        H = CDbl(Me.txb_H.Text) 'Шаг интегрирования в безразмерных величинах
        If Math.Abs(H) < 1.0E-33 Then 'Проверка
            'достаточности разрядной сетки
            MsgBox("H it is not enough")
        Else
            ' CInt rounds to the nearest integer. With Tmin = 0, Tmax = 10 and H = 0.3 the ratio
            ' 33.33 gives 33 steps, ending at t = 9.9. When H fails the check above, LTmax and the
            ' arrays keep their previous sizes.
            LTmax = CInt((Tmax - Tmin) / H)
            ReDim Xfn(LTmax), Yfn(LTmax), Zfn(LTmax)
            ReDim Rfn(LTmax), Sfn(LTmax)
        End If

    End Sub
    '------------------------stop_DataInput------------------------


    '-----------------start_ First_Start_ORV--------------------------
    Private Sub Start_Integr()

        '----Задание количества констант в массивах F_Param() и I_Param()----

        I_Param(0) = CInt(Me.txb_MF.Text) 'Задание ключа MF
        '                         для метода интегрирования
        I_Param(1) = CInt(Me.txb_IOPT.Text)
        I_Param(2) = CInt(Me.txb_I_Ypos.Text)
        ' Only with IOPT = 1 are the optional inputs from the boxes placed in I_Param(5..7) and
        ' F_Param(5).
        If I_Param(1) = 1 Then 'Ключ IOPT=1 - независимые величины
            '                                  из F_Param, I_Param не задаются
            I_Param(5) = CInt(Me.txb_MAXORD.Text)
            I_Param(6) = CInt(Me.txb_MXSTEP.Text)
            I_Param(7) = CInt(Me.txb_MXHNIL.Text)
        End If
        F_Param(0) = CDbl(Me.txb_RTOL.Text)
        F_Param(1) = CDbl(Me.txb_RTOL.Text)

        If I_Param(1) = 1 Then F_Param(5) = CDbl(Me.txb_H0.Text)
        ' Schyot uses this count to find the time slot in F_Y.
        I_Y(2) = NComp

        'Присвоение номеров файла, канала и устройства
        'открытие общего файла ,предназначенного для ввода/вывода
        NazPotTab()

        For i = 0 To NComp
            F_Y(i) = Xo(i)
        Next i
        ' The solver flag is 1 before the first call, and Schyot sets it to 3 only before the last
        ' call. On failure the solver returns a negative value in this slot.
        I_Y(0) = 1

        '----Визуализация первой точки фазовой траектории Xj(Xi)----

        ORV(0, F_Y)

        Schyot()
        Mascht()

        ' Massiv_I reopens Results.rsl for reading, so it must run after Mascht has closed the
        ' writer. Before that, rows may still sit in the writer's buffer.
        Massiv_I()

    End Sub

    Private Sub NazPotTab()

        'Создание файл-механизма вывода информации в файл "Results.rsl"

        'Named creation for stream_way_of_writing of information to "Results.rsl"

        SW = New StreamWriter(CurDir_Model + "\Results.rsl") 'Named creation of 
        'stream_way of writing to "Results.rsl" without waiting presence 
        '"Results.rsl" in the552project_directory

        'Формирование заголовка и отделительной строки для отчетной таблицы ,
        'размещаемой в файле "Results.rsl"
        Zag10 = "   N          t       "
        Zag20 = "-------+-------------+"

        Dim j As Integer
        Dim NN As String
        For j = 1 To NComp
            NN = "       "
            If j >= 10 Then NN = "      "
            If j >= 100 Then NN = "     "
            ' The padding shrinks as j gains digits so every column header keeps the same width.
            ' It is 7 spaces below 10, 6 up to 99, and 5 from 100.
            Zag10 = Zag10 & dZag1 & (j) & NN
            Zag20 = Zag20 & dZag2
        Next j

        SW.WriteLine(Zag10)
        SW.WriteLine(Zag20)

    End Sub
    '-----------------stop_ First_Start_ORV--------------------------

    '----------Start________InitGrid_Graph_of_I_way_-------------

    Private Sub InitGrid_I()

        '-------Nicest-Code-to-define-of-Physical_Graphic_Space
        Dim H_XY, W_XY, H_TP, H_YP, W_XP As Integer
        Dim intTemp, contTemp, X_Axis As Integer
        Dim X_Rt, Y_Bt, X_Lf, Y_Lf, X_Mx, Y_Mx As Integer
        Dim PenAx As Pen

        ' The left margin fits a label in ".000E0" format: 6 characters * 8 + 2 = 50 pixels.
        intTemp = Len(".000E0") * 8 + 2
        W_XP = 29
        H_YP = 23
        W_XY = Me.PictureBox_Graph.Width - (intTemp + W_XP)
        H_XY = Me.PictureBox_Graph.Height - 2 * H_YP

        With Me.PictureBox_Graph
            Me.rectBoundsI = New System.Drawing.Rectangle(intTemp, H_YP, W_XY, H_XY)
        End With

        Dim smis_1, smis_2 As String
        smis_1 = Format(Xmax, ".000E0") : If Xmax >= 0.0 Then smis_1 = " " + smis_1
        smis_2 = Format(Xmin, ".000E0") : If Xmin >= 0.0 Then smis_2 = " " + smis_2

        '----Create_Opt_Graph----

        If objGraph_I IsNot Nothing Then objGraph_I.Dispose()
        If Opt_Graph = "Stable" Then
            ' "Stable" draws into a bitmap held by the Image property, so the picture survives
            ' repaints. The other branch draws straight on screen, and that drawing is lost when
            ' the control repaints.
            Call GetGraphicsObject(Me.PictureBox_Graph, objGraph_I)
        Else
            objGraph_I = Me.PictureBox_Graph.CreateGraphics()
        End If

        objGraph_I.SmoothingMode = SmoothingMode.HighQuality

        With objGraph_I
            .Clear(Me.PictureBox_Graph.BackColor)
            .DrawRectangle(Pns(0), New Rectangle(intTemp, H_YP, W_XY, H_XY))

            '---- The_draw_of_Axis_Y----

            contTemp = CInt(W_XY / 2) : H_TP = CInt(H_XY / 2)

            PenAx = New Pen(Clr(0))
            PenAx.DashStyle = DashStyle.Dot
            X_Axis = intTemp + contTemp
            .DrawLine(PenAx, X_Axis, H_YP + 1, X_Axis, H_YP + H_XY - 1)

            '   horizontal- by Xi axis:
            H_TP += H_YP
            .DrawLine(PenAx, intTemp + 1, H_TP, intTemp + W_XY - 1, H_TP)

            .DrawString("Xi", txtFont1, Brushes.Black, intTemp, 7)
            .DrawString(smis_1, txtFont1, Brushes.Black, 0, 20)
            .DrawString(smis_2, txtFont1, Brushes.Black, 0, Me.PictureBox_Graph.Height - H_YP - 12)

            X_Rt = Me.PictureBox_Graph.Width - W_XP + 4 : Y_Bt = Me.PictureBox_Graph.Height - H_YP - 12
            X_Lf = intTemp - 3 : Y_Lf = Me.PictureBox_Graph.Height - H_YP
            X_Mx = Me.PictureBox_Graph.Width - W_XP - 39 : Y_Mx = Me.PictureBox_Graph.Height - H_YP

            If Me.DiagName = "Xi(t)" Then
                .DrawString(Title_Xit, txtFont1, Brushes.Black, intTemp + 223, 7)
                .DrawString("t", txtFont1, Brushes.Black, X_Rt, Y_Bt)
                .DrawString(Format(Tmin, ".000E0"), txtFont1, Brushes.Black, X_Lf, Y_Lf)
                .DrawString(Format(Tmax, ".000E0"), txtFont1, Brushes.Black, X_Mx, Y_Mx)
            Else
                .DrawString(Title_XiXj, txtFont1, Brushes.Black, intTemp + 237, 7)
                .DrawString("Xj", txtFont1, Brushes.Black, intTemp, 7)
                .DrawString("Xi", txtFont1, Brushes.Black, X_Rt, Y_Bt)
                .DrawString(Format(Xmin, ".000E0"), txtFont1, Brushes.Black, X_Lf, Y_Lf)
                .DrawString(Format(Xmax, ".000E0"), txtFont1, Brushes.Black, X_Mx, Y_Mx)
            End If

        End With
        PenAx.Dispose()

        'Declaration_of_scale_factor
        Bm = intTemp

        ' Equal limits make the scale infinite, and the CInt calls in ORV then overflow.
        If Me.DiagName = "Xi(t)" Then 'via Time
            Am = W_XY / (Tmax - Tmin)
        Else 'via Xi .OR. Xj
            Am = W_XY / (Xmax - Xmin)
        End If

        Dm = H_YP + H_XY
        ' Cm is negative so that larger values go up. With H_YP = 23, H_XY = 200, Xmin = -1 and
        ' Xmax = 1, Cm = -100 and Dm = 223. X = 1 then maps to 23 (top edge) and X = -1 to 223
        ' (bottom edge).
        Cm = -H_XY / (Xmax - Xmin)

    End Sub

    Private Sub GetGraphicsObject(ByVal PBox As PictureBox, ByRef objGr As Graphics)

        Dim myBitmap As Bitmap

        'Instance of the class Bitmap at the account of promtsovaniya
        'sizes of the class PictureBox
        myBitmap = New Bitmap(PBox.Width, PBox.Height)
        'Coordination of the class Bitmap with hung property Image
        '        (INPUT OUTPUT) of the class PictureBox
        Dim oldImage As Image = PBox.Image
        PBox.Image = myBitmap
        If oldImage IsNot Nothing Then oldImage.Dispose()
        'Create of the class  Graphics objects coordinated with the class
        'Bitmap-helper to use operable object of the type GDI_of_plus to
        'draw on the class Bitmap at the account of instance
        objGr = Graphics.FromImage(myBitmap)

    End Sub

    Private Sub Schyot()

        '>>>>>>>>>>>>Start___FOR_______________________________

        For i = 1 To LTmax
            'New preliminary value of oscillating magnitude of time
            F_Y(I_Y(2) + 1) = F_Y(0) + H

            If i = LTmax Then _
               I_Y(0) = 3
            ' Every array is passed from its first element except p, which starts at p(1).
            ' Parameter 1 is the first value the solver sees, and p(0) is never passed.
            Solve(F_Y(0), F_Param(0), I_Param(0), I_Y(0), p(1))
            ' A failure code raises a message box and ends the loop before ORV writes and draws
            ' the step.
            If I_Y(0) = -1 Then _
            MsgBox("Excess work done on this call (perhaps wrong MF)")
            If I_Y(0) = -2 Then _
            MsgBox("Excess accuracy requested (tolerances too small)")
            If I_Y(0) = -3 Then _
            MsgBox("Illegal input detected (see printed message)")
            If I_Y(0) = -4 Then _
            MsgBox("Repeated error test failures (check all inputs)")
            If I_Y(0) = -5 Then _
            MsgBox("Repeated convergence failures (perhaps bad" & vbNewLine & _
            "Jacobian supplied or wrong choice of MF or tolerances)")
            If I_Y(0) = -6 Then _
            MsgBox("Error weight became zero during problem" & vbNewLine & _
            "(solution component i vanished, and ATOL or ATOL(i) = 0)")
            If I_Y(0) < 0 Then Exit For

            '----ORV i -го приращения----
            If i <= LTmax Then ORV(i, F_Y)

        Next i

        '       ----Print Max_F to the file "Max_F.rsl"----
        Max_F()

        ' Debug.WriteLine output appears only in builds with DEBUG defined. Slot 20 of both arrays
        ' is read after the run.
        Debug.WriteLine("I_Param(20) = " & CStr(I_Param(20)) & vbNewLine & _
        "F_Param(20) = " & CStr(F_Param(20)))

    End Sub

    Private Sub Max_F()

        Dim SW_MF As StreamWriter
        'Named creation for stream_way of writing to "Max_F.rsl" .OR.
        '      [without waiting presence "Max_F.rsl" in the 
        '   project_directory:

        SW_MF = New StreamWriter(CurDir_Model + "\Max_F.rsl")

        'Magnitude of maximum of RHSs: |f(..)| for correct the quality of
        '   Solve
        SW_MF.WriteLine("Max_|f(" & CStr(I_Param(20)) & ")| = " & F_Param(20).ToString("0.00000E+00"))
        SW_MF.Close()

    End Sub

    Private Sub Mascht()

        SW.WriteLine("")

        Dim Zprom_St As String, Zprom_Sn As String, _
        Zprom_Max As Double, Zprom_Min As Double
        Call MyScale("                Min:", Zprom_Min, Zmin, Zprom_Sn)
        Call MyScale("                Max:", Zprom_Max, Zmax, Zprom_St)

        ' The separator and header are repeated after the Min and Max rows.
        SW.WriteLine(Zag20)
        SW.WriteLine(Zag10)
        SW.Close()

    End Sub

    ''' <summary>
    ''' The parameters are ByVal, so the caller's variables stay unchanged. The only result is the
    ''' line written to SW.
    ''' </summary>
    Private Sub MyScale(ByVal Zagl As String, ByVal ZmiD As Double, _
            ByVal ZmS() As Double, ByVal sZmiS As String)

        For y = 1 To NComp
            ZmiD = ZmS(y)
            sZmiS = ZmiD.ToString("0.00000E+00")
            If ZmiD >= 0.0 Then sZmiS = " " + sZmiS
            Zagl = Zagl & "  " & sZmiS
        Next y

        SW.WriteLine(Zagl)

    End Sub

    Private Sub Massiv_I()

        'Строим массив значений компонент фазового вектора

        Dim StrS As String
        Dim StrSS() As String
        SR = New StreamReader(CurDir_Model + "\Results.rsl")
        ReDim XYZ_I(LTmax, NComp)

        ' These two reads skip the header and separator lines written by NazPotTab.
        SR.ReadLine()
        SR.ReadLine()

        For j = 0 To LTmax
            StrS = SR.ReadLine()
            If StrS Is Nothing Then Exit For

            ' Each row written by ORV is split on the apostrophe. Field 0 is the step number,
            ' field 1 the time, and fields 2 to NComp + 1 the components, hence the index 1 + y.
            StrSS = StrS.Split("'"c)

            For y = 1 To NComp
                XYZ_I(j, y) = CDbl(StrSS(1 + y))
            Next y

        Next j

        SR.Close()

    End Sub

    Private Sub ORV(ByVal ls As Integer, ByVal y1s() As Double)


        'Создание выходной строки, содержащей номер шага и соответствующее
        'значение аргумента

        Dim str_1 As String = " " + ls.ToString("00000") + " ' " + y1s(0).ToString("0.00000E+00")

        'Создание выходной строки, содержащей мгновенные значения компонент
        'вектора состояния 

        Dim stms_2 As String
        Dim aa As Integer

        For j = 1 To NComp
            stms_2 = y1s(j).ToString("0.00000E+00")
            ' The leading space stands in for a minus sign, so positive and negative values line
            ' up.
            If y1s(j) >= 0.0 Then stms_2 = " " + stms_2
            str_1 = str_1 + " '" + stms_2
            '----Определение Max и Min значений Y(i) и Ypr(i)----
            If Zmin(j) > y1s(j) Then Zmin(j) = y1s(j)
            If Zmax(j) < y1s(j) Then Zmax(j) = y1s(j)
        Next j
        SW.WriteLine(str_1 + " ")

        '----Первоначальная визуализация первой точки фазовой кривой Xj(Xi) .OR.
        '----X1(t) ,X2(t) и ..X(t)----

        If ls = 0 Then

            If Me.DiagName = "Xi(t)" Then
                T1G = CInt(Bm)
                For j = 1 To Ncg
                    aa = Icg(j)
                    ' Y1G and Y2G are indexed by component number, not by window, so they must be
                    ' sized to the largest component chosen.
                    Y1G(aa) = CInt(Cm * (Xo(aa) - Xmin) + Dm)
                Next j
            ElseIf Me.DiagName = "Xj(Xi)" Then
                ' The horizontal axis of Xj(Xi) uses the same Xmin to Xmax range as the vertical
                ' one.
                T1G = CInt(Am * (Xo(Ig) - Xmin) + Bm)

                Y1G(Jg) = CInt(Cm * (Xo(Jg) - Xmin) + Dm)
                objGraph_I.DrawEllipse(PnsPhas(0), T1G - 3, Y1G(Jg) - 3, 6, 6)
            End If

        End If

        If Me.DiagName = "Xi(t)" Then
            '----Визуализация отдельного приращения для окон Xi(t)----
            T2G = CInt(Am * (y1s(0) - Xo(0)) + Bm)

            For j = 1 To Ncg
                aa = Icg(j)
                Y2G(aa) = CInt(Cm * (y1s(aa) - Xmin) + Dm)

                If Icg(j) <> 0 Then objGraph_I.DrawLine(Pns1(j), T1G, Y1G(aa), T2G, Y2G(aa))

            Next j

        ElseIf Me.DiagName = "Xj(Xi)" Then 'Окно Xj(Xi)

            '----Визуализация отдельного приращения для окон Xj(Xi)----
            T2G = CInt(Am * (y1s(Ig) - Xmin) + Bm)
            Y2G(Jg) = CInt(Cm * (y1s(Jg) - Xmin) + Dm)

            objGraph_I.DrawLine(PnsPhas(0), T1G, Y1G(Jg), T2G, Y2G(Jg))

        End If

        ' The end of this segment becomes the start of the next.
        T1G = T2G

        If Me.DiagName = "Xi(t)" Then
            For j = 1 To Ncg
                aa = Icg(j)
                Y1G(aa) = Y2G(aa)
            Next j
        ElseIf Me.DiagName = "Xj(Xi)" Then
            Y1G(Jg) = Y2G(Jg)
        End If

    End Sub
    '-----------------stop_ First_Start_ORV--------------------------

    Private Sub ToolBar_Results_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Results.ButtonClick
        ' The cases are positions in the Buttons collection, so inserting or moving a button
        ' changes which action runs.
        Select Case Me.ToolBar_Results.Buttons.IndexOf(e.Button)
            Case 2
                Tables()
            Case 4
                MsgBox("Help")
            Case 6
                Me.Close()
        End Select
    End Sub

    Private Sub Tables()
        Dim OpFl As New OpenFileDialog
        With OpFl
            .InitialDirectory = CurDir_Model

            .Filter = "Results files (*.rsl)|*.rsl|All Files|*.*"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            SR = New StreamReader(.FileName)
        End With
        RichTextBox_Results.Text = SR.ReadToEnd()
        RichTextBox_Results.Font = txtFont
        SR.Close()
    End Sub

    Private Sub ToolBar_Data_Rsh_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Data_Rsh.ButtonClick
        Select Case Me.ToolBar_Data_Rsh.Buttons.IndexOf(e.Button)
            Case 3
                Read_Data_Rsh()
            Case 5
                MsgBox("Help")
            Case 7
                Me.Close()
        End Select
    End Sub


    Private Sub Read_Data_Rsh()

        Dim OpFl As New OpenFileDialog
        With OpFl
            .InitialDirectory = CurDir_Model

            .Filter = "Research files (*.rsh)|*.rsh|All Files|*.*"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            SR = New StreamReader(.FileName)
        End With

        With SR
            ' The settings file is read as 34 lines mapped to Txb_SM(1..34) in order, the same
            ' order the save writes. In a shorter file ReadLine returns Nothing at the end, which
            ' leaves the remaining boxes empty.
            For k = 1 To 34
                Me.Txb_SM(k).Text = .ReadLine()
            Next k
            .Close()
        End With
        Me.ToolBarButton_Calc.Enabled = True

    End Sub

    Private Sub MenuItem_Meth_Def_Sta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Meth_Def_Sta.Click
        SR = New StreamReader(CurDir_Re + "\Resrch_Dflt.rsh")

        With SR
            For j = 1 To 34
                Me.Txb_SM(j).Text = .ReadLine()
            Next j
            .Close()
        End With

        ToolBarButton_Calc.Enabled = True

        ' After this, relative paths resolve against the model directory.
        System.Environment.CurrentDirectory = CurDir_Model

    End Sub

    Private Sub MenuItem_Meth_Sav_Sta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Meth_Sav_Sta.Click
        '----Save_Research_State_with_help_StreamWriter----

        Dim SaFl As New SaveFileDialog
        With SaFl
            .InitialDirectory = CurDir_Model
            .Filter = "Research files (*.rsh)|*.rsh|All Files|*.*"
            .FileName = "Resrch"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            SW = New StreamWriter(.FileName)
        End With

        With SW
            ' This line order must match the 34-line reads in Read_Data_Rsh and the default
            ' loader.
            For j = 1 To 34
                .WriteLine(Me.Txb_SM(j).Text)
            Next j
            .Close()
        End With

    End Sub

    Private Sub ToolBar_Research_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar_Research.ButtonClick
        Select Case Me.ToolBar_Research.Buttons.IndexOf(e.Button)
            Case 3
                DataRInput()
                Run_RiSolve()
                Massiv_R()
                Me.ToolBarButton_Comp_Rs.Enabled = True
            Case 5
                ViewComp_R()
                ToolBarButton_Draw_Rs.Enabled = True
            Case 7
                ' These Xmin and Xmax come from the research boxes and replace the values
                ' DataInput read for the time plot.
                QMIN = CDbl(Me.txb_QMIN.Text) : QMAX = CDbl(Me.txb_QMAX.Text)
                Xmin = CDbl(Me.txb_XMIN_S.Text) : Xmax = CDbl(Me.txb_XMAX_S.Text)
                QSOLV = CDbl(Me.txb_QSOLV.Text)
                InitGrid_R()
                Draw_R()
            Case 9
                MsgBox("Help")
            Case 11
                Me.Close()
        End Select
    End Sub

    Private Sub MenuItem_Clear_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Clear_S.Click
        ' This clears only the bitmap held by Image. Drawings made straight on the control are not
        ' part of it.
        Me.PictureBox_Research.Image = Nothing
    End Sub

End Class
End Namespace
