<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _Option2_11 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_10 As System.Windows.Forms.RadioButton
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_7 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_6 As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_5 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_4 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Frame8 = New System.Windows.Forms.GroupBox()
		Me._Option2_11 = New System.Windows.Forms.RadioButton()
		Me._Option2_10 = New System.Windows.Forms.RadioButton()
		Me.Frame6 = New System.Windows.Forms.GroupBox()
		Me._Option2_7 = New System.Windows.Forms.RadioButton()
		Me._Option2_6 = New System.Windows.Forms.RadioButton()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me._Option2_5 = New System.Windows.Forms.RadioButton()
		Me._Option2_4 = New System.Windows.Forms.RadioButton()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me._Option2_3 = New System.Windows.Forms.RadioButton()
		Me._Option2_2 = New System.Windows.Forms.RadioButton()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me._Option2_0 = New System.Windows.Forms.RadioButton()
		Me._Option2_1 = New System.Windows.Forms.RadioButton()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me._Option1_1 = New System.Windows.Forms.RadioButton()
		Me._Option1_0 = New System.Windows.Forms.RadioButton()
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Frame1.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Frame8)
		Me.Frame1.Controls.Add(Me.Frame6)
		Me.Frame1.Controls.Add(Me.Frame5)
		Me.Frame1.Controls.Add(Me.Frame4)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(9, 9)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(304, 449)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		Me.Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame8.Controls.Add(Me._Option2_11)
		Me.Frame8.Controls.Add(Me._Option2_10)
		Me.Frame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(9, 336)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(287, 70)
		Me.Frame8.TabIndex = 17
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "Класс эмиссии формальдегида"
		Me._Option2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_11.Checked = True
		Me._Option2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_11, CType(11, Short))
		Me._Option2_11.Location = New System.Drawing.Point(9, 39)
		Me._Option2_11.Name = "_Option2_11"
		Me._Option2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_11.Size = New System.Drawing.Size(191, 25)
		Me._Option2_11.TabIndex = 19
		Me._Option2_11.TabStop = True
		Me._Option2_11.Text = "Е2 (вне жилых помещений)"
		Me._Option2_11.UseVisualStyleBackColor = False
		Me._Option2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_10, CType(10, Short))
		Me._Option2_10.Location = New System.Drawing.Point(9, 18)
		Me._Option2_10.Name = "_Option2_10"
		Me._Option2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_10.Size = New System.Drawing.Size(244, 25)
		Me._Option2_10.TabIndex = 18
		Me._Option2_10.TabStop = True
		Me._Option2_10.Text = "Е1 (допускается для жилых помещений)"
		Me._Option2_10.UseVisualStyleBackColor = False
		Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame6.Controls.Add(Me._Option2_7)
		Me.Frame6.Controls.Add(Me._Option2_6)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(9, 264)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(287, 70)
		Me.Frame6.TabIndex = 14
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Гидрофобность"
		Me._Option2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_7, CType(7, Short))
		Me._Option2_7.Location = New System.Drawing.Point(9, 39)
		Me._Option2_7.Name = "_Option2_7"
		Me._Option2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_7.Size = New System.Drawing.Size(191, 25)
		Me._Option2_7.TabIndex = 16
		Me._Option2_7.TabStop = True
		Me._Option2_7.Text = "Повышенная водостойкость (В)"
		Me._Option2_7.UseVisualStyleBackColor = False
		Me._Option2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_6.Checked = True
		Me._Option2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_6, CType(6, Short))
		Me._Option2_6.Location = New System.Drawing.Point(9, 18)
		Me._Option2_6.Name = "_Option2_6"
		Me._Option2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_6.Size = New System.Drawing.Size(244, 25)
		Me._Option2_6.TabIndex = 15
		Me._Option2_6.TabStop = True
		Me._Option2_6.Text = "Обычная водостойкость"
		Me._Option2_6.UseVisualStyleBackColor = False
		Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame5.Controls.Add(Me._Option2_5)
		Me.Frame5.Controls.Add(Me._Option2_4)
		Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(9, 192)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(287, 70)
		Me.Frame5.TabIndex = 11
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Обработка поверхности"
		Me._Option2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_5.Checked = True
		Me._Option2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_5, CType(5, Short))
		Me._Option2_5.Location = New System.Drawing.Point(9, 18)
		Me._Option2_5.Name = "_Option2_5"
		Me._Option2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_5.Size = New System.Drawing.Size(171, 25)
		Me._Option2_5.TabIndex = 13
		Me._Option2_5.TabStop = True
		Me._Option2_5.Text = "Нешлифованные"
		Me._Option2_5.UseVisualStyleBackColor = False
		Me._Option2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
		Me._Option2_4.Location = New System.Drawing.Point(9, 39)
		Me._Option2_4.Name = "_Option2_4"
		Me._Option2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_4.Size = New System.Drawing.Size(164, 25)
		Me._Option2_4.TabIndex = 12
		Me._Option2_4.TabStop = True
		Me._Option2_4.Text = "Шлифованные (Ш)"
		Me._Option2_4.UseVisualStyleBackColor = False
		Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame4.Controls.Add(Me._Option2_3)
		Me.Frame4.Controls.Add(Me._Option2_2)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(9, 120)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(287, 70)
		Me.Frame4.TabIndex = 8
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Вид поверхности"
		Me._Option2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
		Me._Option2_3.Location = New System.Drawing.Point(9, 39)
		Me._Option2_3.Name = "_Option2_3"
		Me._Option2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_3.Size = New System.Drawing.Size(164, 25)
		Me._Option2_3.TabIndex = 10
		Me._Option2_3.TabStop = True
		Me._Option2_3.Text = "Мелкоструктурная (М)"
		Me._Option2_3.UseVisualStyleBackColor = False
		Me._Option2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_2.Checked = True
		Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me._Option2_2.Location = New System.Drawing.Point(9, 18)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_2.Size = New System.Drawing.Size(101, 25)
		Me._Option2_2.TabIndex = 9
		Me._Option2_2.TabStop = True
		Me._Option2_2.Text = "Обычная"
		Me._Option2_2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(18, Byte), Integer))
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(112, 412)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.TabIndex = 4
		Me.Command1.Text = "Заказать"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame3.Controls.Add(Me._Option2_0)
		Me.Frame3.Controls.Add(Me._Option2_1)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(9, 69)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(287, 49)
		Me.Frame3.TabIndex = 3
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Качество поверхности"
		Me._Option2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_0.Checked = True
		Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me._Option2_0.Location = New System.Drawing.Point(9, 18)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_0.Size = New System.Drawing.Size(56, 25)
		Me._Option2_0.TabIndex = 7
		Me._Option2_0.TabStop = True
		Me._Option2_0.Text = "I сорт"
		Me._Option2_0.UseVisualStyleBackColor = False
		Me._Option2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me._Option2_1.Location = New System.Drawing.Point(66, 18)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_1.Size = New System.Drawing.Size(62, 25)
		Me._Option2_1.TabIndex = 6
		Me._Option2_1.TabStop = True
		Me._Option2_1.Text = "II сорт"
		Me._Option2_1.UseVisualStyleBackColor = False
		Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame2.Controls.Add(Me._Option1_1)
		Me.Frame2.Controls.Add(Me._Option1_0)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(9, 21)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(287, 46)
		Me.Frame2.TabIndex = 1
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Марка по физико-механическим свойсвам"
		Me._Option1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
		Me._Option1_1.Location = New System.Drawing.Point(72, 21)
		Me._Option1_1.Name = "_Option1_1"
		Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_1.Size = New System.Drawing.Size(55, 17)
		Me._Option1_1.TabIndex = 5
		Me._Option1_1.TabStop = True
		Me._Option1_1.Text = "П-Б"
		Me._Option1_1.UseVisualStyleBackColor = False
		Me._Option1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me._Option1_0.Checked = True
		Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
		Me._Option1_0.Location = New System.Drawing.Point(12, 21)
		Me._Option1_0.Name = "_Option1_0"
		Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_0.Size = New System.Drawing.Size(55, 17)
		Me._Option1_0.TabIndex = 2
		Me._Option1_0.TabStop = True
		Me._Option1_0.Text = "П-А"
		Me._Option1_0.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(325, 468)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "Form12"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Плиты древесно-стружечные"
		Me.Frame1.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
