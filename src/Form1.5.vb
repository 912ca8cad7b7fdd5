Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		Dim s As Short
		
		' Yes picks the building checklist and No the foundation checklist; any other result shows
		' nothing.
		s = MsgBox("По зданию (да) , по фундаментам здания (нет)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Общие данные")
        sys9 = sys8

        ' The foundation check runs first, and its MsgBox reassigns s to OK (1), which is not Yes
        ' (6), so the building checklist below cannot also appear.
        If s = MsgBoxResult.No Then s = MsgBox("Общие данные по фундаментам здания :" & vbCrLf & vbCrLf & "1. Исходными данными для разработки рабочих чертежей..." & vbCrLf & "2. Рабочие чертежи разработаны в соответствии с..." & vbCrLf & "3. Что предусмотрено проектом..." & vbCrLf & "4. Данные по отметкам (абсолютные, относительные, что принято..." & vbCrLf & "5. Геология...(с указанием глубины промерзания,номера скважины и отчета)" & vbCrLf & "6. Грунтовые воды..." & vbCrLf & "7. Конструкция и материал фундаментов..." & vbCrLf & "8. Обмазка фундаментов, если требуется ..." & vbCrLf & "9. Послойное уплотнение основания (если требуется)..." & vbCrLf & "10. Подготовка под фундаментами..." & vbCrLf & "11. Обратная засыпка пазух котлована..." & vbCrLf & "12. Дать ссылку на пособие по проектированию анкерных болтов..." & vbCrLf & "13. Дать примечание про сохранность существующих констр. и коммун. ...(если необходимо)" & vbCrLf & "14. Стандартные примечания в конце....." & vbCrLf & vbCrLf & "и не забудьте дать нагрузки !", MsgBoxStyle.Information, "Общие данные по фундаментам")
        If s = MsgBoxResult.Yes Then s = MsgBox("Общие данные по зданию :" & vbCrLf & vbCrLf & "1. Исходными данными для разработки рабочих чертежей..." & vbCrLf & "2. Рабочие чертежи разработаны в соответствии с..." & vbCrLf & "3. Что предусмотрено проектом..." & vbCrLf & "4. Указать ветровую, снеговую нагрузку..." & vbCrLf & "5. Данные по отметкам (абсолютные, относительные, что принято..." & vbCrLf & "6. Указать категорию здания и уровень его ответственности..." & vbCrLf & "7. Указать класс конструктивной пожарной опасности здания..." & vbCrLf & "8. Указать степень огнестойкости здания..." & vbCrLf & "9. Указать класс функциональной пожарной опасности..." & vbCrLf & "10. Отапливаемое или нет здание (температура внутри помещений)..." & vbCrLf & "11. Геология и гидрогеология (при наличии фундаментов)...(с указанием глубины промерзания,номера скважины и отчета)" & vbCrLf & "12. Описать все конструкции здания, начиная с фундаментов..." & vbCrLf & "13. Описать какие окна, двери и ворота..." & vbCrLf & "14. Отделка (если нет листов)..." & vbCrLf & "15. Различные дополнительные мероприятия (если нужно) ..." & vbCrLf & "16. Дать информацию по отмостке..." & vbCrLf & "17. Дать примечание про сохранность существующих констр. и коммун. ...(если необходимо)" & vbCrLf & "18. Стандартные примечания в конце.....", MsgBoxStyle.Information, "Общие данные по зданию")
	End Sub
	
	Private Sub DBGrid1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellClick
		Dim Keycode As Short = e.RowIndex
	End Sub
	
	Private Sub DBGrid1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellValueChanged
		Dim vel1, vel2 As String
		Dim i4 As Short
		
		' Typing "?" into column 5 asks for the product of the two cells to the left of the column
		' in DBGrid1_Col; the -1, -1, +2 steps bring the pointer back to that column to write the
		' result.
		If DBGrid1.CurrentCell.Value = "?" And DBGrid1.CurrentCell.ColumnIndex = 5 Then
			DBGrid1_Col = DBGrid1_Col - 1
			vel1 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
            sys9 = sys8
            ' An empty or single-space left cell restores the "?" and skips the calculation.
            If vel1 = "" Or vel1 = " " Then
                DBGrid1_Col = DBGrid1_Col + 1
                DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = "?"
                Exit Sub
            End If
            DBGrid1_Col = DBGrid1_Col - 1
			vel2 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
			DBGrid1_Col = DBGrid1_Col + 2
            ' Val only reads a dot as the decimal point and stops at a comma, so "0,617" would
            ' give 0; the first comma is swapped for a dot first.
            i4 = InStr(1, vel1, ",", CompareMethod.Text)
			If i4 > 0 Then vel1 = VB.Left(vel1, i4 - 1) & "." & VB.Right(vel1, Len(vel1) - i4)
            i4 = InStr(1, vel2, ",", CompareMethod.Text)
			If i4 > 0 Then vel2 = VB.Left(vel2, i4 - 1) & "." & VB.Right(vel2, Len(vel2) - i4)
			' Only products below 0.1 keep up to four decimals, for example 0.02 * 2 = 0.04 shows
			' as "0.04"; all larger products use two decimals, so 4 * 0.617 = 2.468 becomes
			' "2.47".
			If Val(vel1) * Val(vel2) < 0.1 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(vel2), "0.0###")
			If Val(vel1) * Val(vel2) >= 0.1 And Val(vel1) * Val(vel2) < 1 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(vel2), "0.0#")
			If Val(vel1) * Val(vel2) >= 1 And Val(vel1) * Val(vel2) < 10 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(vel2), "0.0#")
			If Val(vel1) * Val(vel2) >= 10 And Val(vel1) * Val(vel2) < 100 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(vel2), "0.0#")
			If Val(vel1) * Val(vel2) >= 100 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(vel2), "0.0#")
		End If
		If Not b_det Then
			If DBGrid1.CurrentCell.ColumnIndex > 5 And DBGrid1.CurrentCell.Value <> "" Then MsgBox("При корректировке геометрии детали и ее типа масса не пересчитывается. Необходимо перезаказать элемент !", MsgBoxStyle.Exclamation, "Детали")
		End If
		
	End Sub
	
	Private Sub DBGrid1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid1.MouseDown
		Dim que As String
		' A missing current cell jumps to label 4 and leaves the handler without a message; a later
		' error, such as a count too large for CShort, is shown at label 6.
		On Error GoTo 4
		Dim vel1, dl, sh As String
		Dim i1, cur_strok, ss As Short
		
		cur_strok = DBGrid1.CurrentCell.ColumnIndex
		GoTo 5
