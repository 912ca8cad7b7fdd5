' Turns a double-clicked catalogue row of DBGrid2 into one line of the specification in DBGrid1,
' using the six Text1 boxes as a staging area (VB6.Format comes from the Compatibility import).
' The section code ibut - 2 picks a branch. Many sections hand off to helper routines; the rest
' step j from 0 to 5 and fill Text1(1) with the standard, Text1(2) with the designation, Text1(3)
' with the quantity and Text1(4), Text1(5) with unit and total mass, taking values from DBGrid2
' cells and from MsgBox and InputBox answers. The order of j matters because later steps reuse
' razm1, razm2, DBGrid2_Col and even Text1(1) set by earlier ones. Branches that do not exit
' early, cancelled prompts included, end at label 5, which copies Text1(1) to Text1(5) into row i1
' of DBGrid1, colours that row, adds a trailing row when needed and, for section 124, splits the
' designation across two rows.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs on a double-click in the catalogue grid. The target is the row that holds the current
	''' cell of DBGrid1; the source is the row that holds the current cell of DBGrid2.
	''' </summary>
	Private Sub DBGrid2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid2.MouseDoubleClick
Dim ddd As Short
Dim hhh As Short, nxn As Short, otv3 As Short
Dim st1, razm1, razm2, razm3, razm4, razm5, dlin As String
Dim figv, razdel, vysota As String
Dim lo, kk, grp As Short
	' With more than two rows in DBGrid1 and kl visible, ooo runs instead and nothing is filled
	' from the catalogue.
	If DBGrid1.RowCount > 2 And kl.Visible = True Then ooo() : Exit Sub
	' When Frame2 carries the notes caption, prim handles the click and the catalogue logic is
	' skipped.
	If Frame2.Text = "Примечания и информация" Then prim() : Exit Sub

	sys9 = sys8

	If dsys6 <> 1 Then
		xxx()
	End If

	Dim b, i1, i3 As Short

	b = 0
	i1 = 0
	i3 = 0

	' Reading CurrentCell throws when DBGrid1 has no current cell. The handler at 201 resumes at
	' 202, so b, i1 and i3 stay 0 and the tail writes into row 0.
	On Error GoTo 201
	b = DBGrid1.CurrentCell.RowIndex
	i1 = DBGrid1.CurrentCell.RowIndex
	i3 = DBGrid1.CurrentCell.ColumnIndex

	GoTo 202

201:	Resume 202
202:	On Error GoTo 0

	Dim j2 As Short
	' j2 is only a scratch value here. Section 28 later reuses it to hold a Yes/No answer.
	j2 = DBGrid2.CurrentCell.ColumnIndex
	' Every DBGrid2.Item read in this handler uses this row, so the whole line is built from the
	' one catalogue entry that was clicked.
	DBGrid2_row = DBGrid2.CurrentCell.RowIndex

