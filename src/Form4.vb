Friend Class Form4
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Minimizing hands control back to Form1 the same way closing does, by re-enabling and
	''' activating it.
	''' </summary>
	Private Sub Form4_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Form1.Enabled = True
            Form1.Activate()
        End If
	End Sub
	
	''' <summary>
	''' Form1 is re-enabled and activated whenever this help window closes, however it was closed.
	''' </summary>
	Private Sub Form4_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
