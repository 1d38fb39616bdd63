Public Class Form1

    Public Structure Parameter
        Public tb As TextBox ' ссылка на текстовое поле, из которого читается входное значение
        Public val As Double ' расчётная переменная
    End Structure

    Public diameter As Double ' диаметр круга
    Dim arc As Double ' длина дуги A
    Public chord As Double ' длина хорды B
    Dim angle As Double ' угол дуги A в радианах
    Public angleGrad As Double ' угол дуги A в градусах
    Public heigt As Double ' высота сегмента C
    Dim circuit As Double ' длина окружности G
    Dim circleArea As Double ' площадь круга G
    Dim segmentArea As Double ' площадь сегмента D
    Dim sectorArea As Double ' площадь сектора E

    Dim arc1 As Double ' длина дуги A' 
    Dim angle1 As Double ' угол дуги A' в радианах
    Dim angle1Grad As Double ' угол дуги A' в градусах
    Dim heigt1 As Double ' высота сегмента 
    Dim segmentArea1 As Double ' площадь сегмента D'
    Dim sectorArea1 As Double ' площадь сектора E'

    Dim var As Integer ' индекс заданной пары известных величин в массиве inputs()
    Public alt As Boolean ' признак того, что выведено на экран - первое или альтернативное решение

    Dim resultReady As Boolean ' признак того, что расчёты произведены
    Dim a As Double ' половина угла дуги A в радианах
    Dim a1 As Double ' половина угла дуги A' в радианах
    Dim d As Double ' шаг метода бисекции
    Dim k As Double ' коэффициент
    Dim x As Double ' аргумент решаемого уравнения
    Dim x1 As Double ' значение уравнения
    Dim z As Double ' прошлое значение уравнения
    Dim z1 As Double ' текущее значение уравнения

    Dim colorOn As Color = Color.White
    Dim colorOff As Color = SystemColors.GradientInactiveCaption

    ''' <summary>
    ''' The row index is var, the TabIndex of the checked radio button; the two columns index param:
    ''' 0 diameter, 1 arc, 2 chord, 3 angle, 4 height. The rb TabIndex values, these rows, the
    ''' Select Case in btnCalculate_Click and param must all agree.
    ''' </summary>
    Dim inputs(,) As Integer = {{0, 1}, {0, 2}, {0, 3}, {0, 4}, {1, 2}, {1, 3}, {1, 4}, {2, 3}, {2, 4}, {3, 4}} ' какие входные поля доступны при каждом варианте заданных величин
    Dim rbs(9) As RadioButton ' массив радиокнопок RadioButton
    ''' <summary>
    ''' Index order must match inputs() and ShowResult: 0 to 4 are the input fields, 5 to 8 are
    ''' output only.
    ''' </summary>
    Dim param(8) As Parameter ' массив входных полей и соответствующих им расчётных переменных

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' заполнение массивов
        ' param...
        param(0).tb = Me.tbDiameter
        param(1).tb = Me.tbArc
        param(2).tb = Me.tbChord
        param(3).tb = Me.tbAngle
        param(4).tb = Me.tbHeight
        param(5).tb = Me.tbCircle
        param(6).tb = Me.tbCircleArea
        param(7).tb = Me.tbSegmentArea
        param(8).tb = Me.tbSectorArea
        ' rbs...
        rbs(0) = Me.rb0
        rbs(1) = Me.rb1
        rbs(2) = Me.rb2
        rbs(3) = Me.rb3
        rbs(4) = Me.rb4
        rbs(5) = Me.rb5
        rbs(6) = Me.rb6
        rbs(7) = Me.rb7
        rbs(8) = Me.rb8
        rbs(9) = Me.rb9

        ' param and rbs must be filled before this line, since checking the button runs
        ' rb_CheckedChanged, which uses param and sets var.
        Me.rb0.Checked = True ' активация первой кнопки, вход в режим первого теста

        Dim customArrow As Drawing2D.CustomLineCap ' устанавливаем окончания мерного пера - стрелки
        Dim path As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath
        path.AddLine(New Point(-2, -6), New Point(0, -1))
        path.AddLine(New Point(0, -1), New Point(2, -6))
        ' With no fill path the cap is drawn by stroking the path, a V of two short lines. One cap
        ' object serves both ends.
        customArrow = New Drawing2D.CustomLineCap(Nothing, path)
        Figure.pickPen.CustomStartCap = customArrow ' стрелки мерного пера
        Figure.pickPen.CustomEndCap = customArrow
    End Sub

    Private Sub rb_CheckedChanged(sender As Object, e As EventArgs) Handles rb0.CheckedChanged, rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged, rb5.CheckedChanged, rb6.CheckedChanged, rb7.CheckedChanged, rb8.CheckedChanged, rb9.CheckedChanged
        ' у первого теста начальное состояние - ничего не выбрано, а так не включается обработчик изменения состояний
        Dim rb As RadioButton = sender
        ' The event also fires for the button being cleared; only the newly checked one sets up
        ' the fields.
        If rb.Checked Then ' выделение разрешённых входных полей и определение цикла вычислений
            ' TabIndex doubles as the row of inputs(), so rb0 to rb9 must keep TabIndex 0 to 9.
            Dim i As Integer = rb.TabIndex
            Dim ii As Integer = Me.inputs(i, 0)
            Dim jj As Integer = Me.inputs(i, 1)
            For i = 0 To 4
                If i = ii Or i = jj Then
                    param(i).tb.TabStop = True
                    param(i).tb.ReadOnly = False
                    param(i).tb.BackColor = colorOn
                Else
                    param(i).tb.TabStop = False
                    param(i).tb.ReadOnly = True
                    param(i).tb.BackColor = colorOff
                End If
            Next
            Me.var = rb.TabIndex
            ClearData()
        End If
    End Sub

    Private Sub ClearData()
        ' очистка записанных данных и результатов
        For i = 0 To 8
            ' Input fields are cleared too, so switching the pair starts from empty fields.
            param(i).tb.Clear()
        Next
        btnAltSolution.Enabled = False
        btnAltSolution.Visible = False
        ' Focus goes to the first enabled input of the current pair.
        param(inputs(var, 0)).tb.Focus()
        resultReady = False
        alt = False
        Figure.ClearFig() ' очистка поля рисунка
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' обработка щелчка по кнопке вычисления
        Select Case var ' переходы к процедурам вычисления по заданному варианту входных
            Case 0 : Diameter_Arc() ' d и A
            Case 1 : Diameter_Chord() : btnAltSolution.Focus() ' d и B
            Case 2 : Diameter_Angle() ' d и α
            Case 3 : Diameter_Height() ' d и C
            Case 4 : Arc_Chord() ' A и B
            Case 5 : Arc_Angle() ' A и α
            Case 6 : Arc_Height() ' A и C
            Case 7 : Chord_Angle() ' B и α
            Case 8 : Chord_Height() ' B и C
            Case 9 : Angle_Height() ' α и C
        End Select
    End Sub

    Private Sub Diameter_Arc() ' по двум заданным величинам d и A вычисляются все
        diameter = GetValue(tbDiameter) ' диаметр
        ' A negative result means a message was already shown, so the calculation stops and the
        ' fields keep their previous output.
        If diameter < 0 Then Exit Sub
        ' The limit π·d is the whole circumference, which caps the angle at 360°.
        arc = GetValue(tbArc, diameter * Math.PI) ' длина дуги 
        If arc < 0 Then Exit Sub
        ' Arc = radius·angle = (d/2)·(2a), so arc/d is the half-angle. Example: d = 2, arc = π/2
        ' give a = π/4, chord 1.4142 and height 0.2929.
        a = arc / diameter ' половина угла в радианах
        angle = 2 * a ' угол в радианах
        chord = diameter * Math.Sin(a) ' длина хорды
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента
        angleGrad = angle * 180 / Math.PI ' угол в градусах
        circuit = Math.PI * diameter ' длина окружности
        circleArea = circuit * diameter / 4 ' площадь круга
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора 
        ' Segment = sector minus the triangle from the center to the chord ends, whose area is
        ' chord·(d/2)·cos(a)/2. Past 180° cos(a) is negative and the triangle is added instead.
        ' Example: d = 2 at 90° gives 0.7854 − 0.5 = 0.2854.
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента
        ShowResult() ' вывод результатов в поля элементов TextBox формы
    End Sub

    Private Sub Diameter_Chord() ' по двум заданным величинам d и В вычисляются все, а существует 2 изображения
        diameter = GetValue(tbDiameter) ' диаметр
        If diameter < 0 Then Exit Sub
        chord = GetValue(tbChord, diameter) ' длина хорды
        If chord < 0 Then Exit Sub
        ' The chord limit of d keeps chord/d within (0, 1], so Asin returns a in (0, π/2], the
        ' minor arc.
        a = Math.Asin(chord / diameter) ' половина угла дуги A в радианах
        ' The chord fixes only sin(a), and sin(π − a) = sin(a), so the major arc on the same chord
        ' is the second solution; its height is d minus the first one. Example: d = 2, chord =
        ' 1.4142 give 90° and 270°.
        a1 = Math.PI - a ' половина угла дуги A' в радианах
        angle = 2 * a ' угол дуги A в радианах
        angle1 = 2 * a1 ' угол дуги A' в радианах
        arc = diameter * a ' длина дуги A
        arc1 = diameter * a1 ' длина дуги A' 
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента С
        heigt1 = (1 - Math.Cos(a1)) * diameter / 2 ' высота сегмента С'
        angleGrad = angle * 180 / Math.PI ' угол дуги A в градусах
        angle1Grad = angle1 * 180 / Math.PI ' угол дуги A' в градусах
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        sectorArea1 = circleArea / 360 * angle1Grad ' площадь сектора E'
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        segmentArea1 = sectorArea1 - chord * diameter * Math.Cos(a1) / 4 ' площадь сегмента D'
        ShowResult() ' вывод результатов
        btnAltSolution.Enabled = True ' получение возможности вывода альтернативного решения
        btnAltSolution.Visible = True
    End Sub

    Private Sub Diameter_Angle() ' по двум заданным величинам d и α вычисляются все
        diameter = GetValue(tbDiameter) ' диаметр
        If diameter < 0 Then Exit Sub
        angleGrad = GetValue(tbAngle, 360) ' позиция для угла дуги в градусах
        If angleGrad < 0 Then Exit Sub
        angle = angleGrad * Math.PI / 180 ' позиция для угла дуги в радианах
        a = angle / 2 ' угол дуги A в радианах при OA = R = 1
        arc = a * diameter ' длина дуги A
        chord = diameter * Math.Sin(a) ' длина хорды B
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента C
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Diameter_Height() ' по двум заданным величинам d и C вычисляются все
        diameter = GetValue(tbDiameter) ' диаметр
        If diameter < 0 Then Exit Sub
        heigt = GetValue(tbHeight, diameter) ' позиция для высоты сегмента
        If heigt < 0 Then Exit Sub
        ' Height ≤ d keeps 1 − 2·height/d within [−1, 1] for Acos; a height above d/2 gives a past
        ' π/2, a segment larger than half the circle.
        a = Math.Acos(1 - 2 * heigt / diameter) ' позиция для угла дуги A
        angle = 2 * a ' позиция для угла дуги A
        arc = a * diameter ' длина дуги A
        chord = diameter * Math.Sin(a) ' длина хорды B
        angleGrad = angle * 180 / Math.PI ' позиция угла дуги в градусах
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Arc_Chord()
        arc = GetValue(tbArc) ' длина дуги 
        If arc < 0 Then Exit Sub
        chord = GetValue(tbChord, arc) ' длина хорды 
        If chord < 0 Then Exit Sub
        ' бисекция для определения угла
        k = arc / chord
        ' Solves k·sin(x) = x for the half-angle x, from chord = d·sin(x) and arc = d·x, so k =
        ' arc/chord ≥ 1 by the chord limit. Example: arc = π/2 and chord = 1.4142 give k = 1.1107,
        ' and x = π/4 fits because 1.1107·0.7071 = 0.7854.
        x = Math.PI / 2
        z = 1
        d = 1
        Do While Math.Abs(z) > 10 ^ -7
            x1 = k * Math.Sin(x)
            z1 = x1 - x
            If z1 = 0 Then Exit Do
            ' The step halves only when the residual changes sign, so the search walks in steps of
            ' 1 until it brackets the root and then narrows. z starts at 1, so a negative first
            ' residual already counts as a sign change. The loop stops on the residual, not on the
            ' step size.
            If Math.Sign(z1) = Math.Sign(z) = False Then d /= 2
            ' A positive residual means k·sin(x) is still above x, so the root lies at a larger x.
            ' x is kept in (0, π], and x = 0 is never reached because it also satisfies the
            ' equation.
            If Math.Sign(z1) = 1 Then
                x += d
                If x > Math.PI Then x = Math.PI
            Else
                x -= d
                If x <= 0 Then x = 10 ^ -6
            End If
            z = z1
        Loop
        a = x ' половина угла дуги A в радианах
        angle = 2 * a ' угол дуги A в радианах
        diameter = arc / a ' диаметр
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента C
        angleGrad = angle * 180 / Math.PI ' угол дуги A в градусах
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Arc_Angle() ' по двум заданным величинам A и α вычисляются все
        arc = GetValue(tbArc) ' длина дуги 
        If arc < 0 Then Exit Sub
        angleGrad = GetValue(tbAngle, 360) ' позиция для угла дуги в градусах
        If angleGrad < 0 Then Exit Sub
        angle = angleGrad * Math.PI / 180 ' угол в радианах
        a = angle / 2 ' угол дуги при радиусе равном 1
        diameter = arc / a ' диаметр
        chord = diameter * Math.Sin(a) ' длина хорды B
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента C
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Arc_Height() ' по двум заданным величинам A и C вычисляются все
        arc = GetValue(tbArc) ' длина дуги 
        If arc < 0 Then Exit Sub
        ' A full circle has half-angle π and height d = arc/π, so no larger height fits the given
        ' arc.
        heigt = GetValue(tbHeight, arc / Math.PI) ' высота сегмента
        If heigt < 0 Then Exit Sub
        ' бисекция для определения угла
        k = arc / (2 * heigt)
        ' Solves k·(1 − cos x) = x for the half-angle x, from height = d·(1 − cos x)/2 and arc =
        ' d·x. Example: arc = π/2 and height = 0.2929 give k = 2.682, and x = π/4 fits because
        ' 2.682·0.2929 = 0.7854. Starting at 0.1 keeps away from the trivial root x = 0.
        x = 0.1
        z = 1
        d = 0.1
        Do While Math.Abs(z) > 10 ^ -7
            x1 = k * (1 - Math.Cos(x))
            z1 = x1 - x
            If z1 = 0 Then Exit Do
            If Math.Sign(z1) = Math.Sign(z) = False Then d /= 2
            ' Near zero, k·(1 − cos x) grows like x², so below the root the residual is negative
            ' and x must grow.
            If Math.Sign(z1) = -1 Then
                x += d
                If x > Math.PI Then x = Math.PI
            Else
                x -= d
                If x <= 0 Then x = 10 ^ -6
            End If
            z = z1
        Loop
        a = x ' половина угла дуги в радианах 
        angle = 2 * a ' угол дуги в радианах 
        angleGrad = angle * 180 / Math.PI ' угол дуги в градусах
        diameter = arc / a ' диаметр
        chord = diameter * Math.Sin(a) ' длина хорды B
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Chord_Angle() ' по двум заданным величинам B и α вычисляются все
        chord = GetValue(tbChord) ' длина хорды 
        If chord < 0 Then Exit Sub
        angleGrad = GetValue(tbAngle, 360) ' позиция для угла дуги в градусах
        If angleGrad < 0 Then Exit Sub
        angle = angleGrad * Math.PI / 180 ' угол в радианах
        a = angle / 2 ' угол дуги при радиусе равном 1
        ' From chord = d·sin(a) and arc = d·a, so the diameter below equals chord/sin(a).
        arc = chord * a / Math.Sin(a) ' длина дуги A
        diameter = arc / a ' диаметр
        heigt = (1 - Math.Cos(a)) * diameter / 2 ' высота сегмента C
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub Chord_Height() ' по двум заданным величинам B и C вычисляются все
        chord = GetValue(tbChord) ' длина хорды 
        If chord < 0 Then Exit Sub
        heigt = GetValue(tbHeight) ' позиция для высоты сегмента
        If heigt < 0 Then Exit Sub
        ' Half the chord and the height form a right triangle whose angle at the chord end is a/2,
        ' so tan(a/2) = 2·height/chord. Example: chord 1.4142 and height 0.2929 give 0.4142 and a
        ' = 45°. Atan stays below π/2, so a stays below π and any positive height is accepted.
        a = 2 * Math.Atan(2 * heigt / chord) ' угол при радиусе = 1
        angle = 2 * a ' угол дуги в радах
        arc = chord * a / Math.Sin(a) ' длина дуги A
        diameter = arc / a ' диаметр
        angleGrad = angle * 180 / Math.PI ' угол дуги в градусах
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента
        ShowResult()
    End Sub

    Private Sub Angle_Height() ' по двум заданным величинам α и C вычисляются все
        angleGrad = GetValue(tbAngle, 360) ' позиция для угла дуги в градусах
        If angleGrad < 0 Then Exit Sub
        heigt = GetValue(tbHeight) ' позиция для высоты сегмента
        If heigt < 0 Then Exit Sub
        angle = angleGrad * Math.PI / 180 ' угол в радианах
        a = angle / 2 ' угол дуги при радиусе равном 1
        ' From height = d·(1 − cos a)/2.
        diameter = 2 * heigt / (1 - Math.Cos(a)) ' диаметр
        arc = a * diameter ' длина дуги A
        chord = diameter * Math.Sin(a) ' длина хорды B
        circuit = Math.PI * diameter ' длина окружности G
        circleArea = circuit * diameter / 4 ' площадь круга G
        sectorArea = circleArea / 360 * angleGrad ' площадь сектора E
        segmentArea = sectorArea - chord * diameter * Math.Cos(a) / 4 ' площадь сегмента D
        ShowResult()
    End Sub

    Private Sub btnAltSolution_Click(sender As Object, e As EventArgs) Handles btnAltSolution.Click
        ' обработка щелчка по кнопке выдачи альтернативного решения
        alt = Not alt ' если вызывается первый раз, то выводится альтернативное решение
        ' Only angle, arc, height and the two areas differ between the solutions; diameter, chord,
        ' circumference and circle area are shared.
        Dim str As String = "F" & udRound.Value
        If alt Then ' если выводится альтернативное решение, произведена замена угла, длины дуги, высоты сегмента, площадей сегмента и сектора
            tbAngle.Text = angle1Grad.ToString(str)
            tbArc.Text = arc1.ToString(str)
            tbHeight.Text = heigt1.ToString(str)
            tbSectorArea.Text = sectorArea1.ToString(str)
            tbSegmentArea.Text = segmentArea1.ToString(str)
        Else ' возврат значений первого (первичного) решения
            tbAngle.Text = angleGrad.ToString(str)
            tbArc.Text = arc.ToString(str)
            tbHeight.Text = heigt.ToString(str)
            tbSectorArea.Text = sectorArea.ToString(str)
            tbSegmentArea.Text = segmentArea.ToString(str)
        End If
        Figure.Draw(Nothing) ' перерисовка фигуры
    End Sub

    ''' <summary>
    ''' Returns the positive value, or −1 after a message and focus on the box when the field is
    ''' empty or holds no number, the number is zero or negative, or it exceeds limit. A limit of
    ''' 0 means no upper bound. Callers test for a negative result, which a valid value never gives.
    ''' </summary>
    Public Function GetValue(tb As TextBox, Optional limit As Double = 0) As Double
        ' функция возвращает положительное введённое вещественное число, или -1 при ошибке
        If Not IsNumeric(tb.Text) Then ' проверка заполнения поля числом
            MessageBox.Show("Введите число!", "Ошибка во входных данных", MessageBoxButtons.OK, MessageBoxIcon.None)
            tb.Focus()
            Return -1
        End If
        GetValue = CDbl(tb.Text)
        ' проверка положительности числа
        If GetValue <= 0 Then
            MessageBox.Show("Число должно быть больше нуля!", "Ошибка во входных данных", MessageBoxButtons.OK, MessageBoxIcon.None)
            tb.Focus()
            Return -1
        End If
        ' проверка попадания в диапазон
        If limit > 0 And GetValue > limit Then
            MessageBox.Show("Число слишком большое!", "Ошибка во входных данных", MessageBoxButtons.OK, MessageBoxIcon.None)
            tb.Focus()
            Return -1
        End If
    End Function

    Private Sub ShowResult()
        ' вывод полученных результатов на экран в поля TextBox формы
        param(0).val = diameter
        param(1).val = arc
        param(2).val = chord
        param(3).val = angleGrad
        param(4).val = heigt
        param(5).val = circuit
        param(6).val = circleArea
        param(7).val = segmentArea
        param(8).val = sectorArea
        Dim str As String
        For i = 0 To 8
            ' The two input fields are skipped so the user's typed text stays as entered.
            If i = Me.inputs(var, 0) = False And i = Me.inputs(var, 1) = False Then
                ' udRound runs from 0 to 9; for 3 the format is "F3", so 12.34567 shows as 12.346.
                str = "F" & udRound.Value
                param(i).tb.Text = param(i).val.ToString(str)
            End If
        Next
        ' Enables the rounding refresh and label highlighting.
        resultReady = True
        alt = False
        Figure.Draw(Nothing) ' рисуем геометрическую фигуру
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' обработка нажатия функциональной клавиши F1
        If e.KeyCode = Keys.F1 Then Help.ShowHelp(Me, "SegmentHelp.chm")
    End Sub

    Private Sub Form1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' обработка нажатия клавиши Enter
        ' KeyPreview is on, so the form sees Enter before the focused control and turns it into
        ' Tab, moving to the next field.
        If Asc(e.KeyChar) = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub tbInput_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbDiameter.KeyPress, tbArc.KeyPress, tbChord.KeyPress, tbAngle.KeyPress, tbHeight.KeyPress
        ' обработка неразрешённых для ввода символов в поле числовой записи
        Dim c As Char = e.KeyChar
        ' Only digits, backspace and a single comma get through. A period is dropped and a comma
        ' is sent in its place, unless one is already present.
        If Char.IsDigit(c) = False AndAlso c <> ControlChars.Back Then
            Dim tb As TextBox = sender
            If Asc(c) = 44 Then ' запятая
                If tb.Text.Contains(",") Then e.Handled = True
            Else
                e.Handled = True
                If Asc(c) = 46 Then ' точка
                    If tb.Text.Contains(",") = False Then SendKeys.Send(",")
                End If
            End If
        End If
    End Sub

    Private Sub udRound_ValueChanged(sender As Object, e As EventArgs) Handles udRound.ValueChanged
        ' изменение числа цифр после запятой при выводе результата
        If resultReady Then ShowResult()
    End Sub

    Private Sub udRound_Leave(sender As Object, e As EventArgs) Handles udRound.Leave
        ' обновление результата при покидании поля округления
        If resultReady Then ShowResult()
    End Sub

    Private Sub udRound_KeyDown(sender As Object, e As KeyEventArgs) Handles udRound.KeyDown
        ' обработка нажатия клавиши Enter
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    Private Sub Any_Click(sender As Object, e As EventArgs) Handles GroupBox1.Click, Me.Click, PictBox.Click
        ' обновление числа цифр после запятой при выводе результата
        If udRound.Focused Then udRound_Leave(sender, e)
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearData() ' очистка полей
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SegmentHelp.chm")
    End Sub

    ''' <summary>
    ''' End stops the program at once, without running form closing events.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub Label_MouseEnter(sender As Object, e As EventArgs) Handles lbAngle.MouseEnter, lbArc.MouseEnter, lbChord.MouseEnter, lbCircleArea.MouseEnter, lbCircuit.MouseEnter, lbHeight.MouseEnter, lbSegmentArea.MouseEnter, lbDiameter.MouseEnter, lbSectorArea.MouseEnter
        ' подсветка подписи и соответствующего элемента рисунка
        If resultReady Then
            Dim lb As Label = sender
            lb.BackColor = Color.AliceBlue
            lb.ForeColor = Color.Black
            Figure.Draw(lb) ' рисуем геометрическую фигуру
        End If
    End Sub

    Private Sub Label_MouseLeave(sender As Object, e As EventArgs) Handles lbAngle.MouseLeave, lbArc.MouseLeave, lbChord.MouseLeave, lbCircleArea.MouseLeave, lbCircuit.MouseLeave, lbHeight.MouseLeave, lbSegmentArea.MouseLeave, lbDiameter.MouseLeave, lbSectorArea.MouseLeave
        ' снятие подсветки подписи и элемента рисунка
        If resultReady Then
            Dim lb As Label = sender
            ' These restore the designer colors: the form's back color and AliceBlue text.
            lb.BackColor = Color.LightSlateGray
            lb.ForeColor = Color.AliceBlue
            Figure.Draw(Nothing) ' рисуем геометрическую фигуру
        End If
    End Sub
End Class
