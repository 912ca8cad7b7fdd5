Option Strict Off
Option Explicit On
Partial Friend Class form11
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Checks run in order and the first failing one shows a warning and leaves the dialog open;
	''' only when all pass is the dialog hidden.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Options 8, 11 and 15 are the unclassed choices for thermal, air-tightness and sound, so
		' these must be all checked or all unchecked.
		If (Option2(8).Checked And Option2(11).Checked And Option2(15).Checked) Or (Option2(8).Checked = False And Option2(11).Checked = False And Option2(15).Checked = False) Then
		Else
			MsgBox("Заказ двери по теплоизоляционным, звукоизоляционным свойствам и возодухонепроницаемости необходимо выполнять по всем параметрам с указанием класса (для всех) или без класса (для всех)!", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
			Exit Sub
			
		End If
		' The row index of the current cell in Form1.DBGrid2 selects the product group; option 22
		' is strength class M1.
		If (Form1.DBGrid2.CurrentCell.RowIndex = 0 Or Form1.DBGrid2.CurrentCell.RowIndex = 1) And Option2(22).Checked <> False Then 
			MsgBox("Не допускается применение дверных блоков класса прочности М1 и ниже в качестве входных в здания и в квартиры.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
			Exit Sub
		End If
		
		' Rows 2 and 3 require all three properties to stay unclassed.
		If (Form1.DBGrid2.CurrentCell.RowIndex = 2 Or Form1.DBGrid2.CurrentCell.RowIndex = 3) And (Option2(8).Checked = False Or Option2(11).Checked = False Or Option2(15).Checked = False) Then 
			MsgBox("По эксплуатационным характеристикам (приведенному сопротивлению теплопередаче, воздухо- и водопроницаемости, звукоизоляции) подразделяют на классы 1, 2, 3 только дверные блоки групп А, Б, Г.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
			Exit Sub
		End If
		
		If (Form1.DBGrid2.CurrentCell.RowIndex = 4) And Option2(4).Checked <> True Then 
			MsgBox("Для дверного блока ДСУЗ задайте параметр взломоустойчивые.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
			Exit Sub
		End If
		
		' Hiding rather than closing keeps this instance, and its selections, for later reads.
		Me.Visible = False
		Form1.Enabled = True
		Form1.Activate()
		
	End Sub
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		' CheckedChanged fires for both the cleared and the newly checked button, so only the
		' checked one acts: option 3 shows the strength-class group, option 4 hides it.
		If eventSender.Checked Then
			Dim Index As Short = Option2.GetIndex(eventSender)
			If Index = 3 Then Frame3.Visible = True
			If Index = 4 Then Frame3.Visible = False
		End If
	End Sub

    ''' <summary>
    ''' Returns focus to the main window.
    ''' </summary>
    Private Sub form11_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Activate()
    End Sub
End Class
