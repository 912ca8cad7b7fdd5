''' <summary>
''' Form1_FormClosing closes it with the program's other windows; nothing else opens it.
''' </summary>
Friend Class ocin
	Inherits System.Windows.Forms.Form
End Class
