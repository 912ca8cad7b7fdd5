<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
	Inherits System.Windows.Forms.Form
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
	Public WithEvents _Option1_4 As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form9))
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
        Me._Option1_4 = New System.Windows.Forms.RadioButton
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
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Text = "Рельс по ГОСТ Р 51685"
        Me.ClientSize = New System.Drawing.Size(354, 591)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Form9"
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame1.Text = "Данные по заказу"
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame1.Size = New System.Drawing.Size(337, 580)
        Me.Frame1.Location = New System.Drawing.Point(8, 0)
        Me.Frame1.TabIndex = 0
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        Me.Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame8.Text = "Класс качества поверхности (п.5.7)"
        Me.Frame8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame8.Size = New System.Drawing.Size(305, 48)
        Me.Frame8.Location = New System.Drawing.Point(15, 306)
        Me.Frame8.TabIndex = 31
        Me.Frame8.Enabled = True
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Visible = True
        Me.Frame8.Name = "Frame8"
        Me._Option5_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_5.Text = "P"
        Me._Option5_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_5.Size = New System.Drawing.Size(34, 25)
        Me._Option5_5.Location = New System.Drawing.Point(42, 18)
        Me._Option5_5.TabIndex = 33
        Me._Option5_5.Checked = True
        Me._Option5_5.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_5.CausesValidation = True
        Me._Option5_5.Enabled = True
        Me._Option5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_5.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_5.TabStop = True
        Me._Option5_5.Visible = True
        Me._Option5_5.Name = "_Option5_5"
        Me._Option5_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_4.Text = "E"
        Me._Option5_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_4.Size = New System.Drawing.Size(29, 25)
        Me._Option5_4.Location = New System.Drawing.Point(9, 18)
        Me._Option5_4.TabIndex = 32
        Me._Option5_4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_4.CausesValidation = True
        Me._Option5_4.Enabled = True
        Me._Option5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_4.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_4.TabStop = True
        Me._Option5_4.Checked = False
        Me._Option5_4.Visible = True
        Me._Option5_4.Name = "_Option5_4"
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame5.Text = "Класс прямолинейности (п.5.2.5 и приложение А)"
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame5.Size = New System.Drawing.Size(305, 48)
        Me.Frame5.Location = New System.Drawing.Point(15, 252)
        Me.Frame5.TabIndex = 28
        Me.Frame5.Enabled = True
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Visible = True
        Me.Frame5.Name = "Frame5"
        Me._Option5_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_6.Text = "A"
        Me._Option5_6.Enabled = False
        Me._Option5_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_6.Size = New System.Drawing.Size(29, 25)
        Me._Option5_6.Location = New System.Drawing.Point(15, 18)
        Me._Option5_6.TabIndex = 34
        Me._Option5_6.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_6.CausesValidation = True
        Me._Option5_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_6.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_6.TabStop = True
        Me._Option5_6.Checked = False
        Me._Option5_6.Visible = True
        Me._Option5_6.Name = "_Option5_6"
        Me._Option5_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_3.Text = "B"
        Me._Option5_3.Enabled = False
        Me._Option5_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_3.Size = New System.Drawing.Size(29, 25)
        Me._Option5_3.Location = New System.Drawing.Point(48, 18)
        Me._Option5_3.TabIndex = 30
        Me._Option5_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_3.CausesValidation = True
        Me._Option5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_3.TabStop = True
        Me._Option5_3.Checked = False
        Me._Option5_3.Visible = True
        Me._Option5_3.Name = "_Option5_3"
        Me._Option5_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_2.Text = "C"
        Me._Option5_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_2.Size = New System.Drawing.Size(34, 25)
        Me._Option5_2.Location = New System.Drawing.Point(81, 18)
        Me._Option5_2.TabIndex = 29
        Me._Option5_2.Checked = True
        Me._Option5_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_2.CausesValidation = True
        Me._Option5_2.Enabled = True
        Me._Option5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_2.TabStop = True
        Me._Option5_2.Visible = True
        Me._Option5_2.Name = "_Option5_2"
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame4.Text = "Класс точности профиля (таблица 3)"
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame4.Size = New System.Drawing.Size(305, 48)
        Me.Frame4.Location = New System.Drawing.Point(15, 198)
        Me.Frame4.TabIndex = 25
        Me.Frame4.Enabled = True
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Visible = True
        Me.Frame4.Name = "Frame4"
        Me._Option5_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_1.Text = "Y"
        Me._Option5_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_1.Size = New System.Drawing.Size(34, 25)
        Me._Option5_1.Location = New System.Drawing.Point(42, 18)
        Me._Option5_1.TabIndex = 27
        Me._Option5_1.Checked = True
        Me._Option5_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_1.CausesValidation = True
        Me._Option5_1.Enabled = True
        Me._Option5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_1.TabStop = True
        Me._Option5_1.Visible = True
        Me._Option5_1.Name = "_Option5_1"
        Me._Option5_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_0.Text = "X"
        Me._Option5_0.Enabled = False
        Me._Option5_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_0.Size = New System.Drawing.Size(29, 25)
        Me._Option5_0.Location = New System.Drawing.Point(9, 18)
        Me._Option5_0.TabIndex = 26
        Me._Option5_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_0.CausesValidation = True
        Me._Option5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_0.TabStop = True
        Me._Option5_0.Checked = False
        Me._Option5_0.Visible = True
        Me._Option5_0.Name = "_Option5_0"
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame3.Text = "Расположение отверстий"
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame3.Size = New System.Drawing.Size(305, 69)
        Me.Frame3.Location = New System.Drawing.Point(15, 462)
        Me.Frame3.TabIndex = 20
        Me.Frame3.Enabled = True
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Visible = True
        Me.Frame3.Name = "Frame3"
        Me._Option5_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_13.Text = "На одном конце рельса"
        Me._Option5_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_13.Size = New System.Drawing.Size(161, 25)
        Me._Option5_13.Location = New System.Drawing.Point(9, 16)
        Me._Option5_13.TabIndex = 22
        Me._Option5_13.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_13.CausesValidation = True
        Me._Option5_13.Enabled = True
        Me._Option5_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_13.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_13.TabStop = True
        Me._Option5_13.Checked = False
        Me._Option5_13.Visible = True
        Me._Option5_13.Name = "_Option5_13"
        Me._Option5_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option5_12.Text = "На обоих концах рельса"
        Me._Option5_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option5_12.Size = New System.Drawing.Size(169, 25)
        Me._Option5_12.Location = New System.Drawing.Point(8, 40)
        Me._Option5_12.TabIndex = 21
        Me._Option5_12.Checked = True
        Me._Option5_12.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option5_12.CausesValidation = True
        Me._Option5_12.Enabled = True
        Me._Option5_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option5_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_12.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option5_12.TabStop = True
        Me._Option5_12.Visible = True
        Me._Option5_12.Name = "_Option5_12"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.Text = "Заказать"
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Command1.Size = New System.Drawing.Size(97, 25)
        Me.Command1.Location = New System.Drawing.Point(117, 540)
        Me.Command1.TabIndex = 10
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame2.Text = "Категория рельса (приложение Б)"
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame2.Size = New System.Drawing.Size(305, 54)
        Me.Frame2.Location = New System.Drawing.Point(16, 24)
        Me.Frame2.TabIndex = 7
        Me.Frame2.Enabled = True
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Visible = True
        Me.Frame2.Name = "Frame2"
        Me._Option1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_4.Text = "НТ260"
        Me._Option1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_4.Size = New System.Drawing.Size(54, 17)
        Me._Option1_4.Location = New System.Drawing.Point(237, 24)
        Me._Option1_4.TabIndex = 23
        Me._Option1_4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_4.CausesValidation = True
        Me._Option1_4.Enabled = True
        Me._Option1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_4.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option1_4.TabStop = True
        Me._Option1_4.Checked = False
        Me._Option1_4.Visible = True
        Me._Option1_4.Name = "_Option1_4"
        Me._Option1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_3.Text = "НТ300"
        Me._Option1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_3.Size = New System.Drawing.Size(54, 17)
        Me._Option1_3.Location = New System.Drawing.Point(177, 24)
        Me._Option1_3.TabIndex = 12
        Me._Option1_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_3.CausesValidation = True
        Me._Option1_3.Enabled = True
        Me._Option1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option1_3.TabStop = True
        Me._Option1_3.Checked = False
        Me._Option1_3.Visible = True
        Me._Option1_3.Name = "_Option1_3"
        Me._Option1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_2.Text = "НТ320"
        Me._Option1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_2.Size = New System.Drawing.Size(53, 17)
        Me._Option1_2.Location = New System.Drawing.Point(117, 24)
        Me._Option1_2.TabIndex = 11
        Me._Option1_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_2.CausesValidation = True
        Me._Option1_2.Enabled = True
        Me._Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option1_2.TabStop = True
        Me._Option1_2.Checked = False
        Me._Option1_2.Visible = True
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_1.Text = "ДТ350"
        Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_1.Size = New System.Drawing.Size(54, 17)
        Me._Option1_1.Location = New System.Drawing.Point(60, 24)
        Me._Option1_1.TabIndex = 9
        Me._Option1_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_1.CausesValidation = True
        Me._Option1_1.Enabled = True
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option1_1.TabStop = True
        Me._Option1_1.Checked = False
        Me._Option1_1.Visible = True
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option1_0.Text = "ОТ350"
        Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option1_0.Size = New System.Drawing.Size(71, 17)
        Me._Option1_0.Location = New System.Drawing.Point(8, 24)
        Me._Option1_0.TabIndex = 8
        Me._Option1_0.Checked = True
        Me._Option1_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option1_0.CausesValidation = True
        Me._Option1_0.Enabled = True
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option1_0.TabStop = True
        Me._Option1_0.Visible = True
        Me._Option1_0.Name = "_Option1_0"
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame6.Text = "Наличие болтовых отверстий"
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame6.Size = New System.Drawing.Size(305, 97)
        Me.Frame6.Location = New System.Drawing.Point(15, 360)
        Me.Frame6.TabIndex = 4
        Me.Frame6.Enabled = True
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Visible = True
        Me.Frame6.Name = "Frame6"
        Me._Option4_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_10.Text = "3 отверстия"
        Me._Option4_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_10.Size = New System.Drawing.Size(101, 25)
        Me._Option4_10.Location = New System.Drawing.Point(8, 64)
        Me._Option4_10.TabIndex = 19
        Me._Option4_10.Checked = True
        Me._Option4_10.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_10.CausesValidation = True
        Me._Option4_10.Enabled = True
        Me._Option4_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_10.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option4_10.TabStop = True
        Me._Option4_10.Visible = True
        Me._Option4_10.Name = "_Option4_10"
        Me._Option4_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_2.Text = "2 отверстия"
        Me._Option4_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_2.Size = New System.Drawing.Size(101, 25)
        Me._Option4_2.Location = New System.Drawing.Point(8, 40)
        Me._Option4_2.TabIndex = 6
        Me._Option4_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_2.CausesValidation = True
        Me._Option4_2.Enabled = True
        Me._Option4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option4_2.TabStop = True
        Me._Option4_2.Checked = False
        Me._Option4_2.Visible = True
        Me._Option4_2.Name = "_Option4_2"
        Me._Option4_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option4_3.Text = "Нет отверстий"
        Me._Option4_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option4_3.Size = New System.Drawing.Size(161, 25)
        Me._Option4_3.Location = New System.Drawing.Point(8, 16)
        Me._Option4_3.TabIndex = 5
        Me._Option4_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option4_3.CausesValidation = True
        Me._Option4_3.Enabled = True
        Me._Option4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option4_3.TabStop = True
        Me._Option4_3.Checked = False
        Me._Option4_3.Visible = True
        Me._Option4_3.Name = "_Option4_3"
        Me.Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Frame7.Text = "Длина рельса (п.5.2.2)"
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame7.Size = New System.Drawing.Size(305, 109)
        Me.Frame7.Location = New System.Drawing.Point(15, 84)
        Me.Frame7.TabIndex = 1
        Me.Frame7.Enabled = True
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Visible = True
        Me.Frame7.Name = "Frame7"
        Me._Option3_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_8.Text = "более 25м"
        Me._Option3_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_8.Size = New System.Drawing.Size(85, 25)
        Me._Option3_8.Location = New System.Drawing.Point(201, 72)
        Me._Option3_8.TabIndex = 24
        Me._Option3_8.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_8.CausesValidation = True
        Me._Option3_8.Enabled = True
        Me._Option3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_8.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_8.TabStop = True
        Me._Option3_8.Checked = False
        Me._Option3_8.Visible = True
        Me._Option3_8.Name = "_Option3_8"
        Me._Option3_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_6.Text = "12.38 метра"
        Me._Option3_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_6.Size = New System.Drawing.Size(85, 25)
        Me._Option3_6.Location = New System.Drawing.Point(102, 72)
        Me._Option3_6.TabIndex = 18
        Me._Option3_6.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_6.CausesValidation = True
        Me._Option3_6.Enabled = True
        Me._Option3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_6.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_6.TabStop = True
        Me._Option3_6.Checked = False
        Me._Option3_6.Visible = True
        Me._Option3_6.Name = "_Option3_6"
        Me._Option3_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_7.Text = "12.42 метра"
        Me._Option3_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_7.Size = New System.Drawing.Size(85, 25)
        Me._Option3_7.Location = New System.Drawing.Point(9, 72)
        Me._Option3_7.TabIndex = 17
        Me._Option3_7.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_7.CausesValidation = True
        Me._Option3_7.Enabled = True
        Me._Option3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_7.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_7.TabStop = True
        Me._Option3_7.Checked = False
        Me._Option3_7.Visible = True
        Me._Option3_7.Name = "_Option3_7"
        Me._Option3_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_5.Text = "12.46 метра"
        Me._Option3_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_5.Size = New System.Drawing.Size(85, 25)
        Me._Option3_5.Location = New System.Drawing.Point(200, 44)
        Me._Option3_5.TabIndex = 16
        Me._Option3_5.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_5.CausesValidation = True
        Me._Option3_5.Enabled = True
        Me._Option3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_5.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_5.TabStop = True
        Me._Option3_5.Checked = False
        Me._Option3_5.Visible = True
        Me._Option3_5.Name = "_Option3_5"
        Me._Option3_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_3.Text = "12.5 метра"
        Me._Option3_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_3.Size = New System.Drawing.Size(85, 25)
        Me._Option3_3.Location = New System.Drawing.Point(100, 44)
        Me._Option3_3.TabIndex = 15
        Me._Option3_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_3.CausesValidation = True
        Me._Option3_3.Enabled = True
        Me._Option3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_3.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_3.TabStop = True
        Me._Option3_3.Checked = False
        Me._Option3_3.Visible = True
        Me._Option3_3.Name = "_Option3_3"
        Me._Option3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_1.Text = "12.52 метра"
        Me._Option3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_1.Size = New System.Drawing.Size(85, 25)
        Me._Option3_1.Location = New System.Drawing.Point(8, 44)
        Me._Option3_1.TabIndex = 14
        Me._Option3_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_1.CausesValidation = True
        Me._Option3_1.Enabled = True
        Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_1.TabStop = True
        Me._Option3_1.Checked = False
        Me._Option3_1.Visible = True
        Me._Option3_1.Name = "_Option3_1"
        Me._Option3_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_0.Text = "24.84 метра"
        Me._Option3_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_0.Size = New System.Drawing.Size(85, 25)
        Me._Option3_0.Location = New System.Drawing.Point(201, 15)
        Me._Option3_0.TabIndex = 13
        Me._Option3_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_0.CausesValidation = True
        Me._Option3_0.Enabled = True
        Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_0.TabStop = True
        Me._Option3_0.Checked = False
        Me._Option3_0.Visible = True
        Me._Option3_0.Name = "_Option3_0"
        Me._Option3_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_4.Text = "25 метров"
        Me._Option3_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_4.Size = New System.Drawing.Size(81, 25)
        Me._Option3_4.Location = New System.Drawing.Point(8, 16)
        Me._Option3_4.TabIndex = 3
        Me._Option3_4.Checked = True
        Me._Option3_4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_4.CausesValidation = True
        Me._Option3_4.Enabled = True
        Me._Option3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_4.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_4.TabStop = True
        Me._Option3_4.Visible = True
        Me._Option3_4.Name = "_Option3_4"
        Me._Option3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(219, Byte), Integer))
        Me._Option3_2.Text = "24.92 метра"
        Me._Option3_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option3_2.Size = New System.Drawing.Size(85, 25)
        Me._Option3_2.Location = New System.Drawing.Point(100, 16)
        Me._Option3_2.TabIndex = 2
        Me._Option3_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._Option3_2.CausesValidation = True
        Me._Option3_2.Enabled = True
        Me._Option3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_2.Appearance = System.Windows.Forms.Appearance.Normal
        Me._Option3_2.TabStop = True
        Me._Option3_2.Checked = False
        Me._Option3_2.Visible = True
        Me._Option3_2.Name = "_Option3_2"
        Me.Controls.Add(Frame1)
        Me.Frame1.Controls.Add(Frame8)
        Me.Frame1.Controls.Add(Frame5)
        Me.Frame1.Controls.Add(Frame4)
        Me.Frame1.Controls.Add(Frame3)
        Me.Frame1.Controls.Add(Command1)
        Me.Frame1.Controls.Add(Frame2)
        Me.Frame1.Controls.Add(Frame6)
        Me.Frame1.Controls.Add(Frame7)
        Me.Frame8.Controls.Add(_Option5_5)
        Me.Frame8.Controls.Add(_Option5_4)
        Me.Frame5.Controls.Add(_Option5_6)
        Me.Frame5.Controls.Add(_Option5_3)
        Me.Frame5.Controls.Add(_Option5_2)
        Me.Frame4.Controls.Add(_Option5_1)
        Me.Frame4.Controls.Add(_Option5_0)
        Me.Frame3.Controls.Add(_Option5_13)
        Me.Frame3.Controls.Add(_Option5_12)
        Me.Frame2.Controls.Add(_Option1_4)
        Me.Frame2.Controls.Add(_Option1_3)
        Me.Frame2.Controls.Add(_Option1_2)
        Me.Frame2.Controls.Add(_Option1_1)
        Me.Frame2.Controls.Add(_Option1_0)
        Me.Frame6.Controls.Add(_Option4_10)
        Me.Frame6.Controls.Add(_Option4_2)
        Me.Frame6.Controls.Add(_Option4_3)
        Me.Frame7.Controls.Add(_Option3_8)
        Me.Frame7.Controls.Add(_Option3_6)
        Me.Frame7.Controls.Add(_Option3_7)
        Me.Frame7.Controls.Add(_Option3_5)
        Me.Frame7.Controls.Add(_Option3_3)
        Me.Frame7.Controls.Add(_Option3_1)
        Me.Frame7.Controls.Add(_Option3_0)
        Me.Frame7.Controls.Add(_Option3_4)
        Me.Frame7.Controls.Add(_Option3_2)
        Me.Option1.SetIndex(_Option1_4, CType(4, Short))
        Me.Option1.SetIndex(_Option1_3, CType(3, Short))
        Me.Option1.SetIndex(_Option1_2, CType(2, Short))
        Me.Option1.SetIndex(_Option1_1, CType(1, Short))
        Me.Option1.SetIndex(_Option1_0, CType(0, Short))
        Me.Option3.SetIndex(_Option3_8, CType(8, Short))
        Me.Option3.SetIndex(_Option3_6, CType(6, Short))
        Me.Option3.SetIndex(_Option3_7, CType(7, Short))
        Me.Option3.SetIndex(_Option3_5, CType(5, Short))
        Me.Option3.SetIndex(_Option3_3, CType(3, Short))
        Me.Option3.SetIndex(_Option3_1, CType(1, Short))
        Me.Option3.SetIndex(_Option3_0, CType(0, Short))
        Me.Option3.SetIndex(_Option3_4, CType(4, Short))
        Me.Option3.SetIndex(_Option3_2, CType(2, Short))
        Me.Option4.SetIndex(_Option4_10, CType(10, Short))
        Me.Option4.SetIndex(_Option4_2, CType(2, Short))
        Me.Option4.SetIndex(_Option4_3, CType(3, Short))
        Me.Option5.SetIndex(_Option5_5, CType(5, Short))
        Me.Option5.SetIndex(_Option5_4, CType(4, Short))
        Me.Option5.SetIndex(_Option5_6, CType(6, Short))
        Me.Option5.SetIndex(_Option5_3, CType(3, Short))
        Me.Option5.SetIndex(_Option5_2, CType(2, Short))
        Me.Option5.SetIndex(_Option5_1, CType(1, Short))
        Me.Option5.SetIndex(_Option5_0, CType(0, Short))
        Me.Option5.SetIndex(_Option5_13, CType(13, Short))
        Me.Option5.SetIndex(_Option5_12, CType(12, Short))
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
