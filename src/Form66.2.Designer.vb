<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form66
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me._Option3_12 = New System.Windows.Forms.RadioButton
		Me._Option3_7 = New System.Windows.Forms.RadioButton
		Me._Option3_6 = New System.Windows.Forms.RadioButton
		Me._Option3_5 = New System.Windows.Forms.RadioButton
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Check2 = New System.Windows.Forms.CheckBox
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me._Option3_9 = New System.Windows.Forms.RadioButton
		Me._Option3_10 = New System.Windows.Forms.RadioButton
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me._Option3_4 = New System.Windows.Forms.RadioButton
		Me._Option3_8 = New System.Windows.Forms.RadioButton
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me._Option3_0 = New System.Windows.Forms.RadioButton
		Me._Option3_1 = New System.Windows.Forms.RadioButton
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._Option1_1 = New System.Windows.Forms.RadioButton
		Me._Option1_0 = New System.Windows.Forms.RadioButton
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Frame1.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.White
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me.Frame5)
		Me.Frame1.Controls.Add(Me.Frame4)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(270, 740)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(87, 705)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.TabIndex = 13
		Me.Command1.Text = "Заказать"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.Color.White
		Me.Frame5.Controls.Add(Me._Option3_12)
		Me.Frame5.Controls.Add(Me._Option3_7)
		Me.Frame5.Controls.Add(Me._Option3_6)
		Me.Frame5.Controls.Add(Me._Option3_5)
		Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(15, 573)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(241, 124)
		Me.Frame5.TabIndex = 9
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Открывание"
		'
		'_Option3_12
		'
		Me._Option3_12.BackColor = System.Drawing.Color.White
		Me._Option3_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_12, CType(12, Short))
		Me._Option3_12.Location = New System.Drawing.Point(8, 87)
		Me._Option3_12.Name = "_Option3_12"
		Me._Option3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_12.Size = New System.Drawing.Size(169, 25)
		Me._Option3_12.TabIndex = 14
		Me._Option3_12.TabStop = True
		Me._Option3_12.Text = "Маятниковая (Ма)"
		Me._Option3_12.UseVisualStyleBackColor = False
		'
		'_Option3_7
		'
		Me._Option3_7.BackColor = System.Drawing.Color.White
		Me._Option3_7.Checked = True
		Me._Option3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_7, CType(7, Short))
		Me._Option3_7.Location = New System.Drawing.Point(8, 16)
		Me._Option3_7.Name = "_Option3_7"
		Me._Option3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_7.Size = New System.Drawing.Size(161, 25)
		Me._Option3_7.TabIndex = 12
		Me._Option3_7.TabStop = True
		Me._Option3_7.Text = "Распашная (Р)"
		Me._Option3_7.UseVisualStyleBackColor = False
		'
		'_Option3_6
		'
		Me._Option3_6.BackColor = System.Drawing.Color.White
		Me._Option3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_6, CType(6, Short))
		Me._Option3_6.Location = New System.Drawing.Point(8, 40)
		Me._Option3_6.Name = "_Option3_6"
		Me._Option3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_6.Size = New System.Drawing.Size(169, 25)
		Me._Option3_6.TabIndex = 11
		Me._Option3_6.TabStop = True
		Me._Option3_6.Text = "Раздвижная (Рз)"
		Me._Option3_6.UseVisualStyleBackColor = False
		'
		'_Option3_5
		'
		Me._Option3_5.BackColor = System.Drawing.Color.White
		Me._Option3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_5, CType(5, Short))
		Me._Option3_5.Location = New System.Drawing.Point(8, 64)
		Me._Option3_5.Name = "_Option3_5"
		Me._Option3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_5.Size = New System.Drawing.Size(169, 25)
		Me._Option3_5.TabIndex = 10
		Me._Option3_5.TabStop = True
		Me._Option3_5.Text = "Складная (Ск)"
		Me._Option3_5.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.White
		Me.Frame4.Controls.Add(Me.Check2)
		Me.Frame4.Controls.Add(Me.Check1)
		Me.Frame4.Controls.Add(Me.Frame8)
		Me.Frame4.Controls.Add(Me.Frame7)
		Me.Frame4.Controls.Add(Me.Frame6)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(16, 249)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(241, 322)
		Me.Frame4.TabIndex = 8
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Конструкция"
		'
		'Check2
		'
		Me.Check2.BackColor = System.Drawing.Color.White
		Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.Location = New System.Drawing.Point(12, 288)
		Me.Check2.Name = "Check2"
		Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2.Size = New System.Drawing.Size(166, 22)
		Me.Check2.TabIndex = 25
		Me.Check2.Text = "С фрамугой (Ф)"
		Me.Check2.UseVisualStyleBackColor = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.Color.White
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(12, 264)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(166, 22)
		Me.Check1.TabIndex = 24
		Me.Check1.Text = "Взломоустойчивая (Двз)"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.Color.White
		Me.Frame8.Controls.Add(Me._Option3_9)
		Me.Frame8.Controls.Add(Me._Option3_10)
		Me.Frame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(9, 174)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(169, 85)
		Me.Frame8.TabIndex = 19
		Me.Frame8.TabStop = False
		'
		'_Option3_9
		'
		Me._Option3_9.BackColor = System.Drawing.Color.White
		Me._Option3_9.Checked = True
		Me._Option3_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_9, CType(9, Short))
		Me._Option3_9.Location = New System.Drawing.Point(6, 15)
		Me._Option3_9.Name = "_Option3_9"
		Me._Option3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_9.Size = New System.Drawing.Size(148, 25)
		Me._Option3_9.TabIndex = 23
		Me._Option3_9.TabStop = True
		Me._Option3_9.Text = "Левого открывания (Л)"
		Me._Option3_9.UseVisualStyleBackColor = False
		'
		'_Option3_10
		'
		Me._Option3_10.AutoSize = True
		Me._Option3_10.BackColor = System.Drawing.Color.White
		Me._Option3_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_10, CType(10, Short))
		Me._Option3_10.Location = New System.Drawing.Point(6, 39)
		Me._Option3_10.Name = "_Option3_10"
		Me._Option3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_10.Size = New System.Drawing.Size(156, 18)
		Me._Option3_10.TabIndex = 22
		Me._Option3_10.TabStop = True
		Me._Option3_10.Text = "Правого открывания (Пр)"
		Me._Option3_10.UseVisualStyleBackColor = False
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.Color.White
		Me.Frame7.Controls.Add(Me._Option3_4)
		Me.Frame7.Controls.Add(Me._Option3_8)
		Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(9, 84)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(169, 85)
		Me.Frame7.TabIndex = 18
		Me.Frame7.TabStop = False
		'
		'_Option3_4
		'
		Me._Option3_4.BackColor = System.Drawing.Color.White
		Me._Option3_4.Checked = True
		Me._Option3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_4, CType(4, Short))
		Me._Option3_4.Location = New System.Drawing.Point(6, 24)
		Me._Option3_4.Name = "_Option3_4"
		Me._Option3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_4.Size = New System.Drawing.Size(121, 25)
		Me._Option3_4.TabIndex = 21
		Me._Option3_4.TabStop = True
		Me._Option3_4.Text = "Однопольные (Оп)"
		Me._Option3_4.UseVisualStyleBackColor = False
		'
		'_Option3_8
		'
		Me._Option3_8.BackColor = System.Drawing.Color.White
		Me._Option3_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_8, CType(8, Short))
		Me._Option3_8.Location = New System.Drawing.Point(6, 45)
		Me._Option3_8.Name = "_Option3_8"
		Me._Option3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_8.Size = New System.Drawing.Size(118, 25)
		Me._Option3_8.TabIndex = 20
		Me._Option3_8.TabStop = True
		Me._Option3_8.Text = "Двупольные (Дв)"
		Me._Option3_8.UseVisualStyleBackColor = False
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.Color.White
		Me.Frame6.Controls.Add(Me._Option3_0)
		Me.Frame6.Controls.Add(Me._Option3_1)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(9, 15)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(169, 67)
		Me.Frame6.TabIndex = 15
		Me.Frame6.TabStop = False
		'
		'_Option3_0
		'
		Me._Option3_0.BackColor = System.Drawing.Color.White
		Me._Option3_0.Checked = True
		Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
		Me._Option3_0.Location = New System.Drawing.Point(6, 12)
		Me._Option3_0.Name = "_Option3_0"
		Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_0.Size = New System.Drawing.Size(121, 25)
		Me._Option3_0.TabIndex = 17
		Me._Option3_0.TabStop = True
		Me._Option3_0.Text = "С порогом (П)"
		Me._Option3_0.UseVisualStyleBackColor = False
		'
		'_Option3_1
		'
		Me._Option3_1.BackColor = System.Drawing.Color.White
		Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
		Me._Option3_1.Location = New System.Drawing.Point(6, 33)
		Me._Option3_1.Name = "_Option3_1"
		Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_1.Size = New System.Drawing.Size(112, 25)
		Me._Option3_1.TabIndex = 16
		Me._Option3_1.TabStop = True
		Me._Option3_1.Text = "Без порога (Бпр)"
		Me._Option3_1.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.White
		Me.Frame3.Controls.Add(Me._Option2_2)
		Me.Frame3.Controls.Add(Me._Option2_1)
		Me.Frame3.Controls.Add(Me._Option2_0)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(16, 126)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(241, 121)
		Me.Frame3.TabIndex = 4
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Заполненние дверного полотна"
		'
		'_Option2_2
		'
		Me._Option2_2.BackColor = System.Drawing.Color.White
		Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me._Option2_2.Location = New System.Drawing.Point(8, 64)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_2.Size = New System.Drawing.Size(146, 25)
		Me._Option2_2.TabIndex = 7
		Me._Option2_2.TabStop = True
		Me._Option2_2.Text = "Комбинированное (Км)"
		Me._Option2_2.UseVisualStyleBackColor = False
		'
		'_Option2_1
		'
		Me._Option2_1.BackColor = System.Drawing.Color.White
		Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me._Option2_1.Location = New System.Drawing.Point(8, 40)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_1.Size = New System.Drawing.Size(137, 25)
		Me._Option2_1.TabIndex = 6
		Me._Option2_1.TabStop = True
		Me._Option2_1.Text = "Остекленное (О)"
		Me._Option2_1.UseVisualStyleBackColor = False
		'
		'_Option2_0
		'
		Me._Option2_0.BackColor = System.Drawing.Color.White
		Me._Option2_0.Checked = True
		Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me._Option2_0.Location = New System.Drawing.Point(8, 16)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_0.Size = New System.Drawing.Size(89, 25)
		Me._Option2_0.TabIndex = 5
		Me._Option2_0.TabStop = True
		Me._Option2_0.Text = "Глухое (Г)"
		Me._Option2_0.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.White
		Me.Frame2.Controls.Add(Me._Option1_1)
		Me.Frame2.Controls.Add(Me._Option1_0)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(16, 24)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(241, 100)
		Me.Frame2.TabIndex = 1
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Назначение дверного блока"
		'
		'_Option1_1
		'
		Me._Option1_1.BackColor = System.Drawing.Color.White
		Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
		Me._Option1_1.Location = New System.Drawing.Point(8, 48)
		Me._Option1_1.Name = "_Option1_1"
		Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_1.Size = New System.Drawing.Size(121, 17)
		Me._Option1_1.TabIndex = 3
		Me._Option1_1.TabStop = True
		Me._Option1_1.Text = "Внутренний (ДАВ)"
		Me._Option1_1.UseVisualStyleBackColor = False
		'
		'_Option1_0
		'
		Me._Option1_0.BackColor = System.Drawing.Color.White
		Me._Option1_0.Checked = True
		Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
		Me._Option1_0.Location = New System.Drawing.Point(8, 24)
		Me._Option1_0.Name = "_Option1_0"
		Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_0.Size = New System.Drawing.Size(193, 17)
		Me._Option1_0.TabIndex = 2
		Me._Option1_0.TabStop = True
		Me._Option1_0.Text = "Наружный (ДАН)"
		Me._Option1_0.UseVisualStyleBackColor = False
		'
		'Form66
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(288, 759)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(0, 4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form66"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Дверь пластиковая"
		Me.Frame1.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame8.PerformLayout()
		Me.Frame7.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
