' Returns control to Form1 whenever this form is minimized or closed, by re-enabling and
' activating it.
Option Strict Off
Option Explicit On
Friend Class Form4
	Inherits System.Windows.Forms.Form
	
	Private Sub Form4_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Form1.Enabled = True
			Form1.Activate()
		End If
		
	End Sub
	
	''' <summary>
	''' Closing also re-enables Form1, so it is not left disabled.
	''' </summary>
	Private Sub Form4_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
