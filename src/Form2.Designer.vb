<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(105, 17)
		Me.Label1.Text = "Номер бланка"
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(120, 8)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(257, 20)
		Me.Text1.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(8, 44)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(105, 17)
		Me.Label2.Text = "Исполнитель"
		'
		'Text2
		'
		Me.Text2.Location = New System.Drawing.Point(120, 40)
		Me.Text2.Name = "Text2"
		Me.Text2.Size = New System.Drawing.Size(257, 20)
		Me.Text2.TabIndex = 1
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(256, 72)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(121, 29)
		Me.Command1.TabIndex = 2
		Me.Command1.Text = "ОК"
		'
		'Form2
		'
		Me.AcceptButton = Me.Command1
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(385, 109)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form2"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Бланк - номер бланка / исполнитель"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
