Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Frm2
	Inherits System.Windows.Forms.Form
	Dim isec As Short
	
	
	''' <summary>
	''' Routes a click on the form's own surface to the picture's handler, so both kinds of click
	''' close the window the same way.
	''' </summary>
	Private Sub Frm2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
		Image1_Click(Image1, New System.EventArgs())
	End Sub
	
	Private Sub Frm2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Only the minimized state counts; restoring or maximizing leaves Form1 as it is.
		If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			Form1.Enabled = True
			Form1.Activate()
		End If
	End Sub
	
	Private Sub Frm2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
	
	Private Sub Image1_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Takes a value in twips: the picture moves left and grows wider by the same amount, so its
	''' right edge stays at 9600 twips; a value of 300 gives Left -300 and Width 9900 twips before
	''' the pixel conversion.
	''' </summary>
	Private Sub VS1_Change(ByVal newScrollValue As Integer)
		Image1.Left = CInt(VB6.TwipsToPixelsX(0 - newScrollValue))
		Image1.Width = CInt(VB6.TwipsToPixelsX(9600 + newScrollValue))
	End Sub
	
	Private Sub VS1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles vs1.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        ' Thumb movements take no action; only EndScroll moves the picture, once the scroll
        ' gesture finishes.
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.ThumbPosition

            Case System.Windows.Forms.ScrollEventType.ThumbTrack

            Case System.Windows.Forms.ScrollEventType.EndScroll

                Call VS1_Change(eventArgs.NewValue)
        End Select
    End Sub
End Class
