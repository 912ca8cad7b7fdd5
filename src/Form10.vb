Option Strict Off
Option Explicit On
''' <summary>
''' Chooser for the toolbar buttons that cover several tables (pipes, channel slabs). The caller
''' fills sifr(1), sifr(2)… up to the first empty entry, disables Form1, shows this form and waits
''' until Form1 is enabled again; ifr then holds the number of the chosen line, or 0 when the form
''' was closed without a choice.
''' </summary>
Friend Class Form10
	Inherits System.Windows.Forms.Form

	Private Sub Form10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		ifr = 0
		List1.Items.Clear()
		For i = 1 To UBound(sifr)
			If sifr(i) = "" Then Exit For
			List1.Items.Add(sifr(i))
		Next
		If List1.Items.Count > 0 Then List1.SelectedIndex = 0
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		ifr = List1.SelectedIndex + 1
		Me.Close()
	End Sub

	''' <summary>
	''' However the form closes, Form1 is enabled again, which ends the caller's wait.
	''' </summary>
	Private Sub Form10_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
