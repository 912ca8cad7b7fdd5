<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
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
    Public WithEvents _Option5_5 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents _Option5_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents _Option5_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _Option5_13 As System.Windows.Forms.RadioButton
    Public WithEvents _Option5_12 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _Option1_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Option4_10 As System.Windows.Forms.RadioButton
    Public WithEvents _Option4_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option4_3 As System.Windows.Forms.RadioButton
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_8 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_7 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_5 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_4 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option5 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me._Option5_5 = New System.Windows.Forms.RadioButton
        Me._Option5_4 = New System.Windows.Forms.RadioButton
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._Option5_6 = New System.Windows.Forms.RadioButton
        Me._Option5_3 = New System.Windows.Forms.RadioButton
        Me._Option5_2 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me._Option5_1 = New System.Windows.Forms.RadioButton
        Me._Option5_0 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._Option5_13 = New System.Windows.Forms.RadioButton
        Me._Option5_12 = New System.Windows.Forms.RadioButton
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Option1_3 = New System.Windows.Forms.RadioButton
        Me._Option1_2 = New System.Windows.Forms.RadioButton
        Me._Option1_1 = New System.Windows.Forms.RadioButton
        Me._Option1_0 = New System.Windows.Forms.RadioButton
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me._Option4_10 = New System.Windows.Forms.RadioButton
        Me._Option4_2 = New System.Windows.Forms.RadioButton
        Me._Option4_3 = New System.Windows.Forms.RadioButton
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me._Option3_8 = New System.Windows.Forms.RadioButton
        Me._Option3_6 = New System.Windows.Forms.RadioButton
        Me._Option3_7 = New System.Windows.Forms.RadioButton
        Me._Option3_5 = New System.Windows.Forms.RadioButton
        Me._Option3_3 = New System.Windows.Forms.RadioButton
        Me._Option3_1 = New System.Windows.Forms.RadioButton
        Me._Option3_0 = New System.Windows.Forms.RadioButton
        Me._Option3_4 = New System.Windows.Forms.RadioButton
        Me._Option3_2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option4 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option5 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Frame8)
        Me.Frame1.Controls.Add(Me.Frame5)
        Me.Frame1.Controls.Add(Me.Frame4)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Frame6)
        Me.Frame1.Controls.Add(Me.Frame7)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(351, 580)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Данные по заказу"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame8.Controls.Add(Me._Option5_5)
        Me.Frame8.Controls.Add(Me._Option5_4)
        Me.Frame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(15, 306)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(321, 48)
        Me.Frame8.TabIndex = 31
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Класс качества поверхности (п.5.7)"
        '
        '_Option5_5
        '
        Me._Option5_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_5.Checked = True
        Me._Option5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_5, CType(5, Short))
        Me._Option5_5.Location = New System.Drawing.Point(42, 18)
        Me._Option5_5.Name = "_Option5_5"
        Me._Option5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_5.Size = New System.Drawing.Size(34, 25)
        Me._Option5_5.TabIndex = 33
        Me._Option5_5.TabStop = True
        Me._Option5_5.Text = "P"
        Me._Option5_5.UseVisualStyleBackColor = False
        '
        '_Option5_4
        '
        Me._Option5_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_4, CType(4, Short))
        Me._Option5_4.Location = New System.Drawing.Point(9, 18)
        Me._Option5_4.Name = "_Option5_4"
        Me._Option5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_4.Size = New System.Drawing.Size(29, 25)
        Me._Option5_4.TabIndex = 32
        Me._Option5_4.TabStop = True
        Me._Option5_4.Text = "E"
        Me._Option5_4.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame5.Controls.Add(Me._Option5_6)
        Me.Frame5.Controls.Add(Me._Option5_3)
        Me.Frame5.Controls.Add(Me._Option5_2)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(15, 252)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(321, 48)
        Me.Frame5.TabIndex = 28
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Класс прямолинейности (п.5.2.5)"
        '
        '_Option5_6
        '
        Me._Option5_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_6, CType(6, Short))
        Me._Option5_6.Location = New System.Drawing.Point(15, 18)
        Me._Option5_6.Name = "_Option5_6"
        Me._Option5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_6.Size = New System.Drawing.Size(29, 25)
        Me._Option5_6.TabIndex = 34
        Me._Option5_6.TabStop = True
        Me._Option5_6.Text = "A"
        Me._Option5_6.UseVisualStyleBackColor = False
        '
        '_Option5_3
        '
        Me._Option5_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_3, CType(3, Short))
        Me._Option5_3.Location = New System.Drawing.Point(48, 18)
        Me._Option5_3.Name = "_Option5_3"
        Me._Option5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_3.Size = New System.Drawing.Size(29, 25)
        Me._Option5_3.TabIndex = 30
        Me._Option5_3.TabStop = True
        Me._Option5_3.Text = "B"
        Me._Option5_3.UseVisualStyleBackColor = False
        '
        '_Option5_2
        '
        Me._Option5_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_2.Checked = True
        Me._Option5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_2, CType(2, Short))
        Me._Option5_2.Location = New System.Drawing.Point(81, 18)
        Me._Option5_2.Name = "_Option5_2"
        Me._Option5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_2.Size = New System.Drawing.Size(34, 25)
        Me._Option5_2.TabIndex = 29
        Me._Option5_2.TabStop = True
        Me._Option5_2.Text = "C"
        Me._Option5_2.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame4.Controls.Add(Me._Option5_1)
        Me.Frame4.Controls.Add(Me._Option5_0)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(15, 198)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(321, 48)
        Me.Frame4.TabIndex = 25
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Класс точности профиля (таблица 3 и п.5.2.1.1)"
        '
        '_Option5_1
        '
        Me._Option5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_1.Checked = True
        Me._Option5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_1, CType(1, Short))
        Me._Option5_1.Location = New System.Drawing.Point(42, 18)
        Me._Option5_1.Name = "_Option5_1"
        Me._Option5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_1.Size = New System.Drawing.Size(34, 25)
        Me._Option5_1.TabIndex = 27
        Me._Option5_1.TabStop = True
        Me._Option5_1.Text = "Y"
        Me._Option5_1.UseVisualStyleBackColor = False
        '
        '_Option5_0
        '
        Me._Option5_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_0, CType(0, Short))
        Me._Option5_0.Location = New System.Drawing.Point(9, 18)
        Me._Option5_0.Name = "_Option5_0"
        Me._Option5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_0.Size = New System.Drawing.Size(29, 25)
        Me._Option5_0.TabIndex = 26
        Me._Option5_0.TabStop = True
        Me._Option5_0.Text = "X"
        Me._Option5_0.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame3.Controls.Add(Me._Option5_13)
        Me.Frame3.Controls.Add(Me._Option5_12)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(15, 462)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(321, 69)
        Me.Frame3.TabIndex = 20
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Расположение отверстий"
        '
        '_Option5_13
        '
        Me._Option5_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_13, CType(13, Short))
        Me._Option5_13.Location = New System.Drawing.Point(9, 16)
        Me._Option5_13.Name = "_Option5_13"
        Me._Option5_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_13.Size = New System.Drawing.Size(161, 25)
        Me._Option5_13.TabIndex = 22
        Me._Option5_13.TabStop = True
        Me._Option5_13.Text = "На одном конце рельса"
        Me._Option5_13.UseVisualStyleBackColor = False
        '
        '_Option5_12
        '
        Me._Option5_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_12.Checked = True
        Me._Option5_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_12, CType(12, Short))
        Me._Option5_12.Location = New System.Drawing.Point(8, 40)
        Me._Option5_12.Name = "_Option5_12"
        Me._Option5_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_12.Size = New System.Drawing.Size(169, 25)
        Me._Option5_12.TabIndex = 21
        Me._Option5_12.TabStop = True
        Me._Option5_12.Text = "На обоих концах рельса"
        Me._Option5_12.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(117, 540)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(97, 25)
        Me.Command1.TabIndex = 10
        Me.Command1.Text = "Заказать"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame2.Controls.Add(Me._Option1_3)
        Me.Frame2.Controls.Add(Me._Option1_2)
        Me.Frame2.Controls.Add(Me._Option1_1)
        Me.Frame2.Controls.Add(Me._Option1_0)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(16, 24)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(320, 54)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Категория рельса (таблица 1)"
        '
        '_Option1_3
        '
        Me._Option1_3.AutoSize = True
        Me._Option1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_3, CType(3, Short))
        Me._Option1_3.Location = New System.Drawing.Point(239, 23)
        Me._Option1_3.Name = "_Option1_3"
        Me._Option1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_3.Size = New System.Drawing.Size(57, 18)
        Me._Option1_3.TabIndex = 12
        Me._Option1_3.TabStop = True
        Me._Option1_3.Text = "ДТ370"
        Me._Option1_3.UseVisualStyleBackColor = False
        '
        '_Option1_2
        '
        Me._Option1_2.AutoSize = True
        Me._Option1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
        Me._Option1_2.Location = New System.Drawing.Point(166, 23)
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_2.Size = New System.Drawing.Size(56, 18)
        Me._Option1_2.TabIndex = 11
        Me._Option1_2.TabStop = True
        Me._Option1_2.Text = "НТ320"
        Me._Option1_2.UseVisualStyleBackColor = False
        '
        '_Option1_1
        '
        Me._Option1_1.AutoSize = True
        Me._Option1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(80, 23)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(57, 18)
        Me._Option1_1.TabIndex = 9
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "ДТ350"
        Me._Option1_1.UseVisualStyleBackColor = False
        '
        '_Option1_0
        '
        Me._Option1_0.AutoSize = True
        Me._Option1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_0.Checked = True
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(8, 23)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(57, 18)
        Me._Option1_0.TabIndex = 8
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "ОТ350"
        Me._Option1_0.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame6.Controls.Add(Me._Option4_10)
        Me.Frame6.Controls.Add(Me._Option4_2)
        Me.Frame6.Controls.Add(Me._Option4_3)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(15, 360)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(321, 97)
        Me.Frame6.TabIndex = 4
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Наличие болтовых отверстий"
        '
        '_Option4_10
        '
        Me._Option4_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_10.Checked = True
        Me._Option4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_10, CType(10, Short))
        Me._Option4_10.Location = New System.Drawing.Point(8, 64)
        Me._Option4_10.Name = "_Option4_10"
        Me._Option4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_10.Size = New System.Drawing.Size(101, 25)
        Me._Option4_10.TabIndex = 19
        Me._Option4_10.TabStop = True
        Me._Option4_10.Text = "3 отверстия"
        Me._Option4_10.UseVisualStyleBackColor = False
        '
        '_Option4_2
        '
        Me._Option4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_2, CType(2, Short))
        Me._Option4_2.Location = New System.Drawing.Point(8, 40)
        Me._Option4_2.Name = "_Option4_2"
        Me._Option4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_2.Size = New System.Drawing.Size(101, 25)
        Me._Option4_2.TabIndex = 6
        Me._Option4_2.TabStop = True
        Me._Option4_2.Text = "2 отверстия"
        Me._Option4_2.UseVisualStyleBackColor = False
        '
        '_Option4_3
        '
        Me._Option4_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_3, CType(3, Short))
        Me._Option4_3.Location = New System.Drawing.Point(8, 16)
        Me._Option4_3.Name = "_Option4_3"
        Me._Option4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_3.Size = New System.Drawing.Size(161, 25)
        Me._Option4_3.TabIndex = 5
        Me._Option4_3.TabStop = True
        Me._Option4_3.Text = "Нет отверстий"
        Me._Option4_3.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame7.Controls.Add(Me._Option3_8)
        Me.Frame7.Controls.Add(Me._Option3_6)
        Me.Frame7.Controls.Add(Me._Option3_7)
        Me.Frame7.Controls.Add(Me._Option3_5)
        Me.Frame7.Controls.Add(Me._Option3_3)
        Me.Frame7.Controls.Add(Me._Option3_1)
        Me.Frame7.Controls.Add(Me._Option3_0)
        Me.Frame7.Controls.Add(Me._Option3_4)
        Me.Frame7.Controls.Add(Me._Option3_2)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(15, 84)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(321, 109)
        Me.Frame7.TabIndex = 1
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Длина рельса (п.5.2.2)"
        '
        '_Option3_8
        '
        Me._Option3_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_8, CType(8, Short))
        Me._Option3_8.Location = New System.Drawing.Point(201, 72)
        Me._Option3_8.Name = "_Option3_8"
        Me._Option3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_8.Size = New System.Drawing.Size(85, 25)
        Me._Option3_8.TabIndex = 24
        Me._Option3_8.TabStop = True
        Me._Option3_8.Text = "более 25м"
        Me._Option3_8.UseVisualStyleBackColor = False
        '
        '_Option3_6
        '
        Me._Option3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_6, CType(6, Short))
        Me._Option3_6.Location = New System.Drawing.Point(102, 72)
        Me._Option3_6.Name = "_Option3_6"
        Me._Option3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_6.Size = New System.Drawing.Size(85, 25)
        Me._Option3_6.TabIndex = 18
        Me._Option3_6.TabStop = True
        Me._Option3_6.Text = "12.38 метра"
        Me._Option3_6.UseVisualStyleBackColor = False
        '
        '_Option3_7
        '
        Me._Option3_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_7, CType(7, Short))
        Me._Option3_7.Location = New System.Drawing.Point(9, 72)
        Me._Option3_7.Name = "_Option3_7"
        Me._Option3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_7.Size = New System.Drawing.Size(85, 25)
        Me._Option3_7.TabIndex = 17
        Me._Option3_7.TabStop = True
        Me._Option3_7.Text = "12.42 метра"
        Me._Option3_7.UseVisualStyleBackColor = False
        '
        '_Option3_5
        '
        Me._Option3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_5, CType(5, Short))
        Me._Option3_5.Location = New System.Drawing.Point(200, 44)
        Me._Option3_5.Name = "_Option3_5"
        Me._Option3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_5.Size = New System.Drawing.Size(85, 25)
        Me._Option3_5.TabIndex = 16
        Me._Option3_5.TabStop = True
        Me._Option3_5.Text = "12.46 метра"
        Me._Option3_5.UseVisualStyleBackColor = False
        '
        '_Option3_3
        '
        Me._Option3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_3, CType(3, Short))
        Me._Option3_3.Location = New System.Drawing.Point(100, 44)
        Me._Option3_3.Name = "_Option3_3"
        Me._Option3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_3.Size = New System.Drawing.Size(85, 25)
        Me._Option3_3.TabIndex = 15
        Me._Option3_3.TabStop = True
        Me._Option3_3.Text = "12.5 метра"
        Me._Option3_3.UseVisualStyleBackColor = False
        '
        '_Option3_1
        '
        Me._Option3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
        Me._Option3_1.Location = New System.Drawing.Point(8, 44)
        Me._Option3_1.Name = "_Option3_1"
        Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_1.Size = New System.Drawing.Size(85, 25)
        Me._Option3_1.TabIndex = 14
        Me._Option3_1.TabStop = True
        Me._Option3_1.Text = "12.52 метра"
        Me._Option3_1.UseVisualStyleBackColor = False
        '
        '_Option3_0
        '
        Me._Option3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
        Me._Option3_0.Location = New System.Drawing.Point(201, 15)
        Me._Option3_0.Name = "_Option3_0"
        Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_0.Size = New System.Drawing.Size(85, 25)
        Me._Option3_0.TabIndex = 13
        Me._Option3_0.TabStop = True
        Me._Option3_0.Text = "24.84 метра"
        Me._Option3_0.UseVisualStyleBackColor = False
        '
        '_Option3_4
        '
        Me._Option3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_4.Checked = True
        Me._Option3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_4, CType(4, Short))
        Me._Option3_4.Location = New System.Drawing.Point(8, 16)
        Me._Option3_4.Name = "_Option3_4"
        Me._Option3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_4.Size = New System.Drawing.Size(81, 25)
        Me._Option3_4.TabIndex = 3
        Me._Option3_4.TabStop = True
        Me._Option3_4.Text = "25 метров"
        Me._Option3_4.UseVisualStyleBackColor = False
        '
        '_Option3_2
        '
        Me._Option3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_2, CType(2, Short))
        Me._Option3_2.Location = New System.Drawing.Point(100, 16)
        Me._Option3_2.Name = "_Option3_2"
        Me._Option3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_2.Size = New System.Drawing.Size(85, 25)
        Me._Option3_2.TabIndex = 2
        Me._Option3_2.TabStop = True
        Me._Option3_2.Text = "24.92 метра"
        Me._Option3_2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        '
        'Option3
        '
        '
        'Option4
        '
        '
        'Option5
        '
        '
        'Form9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(371, 591)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form9"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Рельс по ГОСТ Р 51685"
        Me.Frame1.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
