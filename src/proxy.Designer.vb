<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class proxy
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
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.Text2 = New System.Windows.Forms.TextBox()
		Me.Text3 = New System.Windows.Forms.TextBox()
		Me.Text4 = New System.Windows.Forms.TextBox()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(90, 17)
		Me.Label1.Text = "Адрес"
		Me.Label2.Location = New System.Drawing.Point(12, 42)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(90, 17)
		Me.Label2.Text = "Порт"
		Me.Label3.Location = New System.Drawing.Point(12, 69)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(90, 17)
		Me.Label3.Text = "Логин"
		Me.Label4.Location = New System.Drawing.Point(12, 96)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(90, 17)
		Me.Label4.Text = "Пароль"
		Me.Text1.Location = New System.Drawing.Point(108, 12)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(180, 20)
		Me.Text1.TabIndex = 0
		Me.Text2.Location = New System.Drawing.Point(108, 39)
		Me.Text2.Name = "Text2"
		Me.Text2.Size = New System.Drawing.Size(60, 20)
		Me.Text2.TabIndex = 1
		Me.Text3.Location = New System.Drawing.Point(108, 66)
		Me.Text3.Name = "Text3"
		Me.Text3.Size = New System.Drawing.Size(180, 20)
		Me.Text3.TabIndex = 2
		Me.Text4.Location = New System.Drawing.Point(108, 93)
		Me.Text4.Name = "Text4"
		Me.Text4.Size = New System.Drawing.Size(180, 20)
		Me.Text4.TabIndex = 3
		Me.Text4.UseSystemPasswordChar = True
		Me.Command1.Location = New System.Drawing.Point(60, 126)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(84, 25)
		Me.Command1.TabIndex = 4
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = True
		Me.Command2.Location = New System.Drawing.Point(156, 126)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(84, 25)
		Me.Command2.TabIndex = 5
		Me.Command2.Text = "Отмена"
		Me.Command2.UseVisualStyleBackColor = True
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(300, 162)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "proxy"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Прокси-сервер"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
