<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tbAngle = New System.Windows.Forms.TextBox()
        Me.btnAltSolution = New System.Windows.Forms.Button()
        Me.lbAngle = New System.Windows.Forms.Label()
        Me.tbChord = New System.Windows.Forms.TextBox()
        Me.tbArc = New System.Windows.Forms.TextBox()
        Me.lbDiameter = New System.Windows.Forms.Label()
        Me.tbDiameter = New System.Windows.Forms.TextBox()
        Me.lbArc = New System.Windows.Forms.Label()
        Me.lbChord = New System.Windows.Forms.Label()
        Me.tbHeight = New System.Windows.Forms.TextBox()
        Me.lbHeight = New System.Windows.Forms.Label()
        Me.tbCircle = New System.Windows.Forms.TextBox()
        Me.lbCircuit = New System.Windows.Forms.Label()
        Me.tbCircleArea = New System.Windows.Forms.TextBox()
        Me.lbCircleArea = New System.Windows.Forms.Label()
        Me.tbSegmentArea = New System.Windows.Forms.TextBox()
        Me.lbSegmentArea = New System.Windows.Forms.Label()
        Me.tbSectorArea = New System.Windows.Forms.TextBox()
        Me.lbSectorArea = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb9 = New System.Windows.Forms.RadioButton()
        Me.rb8 = New System.Windows.Forms.RadioButton()
        Me.rb7 = New System.Windows.Forms.RadioButton()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb0 = New System.Windows.Forms.RadioButton()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.PictBox = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.udRound = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.MintCream
        Me.btnCalculate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.btnCalculate.Location = New System.Drawing.Point(344, 263)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(241, 61)
        Me.btnCalculate.TabIndex = 15
        Me.btnCalculate.Text = "Вычислить"
        Me.ToolTip1.SetToolTip(Me.btnCalculate, "Попытаться решить задачу")
        Me.btnCalculate.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(559, 17)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(27, 27)
        Me.btnExit.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnExit, "Выйти из программы (Alt+F4)")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'tbAngle
        '
        Me.tbAngle.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbAngle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbAngle.Location = New System.Drawing.Point(485, 184)
        Me.tbAngle.Name = "tbAngle"
        Me.tbAngle.ReadOnly = True
        Me.tbAngle.Size = New System.Drawing.Size(100, 26)
        Me.tbAngle.TabIndex = 13
        Me.tbAngle.TabStop = False
        '
        'btnAltSolution
        '
        Me.btnAltSolution.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnAltSolution.Enabled = False
        Me.btnAltSolution.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAltSolution.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.btnAltSolution.Location = New System.Drawing.Point(344, 340)
        Me.btnAltSolution.Name = "btnAltSolution"
        Me.btnAltSolution.Size = New System.Drawing.Size(241, 40)
        Me.btnAltSolution.TabIndex = 16
        Me.btnAltSolution.Text = "Альтернативное решение"
        Me.ToolTip1.SetToolTip(Me.btnAltSolution, "У этой задачи е сть второе решение." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Нажмите, чтобы увидеть его.")
        Me.btnAltSolution.UseVisualStyleBackColor = False
        '
        'lbAngle
        '
        Me.lbAngle.AutoSize = True
        Me.lbAngle.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbAngle.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbAngle.Location = New System.Drawing.Point(373, 185)
        Me.lbAngle.Name = "lbAngle"
        Me.lbAngle.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbAngle.Size = New System.Drawing.Size(102, 24)
        Me.lbAngle.TabIndex = 40
        Me.lbAngle.Text = "Угол (град.)"
        '
        'tbChord
        '
        Me.tbChord.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbChord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbChord.Location = New System.Drawing.Point(485, 144)
        Me.tbChord.Name = "tbChord"
        Me.tbChord.ReadOnly = True
        Me.tbChord.Size = New System.Drawing.Size(100, 26)
        Me.tbChord.TabIndex = 12
        Me.tbChord.TabStop = False
        '
        'tbArc
        '
        Me.tbArc.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbArc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbArc.Location = New System.Drawing.Point(485, 104)
        Me.tbArc.Name = "tbArc"
        Me.tbArc.Size = New System.Drawing.Size(100, 26)
        Me.tbArc.TabIndex = 11
        '
        'lbDiameter
        '
        Me.lbDiameter.AutoSize = True
        Me.lbDiameter.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbDiameter.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbDiameter.Location = New System.Drawing.Point(403, 65)
        Me.lbDiameter.Name = "lbDiameter"
        Me.lbDiameter.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbDiameter.Size = New System.Drawing.Size(72, 24)
        Me.lbDiameter.TabIndex = 37
        Me.lbDiameter.Text = "Диаметр"
        '
        'tbDiameter
        '
        Me.tbDiameter.AcceptsReturn = True
        Me.tbDiameter.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbDiameter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbDiameter.Location = New System.Drawing.Point(485, 64)
        Me.tbDiameter.Name = "tbDiameter"
        Me.tbDiameter.Size = New System.Drawing.Size(100, 26)
        Me.tbDiameter.TabIndex = 10
        Me.tbDiameter.WordWrap = False
        '
        'lbArc
        '
        Me.lbArc.AutoSize = True
        Me.lbArc.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbArc.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbArc.Location = New System.Drawing.Point(382, 105)
        Me.lbArc.Name = "lbArc"
        Me.lbArc.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbArc.Size = New System.Drawing.Size(94, 24)
        Me.lbArc.TabIndex = 38
        Me.lbArc.Text = "Длина дуги"
        '
        'lbChord
        '
        Me.lbChord.AutoSize = True
        Me.lbChord.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbChord.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbChord.Location = New System.Drawing.Point(368, 145)
        Me.lbChord.Name = "lbChord"
        Me.lbChord.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbChord.Size = New System.Drawing.Size(109, 24)
        Me.lbChord.TabIndex = 39
        Me.lbChord.Text = "Длина хорды"
        '
        'tbHeight
        '
        Me.tbHeight.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbHeight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbHeight.Location = New System.Drawing.Point(485, 224)
        Me.tbHeight.Name = "tbHeight"
        Me.tbHeight.ReadOnly = True
        Me.tbHeight.Size = New System.Drawing.Size(100, 26)
        Me.tbHeight.TabIndex = 14
        Me.tbHeight.TabStop = False
        '
        'lbHeight
        '
        Me.lbHeight.AutoSize = True
        Me.lbHeight.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbHeight.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbHeight.Location = New System.Drawing.Point(341, 225)
        Me.lbHeight.Name = "lbHeight"
        Me.lbHeight.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbHeight.Size = New System.Drawing.Size(137, 24)
        Me.lbHeight.TabIndex = 43
        Me.lbHeight.Text = "Высота сегмента"
        '
        'tbCircle
        '
        Me.tbCircle.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbCircle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbCircle.Location = New System.Drawing.Point(485, 398)
        Me.tbCircle.Name = "tbCircle"
        Me.tbCircle.ReadOnly = True
        Me.tbCircle.Size = New System.Drawing.Size(100, 26)
        Me.tbCircle.TabIndex = 44
        Me.tbCircle.TabStop = False
        '
        'lbCircuit
        '
        Me.lbCircuit.AutoSize = True
        Me.lbCircuit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbCircuit.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbCircuit.Location = New System.Drawing.Point(327, 399)
        Me.lbCircuit.Name = "lbCircuit"
        Me.lbCircuit.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbCircuit.Size = New System.Drawing.Size(153, 24)
        Me.lbCircuit.TabIndex = 45
        Me.lbCircuit.Text = "Длина окружности"
        '
        'tbCircleArea
        '
        Me.tbCircleArea.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbCircleArea.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbCircleArea.Location = New System.Drawing.Point(485, 438)
        Me.tbCircleArea.Name = "tbCircleArea"
        Me.tbCircleArea.ReadOnly = True
        Me.tbCircleArea.Size = New System.Drawing.Size(100, 26)
        Me.tbCircleArea.TabIndex = 46
        Me.tbCircleArea.TabStop = False
        '
        'lbCircleArea
        '
        Me.lbCircleArea.AutoSize = True
        Me.lbCircleArea.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbCircleArea.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbCircleArea.Location = New System.Drawing.Point(351, 439)
        Me.lbCircleArea.Name = "lbCircleArea"
        Me.lbCircleArea.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbCircleArea.Size = New System.Drawing.Size(127, 24)
        Me.lbCircleArea.TabIndex = 47
        Me.lbCircleArea.Text = "Площадь круга"
        '
        'tbSegmentArea
        '
        Me.tbSegmentArea.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbSegmentArea.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbSegmentArea.Location = New System.Drawing.Point(485, 478)
        Me.tbSegmentArea.Name = "tbSegmentArea"
        Me.tbSegmentArea.ReadOnly = True
        Me.tbSegmentArea.Size = New System.Drawing.Size(100, 26)
        Me.tbSegmentArea.TabIndex = 48
        Me.tbSegmentArea.TabStop = False
        '
        'lbSegmentArea
        '
        Me.lbSegmentArea.AutoSize = True
        Me.lbSegmentArea.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbSegmentArea.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbSegmentArea.Location = New System.Drawing.Point(327, 479)
        Me.lbSegmentArea.Name = "lbSegmentArea"
        Me.lbSegmentArea.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbSegmentArea.Size = New System.Drawing.Size(152, 24)
        Me.lbSegmentArea.TabIndex = 49
        Me.lbSegmentArea.Text = "Площадь сегмента"
        '
        'tbSectorArea
        '
        Me.tbSectorArea.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tbSectorArea.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbSectorArea.Location = New System.Drawing.Point(485, 518)
        Me.tbSectorArea.Name = "tbSectorArea"
        Me.tbSectorArea.ReadOnly = True
        Me.tbSectorArea.Size = New System.Drawing.Size(100, 26)
        Me.tbSectorArea.TabIndex = 50
        Me.tbSectorArea.TabStop = False
        '
        'lbSectorArea
        '
        Me.lbSectorArea.AutoSize = True
        Me.lbSectorArea.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbSectorArea.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbSectorArea.Location = New System.Drawing.Point(334, 519)
        Me.lbSectorArea.Name = "lbSectorArea"
        Me.lbSectorArea.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.lbSectorArea.Size = New System.Drawing.Size(145, 24)
        Me.lbSectorArea.TabIndex = 51
        Me.lbSectorArea.Text = "Площадь сектора"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(526, 17)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(27, 27)
        Me.btnHelp.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btnHelp, "Помощь (F1)")
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GroupBox1.Controls.Add(Me.rb9)
        Me.GroupBox1.Controls.Add(Me.rb8)
        Me.GroupBox1.Controls.Add(Me.rb7)
        Me.GroupBox1.Controls.Add(Me.rb6)
        Me.GroupBox1.Controls.Add(Me.rb5)
        Me.GroupBox1.Controls.Add(Me.rb4)
        Me.GroupBox1.Controls.Add(Me.rb3)
        Me.GroupBox1.Controls.Add(Me.rb2)
        Me.GroupBox1.Controls.Add(Me.rb1)
        Me.GroupBox1.Controls.Add(Me.rb0)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 280)
        Me.GroupBox1.TabIndex = 200
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ввести"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Выбрать вариант задания")
        '
        'rb9
        '
        Me.rb9.AutoSize = True
        Me.rb9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb9.Location = New System.Drawing.Point(11, 248)
        Me.rb9.Name = "rb9"
        Me.rb9.Size = New System.Drawing.Size(264, 22)
        Me.rb9.TabIndex = 9
        Me.rb9.Text = "Центральный угол и высоту сегмента"
        Me.rb9.UseVisualStyleBackColor = True
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb8.Location = New System.Drawing.Point(11, 223)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(230, 22)
        Me.rb8.TabIndex = 8
        Me.rb8.Text = "Длину хорды и высоту сегмента"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb7.Location = New System.Drawing.Point(11, 198)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(242, 22)
        Me.rb7.TabIndex = 7
        Me.rb7.Text = "Длину хорды и центральный угол"
        Me.rb7.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb6.Location = New System.Drawing.Point(11, 173)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(217, 22)
        Me.rb6.TabIndex = 6
        Me.rb6.Text = "Длину дуги и высоту сегмента"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb5.Location = New System.Drawing.Point(11, 148)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(229, 22)
        Me.rb5.TabIndex = 5
        Me.rb5.Text = "Длину дуги и центральный угол"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb4.Location = New System.Drawing.Point(11, 123)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(195, 22)
        Me.rb4.TabIndex = 4
        Me.rb4.Text = "Длину дуги и длину хорды"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb3.Location = New System.Drawing.Point(11, 98)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(202, 22)
        Me.rb3.TabIndex = 3
        Me.rb3.Text = "Диаметр и высоту сегмента"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb2.Location = New System.Drawing.Point(11, 73)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(214, 22)
        Me.rb2.TabIndex = 2
        Me.rb2.Text = "Диаметр и центральный угол"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb1.Location = New System.Drawing.Point(11, 48)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(180, 22)
        Me.rb1.TabIndex = 1
        Me.rb1.Text = "Диаметр и длину хорды"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb0
        '
        Me.rb0.AutoSize = True
        Me.rb0.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.rb0.Location = New System.Drawing.Point(11, 23)
        Me.rb0.Name = "rb0"
        Me.rb0.Size = New System.Drawing.Size(167, 22)
        Me.rb0.TabIndex = 0
        Me.rb0.Text = "Диаметр и длину дуги"
        Me.rb0.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.SeaShell
        Me.btnClear.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClear.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.btnClear.Location = New System.Drawing.Point(344, 558)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 37)
        Me.btnClear.TabIndex = 17
        Me.btnClear.Text = "Очистить"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Очистить все поля")
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'PictBox
        '
        Me.PictBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBox.Location = New System.Drawing.Point(20, 315)
        Me.PictBox.Name = "PictBox"
        Me.PictBox.Size = New System.Drawing.Size(280, 280)
        Me.PictBox.TabIndex = 201
        Me.PictBox.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(458, 567)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 18)
        Me.Label10.TabIndex = 1003
        Me.Label10.Text = "Округление:"
        '
        'udRound
        '
        Me.udRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.udRound.Location = New System.Drawing.Point(550, 565)
        Me.udRound.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udRound.Name = "udRound"
        Me.udRound.Size = New System.Drawing.Size(35, 24)
        Me.udRound.TabIndex = 1002
        Me.udRound.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udRound.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(604, 615)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.udRound)
        Me.Controls.Add(Me.PictBox)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.tbSectorArea)
        Me.Controls.Add(Me.lbSectorArea)
        Me.Controls.Add(Me.tbSegmentArea)
        Me.Controls.Add(Me.lbSegmentArea)
        Me.Controls.Add(Me.tbCircleArea)
        Me.Controls.Add(Me.lbCircleArea)
        Me.Controls.Add(Me.tbCircle)
        Me.Controls.Add(Me.lbCircuit)
        Me.Controls.Add(Me.tbHeight)
        Me.Controls.Add(Me.lbHeight)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.tbAngle)
        Me.Controls.Add(Me.btnAltSolution)
        Me.Controls.Add(Me.lbAngle)
        Me.Controls.Add(Me.tbChord)
        Me.Controls.Add(Me.tbArc)
        Me.Controls.Add(Me.lbDiameter)
        Me.Controls.Add(Me.tbDiameter)
        Me.Controls.Add(Me.lbArc)
        Me.Controls.Add(Me.lbChord)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Segment 2.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tbAngle As System.Windows.Forms.TextBox
    Friend WithEvents btnAltSolution As System.Windows.Forms.Button
    Friend WithEvents lbAngle As System.Windows.Forms.Label
    Friend WithEvents tbChord As System.Windows.Forms.TextBox
    Friend WithEvents tbArc As System.Windows.Forms.TextBox
    Friend WithEvents lbDiameter As System.Windows.Forms.Label
    Friend WithEvents tbDiameter As System.Windows.Forms.TextBox
    Friend WithEvents lbArc As System.Windows.Forms.Label
    Friend WithEvents lbChord As System.Windows.Forms.Label
    Friend WithEvents tbHeight As System.Windows.Forms.TextBox
    Friend WithEvents lbHeight As System.Windows.Forms.Label
    Friend WithEvents tbCircle As System.Windows.Forms.TextBox
    Friend WithEvents lbCircuit As System.Windows.Forms.Label
    Friend WithEvents tbCircleArea As System.Windows.Forms.TextBox
    Friend WithEvents lbCircleArea As System.Windows.Forms.Label
    Friend WithEvents tbSegmentArea As System.Windows.Forms.TextBox
    Friend WithEvents lbSegmentArea As System.Windows.Forms.Label
    Friend WithEvents tbSectorArea As System.Windows.Forms.TextBox
    Friend WithEvents lbSectorArea As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb9 As System.Windows.Forms.RadioButton
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb0 As System.Windows.Forms.RadioButton
    Friend WithEvents PictBox As System.Windows.Forms.PictureBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents udRound As System.Windows.Forms.NumericUpDown
End Class
