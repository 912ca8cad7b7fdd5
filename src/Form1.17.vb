Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

#Region "Переменные"
#End Region
#Region "Спецификация на узлы - Газоход (программа)"
	''' <summary>
	''' Asks the user to confirm that Excel is installed before converting. Answering No leaves
	''' si_mgs unchanged; otherwise the unit type is selected and m_gsu1 runs with it.
	''' </summary>
	Private Sub m_gsu_ukm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_ukm.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "ukm"
		m_gsu1()
	End Sub
	Private Sub m_gsu_upg_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upg_p.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "upg_p"
		m_gsu1()
	End Sub
	Private Sub m_gsu_upv_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upv_p.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "upv_p"
		m_gsu1()
	End Sub
#End Region
#Region "Настройка (программа)"
	''' <summary>
	''' Asks for a character limit and accepts 0 to 100 as read by Val. Cancel or an empty reply
	''' gives Val = 0, which passes the check and shows 0. Text that is not a number also reads as
	''' 0. A value like 12.7 is formatted with "0" and shows as 13. The result is kept only as the
	''' leading number of this menu item's caption.
	''' </summary>
	Private Sub m_vpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_vpi.Click
		Dim s_vpi_lmax As String = InputBox("Задайте количество знаков:", "Наименование")
		' A cancelled, negative or over-100 entry exits without changing the caption, so the
		' previous limit stays.
		If s_vpi_lmax = "" Or Val(s_vpi_lmax) < 0 Or Val(s_vpi_lmax) > 100 Then Exit Sub
		m_vpi.Text = Format(Val(s_vpi_lmax), "0") & " - МАХ количество знаков в колонке Наименование, при котором не использовать режим Вписать текст "
	End Sub
#End Region
#Region "Настройка (спецификации на узлы)"
	''' <summary>
	''' Selecting a unit type builds its table straight away. Unlike the conversion handlers, there
	''' is no Excel prompt here.
	''' </summary>
	Private Sub m_upg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upg.Click
		si_mgs = "upg"
		make_sp()
	End Sub
	Private Sub m_upv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upv.Click
		si_mgs = "upv"
		make_sp()
	End Sub
	Private Sub m_ukr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ukr.Click
		si_mgs = "ukr"
		make_sp()
	End Sub
	Private Sub m_ukm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ukm.Click
		si_mgs = "ukm"
		make_sp()
	End Sub
	Private Sub m_upg_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upg_p.Click
		si_mgs = "upg_p"
		make_sp()
	End Sub
	Private Sub m_upv_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upv_p.Click
		si_mgs = "upv_p"
		make_sp()
	End Sub
