' Displays Image1 in a form that closes when the image or the form is clicked, and gives control
' back to Form1 when minimized or closed. Scrolling vs1 shifts the image horizontally.
Imports Microsoft.VisualBasic.Compatibility

Friend Class Frm2
	Inherits System.Windows.Forms.Form
	
	Private isec As Short
	
	Private Sub Frm2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Click
		' Form clicks go to the image handler, so a click anywhere closes the form.
		Image1_Click(Image1, New System.EventArgs())
	End Sub
	
	Private Sub Frm2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Form1.Enabled = True
			Form1.Activate()
		End If
	End Sub
	
	Private Sub Frm2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
	
	Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		Me.Close()
	End Sub
	
	Private Sub VS1_Change(ByVal newScrollValue As Integer)
		Image1.Left = CInt(VB6.TwipsToPixelsX(0 - newScrollValue))
		' Left and width shift by the same amount, keeping the right edge at 9600 twips: a value
		' of 600 gives Left -600 and Width 10200.
		Image1.Width = CInt(VB6.TwipsToPixelsX(9600 + newScrollValue))
	End Sub
	
	Private Sub VS1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles vs1.Scroll
		Select Case eventArgs.Type
			' Only EndScroll moves the image, so it updates once on release rather than during a
			' drag.
			Case System.Windows.Forms.ScrollEventType.EndScroll
				VS1_Change(eventArgs.NewValue)
		End Select
	End Sub
End Class
