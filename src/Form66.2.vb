' Secondary window that, whether dismissed by its button or closed, re-enables Form1 and brings it
' to the front.
Option Strict Off
Option Explicit On
Friend Class Form66
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Hiding does not raise FormClosed, so Form1 is restored here as well.
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub
	
	Private Sub Form66_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
