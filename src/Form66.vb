Option Strict Off
Option Explicit On
''' <summary>
''' Both ways out of the dialog, the order button and closing the form, re-enable Form1 and activate
''' it; the button only hides this form, so its chosen options stay set.
''' </summary>
Friend Class Form66
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Me.Visible = False
		My.Forms.Form1.Enabled = True
		My.Forms.Form1.Activate()
	End Sub

	Private Sub Form66_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		My.Forms.Form1.Enabled = True
		My.Forms.Form1.Activate()
	End Sub
End Class
