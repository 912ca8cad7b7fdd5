<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form13
#Region "Windows Form Designer generated code "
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
Public WithEvents Option7 As System.Windows.Forms.RadioButton
Public WithEvents Option6 As System.Windows.Forms.RadioButton
Public WithEvents Option5 As System.Windows.Forms.RadioButton
Public WithEvents Option4 As System.Windows.Forms.RadioButton
Public WithEvents Option2 As System.Windows.Forms.RadioButton
Public WithEvents Option1 As System.Windows.Forms.RadioButton
Public WithEvents Image1 As System.Windows.Forms.PictureBox
Public WithEvents Frame4 As System.Windows.Forms.GroupBox
Public WithEvents _Option3_5 As System.Windows.Forms.RadioButton
Public WithEvents _Option3_6 As System.Windows.Forms.RadioButton
Public WithEvents _Option3_7 As System.Windows.Forms.RadioButton
Public WithEvents Frame5 As System.Windows.Forms.GroupBox
Public WithEvents Command1 As System.Windows.Forms.Button
Public WithEvents Frame1 As System.Windows.Forms.GroupBox
Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form13))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Option7 = New System.Windows.Forms.RadioButton
		Me.Option6 = New System.Windows.Forms.RadioButton
		Me.Option5 = New System.Windows.Forms.RadioButton
		Me.Option4 = New System.Windows.Forms.RadioButton
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me._Option3_5 = New System.Windows.Forms.RadioButton
		Me._Option3_6 = New System.Windows.Forms.RadioButton
		Me._Option3_7 = New System.Windows.Forms.RadioButton
		Me.Command1 = New System.Windows.Forms.Button
		Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Frame1.SuspendLayout()
		Me.Frame4.SuspendLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame5.SuspendLayout()
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame1.Controls.Add(Me.Frame4)
		Me.Frame1.Controls.Add(Me.Frame5)
		Me.Frame1.Controls.Add(Me.Command1)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame1.ForeColor = System.Drawing.Color.White
		Me.Frame1.Location = New System.Drawing.Point(8, 6)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(712, 437)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Данные по заказу"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Frame4.Controls.Add(Me.Option7)
		Me.Frame4.Controls.Add(Me.Option6)
		Me.Frame4.Controls.Add(Me.Option5)
		Me.Frame4.Controls.Add(Me.Option4)
		Me.Frame4.Controls.Add(Me.Option2)
		Me.Frame4.Controls.Add(Me.Option1)
		Me.Frame4.Controls.Add(Me.Image1)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Frame4.ForeColor = System.Drawing.Color.White
		Me.Frame4.Location = New System.Drawing.Point(13, 120)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(689, 305)
		Me.Frame4.TabIndex = 6
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Тип огнестойкости и дымогазонепроницаемости"
		'
		'Option7
		'
		Me.Option7.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option7.Location = New System.Drawing.Point(648, 264)
		Me.Option7.Name = "Option7"
		Me.Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option7.Size = New System.Drawing.Size(17, 20)
		Me.Option7.TabIndex = 12
		Me.Option7.TabStop = True
		Me.Option7.UseVisualStyleBackColor = False
		'
		'Option6
		'
		Me.Option6.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option6.Location = New System.Drawing.Point(647, 234)
		Me.Option6.Name = "Option6"
		Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option6.Size = New System.Drawing.Size(17, 20)
		Me.Option6.TabIndex = 11
		Me.Option6.TabStop = True
		Me.Option6.UseVisualStyleBackColor = False
		'
		'Option5
		'
		Me.Option5.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option5.Location = New System.Drawing.Point(648, 193)
		Me.Option5.Name = "Option5"
		Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option5.Size = New System.Drawing.Size(17, 20)
		Me.Option5.TabIndex = 10
		Me.Option5.TabStop = True
		Me.Option5.UseVisualStyleBackColor = False
		'
		'Option4
		'
		Me.Option4.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option4.Location = New System.Drawing.Point(648, 161)
		Me.Option4.Name = "Option4"
		Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option4.Size = New System.Drawing.Size(17, 20)
		Me.Option4.TabIndex = 9
		Me.Option4.TabStop = True
		Me.Option4.UseVisualStyleBackColor = False
		'
		'Option2
		'
		Me.Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.Location = New System.Drawing.Point(648, 129)
		Me.Option2.Name = "Option2"
		Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option2.Size = New System.Drawing.Size(17, 20)
		Me.Option2.TabIndex = 8
		Me.Option2.TabStop = True
		Me.Option2.UseVisualStyleBackColor = False
		'
		'Option1
		'
		Me.Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Option1.Checked = True
		Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.Location = New System.Drawing.Point(648, 90)
		Me.Option1.Name = "Option1"
		Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option1.Size = New System.Drawing.Size(17, 20)
		Me.Option1.TabIndex = 7
		Me.Option1.TabStop = True
		Me.Option1.UseVisualStyleBackColor = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(16, 25)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(621, 266)
		Me.Image1.TabIndex = 13
		Me.Image1.TabStop = False
		'
		'Frame5
		'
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
		'
		'_Option3_5
		'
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
		'
		'_Option3_6
		'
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
		'
		'_Option3_7
		'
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
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(329, 54)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(97, 25)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "Заказать"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'form13
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(733, 455)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "form13"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Блоки дверные стальные"
		Me.Frame1.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame5.ResumeLayout(False)
		CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
