<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class rezina
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Option1_14 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_13 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_12 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_11 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_10 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_9 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_8 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_7 As System.Windows.Forms.RadioButton
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _Option1_5 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _Option1_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'ПРИМЕЧАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rezina))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._Option1_14 = New System.Windows.Forms.RadioButton()
        Me._Option1_13 = New System.Windows.Forms.RadioButton()
        Me._Option1_12 = New System.Windows.Forms.RadioButton()
        Me._Option1_11 = New System.Windows.Forms.RadioButton()
        Me._Option1_10 = New System.Windows.Forms.RadioButton()
        Me._Option1_9 = New System.Windows.Forms.RadioButton()
        Me._Option1_8 = New System.Windows.Forms.RadioButton()
        Me._Option1_7 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._Option1_5 = New System.Windows.Forms.RadioButton()
        Me._Option1_3 = New System.Windows.Forms.RadioButton()
        Me._Option1_4 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._Option1_2 = New System.Windows.Forms.RadioButton()
        Me._Option1_1 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Option1_6 = New System.Windows.Forms.RadioButton()
        Me._Option1_0 = New System.Windows.Forms.RadioButton()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout
        Me.Frame6.SuspendLayout
        Me.Frame5.SuspendLayout
        Me.Frame4.SuspendLayout
        CType(Me.Image1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Frame3.SuspendLayout
        Me.Frame2.SuspendLayout
        CType(Me.Option1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame1.Controls.Add(Me.Frame6)
        Me.Frame1.Controls.Add(Me.Frame5)
        Me.Frame1.Controls.Add(Me.Frame4)
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.Command1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame1.Location = New System.Drawing.Point(9, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(699, 371)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = false
        Me.Frame1.Text = "Данные по заказу"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame6.Controls.Add(Me._Option1_14)
        Me.Frame6.Controls.Add(Me._Option1_13)
        Me.Frame6.Controls.Add(Me._Option1_12)
        Me.Frame6.Controls.Add(Me._Option1_11)
        Me.Frame6.Controls.Add(Me._Option1_10)
        Me.Frame6.Controls.Add(Me._Option1_9)
        Me.Frame6.Controls.Add(Me._Option1_8)
        Me.Frame6.Controls.Add(Me._Option1_7)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame6.Location = New System.Drawing.Point(210, 282)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(154, 79)
        Me.Frame6.TabIndex = 13
        Me.Frame6.TabStop = false
        Me.Frame6.Text = "Твердость"
        '
        '_Option1_14
        '
        Me._Option1_14.AutoSize = true
        Me._Option1_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_14, CType(14,Short))
        Me._Option1_14.Location = New System.Drawing.Point(111, 53)
        Me._Option1_14.Name = "_Option1_14"
        Me._Option1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_14.Size = New System.Drawing.Size(37, 18)
        Me._Option1_14.TabIndex = 21
        Me._Option1_14.TabStop = true
        Me._Option1_14.Text = "Т2"
        Me._Option1_14.UseVisualStyleBackColor = false
        Me._Option1_14.Visible = false
        '
        '_Option1_13
        '
        Me._Option1_13.AutoSize = true
        Me._Option1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_13, CType(13,Short))
        Me._Option1_13.Location = New System.Drawing.Point(111, 27)
        Me._Option1_13.Name = "_Option1_13"
        Me._Option1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_13.Size = New System.Drawing.Size(37, 18)
        Me._Option1_13.TabIndex = 20
        Me._Option1_13.TabStop = true
        Me._Option1_13.Text = "Т1"
        Me._Option1_13.UseVisualStyleBackColor = false
        '
        '_Option1_12
        '
        Me._Option1_12.AutoSize = true
        Me._Option1_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_12, CType(12,Short))
        Me._Option1_12.Location = New System.Drawing.Point(81, 53)
        Me._Option1_12.Name = "_Option1_12"
        Me._Option1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_12.Size = New System.Drawing.Size(31, 18)
        Me._Option1_12.TabIndex = 19
        Me._Option1_12.TabStop = true
        Me._Option1_12.Text = "Т"
        Me._Option1_12.UseVisualStyleBackColor = false
        '
        '_Option1_11
        '
        Me._Option1_11.AutoSize = true
        Me._Option1_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_11, CType(11,Short))
        Me._Option1_11.Location = New System.Drawing.Point(74, 27)
        Me._Option1_11.Name = "_Option1_11"
        Me._Option1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_11.Size = New System.Drawing.Size(38, 18)
        Me._Option1_11.TabIndex = 18
        Me._Option1_11.TabStop = true
        Me._Option1_11.Text = "С2"
        Me._Option1_11.UseVisualStyleBackColor = false
        Me._Option1_11.Visible = false
        '
        '_Option1_10
        '
        Me._Option1_10.AutoSize = true
        Me._Option1_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_10.Checked = true
        Me._Option1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_10, CType(10,Short))
        Me._Option1_10.Location = New System.Drawing.Point(45, 53)
        Me._Option1_10.Name = "_Option1_10"
        Me._Option1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_10.Size = New System.Drawing.Size(38, 18)
        Me._Option1_10.TabIndex = 17
        Me._Option1_10.TabStop = true
        Me._Option1_10.Text = "С1"
        Me._Option1_10.UseVisualStyleBackColor = false
        '
        '_Option1_9
        '
        Me._Option1_9.AutoSize = true
        Me._Option1_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_9, CType(9,Short))
        Me._Option1_9.Location = New System.Drawing.Point(9, 27)
        Me._Option1_9.Name = "_Option1_9"
        Me._Option1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_9.Size = New System.Drawing.Size(33, 18)
        Me._Option1_9.TabIndex = 16
        Me._Option1_9.TabStop = true
        Me._Option1_9.Text = "М"
        Me._Option1_9.UseVisualStyleBackColor = false
        '
        '_Option1_8
        '
        Me._Option1_8.AutoSize = true
        Me._Option1_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_8, CType(8,Short))
        Me._Option1_8.Location = New System.Drawing.Point(9, 53)
        Me._Option1_8.Name = "_Option1_8"
        Me._Option1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_8.Size = New System.Drawing.Size(39, 18)
        Me._Option1_8.TabIndex = 15
        Me._Option1_8.TabStop = true
        Me._Option1_8.Text = "М1"
        Me._Option1_8.UseVisualStyleBackColor = false
        '
        '_Option1_7
        '
        Me._Option1_7.AutoSize = true
        Me._Option1_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_7, CType(7,Short))
        Me._Option1_7.Location = New System.Drawing.Point(45, 27)
        Me._Option1_7.Name = "_Option1_7"
        Me._Option1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_7.Size = New System.Drawing.Size(32, 18)
        Me._Option1_7.TabIndex = 14
        Me._Option1_7.TabStop = true
        Me._Option1_7.Text = "С"
        Me._Option1_7.UseVisualStyleBackColor = false
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame5.Controls.Add(Me._Option1_5)
        Me.Frame5.Controls.Add(Me._Option1_3)
        Me.Frame5.Controls.Add(Me._Option1_4)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame5.Location = New System.Drawing.Point(18, 282)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(184, 79)
        Me.Frame5.TabIndex = 9
        Me.Frame5.TabStop = false
        Me.Frame5.Text = "Марка"
        '
        '_Option1_5
        '
        Me._Option1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_5, CType(5,Short))
        Me._Option1_5.Location = New System.Drawing.Point(129, 27)
        Me._Option1_5.Name = "_Option1_5"
        Me._Option1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_5.Size = New System.Drawing.Size(49, 26)
        Me._Option1_5.TabIndex = 12
        Me._Option1_5.TabStop = true
        Me._Option1_5.Text = "МБС"
        Me._Option1_5.UseVisualStyleBackColor = false
        '
        '_Option1_3
        '
        Me._Option1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_3.Checked = true
        Me._Option1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_3, CType(3,Short))
        Me._Option1_3.Location = New System.Drawing.Point(72, 27)
        Me._Option1_3.Name = "_Option1_3"
        Me._Option1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_3.Size = New System.Drawing.Size(52, 26)
        Me._Option1_3.TabIndex = 11
        Me._Option1_3.TabStop = true
        Me._Option1_3.Text = "АМС"
        Me._Option1_3.UseVisualStyleBackColor = false
        '
        '_Option1_4
        '
        Me._Option1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_4, CType(4,Short))
        Me._Option1_4.Location = New System.Drawing.Point(9, 27)
        Me._Option1_4.Name = "_Option1_4"
        Me._Option1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_4.Size = New System.Drawing.Size(61, 26)
        Me._Option1_4.TabIndex = 10
        Me._Option1_4.TabStop = true
        Me._Option1_4.Text = "ТМКЩ"
        Me._Option1_4.UseVisualStyleBackColor = false
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame4.Controls.Add(Me.Image1)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame4.Location = New System.Drawing.Point(483, 18)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(205, 343)
        Me.Frame4.TabIndex = 8
        Me.Frame4.TabStop = false
        Me.Frame4.Text = "Рисунок"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"),System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(12, 18)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(184, 317)
        Me.Image1.TabIndex = 0
        Me.Image1.TabStop = false
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame3.Controls.Add(Me._Option1_2)
        Me.Frame3.Controls.Add(Me._Option1_1)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame3.Location = New System.Drawing.Point(18, 171)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(460, 109)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = false
        Me.Frame3.Text = "Вид"
        '
        '_Option1_2
        '
        Me._Option1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_2, CType(2,Short))
        Me._Option1_2.Location = New System.Drawing.Point(9, 54)
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_2.Size = New System.Drawing.Size(439, 50)
        Me._Option1_2.TabIndex = 7
        Me._Option1_2.TabStop = true
        Me._Option1_2.Text = "Н - неформовые пластины, изготовляемые методом вулканизации в котлах, а также на" & _ 
    " вулканизаторах непрерывного действия; "
        Me._Option1_2.UseVisualStyleBackColor = false
        '
        '_Option1_1
        '
        Me._Option1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_1.Checked = true
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_1, CType(1,Short))
        Me._Option1_1.Location = New System.Drawing.Point(9, 18)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(439, 44)
        Me._Option1_1.TabIndex = 6
        Me._Option1_1.TabStop = true
        Me._Option1_1.Text = "Ф - формовые пластины, изготовляемые методом вулканизации в пресс-формах на вулк" & _ 
    "анизационных прессах; "
        Me._Option1_1.UseVisualStyleBackColor = false
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.Frame2.Controls.Add(Me._Option1_6)
        Me.Frame2.Controls.Add(Me._Option1_0)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Frame2.Location = New System.Drawing.Point(18, 18)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(460, 151)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = false
        Me.Frame2.Text = "Класс"
        '
        '_Option1_6
        '
        Me._Option1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_6, CType(6,Short))
        Me._Option1_6.Location = New System.Drawing.Point(9, 18)
        Me._Option1_6.Name = "_Option1_6"
        Me._Option1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_6.Size = New System.Drawing.Size(439, 47)
        Me._Option1_6.TabIndex = 4
        Me._Option1_6.TabStop = true
        Me._Option1_6.Text = "1 - пластина толщиной от 1,0 до 20,0 мм, предназначенная для изготовления резино" & _ 
    "-технических изделий, служащих для уплотнения узлов, работающих под давлением " & _ 
    "свыше 0,1 МПа"
        Me._Option1_6.UseVisualStyleBackColor = false
        '
        '_Option1_0
        '
        Me._Option1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me._Option1_0.Checked = true
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me._Option1_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Option1.SetIndex(Me._Option1_0, CType(0,Short))
        Me._Option1_0.Location = New System.Drawing.Point(9, 69)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(439, 76)
        Me._Option1_0.TabIndex = 3
        Me._Option1_0.TabStop = true
        Me._Option1_0.Text = resources.GetString("_Option1_0.Text")
        Me._Option1_0.UseVisualStyleBackColor = false
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(372, 315)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(97, 25)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "Заказать"
        Me.Command1.UseVisualStyleBackColor = false
        '
        'rezina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer), CType(CType(53,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(719, 391)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "rezina"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Пластины резиновые"
        Me.Frame1.ResumeLayout(false)
        Me.Frame6.ResumeLayout(false)
        Me.Frame6.PerformLayout
        Me.Frame5.ResumeLayout(false)
        Me.Frame4.ResumeLayout(false)
        CType(Me.Image1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Frame3.ResumeLayout(false)
        Me.Frame2.ResumeLayout(false)
        CType(Me.Option1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
