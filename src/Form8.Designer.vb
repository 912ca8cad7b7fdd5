<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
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
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_6 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_7 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_4 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_5 As System.Windows.Forms.RadioButton
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _Option3_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option3_2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._Option1_0 = New System.Windows.Forms.RadioButton
        Me._Option1_1 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Option2_0 = New System.Windows.Forms.RadioButton
        Me._Option2_1 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._Option3_6 = New System.Windows.Forms.RadioButton
        Me._Option3_7 = New System.Windows.Forms.RadioButton
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me._Option3_4 = New System.Windows.Forms.RadioButton
        Me._Option3_5 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me._Option3_0 = New System.Windows.Forms.RadioButton
        Me._Option3_1 = New System.Windows.Forms.RadioButton
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me._Option3_3 = New System.Windows.Forms.RadioButton
        Me._Option3_2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(117, 324)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(97, 25)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "Заказать"
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me._Option1_0)
        Me.Frame1.Controls.Add(Me._Option1_1)
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(314, 48)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Вид обработки"
        '
        '_Option1_0
        '
        Me._Option1_0.Checked = True
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(8, 18)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.Size = New System.Drawing.Size(150, 24)
        Me._Option1_0.TabIndex = 2
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "Термически обработанная (О)"
        '
        '_Option1_1
        '
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(160, 18)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.Size = New System.Drawing.Size(148, 24)
        Me._Option1_1.TabIndex = 3
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "Необработанная"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me._Option2_0)
        Me.Frame2.Controls.Add(Me._Option2_1)
        Me.Frame2.Location = New System.Drawing.Point(8, 60)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(314, 48)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Вид покрытия"
        '
        '_Option2_0
        '
        Me._Option2_0.Checked = True
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me._Option2_0.Location = New System.Drawing.Point(8, 18)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.Size = New System.Drawing.Size(150, 24)
        Me._Option2_0.TabIndex = 5
        Me._Option2_0.TabStop = True
        Me._Option2_0.Text = "Без покрытия"
        '
        '_Option2_1
        '
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        Me._Option2_1.Location = New System.Drawing.Point(160, 18)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.Size = New System.Drawing.Size(148, 24)
        Me._Option2_1.TabIndex = 6
        Me._Option2_1.TabStop = True
        Me._Option2_1.Text = "Оцинкованная (Ц)"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me._Option3_6)
        Me.Frame3.Controls.Add(Me._Option3_7)
        Me.Frame3.Location = New System.Drawing.Point(8, 112)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(314, 48)
        Me.Frame3.TabIndex = 7
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Точность изготовления"
        '
        '_Option3_6
        '
        Me._Option3_6.Checked = True
        Me.Option3.SetIndex(Me._Option3_6, CType(6, Short))
        Me._Option3_6.Location = New System.Drawing.Point(8, 18)
        Me._Option3_6.Name = "_Option3_6"
        Me._Option3_6.Size = New System.Drawing.Size(150, 24)
        Me._Option3_6.TabIndex = 8
        Me._Option3_6.TabStop = True
        Me._Option3_6.Text = "Нормальная"
        '
        '_Option3_7
        '
        Me.Option3.SetIndex(Me._Option3_7, CType(7, Short))
        Me._Option3_7.Location = New System.Drawing.Point(160, 18)
        Me._Option3_7.Name = "_Option3_7"
        Me._Option3_7.Size = New System.Drawing.Size(148, 24)
        Me._Option3_7.TabIndex = 9
        Me._Option3_7.TabStop = True
        Me._Option3_7.Text = "Повышенная (П)"
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me._Option3_4)
        Me.Frame7.Controls.Add(Me._Option3_5)
        Me.Frame7.Location = New System.Drawing.Point(8, 164)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(314, 48)
        Me.Frame7.TabIndex = 10
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Поверхность (термически обработанная)"
        '
        '_Option3_4
        '
        Me.Option3.SetIndex(Me._Option3_4, CType(4, Short))
        Me._Option3_4.Location = New System.Drawing.Point(8, 18)
        Me._Option3_4.Name = "_Option3_4"
        Me._Option3_4.Size = New System.Drawing.Size(150, 24)
        Me._Option3_4.TabIndex = 11
        Me._Option3_4.TabStop = True
        Me._Option3_4.Text = "Светлая (С)"
        '
        '_Option3_5
        '
        Me._Option3_5.Checked = True
        Me.Option3.SetIndex(Me._Option3_5, CType(5, Short))
        Me._Option3_5.Location = New System.Drawing.Point(160, 18)
        Me._Option3_5.Name = "_Option3_5"
        Me._Option3_5.Size = New System.Drawing.Size(148, 24)
        Me._Option3_5.TabIndex = 12
        Me._Option3_5.TabStop = True
        Me._Option3_5.Text = "Черная (Ч)"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me._Option3_0)
        Me.Frame4.Controls.Add(Me._Option3_1)
        Me.Frame4.Location = New System.Drawing.Point(8, 216)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(314, 48)
        Me.Frame4.TabIndex = 13
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Класс цинкового покрытия"
        '
        '_Option3_0
        '
        Me._Option3_0.Checked = True
        Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
        Me._Option3_0.Location = New System.Drawing.Point(8, 18)
        Me._Option3_0.Name = "_Option3_0"
        Me._Option3_0.Size = New System.Drawing.Size(150, 24)
        Me._Option3_0.TabIndex = 14
        Me._Option3_0.TabStop = True
        Me._Option3_0.Text = "1 класс (1Ц)"
        '
        '_Option3_1
        '
        Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
        Me._Option3_1.Location = New System.Drawing.Point(160, 18)
        Me._Option3_1.Name = "_Option3_1"
        Me._Option3_1.Size = New System.Drawing.Size(148, 24)
        Me._Option3_1.TabIndex = 15
        Me._Option3_1.TabStop = True
        Me._Option3_1.Text = "2 класс (2Ц)"
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me._Option3_3)
        Me.Frame6.Controls.Add(Me._Option3_2)
        Me.Frame6.Location = New System.Drawing.Point(8, 268)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(314, 48)
        Me.Frame6.TabIndex = 16
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Группа по механическим свойствам"
        '
        '_Option3_3
        '
        Me._Option3_3.Checked = True
        Me.Option3.SetIndex(Me._Option3_3, CType(3, Short))
        Me._Option3_3.Location = New System.Drawing.Point(8, 18)
        Me._Option3_3.Name = "_Option3_3"
        Me._Option3_3.Size = New System.Drawing.Size(150, 24)
        Me._Option3_3.TabIndex = 17
        Me._Option3_3.TabStop = True
        Me._Option3_3.Text = "I"
        '
        '_Option3_2
        '
        Me.Option3.SetIndex(Me._Option3_2, CType(2, Short))
        Me._Option3_2.Location = New System.Drawing.Point(160, 18)
        Me._Option3_2.Name = "_Option3_2"
        Me._Option3_2.Size = New System.Drawing.Size(148, 24)
        Me._Option3_2.TabIndex = 18
        Me._Option3_2.TabStop = True
        Me._Option3_2.Text = "II"
        '
        'Form8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 360)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Проволока по ГОСТ 3282-74"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
