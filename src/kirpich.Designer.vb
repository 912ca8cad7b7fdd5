<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class kirpich
	Inherits System.Windows.Forms.Form

#Region "Код, автоматически созданный конструктором форм Windows "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'Форма переопределяет метод Dispose для очистки списка компонентов.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Является обязательной для конструктора форм Windows Forms
	Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents _Option5_2 As System.Windows.Forms.RadioButton
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents _Option5_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _Option4_4 As System.Windows.Forms.RadioButton
    Public WithEvents _Option4_3 As System.Windows.Forms.RadioButton
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents _Option3_19 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_18 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_17 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_16 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_15 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _Option1_9 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_14 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_13 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_12 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_11 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_15 As System.Windows.Forms.RadioButton
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents _Option1_10 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_8 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_7 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_5 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_4 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Option2_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_5 As System.Windows.Forms.RadioButton
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents _Option2_4 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_3 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option5 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._Option5_2 = New System.Windows.Forms.RadioButton()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me._Option5_1 = New System.Windows.Forms.RadioButton()
        Me._Option5_0 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._Option4_4 = New System.Windows.Forms.RadioButton()
        Me._Option4_3 = New System.Windows.Forms.RadioButton()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me._Option3_1 = New System.Windows.Forms.RadioButton()
        Me._Option3_0 = New System.Windows.Forms.RadioButton()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me._Option3_19 = New System.Windows.Forms.RadioButton()
        Me._Option3_18 = New System.Windows.Forms.RadioButton()
        Me._Option3_17 = New System.Windows.Forms.RadioButton()
        Me._Option3_16 = New System.Windows.Forms.RadioButton()
        Me._Option3_15 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Option1_9 = New System.Windows.Forms.RadioButton()
        Me._Option1_14 = New System.Windows.Forms.RadioButton()
        Me._Option1_13 = New System.Windows.Forms.RadioButton()
        Me._Option1_12 = New System.Windows.Forms.RadioButton()
        Me._Option1_11 = New System.Windows.Forms.RadioButton()
        Me._Option1_15 = New System.Windows.Forms.RadioButton()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me._Option1_10 = New System.Windows.Forms.RadioButton()
        Me._Option1_8 = New System.Windows.Forms.RadioButton()
        Me._Option1_7 = New System.Windows.Forms.RadioButton()
        Me._Option1_6 = New System.Windows.Forms.RadioButton()
        Me._Option1_5 = New System.Windows.Forms.RadioButton()
        Me._Option1_4 = New System.Windows.Forms.RadioButton()
        Me._Option1_3 = New System.Windows.Forms.RadioButton()
        Me._Option1_2 = New System.Windows.Forms.RadioButton()
        Me._Option1_1 = New System.Windows.Forms.RadioButton()
        Me._Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._Option2_6 = New System.Windows.Forms.RadioButton()
        Me._Option2_5 = New System.Windows.Forms.RadioButton()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me._Option2_4 = New System.Windows.Forms.RadioButton()
        Me._Option2_0 = New System.Windows.Forms.RadioButton()
        Me._Option2_1 = New System.Windows.Forms.RadioButton()
        Me._Option2_2 = New System.Windows.Forms.RadioButton()
        Me._Option2_3 = New System.Windows.Forms.RadioButton()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option4 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option5 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame1.Controls.Add(Me.Frame7)
        Me.Frame1.Controls.Add(Me.Frame6)
        Me.Frame1.Controls.Add(Me.Frame5)
        Me.Frame1.Controls.Add(Me.Frame4)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(9, 6)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(276, 620)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Данные по заказу"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame7.Controls.Add(Me.Check1)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(9, 510)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(259, 49)
        Me.Frame7.TabIndex = 47
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Камень"
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(12, 21)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(232, 16)
        Me.Check1.TabIndex = 48
        Me.Check1.Text = "Пазогребневое соединение"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame6.Controls.Add(Me._Option5_2)
        Me.Frame6.Controls.Add(Me.Text5)
        Me.Frame6.Controls.Add(Me._Option5_1)
        Me.Frame6.Controls.Add(Me._Option5_0)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(9, 402)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(259, 49)
        Me.Frame6.TabIndex = 32
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Назначение"
        '
        '_Option5_2
        '
        Me._Option5_2.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_2, CType(2, Short))
        Me._Option5_2.Location = New System.Drawing.Point(156, 21)
        Me._Option5_2.Name = "_Option5_2"
        Me._Option5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_2.Size = New System.Drawing.Size(97, 19)
        Me._Option5_2.TabIndex = 46
        Me._Option5_2.TabStop = True
        Me._Option5_2.Text = "Клинкерный"
        Me._Option5_2.UseVisualStyleBackColor = False
        '
        'Text5
        '
        Me.Text5.AcceptsReturn = True
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.Location = New System.Drawing.Point(225, 36)
        Me.Text5.MaxLength = 0
        Me.Text5.Name = "Text5"
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.Size = New System.Drawing.Size(31, 20)
        Me.Text5.TabIndex = 35
        Me.Text5.Text = "-р"
        Me.Text5.Visible = False
        '
        '_Option5_1
        '
        Me._Option5_1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_1, CType(1, Short))
        Me._Option5_1.Location = New System.Drawing.Point(81, 21)
        Me._Option5_1.Name = "_Option5_1"
        Me._Option5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_1.Size = New System.Drawing.Size(85, 17)
        Me._Option5_1.TabIndex = 34
        Me._Option5_1.TabStop = True
        Me._Option5_1.Text = "Лицевой"
        Me._Option5_1.UseVisualStyleBackColor = False
        '
        '_Option5_0
        '
        Me._Option5_0.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option5_0.Checked = True
        Me._Option5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_0, CType(0, Short))
        Me._Option5_0.Location = New System.Drawing.Point(9, 21)
        Me._Option5_0.Name = "_Option5_0"
        Me._Option5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_0.Size = New System.Drawing.Size(88, 17)
        Me._Option5_0.TabIndex = 33
        Me._Option5_0.TabStop = True
        Me._Option5_0.Text = "Рядовой"
        Me._Option5_0.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame5.Controls.Add(Me._Option4_4)
        Me.Frame5.Controls.Add(Me._Option4_3)
        Me.Frame5.Controls.Add(Me.Text4)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(9, 456)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(259, 49)
        Me.Frame5.TabIndex = 28
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Тип кирпича"
        '
        '_Option4_4
        '
        Me._Option4_4.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option4_4.Checked = True
        Me._Option4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_4, CType(4, Short))
        Me._Option4_4.Location = New System.Drawing.Point(9, 21)
        Me._Option4_4.Name = "_Option4_4"
        Me._Option4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_4.Size = New System.Drawing.Size(88, 17)
        Me._Option4_4.TabIndex = 31
        Me._Option4_4.TabStop = True
        Me._Option4_4.Text = "Полнотелый"
        Me._Option4_4.UseVisualStyleBackColor = False
        '
        '_Option4_3
        '
        Me._Option4_3.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_3, CType(3, Short))
        Me._Option4_3.Location = New System.Drawing.Point(153, 21)
        Me._Option4_3.Name = "_Option4_3"
        Me._Option4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_3.Size = New System.Drawing.Size(94, 17)
        Me._Option4_3.TabIndex = 30
        Me._Option4_3.TabStop = True
        Me._Option4_3.Text = "Пустотелый"
        Me._Option4_3.UseVisualStyleBackColor = False
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(111, 27)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(31, 20)
        Me.Text4.TabIndex = 29
        Me.Text4.Text = "-по"
        Me.Text4.Visible = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame4.Controls.Add(Me._Option3_1)
        Me.Frame4.Controls.Add(Me._Option3_0)
        Me.Frame4.Controls.Add(Me.Text3)
        Me.Frame4.Controls.Add(Me._Option3_19)
        Me.Frame4.Controls.Add(Me._Option3_18)
        Me.Frame4.Controls.Add(Me._Option3_17)
        Me.Frame4.Controls.Add(Me._Option3_16)
        Me.Frame4.Controls.Add(Me._Option3_15)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(9, 327)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(259, 70)
        Me.Frame4.TabIndex = 19
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Марка по морозостойкости"
        '
        '_Option3_1
        '
        Me._Option3_1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
        Me._Option3_1.Location = New System.Drawing.Point(57, 45)
        Me._Option3_1.Name = "_Option3_1"
        Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_1.Size = New System.Drawing.Size(46, 17)
        Me._Option3_1.TabIndex = 44
        Me._Option3_1.TabStop = True
        Me._Option3_1.Text = "F300"
        Me._Option3_1.UseVisualStyleBackColor = False
        '
        '_Option3_0
        '
        Me._Option3_0.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
        Me._Option3_0.Location = New System.Drawing.Point(6, 45)
        Me._Option3_0.Name = "_Option3_0"
        Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_0.Size = New System.Drawing.Size(46, 17)
        Me._Option3_0.TabIndex = 43
        Me._Option3_0.TabStop = True
        Me._Option3_0.Text = "F200"
        Me._Option3_0.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(216, 33)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(31, 20)
        Me.Text3.TabIndex = 27
        Me.Text3.Text = "50"
        Me.Text3.Visible = False
        '
        '_Option3_19
        '
        Me._Option3_19.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_19, CType(19, Short))
        Me._Option3_19.Location = New System.Drawing.Point(201, 21)
        Me._Option3_19.Name = "_Option3_19"
        Me._Option3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_19.Size = New System.Drawing.Size(46, 17)
        Me._Option3_19.TabIndex = 24
        Me._Option3_19.TabStop = True
        Me._Option3_19.Text = "F100"
        Me._Option3_19.UseVisualStyleBackColor = False
        '
        '_Option3_18
        '
        Me._Option3_18.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_18, CType(18, Short))
        Me._Option3_18.Location = New System.Drawing.Point(153, 21)
        Me._Option3_18.Name = "_Option3_18"
        Me._Option3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_18.Size = New System.Drawing.Size(40, 17)
        Me._Option3_18.TabIndex = 23
        Me._Option3_18.TabStop = True
        Me._Option3_18.Text = "F75"
        Me._Option3_18.UseVisualStyleBackColor = False
        '
        '_Option3_17
        '
        Me._Option3_17.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_17.Checked = True
        Me._Option3_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_17, CType(17, Short))
        Me._Option3_17.Location = New System.Drawing.Point(99, 21)
        Me._Option3_17.Name = "_Option3_17"
        Me._Option3_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_17.Size = New System.Drawing.Size(43, 17)
        Me._Option3_17.TabIndex = 22
        Me._Option3_17.TabStop = True
        Me._Option3_17.Text = "F50"
        Me._Option3_17.UseVisualStyleBackColor = False
        '
        '_Option3_16
        '
        Me._Option3_16.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_16, CType(16, Short))
        Me._Option3_16.Location = New System.Drawing.Point(51, 21)
        Me._Option3_16.Name = "_Option3_16"
        Me._Option3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_16.Size = New System.Drawing.Size(43, 17)
        Me._Option3_16.TabIndex = 21
        Me._Option3_16.TabStop = True
        Me._Option3_16.Text = "F35"
        Me._Option3_16.UseVisualStyleBackColor = False
        '
        '_Option3_15
        '
        Me._Option3_15.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_15, CType(15, Short))
        Me._Option3_15.Location = New System.Drawing.Point(6, 21)
        Me._Option3_15.Name = "_Option3_15"
        Me._Option3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_15.Size = New System.Drawing.Size(52, 17)
        Me._Option3_15.TabIndex = 20
        Me._Option3_15.TabStop = True
        Me._Option3_15.Text = "F25"
        Me._Option3_15.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame2.Controls.Add(Me._Option1_9)
        Me.Frame2.Controls.Add(Me._Option1_14)
        Me.Frame2.Controls.Add(Me._Option1_13)
        Me.Frame2.Controls.Add(Me._Option1_12)
        Me.Frame2.Controls.Add(Me._Option1_11)
        Me.Frame2.Controls.Add(Me._Option1_15)
        Me.Frame2.Controls.Add(Me.Text1)
        Me.Frame2.Controls.Add(Me._Option1_10)
        Me.Frame2.Controls.Add(Me._Option1_8)
        Me.Frame2.Controls.Add(Me._Option1_7)
        Me.Frame2.Controls.Add(Me._Option1_6)
        Me.Frame2.Controls.Add(Me._Option1_5)
        Me.Frame2.Controls.Add(Me._Option1_4)
        Me.Frame2.Controls.Add(Me._Option1_3)
        Me.Frame2.Controls.Add(Me._Option1_2)
        Me.Frame2.Controls.Add(Me._Option1_1)
        Me.Frame2.Controls.Add(Me._Option1_0)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(9, 21)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(259, 112)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Марка по прочности"
        '
        '_Option1_9
        '
        Me._Option1_9.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_9, CType(9, Short))
        Me._Option1_9.Location = New System.Drawing.Point(114, 21)
        Me._Option1_9.Name = "_Option1_9"
        Me._Option1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_9.Size = New System.Drawing.Size(55, 17)
        Me._Option1_9.TabIndex = 41
        Me._Option1_9.TabStop = True
        Me._Option1_9.Text = "М200"
        Me._Option1_9.UseVisualStyleBackColor = False
        '
        '_Option1_14
        '
        Me._Option1_14.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_14, CType(14, Short))
        Me._Option1_14.Location = New System.Drawing.Point(168, 84)
        Me._Option1_14.Name = "_Option1_14"
        Me._Option1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_14.Size = New System.Drawing.Size(55, 17)
        Me._Option1_14.TabIndex = 40
        Me._Option1_14.TabStop = True
        Me._Option1_14.Text = "М1000"
        Me._Option1_14.UseVisualStyleBackColor = False
        '
        '_Option1_13
        '
        Me._Option1_13.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_13, CType(13, Short))
        Me._Option1_13.Location = New System.Drawing.Point(168, 63)
        Me._Option1_13.Name = "_Option1_13"
        Me._Option1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_13.Size = New System.Drawing.Size(55, 17)
        Me._Option1_13.TabIndex = 39
        Me._Option1_13.TabStop = True
        Me._Option1_13.Text = "М800"
        Me._Option1_13.UseVisualStyleBackColor = False
        '
        '_Option1_12
        '
        Me._Option1_12.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_12, CType(12, Short))
        Me._Option1_12.Location = New System.Drawing.Point(168, 42)
        Me._Option1_12.Name = "_Option1_12"
        Me._Option1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_12.Size = New System.Drawing.Size(55, 17)
        Me._Option1_12.TabIndex = 38
        Me._Option1_12.TabStop = True
        Me._Option1_12.Text = "М600"
        Me._Option1_12.UseVisualStyleBackColor = False
        '
        '_Option1_11
        '
        Me._Option1_11.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_11, CType(11, Short))
        Me._Option1_11.Location = New System.Drawing.Point(168, 21)
        Me._Option1_11.Name = "_Option1_11"
        Me._Option1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_11.Size = New System.Drawing.Size(49, 17)
        Me._Option1_11.TabIndex = 37
        Me._Option1_11.TabStop = True
        Me._Option1_11.Text = "М500"
        Me._Option1_11.UseVisualStyleBackColor = False
        '
        '_Option1_15
        '
        Me._Option1_15.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_15, CType(15, Short))
        Me._Option1_15.Location = New System.Drawing.Point(114, 84)
        Me._Option1_15.Name = "_Option1_15"
        Me._Option1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_15.Size = New System.Drawing.Size(55, 17)
        Me._Option1_15.TabIndex = 36
        Me._Option1_15.TabStop = True
        Me._Option1_15.Text = "М400"
        Me._Option1_15.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(183, 3)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(22, 20)
        Me.Text1.TabIndex = 25
        Me.Text1.Text = "75"
        Me.Text1.Visible = False
        '
        '_Option1_10
        '
        Me._Option1_10.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_10, CType(10, Short))
        Me._Option1_10.Location = New System.Drawing.Point(114, 63)
        Me._Option1_10.Name = "_Option1_10"
        Me._Option1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_10.Size = New System.Drawing.Size(55, 17)
        Me._Option1_10.TabIndex = 17
        Me._Option1_10.TabStop = True
        Me._Option1_10.Text = "М300"
        Me._Option1_10.UseVisualStyleBackColor = False
        '
        '_Option1_8
        '
        Me._Option1_8.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_8, CType(8, Short))
        Me._Option1_8.Location = New System.Drawing.Point(114, 42)
        Me._Option1_8.Name = "_Option1_8"
        Me._Option1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_8.Size = New System.Drawing.Size(55, 17)
        Me._Option1_8.TabIndex = 16
        Me._Option1_8.TabStop = True
        Me._Option1_8.Text = "М250"
        Me._Option1_8.UseVisualStyleBackColor = False
        '
        '_Option1_7
        '
        Me._Option1_7.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_7, CType(7, Short))
        Me._Option1_7.Location = New System.Drawing.Point(63, 84)
        Me._Option1_7.Name = "_Option1_7"
        Me._Option1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_7.Size = New System.Drawing.Size(55, 17)
        Me._Option1_7.TabIndex = 15
        Me._Option1_7.TabStop = True
        Me._Option1_7.Text = "М175"
        Me._Option1_7.UseVisualStyleBackColor = False
        '
        '_Option1_6
        '
        Me._Option1_6.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_6, CType(6, Short))
        Me._Option1_6.Location = New System.Drawing.Point(63, 63)
        Me._Option1_6.Name = "_Option1_6"
        Me._Option1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_6.Size = New System.Drawing.Size(55, 17)
        Me._Option1_6.TabIndex = 14
        Me._Option1_6.TabStop = True
        Me._Option1_6.Text = "М150"
        Me._Option1_6.UseVisualStyleBackColor = False
        '
        '_Option1_5
        '
        Me._Option1_5.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_5, CType(5, Short))
        Me._Option1_5.Location = New System.Drawing.Point(63, 42)
        Me._Option1_5.Name = "_Option1_5"
        Me._Option1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_5.Size = New System.Drawing.Size(55, 17)
        Me._Option1_5.TabIndex = 13
        Me._Option1_5.TabStop = True
        Me._Option1_5.Text = "М125"
        Me._Option1_5.UseVisualStyleBackColor = False
        '
        '_Option1_4
        '
        Me._Option1_4.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_4, CType(4, Short))
        Me._Option1_4.Location = New System.Drawing.Point(63, 21)
        Me._Option1_4.Name = "_Option1_4"
        Me._Option1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_4.Size = New System.Drawing.Size(55, 17)
        Me._Option1_4.TabIndex = 12
        Me._Option1_4.TabStop = True
        Me._Option1_4.Text = "М100"
        Me._Option1_4.UseVisualStyleBackColor = False
        '
        '_Option1_3
        '
        Me._Option1_3.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_3.Checked = True
        Me._Option1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_3, CType(3, Short))
        Me._Option1_3.Location = New System.Drawing.Point(12, 84)
        Me._Option1_3.Name = "_Option1_3"
        Me._Option1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_3.Size = New System.Drawing.Size(55, 17)
        Me._Option1_3.TabIndex = 11
        Me._Option1_3.TabStop = True
        Me._Option1_3.Text = "М75"
        Me._Option1_3.UseVisualStyleBackColor = False
        '
        '_Option1_2
        '
        Me._Option1_2.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
        Me._Option1_2.Location = New System.Drawing.Point(12, 63)
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_2.Size = New System.Drawing.Size(55, 17)
        Me._Option1_2.TabIndex = 10
        Me._Option1_2.TabStop = True
        Me._Option1_2.Text = "М50"
        Me._Option1_2.UseVisualStyleBackColor = False
        '
        '_Option1_1
        '
        Me._Option1_1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(12, 42)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(55, 17)
        Me._Option1_1.TabIndex = 9
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "М35"
        Me._Option1_1.UseVisualStyleBackColor = False
        '
        '_Option1_0
        '
        Me._Option1_0.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(12, 21)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(55, 17)
        Me._Option1_0.TabIndex = 8
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "М25"
        Me._Option1_0.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Frame3.Controls.Add(Me._Option2_6)
        Me.Frame3.Controls.Add(Me._Option2_5)
        Me.Frame3.Controls.Add(Me.Text2)
        Me.Frame3.Controls.Add(Me._Option2_4)
        Me.Frame3.Controls.Add(Me._Option2_0)
        Me.Frame3.Controls.Add(Me._Option2_1)
        Me.Frame3.Controls.Add(Me._Option2_2)
        Me.Frame3.Controls.Add(Me._Option2_3)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(9, 138)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(259, 184)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Класс средней плотности изделия"
        '
        '_Option2_6
        '
        Me._Option2_6.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_6, CType(6, Short))
        Me._Option2_6.Location = New System.Drawing.Point(9, 18)
        Me._Option2_6.Name = "_Option2_6"
        Me._Option2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_6.Size = New System.Drawing.Size(236, 25)
        Me._Option2_6.TabIndex = 45
        Me._Option2_6.TabStop = True
        Me._Option2_6.Text = "0.7 (высокой эффективности)"
        Me._Option2_6.UseVisualStyleBackColor = False
        '
        '_Option2_5
        '
        Me._Option2_5.AutoSize = True
        Me._Option2_5.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_5.Checked = True
        Me._Option2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_5, CType(5, Short))
        Me._Option2_5.Location = New System.Drawing.Point(9, 153)
        Me._Option2_5.Name = "_Option2_5"
        Me._Option2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_5.Size = New System.Drawing.Size(236, 18)
        Me._Option2_5.TabIndex = 42
        Me._Option2_5.TabStop = True
        Me._Option2_5.Text = "2.4 (Малоэффективные (обыкновенные))"
        Me._Option2_5.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(180, 72)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(28, 20)
        Me.Text2.TabIndex = 26
        Me.Text2.Text = "2.4"
        Me.Text2.Visible = False
        '
        '_Option2_4
        '
        Me._Option2_4.AutoSize = True
        Me._Option2_4.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
        Me._Option2_4.Location = New System.Drawing.Point(9, 132)
        Me._Option2_4.Name = "_Option2_4"
        Me._Option2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_4.Size = New System.Drawing.Size(236, 18)
        Me._Option2_4.TabIndex = 18
        Me._Option2_4.TabStop = True
        Me._Option2_4.Text = "2.0 (Малоэффективные (обыкновенные))"
        Me._Option2_4.UseVisualStyleBackColor = False
        '
        '_Option2_0
        '
        Me._Option2_0.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me._Option2_0.Location = New System.Drawing.Point(8, 37)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_0.Size = New System.Drawing.Size(236, 25)
        Me._Option2_0.TabIndex = 6
        Me._Option2_0.TabStop = True
        Me._Option2_0.Text = "0.8 (высокой эффективности)"
        Me._Option2_0.UseVisualStyleBackColor = False
        '
        '_Option2_1
        '
        Me._Option2_1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        Me._Option2_1.Location = New System.Drawing.Point(8, 61)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_1.Size = New System.Drawing.Size(239, 25)
        Me._Option2_1.TabIndex = 5
        Me._Option2_1.TabStop = True
        Me._Option2_1.Text = "1.0 (повышенной эффективности)"
        Me._Option2_1.UseVisualStyleBackColor = False
        '
        '_Option2_2
        '
        Me._Option2_2.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
        Me._Option2_2.Location = New System.Drawing.Point(8, 84)
        Me._Option2_2.Name = "_Option2_2"
        Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_2.Size = New System.Drawing.Size(218, 25)
        Me._Option2_2.TabIndex = 4
        Me._Option2_2.TabStop = True
        Me._Option2_2.Text = "1.2 (эффективные)"
        Me._Option2_2.UseVisualStyleBackColor = False
        '
        '_Option2_3
        '
        Me._Option2_3.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me._Option2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
        Me._Option2_3.Location = New System.Drawing.Point(8, 109)
        Me._Option2_3.Name = "_Option2_3"
        Me._Option2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_3.Size = New System.Drawing.Size(219, 25)
        Me._Option2_3.TabIndex = 3
        Me._Option2_3.TabStop = True
        Me._Option2_3.Text = "1.4 (условно-эффективные)"
        Me._Option2_3.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(93, 588)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(97, 25)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "Заказать"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'kirpich
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.ClientSize = New System.Drawing.Size(295, 638)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kirpich"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Кирпич и камень керамические"
        Me.Frame1.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
