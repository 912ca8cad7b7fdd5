Option Strict Off
Option Explicit On
''' <summary>
''' Licence information (Form1's "Информация о лицензии"): the program's version, the licence
''' state as Form1 has it (the key menu kl is shown while the program is not registered) and the
''' folder that holds the key files.
''' </summary>
Friend Class licenz
	Inherits System.Windows.Forms.Form

	Private Sub licenz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim s As String
		If Form1.kl.Visible Then
			s = "Программа не зарегистрирована (демоверсия): в спецификации не более трех строк, половина базы данных заблокирована. Для регистрации используйте меню ""Ключ""."
		Else
			s = "Программа зарегистрирована."
		End If
		Label1.Text = "ZENMETRO-Спецификация " & svershion & vbCrLf & vbCrLf & s & vbCrLf & vbCrLf & "Папка ключей: " & stempdir_
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
End Class
