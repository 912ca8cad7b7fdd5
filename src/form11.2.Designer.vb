<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form11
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
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame10 = New System.Windows.Forms.GroupBox
		Me._Option2_21 = New System.Windows.Forms.RadioButton
		Me._Option2_20 = New System.Windows.Forms.RadioButton
		Me._Option2_19 = New System.Windows.Forms.RadioButton
		Me.Frame9 = New System.Windows.Forms.GroupBox
		Me._Option2_17 = New System.Windows.Forms.RadioButton
		Me._Option2_16 = New System.Windows.Forms.RadioButton
		Me._Option2_15 = New System.Windows.Forms.RadioButton
		Me._Option2_14 = New System.Windows.Forms.RadioButton
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me._Option2_13 = New System.Windows.Forms.RadioButton
		Me._Option2_12 = New System.Windows.Forms.RadioButton
		Me._Option2_11 = New System.Windows.Forms.RadioButton
		Me._Option2_10 = New System.Windows.Forms.RadioButton
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me._Option2_9 = New System.Windows.Forms.RadioButton
		Me._Option2_8 = New System.Windows.Forms.RadioButton
		Me._Option2_7 = New System.Windows.Forms.RadioButton
		Me._Option2_6 = New System.Windows.Forms.RadioButton
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me._Option2_5 = New System.Windows.Forms.RadioButton
		Me._Option2_4 = New System.Windows.Forms.RadioButton
		Me._Option2_3 = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._Option3_9 = New System.Windows.Forms.RadioButton
		Me._Option3_8 = New System.Windows.Forms.RadioButton
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._Option2_22 = New System.Windows.Forms.RadioButton
		Me._Option2_18 = New System.Windows.Forms.RadioButton
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me._Option3_1 = New System.Windows.Forms.RadioButton
		Me._Option3_0 = New System.Windows.Forms.RadioButton
		Me._Option3_2 = New System.Windows.Forms.RadioButton
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me._Option3_5 = New System.Windows.Forms.RadioButton
		Me._Option3_6 = New System.Windows.Forms.RadioButton
		Me._Option3_7 = New System.Windows.Forms.RadioButton
		Me.Command1 = New System.Windows.Forms.Button
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Frame1.SuspendLayout()
		Me.Frame10.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Frame10)
		Me.Frame1.Controls.Add(Me.Frame9)
		Me.Frame1.Controls.Add(Me.Frame8)
		Me.Frame1.Controls.Add(Me.Frame7)
		Me.Frame1.Controls.Add(Me.Frame6)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Frame4)
		Me.Frame1.Controls.Add(Me.Frame5)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.ForeColor = System.Drawing.Color.White
		Me.Frame1.Location = New System.Drawing.Point(8, 7)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(764, 524)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		Me.Frame10.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame10.Controls.Add(Me._Option2_21)
		Me.Frame10.Controls.Add(Me._Option2_20)
		Me.Frame10.Controls.Add(Me._Option2_19)
		Me.Frame10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame10.ForeColor = System.Drawing.Color.White
		Me.Frame10.Location = New System.Drawing.Point(512, 21)
		Me.Frame10.Name = "Frame10"
		Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame10.Size = New System.Drawing.Size(241, 97)
		Me.Frame10.TabIndex = 36
		Me.Frame10.TabStop = False
		Me.Frame10.Text = "Конструкция полотна"
		Me._Option2_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_21.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_21, CType(21, Short))
		Me._Option2_21.Location = New System.Drawing.Point(7, 64)
		Me._Option2_21.Name = "_Option2_21"
		Me._Option2_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_21.Size = New System.Drawing.Size(191, 25)
		Me._Option2_21.TabIndex = 39
		Me._Option2_21.TabStop = True
		Me._Option2_21.Text = " типа 'сэндвич' (Псп)"
		Me._Option2_21.UseVisualStyleBackColor = False
		Me._Option2_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_20.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_20, CType(20, Short))
		Me._Option2_20.Location = New System.Drawing.Point(8, 40)
		Me._Option2_20.Name = "_Option2_20"
		Me._Option2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_20.Size = New System.Drawing.Size(200, 25)
		Me._Option2_20.TabIndex = 38
		Me._Option2_20.TabStop = True
		Me._Option2_20.Text = "комбинированный (Пкомб)"
		Me._Option2_20.UseVisualStyleBackColor = False
		Me._Option2_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_19.Checked = True
		Me._Option2_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_19.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_19, CType(19, Short))
		Me._Option2_19.Location = New System.Drawing.Point(9, 16)
		Me._Option2_19.Name = "_Option2_19"
		Me._Option2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_19.Size = New System.Drawing.Size(197, 25)
		Me._Option2_19.TabIndex = 37
		Me._Option2_19.TabStop = True
		Me._Option2_19.Text = "Из двух стальных листов (П2лс)"
		Me._Option2_19.UseVisualStyleBackColor = False
		Me.Frame9.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame9.Controls.Add(Me._Option2_17)
		Me.Frame9.Controls.Add(Me._Option2_16)
		Me.Frame9.Controls.Add(Me._Option2_15)
		Me.Frame9.Controls.Add(Me._Option2_14)
		Me.Frame9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame9.ForeColor = System.Drawing.Color.White
		Me.Frame9.Location = New System.Drawing.Point(258, 279)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(241, 115)
		Me.Frame9.TabIndex = 30
		Me.Frame9.TabStop = False
		Me.Frame9.Text = "Звукоизоляция"
		Me._Option2_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_17.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_17, CType(17, Short))
		Me._Option2_17.Location = New System.Drawing.Point(8, 64)
		Me._Option2_17.Name = "_Option2_17"
		Me._Option2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_17.Size = New System.Drawing.Size(191, 25)
		Me._Option2_17.TabIndex = 34
		Me._Option2_17.TabStop = True
		Me._Option2_17.Text = "26-31Дб (2 класс)"
		Me._Option2_17.UseVisualStyleBackColor = False
		Me._Option2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_16.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_16, CType(16, Short))
		Me._Option2_16.Location = New System.Drawing.Point(8, 40)
		Me._Option2_16.Name = "_Option2_16"
		Me._Option2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_16.Size = New System.Drawing.Size(200, 25)
		Me._Option2_16.TabIndex = 33
		Me._Option2_16.TabStop = True
		Me._Option2_16.Text = "20-25Дб (3 класс)"
		Me._Option2_16.UseVisualStyleBackColor = False
		Me._Option2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_15.Checked = True
		Me._Option2_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_15.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_15, CType(15, Short))
		Me._Option2_15.Location = New System.Drawing.Point(9, 16)
		Me._Option2_15.Name = "_Option2_15"
		Me._Option2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_15.Size = New System.Drawing.Size(197, 25)
		Me._Option2_15.TabIndex = 32
		Me._Option2_15.TabStop = True
		Me._Option2_15.Text = "Менее 20Дб (без класса)"
		Me._Option2_15.UseVisualStyleBackColor = False
		Me._Option2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_14.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_14, CType(14, Short))
		Me._Option2_14.Location = New System.Drawing.Point(9, 87)
		Me._Option2_14.Name = "_Option2_14"
		Me._Option2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_14.Size = New System.Drawing.Size(191, 25)
		Me._Option2_14.TabIndex = 31
		Me._Option2_14.TabStop = True
		Me._Option2_14.Text = "32Дб и более (1 класс)"
		Me._Option2_14.UseVisualStyleBackColor = False
		Me.Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame8.Controls.Add(Me._Option2_13)
		Me.Frame8.Controls.Add(Me._Option2_12)
		Me.Frame8.Controls.Add(Me._Option2_11)
		Me.Frame8.Controls.Add(Me._Option2_10)
		Me.Frame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame8.ForeColor = System.Drawing.Color.White
		Me.Frame8.Location = New System.Drawing.Point(11, 396)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(487, 115)
		Me.Frame8.TabIndex = 25
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "Воздухо- и водонепроницаемость"
		Me._Option2_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_13.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_13, CType(13, Short))
		Me._Option2_13.Location = New System.Drawing.Point(8, 64)
		Me._Option2_13.Name = "_Option2_13"
		Me._Option2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_13.Size = New System.Drawing.Size(248, 25)
		Me._Option2_13.TabIndex = 29
		Me._Option2_13.TabStop = True
		Me._Option2_13.Text = "9-17м3/(ч*м2) и не менее 400Па (2 класс)"
		Me._Option2_13.UseVisualStyleBackColor = False
		Me._Option2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_12.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_12, CType(12, Short))
		Me._Option2_12.Location = New System.Drawing.Point(8, 40)
		Me._Option2_12.Name = "_Option2_12"
		Me._Option2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_12.Size = New System.Drawing.Size(311, 25)
		Me._Option2_12.TabIndex = 28
		Me._Option2_12.TabStop = True
		Me._Option2_12.Text = "17-27м3/(ч*м2) и не менее 200Па (3 класс)"
		Me._Option2_12.UseVisualStyleBackColor = False
		Me._Option2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_11.Checked = True
		Me._Option2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_11.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_11, CType(11, Short))
		Me._Option2_11.Location = New System.Drawing.Point(9, 16)
		Me._Option2_11.Name = "_Option2_11"
		Me._Option2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_11.Size = New System.Drawing.Size(387, 25)
		Me._Option2_11.TabIndex = 27
		Me._Option2_11.TabStop = True
		Me._Option2_11.Text = "Воздухонепроницаемость более 27м3/(ч*м2) (без класса)"
		Me._Option2_11.UseVisualStyleBackColor = False
		Me._Option2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_10.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_10, CType(10, Short))
		Me._Option2_10.Location = New System.Drawing.Point(9, 87)
		Me._Option2_10.Name = "_Option2_10"
		Me._Option2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_10.Size = New System.Drawing.Size(296, 25)
		Me._Option2_10.TabIndex = 26
		Me._Option2_10.TabStop = True
		Me._Option2_10.Text = "Мене 9 м3/(ч*м2)  и не менее 600Па (1 класс)"
		Me._Option2_10.UseVisualStyleBackColor = False
		Me.Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame7.Controls.Add(Me._Option2_9)
		Me.Frame7.Controls.Add(Me._Option2_8)
		Me.Frame7.Controls.Add(Me._Option2_7)
		Me.Frame7.Controls.Add(Me._Option2_6)
		Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame7.ForeColor = System.Drawing.Color.White
		Me.Frame7.Location = New System.Drawing.Point(12, 207)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(241, 115)
		Me.Frame7.TabIndex = 20
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "Сопротивление теплопередаче"
		Me._Option2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_9.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_9, CType(9, Short))
		Me._Option2_9.Location = New System.Drawing.Point(9, 87)
		Me._Option2_9.Name = "_Option2_9"
		Me._Option2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_9.Size = New System.Drawing.Size(191, 25)
		Me._Option2_9.TabIndex = 24
		Me._Option2_9.TabStop = True
		Me._Option2_9.Text = "Не менее 0.8 м2*С/Вт (1 класс)"
		Me._Option2_9.UseVisualStyleBackColor = False
		Me._Option2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_8.Checked = True
		Me._Option2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_8.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_8, CType(8, Short))
		Me._Option2_8.Location = New System.Drawing.Point(9, 16)
		Me._Option2_8.Name = "_Option2_8"
		Me._Option2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_8.Size = New System.Drawing.Size(197, 25)
		Me._Option2_8.TabIndex = 23
		Me._Option2_8.TabStop = True
		Me._Option2_8.Text = "Менее 0.4 м2*С/Вт (без класса)"
		Me._Option2_8.UseVisualStyleBackColor = False
		Me._Option2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_7.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_7, CType(7, Short))
		Me._Option2_7.Location = New System.Drawing.Point(8, 40)
		Me._Option2_7.Name = "_Option2_7"
		Me._Option2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_7.Size = New System.Drawing.Size(200, 25)
		Me._Option2_7.TabIndex = 22
		Me._Option2_7.TabStop = True
		Me._Option2_7.Text = "Не менее 0.4 м2*С/Вт (3 класс)"
		Me._Option2_7.UseVisualStyleBackColor = False
		Me._Option2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_6.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_6, CType(6, Short))
		Me._Option2_6.Location = New System.Drawing.Point(8, 64)
		Me._Option2_6.Name = "_Option2_6"
		Me._Option2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_6.Size = New System.Drawing.Size(191, 25)
		Me._Option2_6.TabIndex = 21
		Me._Option2_6.TabStop = True
		Me._Option2_6.Text = "Не менее 0.6 м2*С/Вт (2 класс)"
		Me._Option2_6.UseVisualStyleBackColor = False
		Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame6.Controls.Add(Me._Option2_5)
		Me.Frame6.Controls.Add(Me._Option2_4)
		Me.Frame6.Controls.Add(Me._Option2_3)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame6.ForeColor = System.Drawing.Color.White
		Me.Frame6.Location = New System.Drawing.Point(258, 186)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(241, 91)
		Me.Frame6.TabIndex = 16
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Охранные свойства"
		Me._Option2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_5.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_5, CType(5, Short))
		Me._Option2_5.Location = New System.Drawing.Point(8, 64)
		Me._Option2_5.Name = "_Option2_5"
		Me._Option2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_5.Size = New System.Drawing.Size(122, 25)
		Me._Option2_5.TabIndex = 19
		Me._Option2_5.TabStop = True
		Me._Option2_5.Text = "Защитные (З)"
		Me._Option2_5.UseVisualStyleBackColor = False
		Me._Option2_5.Visible = False
		Me._Option2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_4.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
		Me._Option2_4.Location = New System.Drawing.Point(8, 40)
		Me._Option2_4.Name = "_Option2_4"
		Me._Option2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_4.Size = New System.Drawing.Size(167, 25)
		Me._Option2_4.TabIndex = 18
		Me._Option2_4.TabStop = True
		Me._Option2_4.Text = "Взломоустойчивые (УЗ)"
		Me._Option2_4.UseVisualStyleBackColor = False
		Me._Option2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_3.Checked = True
		Me._Option2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_3.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
		Me._Option2_3.Location = New System.Drawing.Point(9, 16)
		Me._Option2_3.Name = "_Option2_3"
		Me._Option2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_3.Size = New System.Drawing.Size(159, 25)
		Me._Option2_3.TabIndex = 17
		Me._Option2_3.TabStop = True
		Me._Option2_3.Text = "Обычное исполнение (О)"
		Me._Option2_3.UseVisualStyleBackColor = False
		Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame2.Controls.Add(Me._Option3_9)
		Me.Frame2.Controls.Add(Me._Option3_8)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame2.ForeColor = System.Drawing.Color.White
		Me.Frame2.Location = New System.Drawing.Point(258, 21)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(241, 70)
		Me.Frame2.TabIndex = 13
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Направление открывания"
		Me._Option3_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_9.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_9, CType(9, Short))
		Me._Option3_9.Location = New System.Drawing.Point(8, 16)
		Me._Option3_9.Name = "_Option3_9"
		Me._Option3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_9.Size = New System.Drawing.Size(161, 25)
		Me._Option3_9.TabIndex = 15
		Me._Option3_9.TabStop = True
		Me._Option3_9.Text = "Внутрь помещения (Вн)"
		Me._Option3_9.UseVisualStyleBackColor = False
		Me._Option3_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_8.Checked = True
		Me._Option3_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_8.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_8, CType(8, Short))
		Me._Option3_8.Location = New System.Drawing.Point(8, 40)
		Me._Option3_8.Name = "_Option3_8"
		Me._Option3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_8.Size = New System.Drawing.Size(169, 25)
		Me._Option3_8.TabIndex = 14
		Me._Option3_8.TabStop = True
		Me._Option3_8.Text = "Наружу (Н)"
		Me._Option3_8.UseVisualStyleBackColor = False
		Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame3.Controls.Add(Me._Option2_22)
		Me.Frame3.Controls.Add(Me._Option2_18)
		Me.Frame3.Controls.Add(Me._Option2_0)
		Me.Frame3.Controls.Add(Me._Option2_1)
		Me.Frame3.Controls.Add(Me._Option2_2)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame3.ForeColor = System.Drawing.Color.White
		Me.Frame3.Location = New System.Drawing.Point(513, 127)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(241, 143)
		Me.Frame3.TabIndex = 9
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Класс прочности"
		Me._Option2_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_22.Checked = True
		Me._Option2_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_22.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_22, CType(22, Short))
		Me._Option2_22.Location = New System.Drawing.Point(8, 113)
		Me._Option2_22.Name = "_Option2_22"
		Me._Option2_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_22.Size = New System.Drawing.Size(89, 25)
		Me._Option2_22.TabIndex = 41
		Me._Option2_22.TabStop = True
		Me._Option2_22.Text = "Класс М1"
		Me._Option2_22.UseVisualStyleBackColor = False
		Me._Option2_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_18.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_18, CType(18, Short))
		Me._Option2_18.Location = New System.Drawing.Point(8, 88)
		Me._Option2_18.Name = "_Option2_18"
		Me._Option2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_18.Size = New System.Drawing.Size(89, 25)
		Me._Option2_18.TabIndex = 40
		Me._Option2_18.TabStop = True
		Me._Option2_18.Text = "Класс М2"
		Me._Option2_18.UseVisualStyleBackColor = False
		Me._Option2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_0.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me._Option2_0.Location = New System.Drawing.Point(8, 16)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_0.Size = New System.Drawing.Size(134, 25)
		Me._Option2_0.TabIndex = 12
		Me._Option2_0.TabStop = True
		Me._Option2_0.Text = "Класс М5 (высший)"
		Me._Option2_0.UseVisualStyleBackColor = False
		Me._Option2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_1.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me._Option2_1.Location = New System.Drawing.Point(8, 40)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_1.Size = New System.Drawing.Size(137, 25)
		Me._Option2_1.TabIndex = 11
		Me._Option2_1.TabStop = True
		Me._Option2_1.Text = "Класс М4"
		Me._Option2_1.UseVisualStyleBackColor = False
		Me._Option2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_2.ForeColor = System.Drawing.Color.White
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me._Option2_2.Location = New System.Drawing.Point(8, 64)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_2.Size = New System.Drawing.Size(89, 25)
		Me._Option2_2.TabIndex = 10
		Me._Option2_2.TabStop = True
		Me._Option2_2.Text = "Класс М3"
		Me._Option2_2.UseVisualStyleBackColor = False
		Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame4.Controls.Add(Me._Option3_1)
		Me.Frame4.Controls.Add(Me._Option3_0)
		Me.Frame4.Controls.Add(Me._Option3_2)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame4.ForeColor = System.Drawing.Color.White
		Me.Frame4.Location = New System.Drawing.Point(12, 114)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(241, 91)
		Me.Frame4.TabIndex = 6
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Конструкция"
		Me._Option3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_1.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
		Me._Option3_1.Location = New System.Drawing.Point(8, 60)
		Me._Option3_1.Name = "_Option3_1"
		Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_1.Size = New System.Drawing.Size(213, 25)
		Me._Option3_1.TabIndex = 35
		Me._Option3_1.TabStop = True
		Me._Option3_1.Text = "П-образная коробка без порога"
		Me._Option3_1.UseVisualStyleBackColor = False
		Me._Option3_1.Visible = False
		Me._Option3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_0.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
		Me._Option3_0.Location = New System.Drawing.Point(8, 16)
		Me._Option3_0.Name = "_Option3_0"
		Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_0.Size = New System.Drawing.Size(121, 25)
		Me._Option3_0.TabIndex = 8
		Me._Option3_0.TabStop = True
		Me._Option3_0.Text = "С порогом (Прг)"
		Me._Option3_0.UseVisualStyleBackColor = False
		Me._Option3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_2.Checked = True
		Me._Option3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_2.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_2, CType(2, Short))
		Me._Option3_2.Location = New System.Drawing.Point(8, 35)
		Me._Option3_2.Name = "_Option3_2"
		Me._Option3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_2.Size = New System.Drawing.Size(169, 25)
		Me._Option3_2.TabIndex = 7
		Me._Option3_2.TabStop = True
		Me._Option3_2.Text = "Без порога (Брг)"
		Me._Option3_2.UseVisualStyleBackColor = False
		Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame5.Controls.Add(Me._Option3_5)
		Me.Frame5.Controls.Add(Me._Option3_6)
		Me.Frame5.Controls.Add(Me._Option3_7)
		Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame5.ForeColor = System.Drawing.Color.White
		Me.Frame5.Location = New System.Drawing.Point(12, 21)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(241, 91)
		Me.Frame5.TabIndex = 2
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Открывание"
		Me._Option3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_5.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_5, CType(5, Short))
		Me._Option3_5.Location = New System.Drawing.Point(8, 63)
		Me._Option3_5.Name = "_Option3_5"
		Me._Option3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_5.Size = New System.Drawing.Size(169, 25)
		Me._Option3_5.TabIndex = 5
		Me._Option3_5.TabStop = True
		Me._Option3_5.Text = "Двупольная (Дп)"
		Me._Option3_5.UseVisualStyleBackColor = False
		Me._Option3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_6.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_6, CType(6, Short))
		Me._Option3_6.Location = New System.Drawing.Point(6, 39)
		Me._Option3_6.Name = "_Option3_6"
		Me._Option3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_6.Size = New System.Drawing.Size(189, 25)
		Me._Option3_6.TabIndex = 4
		Me._Option3_6.TabStop = True
		Me._Option3_6.Text = "Правая однопольная (Оп, Пр)"
		Me._Option3_6.UseVisualStyleBackColor = False
		Me._Option3_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me._Option3_7.Checked = True
		Me._Option3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_7.ForeColor = System.Drawing.Color.White
		Me.Option3.SetIndex(Me._Option3_7, CType(7, Short))
		Me._Option3_7.Location = New System.Drawing.Point(8, 16)
		Me._Option3_7.Name = "_Option3_7"
		Me._Option3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_7.Size = New System.Drawing.Size(187, 25)
		Me._Option3_7.TabIndex = 3
		Me._Option3_7.TabStop = True
		Me._Option3_7.Text = "Левая однопольная (Оп, Л)"
		Me._Option3_7.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(78, 347)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "Заказать"
		Me.Command1.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(783, 543)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "form11"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Блоки дверные стальные"
		Me.Frame1.ResumeLayout(False)
		Me.Frame10.ResumeLayout(False)
		Me.Frame9.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame7.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
