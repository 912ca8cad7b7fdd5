''' <summary>
''' Clicking Command1 hides this form, then re-enables Form1 and brings it to the front.
''' </summary>
Friend Class Form12
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
