''' <summary>
''' Form1_FormClosing writes "Exit" into Text1(0) and then closes it; nothing else opens it.
''' </summary>
Friend Class sendvich
	Inherits System.Windows.Forms.Form
	Public Text1() As System.Windows.Forms.TextBox = {New System.Windows.Forms.TextBox}
End Class
