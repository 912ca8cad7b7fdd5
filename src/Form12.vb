Option Strict Off
Option Explicit On
Friend Class Form12
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Hiding rather than closing keeps this form instance and its checked options intact.
		Me.Visible = False
		' Enable Form1 before activating it, since a disabled form cannot take focus.
		My.Forms.Form1.Enabled = True
		My.Forms.Form1.Activate()
	End Sub
End Class
