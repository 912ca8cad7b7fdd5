<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form77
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
	Public WithEvents _Option2_13 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_16 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_15 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_14 As System.Windows.Forms.RadioButton
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_12 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_11 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_10 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_9 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_8 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_7 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_6 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_5 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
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
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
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
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents RadioButton19 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton18 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton17 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton16 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton15 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton14 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton13 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton12 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton11 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton10 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton9 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton8 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton7 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton6 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton5 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton4 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton3 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Public WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents RadioButton27 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton26 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton29 As System.Windows.Forms.RadioButton
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents RadioButton25 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton24 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton23 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton22 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton21 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton20 As System.Windows.Forms.RadioButton
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents TextBox2 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents TextBox4 As System.Windows.Forms.TextBox
	Public WithEvents TextBox3 As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form77))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Option2_13 = New System.Windows.Forms.RadioButton()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me._Option2_16 = New System.Windows.Forms.RadioButton()
        Me._Option2_15 = New System.Windows.Forms.RadioButton()
        Me._Option2_14 = New System.Windows.Forms.RadioButton()
        Me._Option2_12 = New System.Windows.Forms.RadioButton()
        Me._Option2_11 = New System.Windows.Forms.RadioButton()
        Me._Option2_10 = New System.Windows.Forms.RadioButton()
        Me._Option2_9 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me._Option3_9 = New System.Windows.Forms.RadioButton()
        Me._Option3_8 = New System.Windows.Forms.RadioButton()
        Me._Option3_7 = New System.Windows.Forms.RadioButton()
        Me._Option3_6 = New System.Windows.Forms.RadioButton()
        Me._Option3_5 = New System.Windows.Forms.RadioButton()
        Me._Option3_4 = New System.Windows.Forms.RadioButton()
        Me._Option3_3 = New System.Windows.Forms.RadioButton()
        Me._Option3_2 = New System.Windows.Forms.RadioButton()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me._Option3_0 = New System.Windows.Forms.RadioButton()
        Me._Option3_1 = New System.Windows.Forms.RadioButton()
        Me._Option2_8 = New System.Windows.Forms.RadioButton()
        Me._Option2_7 = New System.Windows.Forms.RadioButton()
        Me._Option2_6 = New System.Windows.Forms.RadioButton()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._Option2_5 = New System.Windows.Forms.RadioButton()
        Me._Option2_4 = New System.Windows.Forms.RadioButton()
        Me._Option2_3 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me._Option2_0 = New System.Windows.Forms.RadioButton()
        Me._Option2_1 = New System.Windows.Forms.RadioButton()
        Me._Option2_2 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Khaki
        Me.Frame1.Controls.Add(Me.TextBox4)
        Me.Frame1.Controls.Add(Me.TextBox3)
        Me.Frame1.Controls.Add(Me.GroupBox3)
        Me.Frame1.Controls.Add(Me.GroupBox2)
        Me.Frame1.Controls.Add(Me.TextBox1)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Controls.Add(Me.GroupBox1)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Frame6)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.Frame5)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(1172, 555)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Данные по заказу"
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Location = New System.Drawing.Point(390, 302)
        Me.TextBox4.MaxLength = 0
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(73, 20)
        Me.TextBox4.TabIndex = 37
        Me.TextBox4.Text = "Б"
        Me.TextBox4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Location = New System.Drawing.Point(390, 276)
        Me.TextBox3.MaxLength = 0
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(73, 20)
        Me.TextBox3.TabIndex = 36
        Me.TextBox3.Text = "Д"
        Me.TextBox3.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.RadioButton27)
        Me.GroupBox3.Controls.Add(Me.RadioButton26)
        Me.GroupBox3.Controls.Add(Me.RadioButton29)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(522, 361)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(644, 176)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Классы  по  сопротивлению  ветровой  нагрузке  от  величины  прогиба по ГОСТ  23166-2021"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(532, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 42)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Примечания к таблице"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton27.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton27.Location = New System.Drawing.Point(525, 125)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton27.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton27.TabIndex = 35
        Me.RadioButton27.UseVisualStyleBackColor = False
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton26.Checked = True
        Me.RadioButton26.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton26.Location = New System.Drawing.Point(525, 105)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton26.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton26.TabIndex = 34
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.UseVisualStyleBackColor = False
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton29.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton29.Location = New System.Drawing.Point(525, 86)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton29.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton29.TabIndex = 33
        Me.RadioButton29.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(515, 136)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.RadioButton25)
        Me.GroupBox2.Controls.Add(Me.RadioButton24)
        Me.GroupBox2.Controls.Add(Me.RadioButton23)
        Me.GroupBox2.Controls.Add(Me.RadioButton22)
        Me.GroupBox2.Controls.Add(Me.RadioButton21)
        Me.GroupBox2.Controls.Add(Me.RadioButton20)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(520, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(646, 339)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Классы  по  сопротивлению  ветровой  нагрузке  от  величины  ветрового давления по ГОСТ  23166-2021"
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(534, 283)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(73, 20)
        Me.TextBox2.TabIndex = 36
        Me.TextBox2.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Khaki
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(531, 251)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(88, 29)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Ветровое давление, Р :"
        Me.Label4.Visible = False
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton25.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton25.Location = New System.Drawing.Point(527, 161)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton25.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton25.TabIndex = 35
        Me.RadioButton25.UseVisualStyleBackColor = False
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton24.Checked = True
        Me.RadioButton24.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton24.Location = New System.Drawing.Point(527, 140)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton24.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton24.TabIndex = 34
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.UseVisualStyleBackColor = False
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton23.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton23.Location = New System.Drawing.Point(527, 121)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton23.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton23.TabIndex = 33
        Me.RadioButton23.UseVisualStyleBackColor = False
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton22.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton22.Location = New System.Drawing.Point(527, 102)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton22.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton22.TabIndex = 32
        Me.RadioButton22.UseVisualStyleBackColor = False
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton21.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton21.Location = New System.Drawing.Point(527, 83)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton21.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton21.TabIndex = 31
        Me.RadioButton21.UseVisualStyleBackColor = False
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton20.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton20.Location = New System.Drawing.Point(527, 64)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton20.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton20.TabIndex = 30
        Me.RadioButton20.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(515, 302)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(381, 359)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(73, 20)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = "4М -16-4M"
        Me.TextBox1.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(343, 454)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(120, 25)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "Заказать"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox1.Controls.Add(Me.RadioButton19)
        Me.GroupBox1.Controls.Add(Me.RadioButton18)
        Me.GroupBox1.Controls.Add(Me.RadioButton17)
        Me.GroupBox1.Controls.Add(Me.RadioButton16)
        Me.GroupBox1.Controls.Add(Me.RadioButton15)
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Controls.Add(Me.RadioButton13)
        Me.GroupBox1.Controls.Add(Me.RadioButton12)
        Me.GroupBox1.Controls.Add(Me.RadioButton11)
        Me.GroupBox1.Controls.Add(Me.RadioButton10)
        Me.GroupBox1.Controls.Add(Me.RadioButton9)
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(16, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(292, 269)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Стеклопакет"
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton19.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton19.Location = New System.Drawing.Point(153, 243)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton19.Size = New System.Drawing.Size(138, 18)
        Me.RadioButton19.TabIndex = 24
        Me.RadioButton19.Text = "4М -12Ar-4М -12Ar-И4"
        Me.RadioButton19.UseVisualStyleBackColor = False
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton18.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton18.Location = New System.Drawing.Point(153, 220)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton18.Size = New System.Drawing.Size(136, 18)
        Me.RadioButton18.TabIndex = 23
        Me.RadioButton18.Text = "4М -12Ar-4М -12Ar-К4"
        Me.RadioButton18.UseVisualStyleBackColor = False
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton17.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton17.Location = New System.Drawing.Point(153, 195)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton17.Size = New System.Drawing.Size(112, 18)
        Me.RadioButton17.TabIndex = 22
        Me.RadioButton17.Text = "4М -12-4М -12-И4"
        Me.RadioButton17.UseVisualStyleBackColor = False
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton16.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton16.Location = New System.Drawing.Point(153, 171)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton16.Size = New System.Drawing.Size(112, 18)
        Me.RadioButton16.TabIndex = 21
        Me.RadioButton16.Text = "4М -12-4М -12-К4"
        Me.RadioButton16.UseVisualStyleBackColor = False
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton15.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton15.Location = New System.Drawing.Point(153, 147)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton15.Size = New System.Drawing.Size(126, 18)
        Me.RadioButton15.TabIndex = 20
        Me.RadioButton15.Text = "4М -8Ar-4М -8Ar-И4"
        Me.RadioButton15.UseVisualStyleBackColor = False
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton14.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton14.Location = New System.Drawing.Point(153, 123)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton14.Size = New System.Drawing.Size(124, 18)
        Me.RadioButton14.TabIndex = 19
        Me.RadioButton14.Text = "4М -8Ar-4М -8Ar-К4"
        Me.RadioButton14.UseVisualStyleBackColor = False
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton13.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton13.Location = New System.Drawing.Point(153, 99)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton13.Size = New System.Drawing.Size(102, 18)
        Me.RadioButton13.TabIndex = 18
        Me.RadioButton13.Text = "4М -8-4М -8-И4"
        Me.RadioButton13.UseVisualStyleBackColor = False
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton12.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton12.Location = New System.Drawing.Point(153, 75)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton12.Size = New System.Drawing.Size(100, 18)
        Me.RadioButton12.TabIndex = 17
        Me.RadioButton12.Text = "4М -8-4М -8-К4"
        Me.RadioButton12.UseVisualStyleBackColor = False
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton11.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton11.Location = New System.Drawing.Point(153, 51)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton11.Size = New System.Drawing.Size(137, 18)
        Me.RadioButton11.TabIndex = 16
        Me.RadioButton11.Text = "4М -12Ar-4М -12Ar-4M"
        Me.RadioButton11.UseVisualStyleBackColor = False
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton10.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton10.Location = New System.Drawing.Point(153, 27)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton10.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton10.TabIndex = 15
        Me.RadioButton10.Text = "4М -12-4М -12-4M"
        Me.RadioButton10.UseVisualStyleBackColor = False
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton9.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton9.Location = New System.Drawing.Point(10, 220)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton9.Size = New System.Drawing.Size(137, 18)
        Me.RadioButton9.TabIndex = 14
        Me.RadioButton9.Text = "4М -10Ar-4М -10Ar-4M"
        Me.RadioButton9.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton8.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton8.Location = New System.Drawing.Point(10, 196)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton8.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton8.TabIndex = 13
        Me.RadioButton8.Text = "4М -10-4М -10-4M"
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton7.Location = New System.Drawing.Point(10, 171)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton7.Size = New System.Drawing.Size(101, 18)
        Me.RadioButton7.TabIndex = 12
        Me.RadioButton7.Text = "4М -8-4М -8-4M"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton6.Location = New System.Drawing.Point(10, 147)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton6.Size = New System.Drawing.Size(89, 18)
        Me.RadioButton6.TabIndex = 11
        Me.RadioButton6.Text = "4М -16Ar-И4"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton5.Location = New System.Drawing.Point(10, 123)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton5.Size = New System.Drawing.Size(87, 18)
        Me.RadioButton5.TabIndex = 10
        Me.RadioButton5.Text = "4М -16Ar-К4"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton4.Location = New System.Drawing.Point(10, 99)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton4.Size = New System.Drawing.Size(77, 18)
        Me.RadioButton4.TabIndex = 9
        Me.RadioButton4.Text = "4М -16-И4"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton3.Location = New System.Drawing.Point(9, 75)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton3.Size = New System.Drawing.Size(75, 18)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.Text = "4М -16-К4"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton2.Location = New System.Drawing.Point(9, 51)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton2.Size = New System.Drawing.Size(88, 18)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.Text = "4М -16Ar-4M"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Khaki
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(9, 27)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton1.Size = New System.Drawing.Size(76, 18)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "4М -16-4M"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Khaki
        Me.Frame2.Controls.Add(Me._Option2_13)
        Me.Frame2.Controls.Add(Me.Frame7)
        Me.Frame2.Controls.Add(Me._Option2_12)
        Me.Frame2.Controls.Add(Me._Option2_11)
        Me.Frame2.Controls.Add(Me._Option2_10)
        Me.Frame2.Controls.Add(Me._Option2_9)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me._Option2_8)
        Me.Frame2.Controls.Add(Me._Option2_7)
        Me.Frame2.Controls.Add(Me._Option2_6)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(18, 527)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(496, 156)
        Me.Frame2.TabIndex = 30
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Вариант конструкции изделия"
        Me.Frame2.Visible = False
        '
        '_Option2_13
        '
        Me._Option2_13.BackColor = System.Drawing.Color.Khaki
        Me._Option2_13.Checked = True
        Me._Option2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_13, CType(13, Short))
        Me._Option2_13.Location = New System.Drawing.Point(198, 127)
        Me._Option2_13.Name = "_Option2_13"
        Me._Option2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_13.Size = New System.Drawing.Size(158, 23)
        Me._Option2_13.TabIndex = 41
        Me._Option2_13.TabStop = True
        Me._Option2_13.Text = "глухое"
        Me._Option2_13.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.Khaki
        Me.Frame7.Controls.Add(Me._Option2_16)
        Me.Frame7.Controls.Add(Me._Option2_15)
        Me.Frame7.Controls.Add(Me._Option2_14)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(363, 32)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(125, 90)
        Me.Frame7.TabIndex = 38
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Исполнение"
        '
        '_Option2_16
        '
        Me._Option2_16.BackColor = System.Drawing.Color.Khaki
        Me._Option2_16.Checked = True
        Me._Option2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_16, CType(16, Short))
        Me._Option2_16.Location = New System.Drawing.Point(9, 54)
        Me._Option2_16.Name = "_Option2_16"
        Me._Option2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_16.Size = New System.Drawing.Size(110, 30)
        Me._Option2_16.TabIndex = 42
        Me._Option2_16.TabStop = True
        Me._Option2_16.Text = "- не указывать"
        Me._Option2_16.UseVisualStyleBackColor = False
        '
        '_Option2_15
        '
        Me._Option2_15.BackColor = System.Drawing.Color.Khaki
        Me._Option2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_15, CType(15, Short))
        Me._Option2_15.Location = New System.Drawing.Point(9, 16)
        Me._Option2_15.Name = "_Option2_15"
        Me._Option2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_15.Size = New System.Drawing.Size(80, 23)
        Me._Option2_15.TabIndex = 40
        Me._Option2_15.Text = "Л - левое"
        Me._Option2_15.UseVisualStyleBackColor = False
        '
        '_Option2_14
        '
        Me._Option2_14.BackColor = System.Drawing.Color.Khaki
        Me._Option2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_14, CType(14, Short))
        Me._Option2_14.Location = New System.Drawing.Point(9, 35)
        Me._Option2_14.Name = "_Option2_14"
        Me._Option2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_14.Size = New System.Drawing.Size(83, 23)
        Me._Option2_14.TabIndex = 39
        Me._Option2_14.Text = "П - правое"
        Me._Option2_14.UseVisualStyleBackColor = False
        '
        '_Option2_12
        '
        Me._Option2_12.BackColor = System.Drawing.Color.Khaki
        Me._Option2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_12, CType(12, Short))
        Me._Option2_12.Location = New System.Drawing.Point(198, 16)
        Me._Option2_12.Name = "_Option2_12"
        Me._Option2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_12.Size = New System.Drawing.Size(170, 32)
        Me._Option2_12.TabIndex = 37
        Me._Option2_12.Text = "ПД - с подвесным открыванием"
        Me._Option2_12.UseVisualStyleBackColor = False
        '
        '_Option2_11
        '
        Me._Option2_11.BackColor = System.Drawing.Color.Khaki
        Me._Option2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_11, CType(11, Short))
        Me._Option2_11.Location = New System.Drawing.Point(198, 48)
        Me._Option2_11.Name = "_Option2_11"
        Me._Option2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_11.Size = New System.Drawing.Size(173, 36)
        Me._Option2_11.TabIndex = 36
        Me._Option2_11.Text = "ПО - с поворотно-откидным открыванием"
        Me._Option2_11.UseVisualStyleBackColor = False
        '
        '_Option2_10
        '
        Me._Option2_10.BackColor = System.Drawing.Color.Khaki
        Me._Option2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_10, CType(10, Short))
        Me._Option2_10.Location = New System.Drawing.Point(199, 87)
        Me._Option2_10.Name = "_Option2_10"
        Me._Option2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_10.Size = New System.Drawing.Size(158, 35)
        Me._Option2_10.TabIndex = 35
        Me._Option2_10.Text = "К - с комбинированным открыванием"
        Me._Option2_10.UseVisualStyleBackColor = False
        '
        '_Option2_9
        '
        Me._Option2_9.BackColor = System.Drawing.Color.Khaki
        Me._Option2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_9, CType(9, Short))
        Me._Option2_9.Location = New System.Drawing.Point(9, 111)
        Me._Option2_9.Name = "_Option2_9"
        Me._Option2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_9.Size = New System.Drawing.Size(209, 23)
        Me._Option2_9.TabIndex = 34
        Me._Option2_9.Text = "О - с откидным открыванием"
        Me._Option2_9.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Khaki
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
        Me.Frame4.Location = New System.Drawing.Point(273, 0)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(497, 97)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Класс изделия по приведенному сопротивлению теплопередаче по ГОСТ 23166-99"
        Me.Frame4.Visible = False
        '
        '_Option3_9
        '
        Me._Option3_9.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_8.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_7.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_6.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_5.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_4.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_3.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_2.BackColor = System.Drawing.Color.Khaki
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
        Me.Check1.BackColor = System.Drawing.Color.Khaki
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(248, 69)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(226, 17)
        Me.Check1.TabIndex = 10
        Me.Check1.Text = "Для неотапливаемого помещения"
        Me.Check1.UseVisualStyleBackColor = False
        '
        '_Option3_0
        '
        Me._Option3_0.BackColor = System.Drawing.Color.Khaki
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
        Me._Option3_1.BackColor = System.Drawing.Color.Khaki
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
        '_Option2_8
        '
        Me._Option2_8.BackColor = System.Drawing.Color.Khaki
        Me._Option2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_8, CType(8, Short))
        Me._Option2_8.Location = New System.Drawing.Point(8, 21)
        Me._Option2_8.Name = "_Option2_8"
        Me._Option2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_8.Size = New System.Drawing.Size(134, 23)
        Me._Option2_8.TabIndex = 33
        Me._Option2_8.Text = "Ф - с форточками"
        Me._Option2_8.UseVisualStyleBackColor = False
        '
        '_Option2_7
        '
        Me._Option2_7.BackColor = System.Drawing.Color.Khaki
        Me._Option2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_7, CType(7, Short))
        Me._Option2_7.Location = New System.Drawing.Point(8, 48)
        Me._Option2_7.Name = "_Option2_7"
        Me._Option2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_7.Size = New System.Drawing.Size(209, 23)
        Me._Option2_7.TabIndex = 32
        Me._Option2_7.Text = "Фр - с фрамугами"
        Me._Option2_7.UseVisualStyleBackColor = False
        '
        '_Option2_6
        '
        Me._Option2_6.BackColor = System.Drawing.Color.Khaki
        Me._Option2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_6, CType(6, Short))
        Me._Option2_6.Location = New System.Drawing.Point(9, 75)
        Me._Option2_6.Name = "_Option2_6"
        Me._Option2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_6.Size = New System.Drawing.Size(209, 33)
        Me._Option2_6.TabIndex = 31
        Me._Option2_6.Text = "Р - с распашным (поворотным) открыванием"
        Me._Option2_6.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Khaki
        Me.Frame6.Controls.Add(Me._Option2_5)
        Me.Frame6.Controls.Add(Me._Option2_4)
        Me.Frame6.Controls.Add(Me._Option2_3)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(273, 129)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(241, 105)
        Me.Frame6.TabIndex = 25
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Вариант конструкции остекления"
        '
        '_Option2_5
        '
        Me._Option2_5.BackColor = System.Drawing.Color.Khaki
        Me._Option2_5.Checked = True
        Me._Option2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_5, CType(5, Short))
        Me._Option2_5.Location = New System.Drawing.Point(9, 75)
        Me._Option2_5.Name = "_Option2_5"
        Me._Option2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_5.Size = New System.Drawing.Size(209, 23)
        Me._Option2_5.TabIndex = 29
        Me._Option2_5.TabStop = True
        Me._Option2_5.Text = "С - одинарное стекло"
        Me._Option2_5.UseVisualStyleBackColor = False
        '
        '_Option2_4
        '
        Me._Option2_4.BackColor = System.Drawing.Color.Khaki
        Me._Option2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_4, CType(4, Short))
        Me._Option2_4.Location = New System.Drawing.Point(8, 48)
        Me._Option2_4.Name = "_Option2_4"
        Me._Option2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_4.Size = New System.Drawing.Size(209, 23)
        Me._Option2_4.TabIndex = 27
        Me._Option2_4.TabStop = True
        Me._Option2_4.Text = "СПД - двухкамерный стеклопакет"
        Me._Option2_4.UseVisualStyleBackColor = False
        '
        '_Option2_3
        '
        Me._Option2_3.BackColor = System.Drawing.Color.Khaki
        Me._Option2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_3, CType(3, Short))
        Me._Option2_3.Location = New System.Drawing.Point(8, 21)
        Me._Option2_3.Name = "_Option2_3"
        Me._Option2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_3.Size = New System.Drawing.Size(209, 23)
        Me._Option2_3.TabIndex = 26
        Me._Option2_3.TabStop = True
        Me._Option2_3.Text = "СПО - однокамерный стеклопакет"
        Me._Option2_3.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Khaki
        Me.Frame3.Controls.Add(Me.Check2)
        Me.Frame3.Controls.Add(Me._Option2_0)
        Me.Frame3.Controls.Add(Me._Option2_1)
        Me.Frame3.Controls.Add(Me._Option2_2)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 24)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(241, 208)
        Me.Frame3.TabIndex = 6
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Вариант конструкции изделия"
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.Khaki
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(9, 138)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(226, 61)
        Me.Check2.TabIndex = 28
        Me.Check2.Text = "из алюминиевых профилей с декоративными накладками (планками) из различных матер" &
    "иалов (ППн, КПн, КПзн) "
        Me.Check2.UseVisualStyleBackColor = False
        '
        '_Option2_0
        '
        Me._Option2_0.BackColor = System.Drawing.Color.Khaki
        Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me._Option2_0.Location = New System.Drawing.Point(8, 16)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_0.Size = New System.Drawing.Size(224, 33)
        Me._Option2_0.TabIndex = 9
        Me._Option2_0.TabStop = True
        Me._Option2_0.Text = "из полых профилей из алюминиевых сплавов  (ПП)"
        Me._Option2_0.UseVisualStyleBackColor = False
        '
        '_Option2_1
        '
        Me._Option2_1.BackColor = System.Drawing.Color.Khaki
        Me._Option2_1.Checked = True
        Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        Me._Option2_1.Location = New System.Drawing.Point(7, 45)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_1.Size = New System.Drawing.Size(221, 38)
        Me._Option2_1.TabIndex = 8
        Me._Option2_1.TabStop = True
        Me._Option2_1.Text = "из комбинированных профилей с термоизоляционной вставкой  (КП)"
        Me._Option2_1.UseVisualStyleBackColor = False
        '
        '_Option2_2
        '
        Me._Option2_2.BackColor = System.Drawing.Color.Khaki
        Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
        Me._Option2_2.Location = New System.Drawing.Point(8, 81)
        Me._Option2_2.Name = "_Option2_2"
        Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_2.Size = New System.Drawing.Size(223, 54)
        Me._Option2_2.TabIndex = 7
        Me._Option2_2.TabStop = True
        Me._Option2_2.Text = "из комбинированных профилей с термоизоляционной вставкой, заполненной утеплителем" &
    " (КПз)."
        Me._Option2_2.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Khaki
        Me.Frame5.Controls.Add(Me.Check3)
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
        Me.Frame5.Size = New System.Drawing.Size(241, 111)
        Me.Frame5.TabIndex = 2
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Размер коробки"
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.Color.Khaki
        Me.Check3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(12, 89)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(205, 16)
        Me.Check3.TabIndex = 43
        Me.Check3.Text = "Указывать в заказе толщину "
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(144, 64)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(73, 20)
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
        Me.Text2.Location = New System.Drawing.Point(144, 44)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(73, 20)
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
        Me.Text1.Size = New System.Drawing.Size(73, 20)
        Me.Text1.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Khaki
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(121, 17)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Толщина коробки, мм"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Khaki
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Ширина коробки, мм"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Khaki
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
        'Form77
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(1192, 573)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form77"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Окно деревянное"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
