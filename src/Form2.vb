Option Strict Off
Option Explicit On
''' <summary>
''' Toolbar button 1: the number of the blank and the performer. Form1 puts the program folder in
''' its Text14 before showing this form; both values are kept there in the file "blank" and read
''' back the next time the form opens.
''' </summary>
Friend Class Form2
	Inherits System.Windows.Forms.Form

	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim s As String = ""
		If Not IO.File.Exists(Form1.Text14.Text + "blank") Then Exit Sub
		FileOpen(1, Form1.Text14.Text + "blank", OpenMode.Input)
		Input(1, s)
		Text1.Text = s
		Input(1, s)
		Text2.Text = s
		FileClose(1)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		FileOpen(1, Form1.Text14.Text + "blank", OpenMode.Output)
		WriteLine(1, Text1.Text, Text2.Text)
		FileClose(1)
		Me.Close()
	End Sub
End Class