26850:	If sys1 = "" And sys2 = "" And sys3 = "" And sys4 = "" Then GoTo 26850

	' Clearing all six boxes matters because the tail copies boxes 1 to 5 whatever the branch did.
	' Any column a branch never fills, or a prompt that was cancelled, ends up as an empty cell
	' rather than text left from the previous item.
	Dim j As Short
	For j = 0 To 5
		Text1(j).Text = ""
	Next j

	Dim mmm As Short
	' The selector is ibut minus 2, so tests inside the branches that compare ibut itself use the
	' section number plus 2. For example, ibut = 124 inside the reinforcement branch means section
	' 122, and ibut = 56 inside the slab branch means section 54.
	Select Case ibut - 2
		Case 16 ' Уголок
			ugol1()

		Case 17 ' Угловая сталь
			' OkCancel (1) plus AbortRetryIgnore (2) gives button code 3, the Yes/No/Cancel set.
			' Yes returns 6 and means linear metres, No returns 7 and means pieces with a length,
			' and Cancel returns 2.
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			' On Cancel, Exit Select goes straight to label 5, so an empty line is still written
			' into the specification row.
			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				' j=1 must run before j=2, because the composite designation copies the standard
				' from Text1(1) into za4. j=5 then clears Text1(1) once the standard has moved
				' into the designation.
				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 8510-86"
					Case 2
						Dim za2, za22, za3, za32, za4 As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						' Only with Combo2 enabled and Frame5 visible is the profile written as a
						' fraction. For example, with standard S and grade G the designation
						' becomes "Уголок (50x50x5 S/ G) l=1200". Otherwise it is just "Уголок
						' 50x50x5  l=1200".
						If Combo2.Enabled = True And Frame5.Visible = True Then
							za2 = "(" : za22 = ")"
							za3 = " " & Combo2.Text
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0

						Text1(2).Text = "Уголок " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 1
						Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 2
						' razm1 keeps the length in millimetres. The mass steps at j=4 and j=5
						' read it again, so it must survive the rest of the loop.
						If otv3 = 7 Then razm1 = InputBox("Введите длину уголка, мм :", "Заполнение спецификации", "")
						' An empty answer means the user cancelled the length box. The loop is
						' abandoned and the partly filled boxes are written at label 5.
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & " l=" & razm1
						' In metre mode no length is asked, and the designation ends with ", м" so
						' the quantity is read as metres.
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						' In metre mode the quantity is shown with one decimal, so "12" becomes
						' "12.0". In piece mode it is copied as typed.
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 3
						' Column 3 holds mass per metre. Unit mass is length in metres times that
						' value: 1500 mm and 5.8 give 1.5 × 5.8 = "8.70". In metre mode the
						' per-metre value itself is shown.
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						' The total multiplies quantity, length in metres and mass per metre. With
						' 4 pieces of 1500 mm at 5.8 the result is 4 × 1.5 × 5.8 = "34.8".
						' DBGrid2_Col is still 3 from the j=4 step, which this reuse depends on.
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						' With the composite designation the standard is already inside Text1(2),
						' so the separate standard column is left empty.
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""

				End Select
			Next j

		Case 18 ' Швеллер
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						' Channels follow the same pattern as equal angles, but only one catalogue
						' dimension (column 0) goes into the designation.
						Text1(1).Text = "ГОСТ 8240-97"
					Case 2
						Dim za2, za22, za3, za32, za4 As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							za2 = "(" : za22 = ")"
							za3 = " " & Combo2.Text
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0

						Text1(2).Text = "Швеллер " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

						If otv3 = 7 Then razm1 = InputBox("Введите длину швеллера, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & " l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество швеллеров, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						' For channels the mass per metre is in column 5. j=5 reads the same
						' column because DBGrid2_Col is not reset in between.
						DBGrid2_Col = 5
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j

		Case 19 ' Двутавровая балка
			' Catalogue rows below 17 only trigger a notice that the standard is no longer in
			' force; filling goes on.
			If DBGrid2.CurrentCell.RowIndex < 17 Then MsgBox("Внимание! ГОСТ 8239-89 не действует!", MsgBoxStyle.Information, "Дополнительная информация")
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						DBGrid2_Col = 6
						' For I-beams the standard number comes from column 6 of the catalogue row
						' instead of a fixed string.
						Text1(1).Text = "ГОСТ " + DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 2
						Dim za2, za22, za3, za32, za4 As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							za2 = "(" : za22 = ")"
							za3 = " " & Combo2.Text
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0
						' Rows below 17 get the classic designation with a length. Later rows get
						' an "МД-" prefix in piece mode or "НД-" in metre mode, and the length
						' follows after " х ".
						If DBGrid2.CurrentCell.RowIndex < 17 Then
							Text1(2).Text = "Двутавр " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

							If otv3 = 7 Then razm1 = InputBox("Введите длину двутавра, мм :", "Заполнение спецификации", "")
							If razm1 = "" And otv3 = 7 Then GoTo 5
							If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & "  l=" & razm1
							If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & " l=" & razm1
							If otv3 = 6 Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & ", м"
						Else

							If otv3 = 7 Then Text1(2).Text = "Двутавр " & za2 + "МД-" + DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
							If otv3 = 6 Then Text1(2).Text = "Двутавр " & za2 + "НД-" + DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

							If otv3 = 7 Then razm1 = InputBox("Введите длину двутавра, мм :", "Заполнение спецификации", "")
							If razm1 = "" And otv3 = 7 Then GoTo 5
							If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & " х " & razm1
							' In the composite form the length comes before the fraction here,
							' unlike the other profiles where the fraction comes first.
							If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & " х " & razm1 & za4 & za32 & za3 & za22
							If otv3 = 6 Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & ", м"

						End If
					Case 3
						razm2 = InputBox("Введите количество двутавров, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 5
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j
		Case 20, 21 ' Стальные листы
			list()

		Case 22, 23, 122 ' Арматура
			' The unit question is asked only while P1 is hidden. When P1 is shown otv3 stays 0,
			' so none of the otv3 = 6 or 7 lines apply and only the P1 lines do the work.
			If P1.Visible = False Then otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select

			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
						' With P1 shown and Text4 empty or zero, the handler leaves at once and
						' writes nothing to the specification.
						If P1.Visible = True And Text4.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
						If P1.Visible = True And Text5.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
						If P1.Visible = True And Text6.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
					Case 1
						' ibut 124 is section 122 and always uses one fixed standard. Sections 22
						' and 23 take the standard from the text of tip_arm.
						If ibut <> 124 Then
							If tip_arm.Text = "Тип арматуры - АIII" Then Text1(1).Text = "ГОСТ 5781-82"
							If tip_arm.Text = "Тип арматуры - А400" Then Text1(1).Text = "ГОСТ 34028-2016"
							If tip_arm.Text = "Тип арматуры - А500" Then Text1(1).Text = "ГОСТ 34028-2016"
							If tip_arm.Text = "Тип арматуры - А500С" Then Text1(1).Text = "ГОСТ 34028-2016"
						Else
							Text1(1).Text = "ГОСТ 31938-2012"
						End If

					Case 2
						DBGrid2_Col = 0
						' ibut 24 and 25 are sections 22 and 23. The class suffix depends on both
						' the section and tip_arm, and an unmatched combination leaves Text1(2)
						' empty before the length is added.
						If ibut = 24 And tip_arm.Text = "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A-I   "
						If ibut = 25 And tip_arm.Text = "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A-III  "

						If ibut = 24 And tip_arm.Text <> "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A240   "

						If ibut = 25 And tip_arm.Text = "Тип арматуры - А400" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A400  "
						If ibut = 25 And tip_arm.Text = "Тип арматуры - А500" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A500  "
						If ibut = 25 And tip_arm.Text = "Тип арматуры - А500С" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-A500С  "

						' For ibut 124 the designation joins columns 0 to 3 as "c0-c1-c2/c3" and
						' carries no length.
						If ibut = 124 Then
							Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-"

							DBGrid2_Col = 1
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "-"
							DBGrid2_Col = 2
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "/"
							DBGrid2_Col = 3
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

						End If
						Dim dll As String = ""
						If otv3 = 7 And P1.Visible = False Then

							' With Check3 ticked the user gives a minimum and a maximum bar
							' length. The average of the two is used for the mass.
							If ibut = 25 And Check3.CheckState = CheckState.Checked Then
								dll = InputBox("Введите MIN длину стержня, мм :", "Заполнение спецификации", "")
								' Lengths over 11700 mm only produce a warning; the value is kept.
								If Val(dll) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")
								razm1 = InputBox("Введите MAX длину стержня, мм :", "Заполнение спецификации", "")
								If Val(razm1) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")
							Else
								razm1 = InputBox("Введите длину стержня, мм :", "Заполнение спецификации", "")
								If Val(razm1) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")
							End If
						End If
						' A cancelled length box in piece mode abandons filling and jumps to label
						' 5.
						If razm1 = "" And otv3 = 7 And P1.Visible = False Then GoTo 5

						If dll = "" Then
							If otv3 = 7 And P1.Visible = False Then Text1(2).Text = Text1(2).Text & " l=" & razm1
						Else
							If otv3 = 7 And P1.Visible = False Then
								' Minimum 3000 and maximum 4000 give " l=3000...4000  lср=3500".
								' razm1 is then replaced by "3500", so the unit mass uses the
								' average length.
								Text1(2).Text = Text1(2).Text & " l=" & dll & "..." & razm1 & "  lср=" & VB6.Format(((Val(dll) + Val(razm1)) / 2), "0")
								razm1 = VB6.Format(((Val(dll) + Val(razm1)) / 2), "0")
							End If
						End If


						If otv3 = 6 And P1.Visible = False Then Text1(2).Text = Text1(2).Text & " , м"

						' With P1 shown, the bar shape from Text4, Text5 and Text6 is stored in
						' DBGrid1 columns 6 to 9, and its developed length ddd replaces the typed
						' length.
						If P1.Visible = True Then

							' If the target is the last grid row, a row is added here and hhh is
							' set to 1, so the tail does not add another.
							If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex Then DBGrid1.Rows.Add() : hhh = 1 : DBGrid1_Col = j : DBGrid1_row = i1
							If Text4.Visible = True Then
								DBGrid1_Col = 6 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Text4.Text
								' ddd begins as the Text4 value and gets allowances by ivd. ivd 5
								' adds 150. ivd 10 adds 150 plus Text4 again, so 1000 becomes
								' 2150. ivd 12 adds 75 and then 175. ivd 0 adds 175 twice. ivd 8
								' or 9 adds twice the anchorage typed by the user, default 75, so
								' 1000 becomes 1150.
								ddd = Val(Text4.Text)
								If ivd = 5 Or ivd = 10 Then ddd = ddd + 150
								If ivd = 12 Then ddd = ddd + 75
								If ivd = 0 Then ddd = ddd + 175
								If ivd = 8 Or ivd = 9 Then nxn = Val(InputBox("Задайте длину анкеровки (загиба) стержня, мм", "Анкеровка", "75")) : ddd = ddd + nxn * 2
								If ivd = 10 Then ddd = ddd + Val(Text4.Text)
								If ivd = 12 Or ivd = 0 Then ddd = ddd + 175

							End If
							' Visible extra legs from Text5 and Text6 are stored in columns 7 and
							' 8 and added to ddd.
							If Text5.Visible = True Then DBGrid1_Col = 7 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Text5.Text : ddd = ddd + Val(Text5.Text)
							If Text6.Visible = True Then DBGrid1_Col = 8 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Text6.Text : ddd = ddd + Val(Text6.Text)

							' For ivd 8 and 9, column 8 holds the anchorage length from the prompt
							' instead of Text6.
							If ivd = 8 Or ivd = 9 Then DBGrid1_Col = 8 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Str(nxn)


							' Hidden legs are blanked so values from an earlier bar do not stay in
							' the row. Column 8 is kept for ivd 8 and 9 because it holds the
							' anchorage.
							If Text5.Visible = False Then DBGrid1_Col = 7 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = ""
							If Text6.Visible = False And ivd <> 8 And ivd <> 9 Then DBGrid1_Col = 8 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = ""

							' For ivd 4 and 8, Text4 and Text5 are written again and added to ddd
							' once more. For example, ivd 4 with Text4 600 and a visible Text5 300
							' gives 600+300+600+300 = 1800.
							If ivd = 4 Or ivd = 8 Then
								DBGrid1_Col = 6 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Text4.Text : ddd = ddd + Val(Text4.Text)
								DBGrid1_Col = 7 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Text5.Text : ddd = ddd + Val(Text5.Text)
							End If

							' The shape code goes into column 9, and column 0 is marked with a
							' single trailing "*". The check stops a second star on repeated
							' double-clicks.
							DBGrid1_Col = 9 : DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Str(ivd)
							DBGrid1_Col = 0
							If Microsoft.VisualBasic.Right(CStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value), 1) <> "*" Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value & "*"
							' Str puts a leading space before positive numbers, so the rightmost
							' Len-1 characters drop it: ddd 1450 gives " l=1450". razm1 keeps the
							' spaced form, which Val reads correctly in the mass steps.
							Text1(2).Text = Text1(2).Text & " l=" & Microsoft.VisualBasic.Right(Str(ddd), Len(Str(ddd)) - 1)
							razm1 = Str(ddd)
						End If

					Case 3
						' And binds tighter than Or. The count is asked either in piece mode with
						' Check1 clear, or whenever P1 is shown.
						If otv3 = 7 And Check1.CheckState = CheckState.Unchecked Or P1.Visible = True Then razm2 = InputBox("Введите количество стержней, шт :", "Заполнение спецификации", "")
						If otv3 = 6 Then razm2 = InputBox("Введите количество стержней, м.п. :", "Заполнение спецификации", "")


						If otv3 = 7 And Check1.CheckState = CheckState.Checked Then

							' With Check1 ticked the count comes from a zone length and a spacing
							' instead of being typed.
							razm3 = InputBox("Введите длину участка армирования, мм :", "Заполнение спецификации", "")
							If razm3 = "" Then GoTo 5
							razm4 = InputBox("Задайте шаг, мм :", "Заполнение спецификации", shag)
							If razm4 = "" Then GoTo 5
							' The spacing is kept in shag and offered as the default next time.
							shag = razm4
							If Val(razm4) = 0 Then MsgBox("Шаг должен быть больше нуля !", vbCritical, "Ошибка") : GoTo 5
							' The count is zone/spacing plus 1.499999, rounded by CShort. 1000/200
							' gives 6.499999, so 6 bars. 1100/200 gives 6.999999, so 7 bars.
							razm2 = Str(CShort(Val(razm3) / Val(razm4) + 1.499999))


						End If

						If otv3 = 7 Or P1.Visible = True Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")

						' Section 122 stops after the quantity, so its mass columns stay empty.
						If ibut = 124 Then Exit For

					Case 4
						DBGrid2_Col = 2
						' The number of decimals comes from m_kolz: 3 gives the format "0.000".
						' m_kolz1 sets the total mass column the same way.
						razdel = "0." & New String("0"c, CInt(Val(m_kolz.Text)))
						If otv3 = 7 Or P1.Visible = True Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), razdel)

						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), razdel)
					Case 5
						razdel = "0." & New String("0"c, CInt(Val(m_kolz1.Text)))
						' The total is count × length in metres × mass per metre from column 2.
						' razm1 here is the typed, averaged or developed length, depending on the
						' path taken.
						If otv3 = 7 Or P1.Visible = True Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), razdel)
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), razdel)


				End Select
			Next j