4:
		Exit Sub
5:
		On Error GoTo 6
		' Works only for a right click with Check1 ticked while the current cell is in column 3;
		' cur_strok holds that column index.
		If e.Button <> System.Windows.Forms.MouseButtons.Right Or Check1.Checked = False Or cur_strok <> 3 Then Exit Sub
		
		DBGrid1_Col = 1
		' Only rows whose column 1 text contains "5781" or "34028" get the wall bar recalculation;
		' other rows change nothing.
		If InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "5781") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "34028") = 0 Then
			DBGrid1_Col = 3 'количество ед
		Else 
			'корректировка количества для стен
			DBGrid1_Col = 2 'длина
			' A length cell containing "п." or " , м" is left alone.
			If InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "п.") <> 0 Or InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, " , м") <> 0 Then
				DBGrid1_Col = 3
			Else
				DBGrid1_Col = 3 'количество ед
				ss = MsgBox("Добавить (уменьшить) количество (Да) или заменить (Нет) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Корректировка количества стержней")
				If ss = MsgBoxResult.Cancel Then Exit Sub
				
				dl = InputBox("Введите длину участка армирования, мм :", "Заполнение спецификации")
				If dl = "" Then Exit Sub
				
				sh = InputBox("Задайте шаг, мм :", "Заполнение спецификации", shag)
				If sh = "" Then Exit Sub
				' The step is saved before the zero check, so a zero step is still offered next
				' time.
				shag = sh
				If Val(sh) <= 0 Then
					MsgBox("Шаг должен быть больше нуля !", MsgBoxStyle.Critical, "Ошибка")
					Exit Sub
				End If
				
				' Adding uses CShort's rounding plus one bar: 1050 / 200 = 5.25 gives 5 + 1 = 6.
				' The absolute length is used, and the sign of the length is applied later, so a
				' negative length removes bars.
				If ss = vbYes Then
					'推加
					que = Str(CShort(System.Math.Abs(Val(dl)) / Val(sh)) + 1)
				End If
				' Replacing adds 1.49999999 before rounding, which acts like rounding up and then
				' adding one: 1050 / 200 = 5.25 gives 6.75, which becomes 7, while 1000 / 200
				' gives 6.
				If ss = vbNo Then
					'替换
					que = Str(CShort(System.Math.Abs(Val(dl)) / Val(sh) + 1.49999999#))
				End If
				
				' For example, a current count of 10 with length -2400 and step 200 gives 13 * -1
				' + 10 = -3, which is rejected and leaves the cell unchanged.
				If ss = vbYes And (Val(que) * System.Math.Sign(Val(dl)) + Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) <= 0) Then
					MsgBox("Итоговое количество стержней меньше либо равно нулю !", MsgBoxStyle.Critical, "Ошибка")
					Exit Sub
					
				End If
				
				If ss = vbYes Then
					'推加-------------------------------------------------
					DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = " " & Format(Val(que) * System.Math.Sign(Val(dl)) + Val(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value), "0")
				End If
				If ss = vbNo Then 
					'替换
					DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = " " & Format(Val(que), "0")
				End If
				
				' The new count is read back from the cell, so both branches continue from what
				' was actually stored.
				que = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
				
				DBGrid1_Col = 4 'длина
				vel1 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
				i1 = InStr(1, vel1, ",", CompareMethod.Text)
				If i1 > 0 Then vel1 = VB.Left(vel1, i1 - 1) & "." & VB.Right(vel1, Len(vel1) - i1)
				
				DBGrid1_Col = 5
				' Column 5 becomes column 4 times the count to one decimal; for example, 1,2 and 7
				' give "8.4".
				DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Format(Val(vel1) * Val(que), "0.0")
				
				' Resets the shared pointer to the count column for the next CellValueChanged.
				DBGrid1_Col = 3
			End If
		End If
		Exit Sub
6:
		DBGrid1_Col = 3
		MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка")
	End Sub
	
	''' <summary>
	''' Any cell entry in DBGrid2 is passed to DBGrid2_RowColChange.
	''' </summary>
	Private Sub DBGrid2_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid2.CellEnter
		DBGrid2_RowColChange()
	End Sub
End Class
