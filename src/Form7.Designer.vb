<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
	Public WithEvents _Option2_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _Option3_9 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_8 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_7 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_6 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_5 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_2 As System.Windows.Forms.RadioButton
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me._Option2_4 = New System.Windows.Forms.RadioButton
		Me._Option2_3 = New System.Windows.Forms.RadioButton
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me._Option3_9 = New System.Windows.Forms.RadioButton
		Me._Option3_8 = New System.Windows.Forms.RadioButton
		Me._Option3_7 = New System.Windows.Forms.RadioButton
		Me._Option3_6 = New System.Windows.Forms.RadioButton
		Me._Option3_5 = New System.Windows.Forms.RadioButton
		Me._Option3_4 = New System.Windows.Forms.RadioButton
		Me._Option3_3 = New System.Windows.Forms.RadioButton
		Me._Option3_2 = New System.Windows.Forms.RadioButton
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me._Option3_0 = New System.Windows.Forms.RadioButton
		Me._Option3_1 = New System.Windows.Forms.RadioButton
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.Check2 = New System.Windows.Forms.CheckBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Frame1.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Frame6)
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.Frame4)
		Me.Frame1.Controls.Add(Me.Frame5)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(529, 361)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame6.Controls.Add(Me._Option2_4)
		Me.Frame6.Controls.Add(Me._Option2_3)
		Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(16, 244)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(241, 105)
		Me.Frame6.TabIndex = 25
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Стекло"
		'
		'_Option2_4
		'
		Me._Option2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option2_4.Checked = True
		Me._Option2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
		Me._Option2_4.Location = New System.Drawing.Point(8, 56)
		Me._Option2_4.Name = "_Option2_4"
		Me._Option2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_4.Size = New System.Drawing.Size(209, 41)
		Me._Option2_4.TabIndex = 27
		Me._Option2_4.TabStop = True
		Me._Option2_4.Text = "Стекло без твердого низкоэмиссионного покрытия (К)"
		Me._Option2_4.UseVisualStyleBackColor = False
		'
		'_Option2_3
		'
		Me._Option2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
		Me._Option2_3.Location = New System.Drawing.Point(8, 16)
		Me._Option2_3.Name = "_Option2_3"
		Me._Option2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_3.Size = New System.Drawing.Size(209, 41)
		Me._Option2_3.TabIndex = 26
		Me._Option2_3.TabStop = True
		Me._Option2_3.Text = "Стекло с твердым низкоэмиссионным покрытием (К)"
		Me._Option2_3.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame3.Controls.Add(Me._Option2_0)
		Me.Frame3.Controls.Add(Me._Option2_1)
		Me.Frame3.Controls.Add(Me._Option2_2)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(16, 24)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(241, 116)
		Me.Frame3.TabIndex = 6
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Вариант конструкции изделия"
		'
		'_Option2_0
		'
		Me._Option2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
		Me._Option2_0.Location = New System.Drawing.Point(8, 16)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_0.Size = New System.Drawing.Size(137, 25)
		Me._Option2_0.TabIndex = 9
		Me._Option2_0.TabStop = True
		Me._Option2_0.Text = "Спаренный (СП)"
		Me._Option2_0.UseVisualStyleBackColor = False
		'
		'_Option2_1
		'
		Me._Option2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option2_1.Checked = True
		Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
		Me._Option2_1.Location = New System.Drawing.Point(8, 40)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_1.Size = New System.Drawing.Size(137, 25)
		Me._Option2_1.TabIndex = 8
		Me._Option2_1.TabStop = True
		Me._Option2_1.Text = "Раздельный (Р)"
		Me._Option2_1.UseVisualStyleBackColor = False
		'
		'_Option2_2
		'
		Me._Option2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
		Me._Option2_2.Location = New System.Drawing.Point(8, 64)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_2.Size = New System.Drawing.Size(193, 25)
		Me._Option2_2.TabIndex = 7
		Me._Option2_2.TabStop = True
		Me._Option2_2.Text = "Раздельно-спаренный (РСП)"
		Me._Option2_2.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame4.Controls.Add(Me._Option3_9)
		Me.Frame4.Controls.Add(Me._Option3_8)
		Me.Frame4.Controls.Add(Me._Option3_7)
		Me.Frame4.Controls.Add(Me._Option3_6)
		Me.Frame4.Controls.Add(Me._Option3_5)
		Me.Frame4.Controls.Add(Me._Option3_4)
		Me.Frame4.Controls.Add(Me._Option3_3)
		Me.Frame4.Controls.Add(Me._Option3_2)
		Me.Frame4.Controls.Add(Me.Check1)
		Me.Frame4.Controls.Add(Me._Option3_0)
		Me.Frame4.Controls.Add(Me._Option3_1)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(18, 143)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(497, 97)
		Me.Frame4.TabIndex = 3
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Класс изделия по приведенному сопротивлению теплопередаче по ГОСТ 23166-99"
		'
		'_Option3_9
		'
		Me._Option3_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_9, CType(9, Short))
		Me._Option3_9.Location = New System.Drawing.Point(120, 64)
		Me._Option3_9.Name = "_Option3_9"
		Me._Option3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_9.Size = New System.Drawing.Size(105, 25)
		Me._Option3_9.TabIndex = 18
		Me._Option3_9.TabStop = True
		Me._Option3_9.Text = "Д2 (0.35-0.39)"
		Me._Option3_9.UseVisualStyleBackColor = False
		'
		'_Option3_8
		'
		Me._Option3_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_8.Checked = True
		Me._Option3_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_8, CType(8, Short))
		Me._Option3_8.Location = New System.Drawing.Point(8, 64)
		Me._Option3_8.Name = "_Option3_8"
		Me._Option3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_8.Size = New System.Drawing.Size(105, 25)
		Me._Option3_8.TabIndex = 17
		Me._Option3_8.TabStop = True
		Me._Option3_8.Text = "Д1 (0.40-0.44)"
		Me._Option3_8.UseVisualStyleBackColor = False
		'
		'_Option3_7
		'
		Me._Option3_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_7, CType(7, Short))
		Me._Option3_7.Location = New System.Drawing.Point(376, 40)
		Me._Option3_7.Name = "_Option3_7"
		Me._Option3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_7.Size = New System.Drawing.Size(105, 25)
		Me._Option3_7.TabIndex = 16
		Me._Option3_7.TabStop = True
		Me._Option3_7.Text = "Г2 (0.45-0.49)"
		Me._Option3_7.UseVisualStyleBackColor = False
		'
		'_Option3_6
		'
		Me._Option3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_6, CType(6, Short))
		Me._Option3_6.Location = New System.Drawing.Point(248, 40)
		Me._Option3_6.Name = "_Option3_6"
		Me._Option3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_6.Size = New System.Drawing.Size(105, 25)
		Me._Option3_6.TabIndex = 15
		Me._Option3_6.TabStop = True
		Me._Option3_6.Text = "Г1 (0.50-0.54)"
		Me._Option3_6.UseVisualStyleBackColor = False
		'
		'_Option3_5
		'
		Me._Option3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_5, CType(5, Short))
		Me._Option3_5.Location = New System.Drawing.Point(120, 40)
		Me._Option3_5.Name = "_Option3_5"
		Me._Option3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_5.Size = New System.Drawing.Size(105, 25)
		Me._Option3_5.TabIndex = 14
		Me._Option3_5.TabStop = True
		Me._Option3_5.Text = "В2 (0.55-0.59)"
		Me._Option3_5.UseVisualStyleBackColor = False
		'
		'_Option3_4
		'
		Me._Option3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_4, CType(4, Short))
		Me._Option3_4.Location = New System.Drawing.Point(8, 40)
		Me._Option3_4.Name = "_Option3_4"
		Me._Option3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_4.Size = New System.Drawing.Size(105, 25)
		Me._Option3_4.TabIndex = 13
		Me._Option3_4.TabStop = True
		Me._Option3_4.Text = "В1 (0.60-0.64)"
		Me._Option3_4.UseVisualStyleBackColor = False
		'
		'_Option3_3
		'
		Me._Option3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_3, CType(3, Short))
		Me._Option3_3.Location = New System.Drawing.Point(376, 16)
		Me._Option3_3.Name = "_Option3_3"
		Me._Option3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_3.Size = New System.Drawing.Size(105, 25)
		Me._Option3_3.TabIndex = 12
		Me._Option3_3.TabStop = True
		Me._Option3_3.Text = "Б2 (0.65-0.69)"
		Me._Option3_3.UseVisualStyleBackColor = False
		'
		'_Option3_2
		'
		Me._Option3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_2, CType(2, Short))
		Me._Option3_2.Location = New System.Drawing.Point(248, 16)
		Me._Option3_2.Name = "_Option3_2"
		Me._Option3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_2.Size = New System.Drawing.Size(105, 25)
		Me._Option3_2.TabIndex = 11
		Me._Option3_2.TabStop = True
		Me._Option3_2.Text = "Б1 (0.70-0.74)"
		Me._Option3_2.UseVisualStyleBackColor = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Check1.Checked = True
		Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(248, 69)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(241, 17)
		Me.Check1.TabIndex = 10
		Me.Check1.Text = "Принимать автоматически по таблице 2"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'_Option3_0
		'
		Me._Option3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
		Me._Option3_0.Location = New System.Drawing.Point(8, 16)
		Me._Option3_0.Name = "_Option3_0"
		Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_0.Size = New System.Drawing.Size(81, 25)
		Me._Option3_0.TabIndex = 5
		Me._Option3_0.TabStop = True
		Me._Option3_0.Text = "А1 (>0.8)"
		Me._Option3_0.UseVisualStyleBackColor = False
		'
		'_Option3_1
		'
		Me._Option3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
		Me._Option3_1.Location = New System.Drawing.Point(120, 16)
		Me._Option3_1.Name = "_Option3_1"
		Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_1.Size = New System.Drawing.Size(105, 25)
		Me._Option3_1.TabIndex = 4
		Me._Option3_1.TabStop = True
		Me._Option3_1.Text = "А2 (0.75-0.79)"
		Me._Option3_1.UseVisualStyleBackColor = False
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame5.Controls.Add(Me.Check2)
		Me.Frame5.Controls.Add(Me.Text3)
		Me.Frame5.Controls.Add(Me.Text2)
		Me.Frame5.Controls.Add(Me.Text1)
		Me.Frame5.Controls.Add(Me.Label3)
		Me.Frame5.Controls.Add(Me.Label2)
		Me.Frame5.Controls.Add(Me.Label1)
		Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(272, 16)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(241, 123)
		Me.Frame5.TabIndex = 2
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Размер коробки"
		'
		'Check2
		'
		Me.Check2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Check2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check2.Location = New System.Drawing.Point(14, 100)
		Me.Check2.Name = "Check2"
		Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check2.Size = New System.Drawing.Size(205, 21)
		Me.Check2.TabIndex = 28
		Me.Check2.Text = "Указывать в заказе толщину "
		Me.Check2.UseVisualStyleBackColor = False
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(144, 72)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(73, 19)
		Me.Text3.TabIndex = 24
		Me.Text3.Visible = False
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(144, 48)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(73, 19)
		Me.Text2.TabIndex = 23
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(144, 24)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(73, 19)
		Me.Text1.TabIndex = 19
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(10, 74)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(121, 17)
		Me.Label3.TabIndex = 22
		Me.Label3.Text = "Толщина коробки, мм"
		Me.Label3.Visible = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(15, 50)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(121, 17)
		Me.Label2.TabIndex = 21
		Me.Label2.Text = "Ширина коробки, мм"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(121, 17)
		Me.Label1.TabIndex = 20
		Me.Label1.Text = "Высота коробки, мм"
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(304, 272)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(177, 25)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "Заказать"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Form7
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(545, 377)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Location = New System.Drawing.Point(0, 4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form7"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Окно деревянное"
		Me.Frame1.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