34242:		P1.Visible = False

		Case 24 ' Болты, шпильки, шайбы и гайки

			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
					Case 1
						' When ga is not checked the standard is fixed. When it is checked, the
						' value in column 1 decides which nut standard is shown.
						If ga.Checked = False Then
							Text1(1).Text = "ГОСТ 24379.1-2012"
						Else
							DBGrid2_Col = 1
							If Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) > 49 Then Text1(1).Text = "ГОСТ 10605-94"
							If Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) < 49 Then Text1(1).Text = "ГОСТ ISO 4032-2014"
						End If
					Case 2
						If bolt.Checked = True Then ' Болт
							razm1 = ""
							' The execution number is asked only for catalogue rows below 111. Any
							' answer other than empty, "1" or "2" shows an error and jumps to
							' label 5.
							If DBGrid2.CurrentCell.RowIndex < 111 Then razm1 = InputBox("Какое исполнение (1 или 2) ?", "Заполнение спецификации", "1")
							If razm1 <> "" And razm1 <> "1" And razm1 <> "2" Then j = MsgBox("Недопустимое значение !", vbCritical, "Заполнение спецификации") : GoTo 5
							' A chosen execution becomes a ".1" or ".2" suffix after the type in
							' column 0.
							If razm1 <> "" Then razm1 = "." & razm1
							DBGrid2_Col = 0
							Text1(2).Text = "Болт " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & razm1 & ".M"
							DBGrid2_Col = 1
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
							DBGrid2_Col = 2
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & " " & Combo2.Text
						End If
						If shp.Checked = True Then ' Шпилька
							razm1 = ""
							If DBGrid2.CurrentCell.RowIndex < 111 Then razm1 = InputBox("Какое исполнение (1 или 2) ?", "Заполнение спецификации", "1")
							If razm1 <> "" And razm1 <> "1" And razm1 <> "2" Then j = MsgBox("Недопустимое значение !", vbCritical, "Заполнение спецификации") : GoTo 5
							DBGrid2_Col = 0
							' For studs the type in column 0 maps to a fixed execution number, for
							' example "6.2" to 9. The mapped number overwrites the typed answer.
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "2.1" Then razm1 = "3"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "2.2" Then razm1 = "4"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "2.3" Then razm1 = "4"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "5" Then razm1 = "7"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "6.1" Then razm1 = "8"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "6.2" Then razm1 = "9"
							If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "6.3" Then razm1 = "10"
							Text1(2).Text = "Шпилька " & razm1 & ".M"

							DBGrid2_Col = 1
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
							DBGrid2_Col = 2
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & " Ст3пc2"

						End If
						If sha.Checked = True Then ' Шайба простая
							razm1 = ""
							Text1(2).Text = "Шайба M"
							DBGrid2_Col = 1
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						End If
						If ga.Checked = True Then
							razm1 = ""
							Text1(2).Text = "Гайка M"

							DBGrid2_Col = 1
							Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						End If

					Case 3
						If bolt.Checked = True Then razm2 = InputBox("Введите количество болтов, шт :", "Заполнение спецификации", "")
						If shp.Checked = True Then razm2 = InputBox("Введите количество шпилек, шт :", "Заполнение спецификации", "")
						If sha.Checked = True Then razm2 = InputBox("Введите количество шайб, шт :", "Заполнение спецификации", "")
						If ga.Checked = True Then razm2 = InputBox("Введите количество гаек, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2

					Case 4
						' Each fastener type takes its unit mass from its own column, 4 to 7. j=5
						' multiplies the same column by the count, so the two steps always agree.
						If bolt.Checked = True Then DBGrid2_Col = 4
						If shp.Checked = True Then DBGrid2_Col = 5
						If ga.Checked = True Then DBGrid2_Col = 6
						If sha.Checked = True Then DBGrid2_Col = 7
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.00")

				End Select
			Next j

		Case 25 ' Уголок гнутый равнополочный
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 19771-93"
					Case 2
						Dim za2, za22, za3, za32, za4, stal As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						stal = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							' stal collects the characters of Combo2.Text up to the first space.
							' For "С245 x" it becomes "С245", which is then paired with the fixed
							' grade standard.
							Do While Mid(Combo2.Text, Len(stal) + 1, 1) <> " " And Len(stal) < Len(Combo2.Text)
								stal = stal & Mid(Combo2.Text, Len(stal) + 1, 1)
							Loop
							za2 = "(" : za22 = ")"
							za3 = " " & stal & " ГОСТ 11474-76"
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0

						' Equal-leg bent angles put one catalogue dimension before the length.
						' Unequal ones at section 26 put two.
						Text1(2).Text = "Уголок " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 1
						If otv3 = 7 Then razm1 = InputBox("Введите длину уголка, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & " l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						' Mass per metre for the equal-leg bent angle is in column 2, one column
						' earlier than for the unequal one.
						DBGrid2_Col = 2
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j

		Case 26 ' Уголок гнутый неравнополочный
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 19772-93"
					Case 2
						Dim za2, za22, za3, za32, za4, stal As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						stal = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							Do While Mid(Combo2.Text, Len(stal) + 1, 1) <> " " And Len(stal) < Len(Combo2.Text)
								stal = stal & Mid(Combo2.Text, Len(stal) + 1, 1)
							Loop
							za2 = "(" : za22 = ")"
							za3 = " " & stal & " ГОСТ 11474-76"
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0

						Text1(2).Text = "Уголок " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 1
						Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 2
						If otv3 = 7 Then razm1 = InputBox("Введите длину уголка, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & " l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 3
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j

		Case 27 ' Швеллер гнутый
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 8278-83"
					Case 2
						Dim za2, za22, za3, za32, za4, stal As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						stal = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							Do While Mid(Combo2.Text, Len(stal) + 1, 1) <> " " And Len(stal) < Len(Combo2.Text)
								stal = stal & Mid(Combo2.Text, Len(stal) + 1, 1)
							Loop
							za2 = "(" : za22 = ")"
							za3 = " " & stal & " ГОСТ 11474-76"
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0

						' Bent channels take two catalogue dimensions, columns 0 and 1, and then
						' the third, column 2, before the length or the fraction.
						Text1(2).Text = "Швеллер " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 1
						Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 2
						If otv3 = 7 Then razm1 = InputBox("Введите длину швеллера, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & " l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество швеллеров, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 3
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j

		Case 28 ' Профиль гофрированный
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
						' Yes (6) orders by length in metres, No (7) by area in square metres. The
						' answer stays in j2 for the rest of the loop.
						j2 = MsgBox("Заказ в погонаже (Да) или в м2 (Нет) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Заполнение спецификации")
						If j2 = 7 Then razm2 = InputBox("Введите общую площадь листа, м2 :", "Заполнение спецификации", "")
						If j2 = 6 Then razm2 = InputBox("Введите длину листа, м :", "Заполнение спецификации", "")
					Case 1
						' The tests run in order and later ones win, so rows 3, 4, 7, 13, 17 and
						' 25 end up with the TU specification even though the first two tests also
						' match them.
						If DBGrid2.CurrentCell.RowIndex <= 16 Then Text1(1).Text = "TУ 14-2-143-74"
						If DBGrid2.CurrentCell.RowIndex >= 18 And DBGrid2.CurrentCell.RowIndex <> 25 Then Text1(1).Text = "ГОСТ 24045-2016"
						If DBGrid2.CurrentCell.RowIndex = 3 Then Text1(1).Text = "ТУ 14-101-873-2007"
						If DBGrid2.CurrentCell.RowIndex = 4 Then Text1(1).Text = "ТУ 14-101-873-2007"
						If DBGrid2.CurrentCell.RowIndex = 7 Then Text1(1).Text = "ТУ 14-101-873-2007"
						If DBGrid2.CurrentCell.RowIndex = 13 Then Text1(1).Text = "ТУ 14-101-873-2007"
						If DBGrid2.CurrentCell.RowIndex = 17 Then Text1(1).Text = "ТУ 14-101-873-2007"
						If DBGrid2.CurrentCell.RowIndex = 25 Then Text1(1).Text = "ТУ 14-101-873-2007"
					Case 2
						If DBGrid2.CurrentCell.RowIndex <= 16 Then
							DBGrid2_Col = 0
							' Rows 3, 4, 7 and 13 get fixed designation texts. Other rows up to 16
							' use the name in column 0.
							If DBGrid2.CurrentCell.RowIndex <> 7 And DBGrid2.CurrentCell.RowIndex <> 13 And DBGrid2.CurrentCell.RowIndex <> 3 And DBGrid2.CurrentCell.RowIndex <> 4 Then
								If j2 = 7 Then Text1(2).Text = "Профиль гофрированный " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м2"
								If j2 = 6 Then Text1(2).Text = "Профиль гофрированный " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м"
							Else
								If j2 = 7 And DBGrid2.CurrentCell.RowIndex = 3 Then Text1(2).Text = "Профиль гофрированный 1020х30х2.0, м2"
								If j2 = 6 And DBGrid2.CurrentCell.RowIndex = 3 Then Text1(2).Text = "Профиль гофрированный 1020х30х2.0, м"
								If j2 = 7 And DBGrid2.CurrentCell.RowIndex = 4 Then Text1(2).Text = "Профиль гофрированный 1087х30х2.0, м2"
								If j2 = 6 And DBGrid2.CurrentCell.RowIndex = 4 Then Text1(2).Text = "Профиль гофрированный 1087х30х2.0, м"
								If j2 = 7 And DBGrid2.CurrentCell.RowIndex = 7 Then Text1(2).Text = "Профиль гофрированный 1087х45х1.5, м2"
								If j2 = 6 And DBGrid2.CurrentCell.RowIndex = 7 Then Text1(2).Text = "Профиль гофрированный 1087х45х1.5, м"
								If j2 = 7 And DBGrid2.CurrentCell.RowIndex = 13 Then Text1(2).Text = "Профиль гофрированный 1038х45х1.5, м2"
								If j2 = 6 And DBGrid2.CurrentCell.RowIndex = 13 Then Text1(2).Text = "Профиль гофрированный 1038х45х1.5, м"
							End If
							DBGrid2_Col = 1
							' For rows up to 16, razm1 is the sheet width from column 1, in
							' millimetres. It turns mass per metre into mass per square metre.
							razm1 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						End If
						If DBGrid2.CurrentCell.RowIndex >= 17 Then
							DBGrid2_Col = 11
							If j2 = 7 Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м2"
							If j2 = 6 Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м"
							DBGrid2_Col = 13
							' From row 17 the width comes from column 13. st1 holds a fixed mass
							' per square metre that replaces the computed one in square metre
							' mode.
							razm1 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
							If DBGrid2.CurrentCell.RowIndex = 17 Then st1 = "8.5"
							If DBGrid2.CurrentCell.RowIndex = 18 Then st1 = "7.5"
							If DBGrid2.CurrentCell.RowIndex = 19 Then st1 = "8.7"
							If DBGrid2.CurrentCell.RowIndex = 20 Then st1 = "9.8"
							If DBGrid2.CurrentCell.RowIndex = 21 Then st1 = "8.8"
							If DBGrid2.CurrentCell.RowIndex = 22 Then st1 = "9.9"
							If DBGrid2.CurrentCell.RowIndex = 23 Then st1 = "11.1"
							If DBGrid2.CurrentCell.RowIndex = 24 Then st1 = "11.067"
							If DBGrid2.CurrentCell.RowIndex = 25 Then st1 = "7.4"
							If DBGrid2.CurrentCell.RowIndex = 26 Then st1 = "6.4"
							If DBGrid2.CurrentCell.RowIndex = 27 Then st1 = "7.4"
						End If
					Case 3
						If razm2 = "" Then GoTo 5
						Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 10
						' In area mode unit mass is mass per metre divided by width in metres:
						' 12.0 at width 1000 gives "12.00". Rows from 17 then overwrite it with
						' st1.
						If j2 = 7 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / (Val(razm1) / 1000), "0.00")
						If j2 = 7 And DBGrid2.CurrentCell.RowIndex >= 17 Then Text1(4).Text = VB6.Format(Val(st1), "0.00")
						If j2 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If j2 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / (Val(razm1) / 1000), "0.0")
						' Rows from 17 use count times st1: 50 m² and 8.5 give "425.00".
						If j2 = 7 And DBGrid2.CurrentCell.RowIndex >= 17 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(st1), "0.00")
						If j2 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
				End Select
			Next j

		Case 29 ' Квадрат
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0

					Case 1
						Text1(1).Text = "ГОСТ 2591-2006"
					Case 2
						Dim za2, za22, za3, za32, za4 As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							za2 = "(" : za22 = ")"
							za3 = " " & Combo2.Text
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0
						Text1(2).Text = "Квадрат " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

						' Square bars follow the same scheme as round bars at section 73, with
						' mass per metre in column 1.
						If otv3 = 7 Then razm1 = InputBox("Введите длину, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & "  l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество стержней, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 1
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j

		Case 30, 45 ' Трубопровод
			trub1()

		Case 31, 32
			vint()

		Case 33 ' Заклепки
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ТУ 36-2088-85"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

					Case 3
						razm2 = InputBox("Введите количество заклепок, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 5
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.000")
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(razm2), "0.000")

				End Select
			Next j

		Case 34 ' Дюбель-гвоздь
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ТУ 14-4-1231-83"
					Case 2
						DBGrid2_Col = 1
						Text1(2).Text = "Дюбель-гвоздь-" & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x"
						DBGrid2_Col = 0
						Text1(2).Text = Text1(2).Text & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество дюбель-гвоздей, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 2
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0000")
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(razm2), "0.000")

				End Select
			Next j

		Case 35 ' Шайба косая
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ТУ 36-2624-84"
					Case 2
						Text1(2).Text = "Шайба ШУ-6К"
					Case 3
						razm2 = InputBox("Введите количество шайб, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 3
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0000")
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(razm2), "0.0000")

				End Select
			Next j

		Case 36 ' Оцинкованные конструкции
			ocin1()

		Case 37 ' Рельсы
			Dim stY1, stY2, stY3, stY4, stY5, stY6, stY7, strz As String
			stY1 = "" : stY2 = "" : stY3 = "" : stY4 = "" : stY5 = "" : strz = "" : stY6 = "" : stY7 = ""

			' Rows below 4 open Form9 to collect rail options. Row 2 forces Option5(1) and
			' disables Option5(0) first.
			If DBGrid2.CurrentCell.RowIndex < 4 Then
				If DBGrid2.CurrentCell.RowIndex = 2 Then Form9.Option5(1).Checked = True : Form9.Option5(0).Enabled = False
				Combo2.Refresh()
				Check2.CheckState = CheckState.Checked
				Check2.Enabled = False

				Form9.Show()
				' The form disables itself and pumps messages until Me.Enabled turns true again.
				' This makes Form9 act as a modal dialog while its option state stays readable
				' afterwards.
				Me.Enabled = False

				Do While Me.Enabled = False
					System.Windows.Forms.Application.DoEvents()
				Loop

				' The chosen Option1 gives the grade part stY2 from its caption and a fixed steel
				' part stY1.
				If Form9.Option1(0).Checked = True Then stY2 = "-" & Form9.Option1(0).Text : stY1 = "-76Ф"
				If Form9.Option1(1).Checked = True Then stY2 = "-" & Form9.Option1(1).Text : stY1 = "-76Ф"
				If Form9.Option1(2).Checked = True Then stY2 = "-" & Form9.Option1(2).Text : stY1 = "-76ХСФ"
				If Form9.Option1(3).Checked = True Then stY2 = "-" & Form9.Option1(3).Text : stY1 = "-76ХФ"
				If Form9.Option1(4).Checked = True Then stY2 = "-" & Form9.Option1(4).Text : stY1 = "-76Ф"

				' The length comes from the number in the chosen Option3 caption. Str adds a
				' leading space, so the designation contains "- 25" rather than "-25".
				For j = 0 To 7
					If Form9.Option3(j).Checked = True Then stY3 = Str(Val(Form9.Option3(j).Text))
				Next j
				' A custom length is asked again until it lies between 25 and 100. There is no way
				' to cancel out of this prompt.
				If Form9.Option3(8).Checked = True Then
6462:				stY3 = InputBox("Задайте длину рельса от 25м до 100м:", "Длина рельса", "")
					If Val(stY3) < 25 Or Val(stY3) > 100 Then GoTo 6462
				End If
				' stY5 is added only when stY4 is not "-0", so the last code needs Option4(3) to
				' be off.
				If Form9.Option4(3).Checked = True Then
					stY4 = "-0"
				Else
					If Form9.Option4(2).Checked = True Then stY4 = "-2/"
					If Form9.Option4(10).Checked = True Then stY4 = "-3/"
				End If

				If stY4 <> "-0" And Form9.Option5(13).Checked = True Then stY5 = "1"
				If stY4 <> "-0" And Form9.Option5(12).Checked = True Then stY5 = "2"

			End If

			' These suffixes are read from Form9 for every row, including rows that did not open
			' the form in this call.
			If Form9.Option5(0).Checked = True Then strz = "-X"
			If Form9.Option5(1).Checked = True Then strz = "-Y"
			If Form9.Option5(6).Checked = True Then stY6 = "-A"
			If Form9.Option5(3).Checked = True Then stY6 = "-B"
			If Form9.Option5(2).Checked = True Then stY6 = "-C"
			If Form9.Option5(4).Checked = True Then stY7 = "-E"
			If Form9.Option5(5).Checked = True Then stY7 = "-P"

			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
					Case 1
						DBGrid2_Col = 1
						Text1(1).Text = "ГОСТ " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 2
						DBGrid2_Col = 0
						If DBGrid2.CurrentCell.RowIndex < 4 Then
							' The full designation is built as type, grade, steel, length, then
							' the X/Y, A/B/C, E/P codes and the last two parts.
							Text1(2).Text = "Рельс " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & stY2 & stY1 & "-" & stY3 & strz & stY6 & stY7 & stY4 & stY5
						Else
							If DBGrid2.CurrentCell.RowIndex = 4 Then
								' stY3 briefly holds the MsgBox result, then becomes "25" on Yes
								' and "12.5" otherwise. The mass steps use it as the length in
								' metres.
								stY3 = MsgBox("Заказать рельс длиной 25 метров ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Заполнение спецификации")
								If stY3 = vbYes Then stY3 = "25" Else stY3 = "12.5"
								Text1(2).Text = "Рельс " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & " L=" & stY3 & "м"
							End If

							If DBGrid2.CurrentCell.RowIndex > 4 And DBGrid2.CurrentCell.RowIndex <= 9 Then
								mmm = MsgBox("Обычная точность прокатки рельса ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Заполнение спецификации")
								' Rows 5 to 9 get "-В" on Yes and "-Б" on No and are ordered in
								' metres.
								If mmm = vbYes Then figv = "-В" Else figv = "-Б"
								Text1(2).Text = "Рельс " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & figv & ", м"
							End If
							If DBGrid2.CurrentCell.RowIndex > 9 Then Text1(2).Text = "Рельс " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м"
						End If
					Case 3
						' Rows below 5 are counted in pieces, the rest in metres. This matches the
						' mass steps below.
						If DBGrid2.CurrentCell.RowIndex < 5 Then
							razm2 = InputBox("Введите количество рельсов, шт :", "Заполнение спецификации", "")
						Else
							razm2 = InputBox("Введите количество рельсов, м.п. :", "Заполнение спецификации", "")
						End If
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 2
						If DBGrid2.CurrentCell.RowIndex < 5 Then
							' Rows below 5 give mass per rail as mass per metre in column 2 times
							' length: 65.0 × 25 = "1625.0". The total multiplies by the count as
							' well.
							Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(stY3), "0.0")
						Else
							Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "")
						End If
					Case 5
						If DBGrid2.CurrentCell.RowIndex < 5 Then
							Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2) * Val(stY3), "0.0")
						Else
							Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
						End If
				End Select
			Next j

		Case 38 ' Закладные изделия
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						' ivs decides which catalogue column holds the standard. A value outside 0
						' to 6 leaves DBGrid2_Col at its earlier value.
						If ivs = 0 Or ivs = 3 Then DBGrid2_Col = 12
						If ivs = 1 Or ivs = 2 Or ivs = 5 Or ivs = 6 Then DBGrid2_Col = 11
						If ivs = 4 Then DBGrid2_Col = 2
						Text1(1).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 2
						DBGrid2_Col = 2
						dlin = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						' Only items whose column 2 reads "м.п." get the unit question. A cancel
						' abandons filling.
						If dlin = "м.п." Then
							otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")
							If otv3 = 2 Then GoTo 5
							If otv3 = 6 Then
								Text1(2).Text = Text1(2).Text & ", " & dlin
							Else
								Text1(2).Text = Text1(2).Text & ", l="
							End If
						End If
					Case 3
						' For metre-based items dlin becomes a length in millimetres (piece mode)
						' or a run in metres (metre mode). For other items it is cleared, which
						' picks the simple mass formula below.
						If dlin = "м.п." Then
							If otv3 = 7 Then
								dlin = InputBox("Введите длину закладной, мм", "Заполнение спецификации", "")
								Text1(2).Text = Text1(2).Text & dlin
							End If
							If otv3 = 6 Then dlin = InputBox("Введите погонаж закладной, м", "Заполнение спецификации", "")
							If dlin = "" Then GoTo 5
						Else
							dlin = ""
						End If
						razm2 = ""
						' In metre mode no count is asked, and the run in metres is shown as the
						' quantity.
						If otv3 <> 6 Then razm2 = InputBox("Введите количество закладных выбранного типа, шт :", "Заполнение спецификации", "")
						If razm2 = "" And otv3 <> 6 Then GoTo 5
						If razm2 <> "" Then
							Text1(3).Text = razm2
						Else
							Text1(3).Text = dlin
						End If
					Case 4
						If ivs = 3 Then DBGrid2_Col = 11
						If ivs < 3 Or ivs = 5 Or ivs = 6 Then DBGrid2_Col = 9
						If ivs = 4 Then DBGrid2_Col = 1
						If dlin = "" Then
							Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0##")
						Else
							' In piece mode unit mass is the per-metre value times length in
							' metres: 40.0 and 1500 give "60.00". The total multiplies by the
							' count as well.
							If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(dlin) / 1000, "0.00")
							If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0##")
						End If
					Case 5
						If dlin = "" Then
							Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
						Else
							If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2) * Val(dlin) / 1000, "0.0")
							If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(dlin), "0.0")
						End If
				End Select
			Next j

		Case 39
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "Серия 1.431-10"
					Case 2
						DBGrid2_Col = 1
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
				End Select
			Next j

		Case 40 ' Сальники
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						' The series number is the last seven characters of the Frame2 caption.
						Text1(1).Text = "Серия " & Microsoft.VisualBasic.Right(Frame2.Text, 7)
					Case 2
						DBGrid2_Col = 0
						' A caption ending in "2" uses the catalogue code as it stands. Otherwise
						' a five-character code "12345" becomes "12345.00.00", and an
						' eight-character "12345-01" becomes "12345.00.00-01".
						If Microsoft.VisualBasic.Right(Frame2.Text, 1) = "2" Then
							Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						Else
							If Len(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) = 5 Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ".00.00"
							If Len(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) = 8 Then Text1(2).Text = Microsoft.VisualBasic.Left(CStr(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), 5) & ".00.00" & Microsoft.VisualBasic.Right(CStr(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), 3)
						End If
					Case 3
						razm2 = InputBox("Введите количество сальников, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 3
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
				End Select
			Next j

		Case 41 ' Окна
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "Серия 1.436.3-16"
					Case 2
						DBGrid2_Col = 0
						razm2 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						' Codes ending in "п" ask for the side of the narrow sash. Yes drops the
						' last two characters. No drops the last three and adds "п" back.
						If Microsoft.VisualBasic.Right(razm2, 1) = "п" Then
							otv3 = MsgBox("Расположение узкой створки слева (Да) или справа (Нет) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Заполнение спецификации")
							If otv3 = 6 Then razm2 = Mid(razm2, 1, Len(razm2) - 2)
							If otv3 = 7 Then razm2 = Mid(razm2, 1, Len(razm2) - 3) & "п"
						End If
						Text1(2).Text = razm2
					Case 3
						razm2 = InputBox("Введите количество окон, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
				End Select
			Next j

		Case 42 ' Двери
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "Серия 1.436.3-19"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество дверей, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 3
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
				End Select
			Next j

		Case 44 ' Сетка
			' Rows 0 to 2 show a notice and leave. Only rows from 3 are filled.
			If DBGrid2.CurrentCell.RowIndex <= 2 Then MsgBox("ГОСТ 8478-81 не действует на территории РФ!", vbCritical, "Заполнение спецификации") : Exit Sub
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						If DBGrid2.CurrentCell.RowIndex <= 2 Then Text1(1).Text = "ГОСТ 8478-81"
						If DBGrid2.CurrentCell.RowIndex > 2 Then Text1(1).Text = "ГОСТ 23279-2012"
					Case 2
						If DBGrid2.CurrentCell.RowIndex = 0 Then Text1(2).Text = "5Вр1(100/100)2350, м2"
						If DBGrid2.CurrentCell.RowIndex = 1 Then Text1(2).Text = "5Вр1(150/150)2350, м2"
						If DBGrid2.CurrentCell.RowIndex = 2 Then Text1(2).Text = "5Вр1(200/200)2350, м2"
						If DBGrid2.CurrentCell.RowIndex > 2 Then
							DBGrid2_Col = 3
							razm4 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
							' The wire diameter must be from 3 to 5. Any other value, including a
							' cancelled box, ends the handler without writing.
							razm3 = InputBox("Введите диаметр проволоки (от 3 до 5 мм), мм :", "Заполнение спецификации", "")
							If Val(razm3) < 3 Or Val(razm3) > 5 Then j = MsgBox("Неправильный ввод данных !", vbCritical, "Заполнение спецификации") : Exit Sub
							' Diameter 4 with spacings 200 and 200 from columns 3 and 4 gives
							' "4С(4Вр1-200/4Вр1-200), м2".
							Text1(2).Text = "4С(" & VB6.Format(Val(razm3), "#") & "Вр1-" & razm4 & "/" & VB6.Format(Val(razm3), "#") & "Вр1-"
							DBGrid2_Col = 4
							razm5 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
							Text1(2).Text = Text1(2).Text & razm5 & "), м2"
						End If
					Case 3
						razm2 = InputBox("Введите количество сетки, м2 :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						If DBGrid2.CurrentCell.RowIndex = 0 Then Text1(4).Text = "2.91"
						If DBGrid2.CurrentCell.RowIndex = 1 Then Text1(4).Text = "1.93"
						If DBGrid2.CurrentCell.RowIndex = 2 Then Text1(4).Text = "1.58"
						If DBGrid2.CurrentCell.RowIndex > 2 Then
							' Mass per square metre is the per-metre wire mass times the wire
							' length per square metre. Diameter 4 at 200/200 gives 0.092 × (4.75 +
							' 4.75 + 2) = "1.06".
							If Val(razm3) = 3 Then Text1(4).Text = VB6.Format(0.052 * (950 / Val(razm4) + 950 / Val(razm5) + 2), "0.00")
							If Val(razm3) = 4 Then Text1(4).Text = VB6.Format(0.092 * (950 / Val(razm4) + 950 / Val(razm5) + 2), "0.00")
							If Val(razm3) = 5 Then Text1(4).Text = VB6.Format(0.144 * (950 / Val(razm4) + 950 / Val(razm5) + 2), "0.00")
						End If
					Case 5
						razm1 = Text1(4).Text
						' Val reads only a dot as the decimal sign. A comma that Format may put
						' into Text1(4) is swapped, so "1,06" becomes "1.06" before the product.
						lo = InStr(1, razm1, ",", CompareMethod.Text)
						If lo > 0 Then razm1 = Microsoft.VisualBasic.Left(razm1, lo - 1) & "." & Microsoft.VisualBasic.Right(razm1, Len(razm1) - lo)
						Text1(5).Text = VB6.Format(Val(razm1) * Val(razm2), "0.0")
				End Select
			Next j

		Case 46 ' Фольгоизол
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 20429-84"
					Case 2
						' Foil and insulation rows carry no mass; their mass columns stay empty.
						Text1(2).Text = "Фольгоизол, м2"
					Case 3
						razm2 = InputBox("Введите количество фольгоизола, м2 :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
					Case 5
				End Select
			Next j

		Case 47 ' Утеплитель
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 9573-2012"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м3"
					Case 3
						razm2 = InputBox("Введите количество утеплителя, м3 :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
					Case 5
				End Select
			Next j

		Case 48
			' This section is reference data only. The handler ends without writing a row.
			j = MsgBox("Это просто справочные данные !", MsgBoxStyle.Information, "Заполнение спецификации")
			Exit Sub

		Case 49 ' Плиты
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 13580-85"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество плит выбранного типа, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 5
						' The column 5 value is multiplied by 1000. Str leaves a leading space, so
						' 1.25 shows as " 1250".
						Text1(4).Text = Str(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000)
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2) * 1000, "0")
				End Select
			Next j

		Case 50 ' Блоки ФБС
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 13579-2018"
					Case 2
						DBGrid2_Col = 2
						Text1(2).Text = "Блоки ФБС б=" & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м3"
					Case 3
						razm2 = InputBox("Введите общий объем блоков выбранного типа, м3:", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
					Case 5
						Text1(5).Text = ""
				End Select
			Next j

		Case 51 ' Балки
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						' The exact Frame2 caption selects another layout: standard from column 8,
						' name from column 1, mass from column 9. Other beams use a fixed series
						' and columns 0 and 2.
						If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
							DBGrid2_Col = 8
							Text1(1).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						Else
							Text1(1).Text = "Серия 1.015.1-1.95 вып.2"
						End If
					Case 2
						If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
							DBGrid2_Col = 1
						Else
							DBGrid2_Col = 0
						End If
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество балок выбранного типа, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
							DBGrid2_Col = 9
						Else
							DBGrid2_Col = 2
						End If
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
						DBGrid2_Col = 0
					Case 5
				End Select
			Next j

		Case 52 ' Блоки
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "Серия 3.004.1-9"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество блоков, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 2
						Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2) * 1000, "0")
				End Select
			Next j

		Case 53, 54, 55, 56 ' Плиты
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ЗАО 'Стройкомплекс'"
						' ibut 56 is section 54 and uses its own standard. Sections 55 and 56 are
						' recognised through ibut - 2, and a caption match can replace the
						' standard again.
						If ibut = 56 Then Text1(1).Text = "ГОСТ 9561-2016"
						If ibut - 2 = 55 Then Text1(1).Text = "ГОСТ 17608-2017"
						If ibut - 2 = 56 And InStr(Frame2.Text, "3.006.1-2") > 1 Then Text1(1).Text = "Серия 3.006.1-2/82 вып. 1-2"
						If ibut - 2 = 56 And InStr(Frame2.Text, "3.006.1-8") > 1 Then Text1(1).Text = "Серия 3.006.1-8"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						If ibut - 2 = 55 Then
9032:						grp = MsgBox("Группа А - Тротуары улиц местного значения, пешеходные и садово-парковые дорожки, газоны, придомовые территории частных строений (без заезда легкового и грузового автотранспорта), эксплуатируемые кровли зданий и сооружений.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Группы эксплуатации")
							' The four use groups are offered one after another. Yes puts the
							' group letter in front of the name. Answering No to all four starts
							' again from group А, so a group must be chosen.
							If grp = 6 Then Text1(2).Text = "А." & Text1(2).Text : GoTo 8483
							grp = MsgBox("Группа Б - Тротуары магистральных улиц, пешеходные площади и посадочные площадки общественного транспорта, велосипедные дорожки.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Группы эксплуатации")
							If grp = 6 Then Text1(2).Text = "Б." & Text1(2).Text : GoTo 8483
							grp = MsgBox("Группа В - Дороги с малоинтенсивным движением (внутриквартальные проезды) и площади, территории стоянок легкого автотранспорта, территории АЗС.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Группы эксплуатации")
							If grp = 6 Then Text1(2).Text = "В." & Text1(2).Text : GoTo 8483
							grp = MsgBox("Группа Г - Зоны высокой нагрузки (порты и доки).", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Группы эксплуатации")
							If grp = 6 Then Text1(2).Text = "Г." & Text1(2).Text : GoTo 8483
							GoTo 9032
						End If
8483:
					Case 3
						razm2 = InputBox("Введите количество плит, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						' The mass column depends on the section, and j=5 multiplies that same
						' column by the count.
						If ibut - 2 = 53 Then DBGrid2_Col = 4
						If ibut - 2 = 54 Then DBGrid2_Col = 5
						If ibut - 2 = 55 Then DBGrid2_Col = 5
						If ibut - 2 = 56 Then DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")
				End Select
			Next j

		Case 57 ' Сваи
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 19804-2012"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество свай, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 3
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0")
				End Select
			Next j

		Case 58 ' Перемычки
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 948-2016"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество перемычек, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0")
				End Select
			Next j

		Case 59 ' Прогоны
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "Серия 1.225-2"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество прогонов, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
				End Select
			Next j

		Case 60, 121 ' Шпалы
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						' Sections 60 and 121 share this branch and differ only in the standard
						' text.
						If ibut - 2 = 60 Then Text1(1).Text = "ГОСТ Р 54747-2011"
						If ibut - 2 = 121 Then Text1(1).Text = "ГОСТ 78-2004"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество шпал, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
					Case 5
						Text1(5).Text = ""
				End Select
			Next j

		Case 61
			butin1()

		Case 62
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0

					Case 1
						Text1(1).Text = "чертеж М 223-08 АСИ ПО ОАО 'МС'"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						DBGrid2_Col = 4
						Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 5
						Text1(5).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(razm2), "0.0")

				End Select
			Next j

		Case 63 ' Стремянка
			stupeni()
		Case 64 ' Скоба
			cepi()
		Case 65
			shpunt()

		Case 66 ' Окно
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0

					Case 1
						Text1(1).Text = "ООО'Dessa'"
					Case 2
						DBGrid2_Col = 0
						' Allowed opening widths depend on the catalogue row: 600–1100 for row 0,
						' 1100–1650 for row 1, 1550–3500 for row 2. A value outside the range
						' clears the designation and quantity, and the empty values are written at
						' label 5.
						dlin = InputBox("Внимание! Не превышайте в заказе мах размеры проема! Введите ширину проема, мм :", "Заполнение спецификации", "")
						If dlin = "" Then GoTo 5
						If (Val(dlin) < 600 Or Val(dlin) > 1100) And DBGrid2.CurrentCell.RowIndex = 0 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						If (Val(dlin) < 1100 Or Val(dlin) > 1650) And DBGrid2.CurrentCell.RowIndex = 1 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						If (Val(dlin) < 1550 Or Val(dlin) > 3500) And DBGrid2.CurrentCell.RowIndex = 2 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						vysota = InputBox("Внимание! Не превышайте в заказе мах размеры проема! Введите высоту проема, мм :", "Заполнение спецификации", "")
						If vysota = "" Then GoTo 5
						' Height limits are 1400–2350 for rows 0 and 1 and 1550–3500 for row 2.
						If (Val(vysota) < 1400 Or Val(vysota) > 2350) And DBGrid2.CurrentCell.RowIndex = 0 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						If (Val(vysota) < 1400 Or Val(vysota) > 2350) And DBGrid2.CurrentCell.RowIndex = 1 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						If (Val(vysota) < 1550 Or Val(vysota) > 3500) And DBGrid2.CurrentCell.RowIndex = 2 Then j = MsgBox("Превышено предельное значение!", vbCritical, "Заполнение спецификации") : Text1(2).Text = "" : Text1(3).Text = "" : GoTo 5
						' The result is the catalogue name followed by width x height, for example
						' "… 900x1800(h)".
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "  " & dlin & "x" & vysota & "(h)"
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
						Text1(5).Text = ""
					Case 5
				End Select
			Next j

		Case 67 ' Узел крепления трубы кровли
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
					Case 1
						Text1(1).Text = "Серия 2.435-6"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", шт."
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
						Text1(5).Text = ""
					Case 5

				End Select
			Next j


		Case 68 ' Двери
			dver_425()

		Case 69

		Case 70
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 11214-2003"
					Case 2
						' Form7 is shown as a dialog with the same disable-and-pump wait used for
						' Form9. Its option state is then read to build the designation.
						Form7.Show()
						Me.Enabled = False
						Do While Me.Enabled = False
							System.Windows.Forms.Application.DoEvents()
						Loop
						' The designation starts with "ОД " or "БД " by row. Then come the Option2
						' code, the first two characters of every checked Option3 caption, "K "
						' when Option2(3) is set, and two or three sizes from Form7's boxes.
						If DBGrid2.CurrentCell.RowIndex = 0 Then razm1 = "ОД "
						If DBGrid2.CurrentCell.RowIndex = 1 Then razm1 = "БД "

						If Form7.Option2(0).Checked = True Then razm1 = razm1 & "СП "
						If Form7.Option2(1).Checked = True Then razm1 = razm1 & "Р "
						If Form7.Option2(2).Checked = True Then razm1 = razm1 & "РСП "

						For kk = 0 To 9
							If Form7.Option3(kk).Checked = True Then razm1 = razm1 & Microsoft.VisualBasic.Left(Form7.Option3(kk).Text, 2) & " "
						Next kk

						If Form7.Option2(3).Checked = True Then razm1 = razm1 & "K "


						If Form7.Check2.CheckState = CheckState.Checked Then razm1 = razm1 & Form7.Text1.Text & "-" & Form7.Text2.Text & "-" & Form7.Text3.Text

						If Form7.Check2.CheckState = CheckState.Unchecked Then razm1 = razm1 & Form7.Text1.Text & "-" & Form7.Text2.Text

						Text1(2).Text = razm1

					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
						Text1(5).Text = ""
					Case 5

				End Select
			Next j

		Case 72 ' Маркировка
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
					Case 1
						Text1(1).Text = "ГОСТ 12506-81"
					Case 2
						Dim dll As Short
						DBGrid2_Col = 0
						razm1 = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

						' Names not starting with "ПГ" or "СГ" ask about glazing. "Д" or "О" is
						' inserted after the first two characters.
						If Microsoft.VisualBasic.Left(razm1, 2) <> "ПГ" And Microsoft.VisualBasic.Left(razm1, 2) <> "СГ" Then
							dll = MsgBox("Окно с двойным (Да) или одинарным (Нет) остеклением ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Заполнение спецификации")
							If dll = 6 Then razm1 = Microsoft.VisualBasic.Left(razm1, 2) & "Д" & Mid(razm1, 3)
							If dll = 7 Then razm1 = Microsoft.VisualBasic.Left(razm1, 2) & "О" & Mid(razm1, 3)
						End If


						Text1(2).Text = razm1
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
						Text1(5).Text = ""
					Case 5

				End Select
			Next j
		Case 73 ' Круг
			otv3 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Заполнение спецификации")

			If otv3 = 2 Then Exit Select
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j
					Case 0

					Case 1
						Text1(1).Text = "ГОСТ 2590-2006"
					Case 2
						Dim za2, za22, za3, za32, za4 As String
						za2 = "" : za22 = ""
						za3 = "" : za32 = ""
						za4 = ""
						If Combo2.Enabled = True And Frame5.Visible = True Then
							za2 = "(" : za22 = ")"
							za3 = " " & Combo2.Text
							za32 = "/"
							za4 = " " & Text1(1).Text
						End If
						DBGrid2_Col = 0
						Text1(2).Text = "Круг " & za2 & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

						If otv3 = 7 Then razm1 = InputBox("Введите длину стержня, мм :", "Заполнение спецификации", "")
						If razm1 = "" And otv3 = 7 Then GoTo 5
						If otv3 = 7 And za2 = "" Then Text1(2).Text = Text1(2).Text & "  l=" & razm1
						If otv3 = 7 And za2 <> "" Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & "  l=" & razm1
						If otv3 = 6 Then Text1(2).Text = Text1(2).Text & za4 & za32 & za3 & za22 & ", м"

					Case 3
						razm2 = InputBox("Введите количество стержней, шт(м.п.) :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						If otv3 = 7 Then Text1(3).Text = razm2
						If otv3 = 6 Then Text1(3).Text = VB6.Format(Val(razm2), "0.0")
					Case 4
						DBGrid2_Col = 1
						If otv3 = 7 Then Text1(4).Text = VB6.Format(Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
						If otv3 = 6 Then Text1(4).Text = VB6.Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
					Case 5
						If otv3 = 7 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(razm1) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If otv3 = 6 Then Text1(5).Text = VB6.Format(Val(razm2) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
						If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
				End Select
			Next j
		Case 74 ' Болты, винты и заклепки
			bt1()

		Case 75
			prov()

		Case 76 ' Hilti
			For j = 0 To 5

				DBGrid1_Col = j

				Select Case j

					Case 0
					Case 1
						Text1(1).Text = "HILTI"
					Case 2
						DBGrid2_Col = 0
						Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
						DBGrid2_Col = 1

						Text1(2).Text = Text1(2).Text & " " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
					Case 3
						razm2 = InputBox("Введите количество, шт :", "Заполнение спецификации", "")
						If razm2 = "" Then GoTo 5
						Text1(3).Text = razm2
					Case 4
						Text1(4).Text = ""
					Case 5
						DBGrid2_Col = 3
						' For this catalogue the total-mass column holds the article number from
						' column 3 instead of a mass.
						Text1(5).Text = "арт." & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

				End Select
			Next j
		Case 77 ' Сетка плетеная
			setkaplet()
		Case 78
			luku()
		Case 79
			butin2()
		Case 80
			zprof()

		Case 82 ' Болты
			' Which bolt routine runs depends on the current record source name.
			If data2_RecordSource = "болт" Then
				blt1()
			Else
				blt2()
			End If
		Case 83 ' Гайки
			guika()
		Case 84 ' Шайбы
			shaiba()
		Case 85
			tr_kva()
		Case 86
			tp_ok()
		Case 87
			tp_dv()
		Case 88
			butin()
		Case 89 ' Бумага
			bumaga()
		Case 90 ' Сталь
			cs90()
		Case 91 ' Гипс
			gips()
		Case 92
			vmin()
		Case 93 ' Фанера
			faner()
		Case 94
			truasb()
		Case 95 ' Гипсоволокнистые листы
			gvl()
		Case 96 ' ПСБ-С
			psb()
		Case 97 ' Экструдированный пенополистирол
			ekstru()
		Case 98 ' Шпильки
			shpil()
		Case 99 ' Резина
			rezin()
		Case 100 ' Термоплиты
			plita_tp()
		Case 101 ' Двери стальные
			dve_st()
		Case 102 ' Плиты ПД + ПСД
			plita_psd()
		Case 103 ' Окна
			okno()
		Case 104 ' Двери
			dve()
		Case 105
			procl()
		Case 106 ' Кирпич
			kirpich1()
		Case 107 ' Труба квадратного сечения
			tr_kva1()
		Case 108
			' The knauf sections pick a routine by record source. Any other source name leaves the
			' boxes empty.
			If data2_RecordSource = "knauf" Then knauf()
			If data2_RecordSource = "knauf1" Or data2_RecordSource = "knauf3" Then knauf1()
			If data2_RecordSource = "knauf2" Or data2_RecordSource = "knauf4" Then knauf1()
		Case 109
			techno()
		Case 110 ' Гвозди
			gvozdi()
		Case 111
			mkr()
		Case 112
			barash()
		Case 113
			koluch()
		Case 114 ' Сетка квадрат
			setka_kvad()
		Case 115
			shb()
		Case 116
			petl()
		Case 117
			penyka()
		Case 118
			okn_al()
		Case 119
			dve_al()
		Case 120
			shamot()
		Case 123
			dve_st_poj()
		Case 124
			sendv()
			' sendv leaves b_zakaz false when no order results, and then nothing is written.
			If b_zakaz = False Then Exit Sub
		Case 125 ' Труба строительная
			trubospunt()


	End Select

5:
	If dsys6 <> 1 Then GoTo 26850
	' This is the counterpart of the early ooo call, run after the boxes are filled under the same
	' two conditions.
	If kl.Visible = True And DBGrid1.RowCount > 2 Then ooo1()

	b = 0
	' Without a current cell, the first column of the last row becomes current, so the checks
	' below have a row to compare.
	If DBGrid1.CurrentCell Is Nothing Then DBGrid1.CurrentCell = DBGrid1(0, DBGrid1.RowCount - 1)
	' A row is added only when the target is the last row and the P1 path did not already add one.
	' Section 124 adds two because its line may take two rows.
	If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex And hhh = 0 Then DBGrid1.Rows.Add() : b = 1 : If ibut - 2 = 124 Then DBGrid1.Rows.Add()


	On Error GoTo 0

	' Only columns 1 to 5 are copied, so the item number in column 0 and the shape data in 6 to 9
	' stay as they were. All ten columns get the colour chosen by itbt.
	For j = 0 To 9
		If j <> 0 And j <= 5 Then DBGrid1.Item(j, i1).Value = Text1(j).Text

		If itbt = 0 Then DBGrid1.Item(j, i1).Style.BackColor = Color.PaleTurquoise

		If itbt = 1 Then DBGrid1.Item(j, i1).Style.BackColor = Color.Khaki

		If itbt = 2 Then DBGrid1.Item(j, i1).Style.BackColor = Color.PeachPuff
		' itbt1 = 1 is tested last, so it overrides the colour chosen by itbt.
		If itbt1 = 1 Then DBGrid1.Item(j, i1).Style.BackColor = Color.Aqua

	Next
	' For section 124 lines whose standard contains "32603-2021", the designation is split at its
	' first "/": "X/Y" leaves "X/" in row i1 and puts "Y" in the row below.
	If ibut - 2 = 124 Then

		If InStr(DBGrid1.Item(1, i1).Value.ToString, "32603-2021") > 0 Then
			If b <> 1 And hhh <> 1 Then
				' When no row was added in this call, the next row is kept if its designation
				' already contains "RAL" and is overwritten. Any other content gets a fresh row
				' inserted in front of it so it is not lost.
				If DBGrid1.Item(2, i1 + 1).Value <> Nothing Then
					If InStr(DBGrid1.Item(2, i1 + 1).Value.ToString, "RAL") <= 0 Then
						DBGrid1.Rows.Insert(i1 + 1, 1)
					End If
				End If
			End If
			DBGrid1.Item(2, i1 + 1).Value = Microsoft.VisualBasic.Right(DBGrid1.Item(2, i1).Value.ToString, Len(DBGrid1.Item(2, i1).Value.ToString) - InStr(DBGrid1.Item(2, i1).Value.ToString, "/"))
			DBGrid1.Item(2, i1).Value = Microsoft.VisualBasic.Left(DBGrid1.Item(2, i1).Value.ToString, InStr(DBGrid1.Item(2, i1).Value.ToString, "/"))
			' The quantity is cleared on the second row, so the item is counted only once.
			DBGrid1.Item(3, i1 + 1).Value = ""
		End If
	End If

	' The second row of a section 124 line gets the same colour as the first.
	If ibut - 2 = 124 Then
		For j = 0 To 9
			If itbt = 0 Then DBGrid1.Item(j, i1 + 1).Style.BackColor = Color.PaleTurquoise

			If itbt = 1 Then DBGrid1.Item(j, i1 + 1).Style.BackColor = Color.Khaki

			If itbt = 2 Then DBGrid1.Item(j, i1 + 1).Style.BackColor = Color.PeachPuff
			If itbt1 = 1 Then DBGrid1.Item(j, i1 + 1).Style.BackColor = Color.Aqua
		Next
	End If

	If dsys5 <> 5 Then GoTo 26850
	' After a row was added, the current cell moves to the new empty row (two rows down for
	' section 124), so the next double-click fills it.
	If b = 1 Or hhh = 1 Then
		DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, i1 + 1)
		If ibut - 2 = 124 Then
			DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, i1 + 2)
		End If
	End If
	' The grid scrolls so the last row is visible.
	DBGrid1.FirstDisplayedScrollingRowIndex = DBGrid1.RowCount - 1

4557:	If dsys4 <> 4 Or dsys7 <> 4 And Math.Abs(Minute(ttime) - Minute(TimeOfDay)) > 2 Then GoTo 26850

	On Error GoTo 0
	If (DBGrid1.RowCount > 3 Or ToolStripButton20.Enabled = True) And dsyss <> Val(sys99) And dsyss + 1 <> Val(sys99) And dsyss - 1 <> Val(sys99) Then GoTo 26850
	Exit Sub

4556:	Resume 4557
End Sub
End Class
