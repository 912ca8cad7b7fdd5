Option Strict Off
Option Explicit On
''' <summary>
''' Order data for a profiled sheet by GOST 24045-2016 (Form1, catalogue 2 + 28, rows from 18).
''' Form1 resets b_zakaz, shows this form and waits until it is enabled again; b_zakaz then tells
''' an order (True) from a cancel (False). ComboBox4 and ComboBox5 hold the polymer coating of the
''' face and back side: the first four items are "code - name" (Form1 takes the code before " -"
''' and adds "RAL" with TextBox5 or TextBox8), the fifth is no coating ("Б").
''' </summary>
Friend Class proflist
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Form1 reads SelectedIndex and the text before "-", so every list starts with an item chosen.
	''' </summary>
	Private Sub proflist_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		ComboBox3.SelectedIndex = 0
		ComboBox4.SelectedIndex = 4
		ComboBox5.SelectedIndex = 4
	End Sub

	''' <summary>
	''' Hidden, not closed, so Form1 can still read the choices.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		b_zakaz = True
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		b_zakaz = False
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
	End Sub
End Class
