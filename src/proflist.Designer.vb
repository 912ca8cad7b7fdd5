<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class proflist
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
	Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents ComboBox4 As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents TextBox5 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents TextBox8 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.ComboBox3 = New System.Windows.Forms.ComboBox()
		Me.CheckBox1 = New System.Windows.Forms.CheckBox()
		Me.CheckBox2 = New System.Windows.Forms.CheckBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ComboBox4 = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.TextBox5 = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.ComboBox5 = New System.Windows.Forms.ComboBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.TextBox8 = New System.Windows.Forms.TextBox()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.ComboBox3)
		Me.Frame1.Controls.Add(Me.CheckBox1)
		Me.Frame1.Controls.Add(Me.CheckBox2)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.ComboBox4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.TextBox5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.ComboBox5)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.TextBox8)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Controls.Add(Me.Command2)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.Location = New System.Drawing.Point(9, 9)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(344, 263)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(180, 17)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Класс прочности стали"
		Me.ComboBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox3.Items.AddRange(New Object() {"220", "250", "280", "320", "350"})
		Me.ComboBox3.Location = New System.Drawing.Point(200, 21)
		Me.ComboBox3.Name = "ComboBox3"
		Me.ComboBox3.Size = New System.Drawing.Size(130, 21)
		Me.ComboBox3.TabIndex = 2
		Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.CheckBox1.Checked = True
		Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox1.UseVisualStyleBackColor = False
		Me.CheckBox1.Location = New System.Drawing.Point(12, 52)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(318, 20)
		Me.CheckBox1.TabIndex = 3
		Me.CheckBox1.Text = "Цинковое покрытие лицевой стороны (Ц1)"
		Me.CheckBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.CheckBox2.Checked = True
		Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox2.UseVisualStyleBackColor = False
		Me.CheckBox2.Location = New System.Drawing.Point(12, 76)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(318, 20)
		Me.CheckBox2.TabIndex = 4
		Me.CheckBox2.Text = "Цинковое покрытие обратной стороны (Ц1)"
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 106)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(318, 17)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Полимерное покрытие лицевой стороны"
		Me.ComboBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox4.Items.AddRange(New Object() {"ПЭ - полиэфирное", "ПВДФ - поливинилиденфторидное", "ПУ - полиуретановое", "ПВХ - пластизоль", "Без полимерного покрытия"})
		Me.ComboBox4.Location = New System.Drawing.Point(12, 126)
		Me.ComboBox4.Name = "ComboBox4"
		Me.ComboBox4.Size = New System.Drawing.Size(230, 21)
		Me.ComboBox4.TabIndex = 6
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.Location = New System.Drawing.Point(250, 129)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(30, 17)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "RAL"
		Me.TextBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.TextBox5.Location = New System.Drawing.Point(282, 126)
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.Size = New System.Drawing.Size(48, 20)
		Me.TextBox5.TabIndex = 8
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label4.Location = New System.Drawing.Point(12, 156)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(318, 17)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "Полимерное покрытие обратной стороны"
		Me.ComboBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox5.Items.AddRange(New Object() {"ПЭ - полиэфирное", "ПВДФ - поливинилиденфторидное", "ПУ - полиуретановое", "ПВХ - пластизоль", "Без полимерного покрытия"})
		Me.ComboBox5.Location = New System.Drawing.Point(12, 176)
		Me.ComboBox5.Name = "ComboBox5"
		Me.ComboBox5.Size = New System.Drawing.Size(230, 21)
		Me.ComboBox5.TabIndex = 10
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label5.Location = New System.Drawing.Point(250, 179)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(30, 17)
		Me.Label5.TabIndex = 11
		Me.Label5.Text = "RAL"
		Me.TextBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.TextBox8.Location = New System.Drawing.Point(282, 176)
		Me.TextBox8.Name = "TextBox8"
		Me.TextBox8.Size = New System.Drawing.Size(48, 20)
		Me.TextBox8.TabIndex = 12
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.UseVisualStyleBackColor = False
		Me.Command1.Location = New System.Drawing.Point(70, 220)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.TabIndex = 13
		Me.Command1.Text = "Заказать"
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command2.Location = New System.Drawing.Point(177, 220)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(97, 25)
		Me.Command2.TabIndex = 14
		Me.Command2.Text = "Отмена"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(119, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(362, 281)
		Me.Controls.Add(Me.Frame1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "proflist"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Профили стальные гнутые гофрированные"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