#End Region
#Region "Наименование (программа)"
	''' <summary>
	''' Flips the check mark on each click, so the option alternates between on and off.
	''' </summary>
	Private Sub m_lmax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_lmax.Click
		If m_lmax.Checked = True Then
			m_lmax.Checked = False
		Else
			m_lmax.Checked = True
		End If
	End Sub
#End Region
#Region "Наименование Ввести свое значение МЕНЮ"
	Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
	End Sub
	''' <summary>
	''' Prompts for a new value of parameter i_vvodzn and stores it in two places: the array for the
	''' current unit type and the matching m_pN menu caption, which then reads "value - [ label ]".
	''' </summary>
	Private Sub vvodznach()
		Dim s_znach As String
		Dim spar_m(20) As String

		s_znach = InputBox("Задайте свое значение:", s_vvodzn)
		' An empty reply, which is also what Cancel returns, leaves both the array and the caption
		' untouched.
		If s_znach = "" Then Exit Sub
		' Val only treats a period as the decimal point, so a value typed as 2,5 is stored as 2.5
		' and still reads as a number later.
		s_znach = Replace(s_znach, ",", ".")
		spar_m(i_vvodzn) = s_znach
		' At most one branch matches. If si_mgs names a type with no array here, such as "upl" or
		' "uns", or has not been set yet, no array changes but the caption below is still
		' rewritten.
		If si_mgs = "upg" Then
			spar_upg(i_vvodzn) = s_znach
		End If
		If si_mgs = "upv" Then
			spar_upv(i_vvodzn) = s_znach
		End If
		If si_mgs = "ukr" Then
			spar_ukr(i_vvodzn) = s_znach
		End If
		If si_mgs = "ukm" Then
			spar_ukm(i_vvodzn) = s_znach
		End If
		If si_mgs = "upg_p" Then
			spar_upg_p(i_vvodzn) = s_znach
		End If
		If si_mgs = "upv_p" Then
			spar_upv_p(i_vvodzn) = s_znach
		End If
		If si_mgs = "ukp" Then
			spar_ukp(i_vvodzn) = s_znach
		End If
		' Rebuilds the caption in the exact form "value - [ label ]", with one space inside each
		' bracket. The click handlers rely on that form to cut the label back out.
		If i_vvodzn = 1 Then m_p1.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 2 Then m_p2.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 3 Then m_p3.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 4 Then m_p4.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 5 Then m_p5.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 6 Then m_p6.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 7 Then m_p7.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 8 Then m_p8.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 9 Then m_p9.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 10 Then m_p10.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 11 Then m_p11.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 12 Then m_p12.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 13 Then m_p13.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 14 Then m_p14.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 15 Then m_p15.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 16 Then m_p16.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 17 Then m_p17.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 18 Then m_p18.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 19 Then m_p19.Text = s_znach & " - [ " & s_vvodzn & " ]"
		If i_vvodzn = 20 Then m_p20.Text = s_znach & " - [ " & s_vvodzn & " ]"

		Dim spar_mm As Short
	End Sub
	''' <summary>
	''' Each m_pN handler pulls the parameter label out of its own caption and hands it to vvodznach
	''' as the prompt title.
	''' </summary>
	Private Sub m_p1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p1.Click
		Dim z4 As String = m_p1.Text
		i_vvodzn = 1
		' The label starts two characters after "[" and stops before the trailing " ]". For "2.5 -
		' [ D ]", "[" is at position 7, so Mid starts at 9 with length 11 - 7 - 3 = 1, giving "D".
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p2.Click
		Dim z4 As String = m_p2.Text
		i_vvodzn = 2
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p3.Click
		Dim z4 As String = m_p3.Text
		i_vvodzn = 3
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p4.Click
		Dim z4 As String = m_p4.Text
		i_vvodzn = 4
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p5.Click
		Dim z4 As String = m_p5.Text
		i_vvodzn = 5
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p6.Click
		Dim z4 As String = m_p6.Text
		i_vvodzn = 6
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	''' <summary>
	''' Shows the licenz form without blocking this one.
	''' </summary>
	Private Sub m_info_lic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_info_lic.Click
		Call licenz.Show()
	End Sub
	Private Sub m_p7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p7.Click
		Dim z4 As String = m_p7.Text
		i_vvodzn = 7
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p8.Click
		Dim z4 As String = m_p8.Text
		i_vvodzn = 8
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p9.Click
		Dim z4 As String = m_p9.Text
		i_vvodzn = 9
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p10.Click
		Dim z4 As String = m_p10.Text
		i_vvodzn = 10
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p11.Click
		Dim z4 As String = m_p11.Text
		i_vvodzn = 11
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p12.Click
		Dim z4 As String = m_p12.Text
		i_vvodzn = 12
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p13.Click
		Dim z4 As String = m_p13.Text
		i_vvodzn = 13
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p14.Click
		Dim z4 As String = m_p14.Text
		i_vvodzn = 14
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p15.Click
		Dim z4 As String = m_p15.Text
		i_vvodzn = 15
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p16.Click
		Dim z4 As String = m_p16.Text
		i_vvodzn = 16
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p17.Click
		Dim z4 As String = m_p17.Text
		i_vvodzn = 17
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p18.Click
		Dim z4 As String = m_p18.Text
		i_vvodzn = 18
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p19.Click
		Dim z4 As String = m_p19.Text
		i_vvodzn = 19
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	Private Sub m_p20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p20.Click
		Dim z4 As String = m_p20.Text
		i_vvodzn = 20
		s_vvodzn = Mid(z4, InStr(z4, "[") + 2, Len(z4) - InStr(z4, "[") - 3)
		Call vvodznach()
	End Sub
	''' <summary>
	''' Selects the "ukp" unit type and builds its table. This is the only type whose value array is
	''' spar_ukp.
	''' </summary>
	Private Sub m_ukp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ukp.Click
		si_mgs = "ukp"
		make_sp()
	End Sub
	''' <summary>
	''' Same Excel confirmation as the other conversion handlers, but for the "ukp" type.
	''' </summary>
	Private Sub m_gsu_ukp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_ukp.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "ukp"
		m_gsu1()
	End Sub
	Private Sub ToolStripButton125_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton125.Click
	End Sub
	''' <summary>
	''' Conversion for "upl". vvodznach has no array for this code, so parameter edits made under it
	''' change only the menu captions.
	''' </summary>
	Private Sub m_gsu_upl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upl.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "upl"
		m_gsu1()
	End Sub
	Private Sub m_gsu_uns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_uns.Click
		Dim v As Short = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
		If v = MsgBoxResult.No Then Exit Sub
		si_mgs = "uns"
		m_gsu1()
	End Sub
	Private Sub m_upl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upl.Click
		si_mgs = "upl"
		make_sp()
	End Sub
	Private Sub m_uns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_uns.Click
		si_mgs = "uns"
		make_sp()
	End Sub

	Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

	End Sub

	''' <summary>
	''' Writes grid rows from the start row in Command4 to the end row in Command5 into a text file.
	''' Each row becomes one line of six pipe-separated fields (columns 0 to 5), ending in CRLF.
	''' </summary>
	Private Sub m_to_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_to_txt.Click

		Dim s4 As String = Command4.Text
		' The end row number follows the first three characters of Command5's text. Both row
		' numbers are 1-based and are read with Val.
		Dim s5 As String = Strings.Right(Command5.Text, Len(Command5.Text) - 3)
		sys9 = sys8

		' Rejects a start row after the end row, or an end row beyond the grid's row count, before
		' any dialog or file is opened.
		If Val(s4) > Val(s5) Or Val(s5) > DBGrid1.RowCount Then
			MsgBox("Правильно задайте начальную и конечную строки таблицы спецификации для сохранения в файл!", MsgBoxStyle.Critical)
			Exit Sub
		End If

		On Error GoTo neet_to_save_spc

		CD1Save.Title = "Сохранение файла"
		CD1Save.Filter = "текст (*.txt)|*.txt"
		If CD1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then GoTo neet_to_save_spc
		CD1Open.FileName = CD1Save.FileName

		Dim w, z_pr As Short
		Dim b_sliv As Boolean
		Dim s_filename As String
		s_filename = CD1Open.FileName
		' An empty file name skips writing and goes straight to the cleanup that restores the .spc
		' filter.
		If s_filename = "" Then
			GoTo neet_to_save_spc
		End If

		' If opening the file fails, the user sees the error and no close is attempted, because no
		' file is open yet.
		On Error GoTo neet_to_save_1

		' Output mode creates the file or overwrites an existing one. Every write below uses file
		' number 1.
		FileOpen(1, s_filename, OpenMode.Output)

		' Once the file is open, any write error is reported and then control jumps to the label
		' that closes the file.
		On Error GoTo neet_to_save_v_ostali
		With DBGrid1

			' Converts the 1-based rows to 0-based grid indexes, so rows 3 to 10 become w = 2 to
			' 9.
			For w = Val(Command4.Text) - 1 To Val(s5) - 1
				b_sliv = False
				For z_pr = 0 To 5
					' A row with an empty column 1 always takes the normal path below.
					If .Item(1, w).Value = Nothing Then
					Else
						' Merge case for column 2 when column 1 contains "32603" and a next row
						' exists within the range. If the next row's column 2 contains "класс" and
						' its column 1 lacks "32603", both column 2 texts go into one field. For
						' example, "A" and "класс 1" give "Aкласс 1".
						If z_pr = 2 And InStr(.Item(1, w).Value.ToString, "32603") > 0 And w < Val(s5) - 1 Then
							If .Item(z_pr, w + 1).Value = Nothing Then GoTo obichno
							If InStr(.Item(z_pr, w + 1).Value.ToString, "класс") <= 0 Then GoTo obichno
							If .Item(1, w + 1).Value <> Nothing Then
								If InStr(.Item(1, w + 1).Value.ToString, "32603") > 0 Then GoTo obichno
							End If
							If .Item(z_pr, w).Value <> Nothing Then
								Print(1, CStr(.Item(z_pr, w).Value.ToString) & CStr(.Item(z_pr, w + 1).Value.ToString))
							Else
								Print(1, "")
							End If

							' Skips the normal write so the merged field is not followed by a
							' second copy of this cell.
							b_sliv = True
							GoTo sledi
						End If
					End If
obichno:
					If .Item(z_pr, w).Value <> Nothing Then
						Print(1, CStr(.Item(z_pr, w).Value.ToString))
					Else
						Print(1, "")
					End If
' Print adds no line break itself, so the separator is written explicitly: a pipe after columns 0
' to 4 and CRLF after column 5.
sledi:
					If z_pr = 5 Then
						Print(1, vbCrLf)
					Else
						Print(1, "|")
					End If
				Next
				' If a merge was written, column 1 contains "32603" and column 2 lacks "класс", w is stepped past the
				' next row. The continuation row merged above is therefore not written again. For
				' example, at w = 4 the next iteration becomes 6.
				If .Item(1, w).Value = Nothing Then
				Else
					If b_sliv And InStr(.Item(1, w).Value.ToString, "32603") > 0 And InStr(Convert.ToString(.Item(2, w).Value), "класс") <= 0 Then w = w + 1
				End If

			Next
		End With
' Reached after the last row and after a write error, so the file is always closed once it has
' been opened.
zakr_file:
		FileClose(1)

' Every exit after the dialog passes here. It switches the error handler off and puts the save
' dialog's filter back to .spc files.
neet_to_save_spc:
		On Error GoTo 0
		CD1Save.Filter = "спецификации (*.spc)|*.spc"
		Exit Sub
' Handler for a failed file open. It shows the error text and returns to the common cleanup.
neet_to_save_1:
		MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка")
		GoTo neet_to_save_spc
' Handler for failures while writing rows. It reports the error and then closes the file.
neet_to_save_v_ostali:
		MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка")
		GoTo zakr_file

	End Sub

	Private Sub ToolStripButton49_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton49.Click

	End Sub

	''' <summary>
	''' The form is disabled before proxy is shown because Show does not block, unlike ShowDialog.
	''' This keeps input away from this window while proxy is open.
	''' </summary>
	Private Sub m_proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_proxy.Click
		Me.Enabled = False
		proxy.Show()
	End Sub
#End Region
End Class
