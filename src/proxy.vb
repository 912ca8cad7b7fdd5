Option Strict Off
Option Explicit On
''' <summary>
''' Proxy settings (Form1's "Прокси-сервер", which disables Form1 while this form is open).
''' OK writes address, port, login and the password (proxy_to_code) to proxy.prx in
''' stempdir_common, the file keyhttp_Load reads at start; an empty address removes the file, so
''' the program connects without a proxy.
''' </summary>
Friend Class proxy
	Inherits System.Windows.Forms.Form

	Private Sub proxy_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = s_proxy_adress
		Text2.Text = s_proxy_port
		Text3.Text = s_proxy_logo
		Text4.Text = s_proxy_pass
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		s_proxy_adress = Text1.Text
		s_proxy_port = Text2.Text
		s_proxy_logo = Text3.Text
		s_proxy_pass = Text4.Text
		b_proxy = s_proxy_adress <> ""
		If b_proxy Then
			FileOpen(1, stempdir_common & "proxy.prx", OpenMode.Output)
			WriteLine(1, s_proxy_adress, s_proxy_port, s_proxy_logo, proxy_to_code(s_proxy_pass))
			FileClose(1)
		ElseIf System.IO.File.Exists(stempdir_common & "proxy.prx") Then
			Kill(stempdir_common & "proxy.prx")
		End If
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub

	Private Sub proxy_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
	End Sub
End Class
