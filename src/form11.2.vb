' Checks the steel door block options chosen on this dialog before handing control back to Form1.
' Command1 first requires the class options 8, 11 and 15 to be all checked or all unchecked. It
' then tests the door row selected in Form1.DBGrid2 against other options. Only if every rule
' passes does it hide the dialog and re-enable Form1.
Option Strict Off
Option Explicit On
Friend Class form11
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		'проверяем наличие выбора класса по 3-м позициям, при этом выбор по всем мах или всем мин
		If (Option2(8).Checked And Option2(11).Checked And Option2(15).Checked) Or _
			(Option2(8).Checked = False And Option2(11).Checked = False And Option2(15).Checked = False) Then
			
		Else
			MsgBox("Заказ двери по теплоизоляционным, звукоизоляционным свойствам и возодухонепроницаемости необходимо выполнять по всем параметрам с указанием класса (для всех) или без класса (для всех)!", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
			' Leaving here means only one warning is shown per click and the row rules never run.
			Exit Sub
		End If
		
		'проверяем наличие выбора класса М1 и ниже для входных двери и невходных
		If (Form1.DBGrid2.CurrentCell.RowIndex = 0 Or Form1.DBGrid2.CurrentCell.RowIndex = 1) And Option2(22).Checked Then
			MsgBox("Не допускается применение дверных блоков класса прочности М1 и ниже в качестве входных в здания и в квартиры.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
		ElseIf (Form1.DBGrid2.CurrentCell.RowIndex = 2 Or Form1.DBGrid2.CurrentCell.RowIndex = 3) And (Option2(8).Checked = False Or Option2(11).Checked = False Or Option2(15).Checked = False) Then 
			' The first check has passed, so any unchecked class option here means all three are
			' unchecked; rows 2 and 3 therefore require all three checked.
			MsgBox("По эксплуатационным характеристикам (приведенному сопротивлению теплопередаче, воздухо- и водопроницаемости, звукоизоляции) подразделяют на классы 1, 2, 3 только дверные блоки групп А, Б, Г.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
		ElseIf Form1.DBGrid2.CurrentCell.RowIndex = 4 And Option2(4).Checked = False Then
			MsgBox("Для дверного блока ДСУЗ задайте параметр взломоустойчивые.", MsgBoxStyle.Exclamation, "Заказ стального дверного блока")
		Else 
			' The dialog is hidden rather than closed, so its option selections stay set.
			Me.Visible = False
			Form1.Enabled = True
			Form1.Activate()
		End If
		
	End Sub
	
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		
		' Unchecking events are ignored, so only the newly checked button toggles Frame3; indices
		' other than 3 and 4 leave it unchanged.
		If eventSender.Checked Then
			Dim Index As Short = Option2.GetIndex(eventSender)
			If Index = 3 Then
				Frame3.Visible = True
			End If
			
			If Index = 4 Then
				Frame3.Visible = False
			End If
			
		End If
		
	End Sub
	
	
	Private Sub form11_FormClosing(eventSender As System.Object, eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		' Closing returns focus to Form1 without touching its Enabled state.
		Form1.Activate()
		
	End Sub
End Class
