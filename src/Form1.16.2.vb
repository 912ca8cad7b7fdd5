' Routes menu and label choices through fields shared across the form. Each mode handler sets
' si_mgs to a short code and then calls make_sp, or calls m_gsu1 after a Yes/No prompt, so si_mgs
' must be set before either call. The items m_p1 to m_p20 each show text laid out as "value - [
' name ]". A click parses the name into s_vvodzn and stores the item's number in i_vvodzn;
' vvodznach then asks for a value, writes it into the spar_ array chosen by si_mgs and rebuilds
' the item text in the same layout. m_to_txt_Click writes a chosen row range of DBGrid1 to a text
' file, six cells per line separated by "|".
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The limit is kept only as the number at the front of m_vpi.Text; this handler stores it
    ''' nowhere else.
    ''' </summary>
    Private Sub m_vpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_vpi.Click
        Dim s_lsdn As String

        s_lsdn = InputBox("Задайте количество знаков:", "Наименование")

        ' Val reads only a leading number, so a cancelled prompt, an empty answer or text such as
        ' "abc" gives 0 and passes this check. Only values below 0 or above 100 leave the text
        ' unchanged.
        If Val(s_lsdn) < 0 Or Val(s_lsdn) > 100 Then
            Exit Sub
        End If

        ' Format with "0" rounds to a whole number, so an entry of "12.6" is shown as "13".
        m_vpi.Text = Format(Val(s_lsdn), "0") & " - МАХ количество знаков в колонке Наименование, при котором не использовать режим Вписать текст "
    End Sub

    Private Sub m_upg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_upg.Click
        ' The code set here is read by make_sp. Later it also picks which spar_ array vvodznach
        ' writes into when an m_p item is clicked.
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
    Private Sub m_lmax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_lmax.Click
        If m_lmax.Checked Then
            m_lmax.Checked = False
        Else
            m_lmax.Checked = True
        End If
    End Sub

    Private Sub Form1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    ''' <summary>
    ''' Needs i_vvodzn (1 to 20) and s_vvodzn from the m_p click handler that calls it, and si_mgs
    ''' from an earlier mode choice. i_vvodzn picks both the array slot and which m_p item is
    ''' rewritten.
    ''' </summary>
    Private Sub vvodznach()
        Dim s_lsdn As String
        Dim s_upg(20) As String
        s_lsdn = InputBox("Задайте свое значение:", s_vvodzn)
        ' InputBox returns an empty string on Cancel as well as for an empty answer. Either way
        ' the arrays and the item text stay as they were.
        If s_lsdn = "" Then Exit Sub
        ' Commas become dots, so an answer of "1,5" is stored as "1.5".
        s_lsdn = Replace(s_lsdn, ",", ".")
        s_upg(i_vvodzn) = s_lsdn

        ' At most one of these tests matches. For a code with no array here, such as "upl" or
        ' "uns", the value is not stored, and only the item text below changes.
        If si_mgs = "upg" Then spar_upg(i_vvodzn) = s_lsdn
        If si_mgs = "upv" Then spar_upv(i_vvodzn) = s_lsdn
        If si_mgs = "ukr" Then spar_ukr(i_vvodzn) = s_lsdn
        If si_mgs = "ukm" Then spar_ukm(i_vvodzn) = s_lsdn
        If si_mgs = "upg_p" Then spar_upg_p(i_vvodzn) = s_lsdn
        If si_mgs = "upv_p" Then spar_upv_p(i_vvodzn) = s_lsdn
        If si_mgs = "ukp" Then spar_ukp(i_vvodzn) = s_lsdn
        'для метки спецификации на платы заказных изделий
        If i_vvodzn = 1 Then m_p1.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 2 Then m_p2.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 3 Then m_p3.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 4 Then m_p4.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 5 Then m_p5.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 6 Then m_p6.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 7 Then m_p7.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 8 Then m_p8.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 9 Then m_p9.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 10 Then m_p10.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 11 Then m_p11.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 12 Then m_p12.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 13 Then m_p13.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 14 Then m_p14.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 15 Then m_p15.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 16 Then m_p16.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 17 Then m_p17.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 18 Then m_p18.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 19 Then m_p19.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
        If i_vvodzn = 20 Then m_p20.Text = s_lsdn & " - [ " & s_vvodzn & " ]"
    End Sub

    Private Sub m_p1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p1.Click
        Dim s_lsd As String
        s_lsd = m_p1.Text
        ' i_vvodzn must equal this item's own number, because vvodznach uses it to choose the slot
        ' and the item to rewrite.
        i_vvodzn = 1
        ' Takes the text between "[ " and " ]". For "5 - [ Uin ]" (length 11, "[" at 5), the start
        ' is 7 and the length is 11 - 5 - 3 = 3, giving "Uin". This relies on vvodznach's layout:
        ' one space after "[", and a closing " ]" that ends the text.
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p2.Click
        Dim s_lsd As String
        s_lsd = m_p2.Text
        i_vvodzn = 2
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p3.Click
        Dim s_lsd As String
        s_lsd = m_p3.Text
        i_vvodzn = 3
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p4.Click
        Dim s_lsd As String
        s_lsd = m_p4.Text
        i_vvodzn = 4
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p5.Click
        Dim s_lsd As String
        s_lsd = m_p5.Text
        i_vvodzn = 5
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p6.Click
        Dim s_lsd As String
        s_lsd = m_p6.Text
        i_vvodzn = 6
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p7.Click
        Dim s_lsd As String
        s_lsd = m_p7.Text
        i_vvodzn = 7
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p8.Click
        Dim s_lsd As String
        s_lsd = m_p8.Text
        i_vvodzn = 8
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p9.Click
        Dim s_lsd As String
        s_lsd = m_p9.Text
        i_vvodzn = 9
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p10.Click
        Dim s_lsd As String
        s_lsd = m_p10.Text
        i_vvodzn = 10
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p11.Click
        Dim s_lsd As String
        s_lsd = m_p11.Text
        i_vvodzn = 11
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p12.Click
        Dim s_lsd As String
        s_lsd = m_p12.Text
        i_vvodzn = 12
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_p13.Click
        Dim s_lsd As String
        s_lsd = m_p13.Text
        i_vvodzn = 13
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p14.Text
        i_vvodzn = 14
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p15.Text
        i_vvodzn = 15
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p16.Text
        i_vvodzn = 16
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p17.Text
        i_vvodzn = 17
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p18.Text
        i_vvodzn = 18
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p19.Text
        i_vvodzn = 19
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_p20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s_lsd As String
        s_lsd = m_p20.Text
        i_vvodzn = 20
        s_vvodzn = Mid(s_lsd, InStr(s_lsd, "[") + 2, Len(s_lsd) - InStr(s_lsd, "[") - 3)
        vvodznach()
    End Sub

    Private Sub m_ukp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        si_mgs = "ukp"
        make_sp()
    End Sub

    Private Sub m_gsu_ukp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        ' 4 + 32 shows Yes/No buttons with a question icon, and 7 is the No result, so only No
        ' stops here. The text warns that the conversion needs MS Excel installed.
        i = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", 4 + 32, "Спецификация на узлы")
        If i = 7 Then
            Exit Sub
        End If
        ' si_mgs is changed only after Yes, so answering No keeps the previous mode.
        si_mgs = "ukp"

        m_gsu1()
    End Sub


    Private Sub ToolStripButton125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton125.Click

    End Sub

    Private Sub m_gsu_upl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        i = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", 4 + 32, "Спецификация на узлы")
        If i = 7 Then
            Exit Sub
        End If
        si_mgs = "upl"
        m_gsu1()
    End Sub

    Private Sub m_gsu_uns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        i = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", 4 + 32, "Спецификация на узлы")
        If i = 7 Then
            Exit Sub
        End If
        si_mgs = "uns"
        m_gsu1()
    End Sub

    Private Sub m_upl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        si_mgs = "upl"
        make_sp()
    End Sub

    Private Sub m_uns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        si_mgs = "uns"
        make_sp()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Writes DBGrid1 rows from the number in Command4 to the number in Command5, both 1-based and
    ''' inclusive. Each row becomes one line of six cells joined by "|" and ended by CRLF.
    ''' </summary>
    Private Sub m_to_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s1, s2 As String
        Dim k, r As Short
        Dim mufon As String
        Dim b_sliv As Boolean
        s1 = Command4.Text
        ' Drops the first three characters of Command5's text; Val then reads the end row from
        ' what remains.
        s2 = Strings.Right(Command5.Text, Len(Command5.Text) - 3)

        sys9 = sys8

        ' Row numbers are 1-based here. The loop subtracts 1 to index the grid from 0, so an end
        ' row equal to RowCount is the grid's last row.
        If Val(s1) > Val(s2) Or Val(s2) > DBGrid1.RowCount Then
            MsgBox("Правильно задайте начальную и конечную строки таблицы спецификации для сохранения в файл!", 16)
            Exit Sub
        End If

60:     On Error GoTo L4

        CD1Save.Title = "Сохранение файла"
        CD1Save.Filter = "текст (*.txt)|*.txt"

        ' A cancelled dialog keeps the last file name (the open .spc), so it ends here at L4, which
        ' skips FileClose, because nothing was opened.
        If CD1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then GoTo L4

        CD1Open.FileName = CD1Save.FileName

        mufon = CD1Open.FileName

        ' An empty name also ends at L4.
        If mufon = "" Then GoTo L4

        ' From here a failed FileOpen goes to L6, which reports the error and ends at L4 without
        ' FileClose, since file number 1 was never opened.
        On Error GoTo L6

        FileOpen(1, mufon, OpenMode.Output)

        ' Once the file is open, errors go to L7, which reports and then jumps to L2 so the file
        ' is closed before the handler leaves.
        On Error GoTo L7

        ' The cells of a row are walked with labels: 132 starts a cell, 4 prints it alone, 5
        ' writes its separator, and 44 moves to the next row.
        For r = Val(s1) - 1 To Val(s2) - 1
            k = 0
            ' b_sliv records whether column 2 of this row was merged with the next row's, for the
            ' row skip after the six cells.
            b_sliv = False
132:        If DBGrid1.Item(1, r).Value = vbNullString Then GoTo 4
            ' Column 2 is merged only when all of these hold: column 1 holds "32603", the row is
            ' not the last of the range, the next row's column 2 contains "класс", and the next
            ' row's column 1 lacks "32603". Any failed test jumps to label 4, which prints the
            ' cell alone.
            If k = 2 And InStr(DBGrid1.Item(1, r).Value.ToString(), "32603") > 0 And r < Val(s2) - 1 Then
                ' A cell whose Value is Nothing compares equal to vbNullString, so missing and
                ' empty cells are treated the same.
                If DBGrid1.Item(k, r + 1).Value = vbNullString Then GoTo 4
                If InStr(DBGrid1.Item(k, r + 1).Value.ToString(), "класс") <= 0 Then GoTo 4
                If DBGrid1.Item(1, r + 1).Value <> vbNullString Then
                    If InStr(DBGrid1.Item(1, r + 1).Value.ToString(), "32603") > 0 Then GoTo 4
                End If
                ' The two texts are joined with nothing between them: "R1" and "класс 2" give
                ' "R1класс 2". If this row's own column 2 is empty, an empty cell is written and
                ' the next row's text is dropped.
                If DBGrid1.Item(k, r).Value <> vbNullString Then
                    Print(1, DBGrid1.Item(k, r).Value.ToString() + DBGrid1.Item(k, r + 1).Value.ToString())
                Else
                    Print(1, "")
                End If
                b_sliv = True
                GoTo 5
            End If
4:          If DBGrid1.Item(k, r).Value <> vbNullString Then
                Print(1, DBGrid1.Item(k, r).Value.ToString())
            Else
                Print(1, "")
            End If
5:          If k <> 5 Then
                ' Print adds no line ending of its own, so columns 0 to 4 get "|" and column 5
                ' gets CRLF. Cells A to F become "A|B|C|D|E|F".
                Print(1, "|")
            Else
                Print(1, vbCrLf)
            End If

            k = k + 1
            ' Jumping back to 132 repeats the cell steps for columns 0 to 5, six cells per row.
            If k <= 5 Then GoTo 132

            ' A row with an empty column 1 can never have been merged, so it goes straight to
            ' Next.
            If DBGrid1.Item(1, r).Value = vbNullString Then GoTo 44
            ' A row whose column 2 was merged with the next row's, with "32603" in column 1 and no
            ' "класс" in its own column 2, makes the loop skip that next row. Changing r inside the
            ' For loop carries into the next step, so Next moves on by two rows.
            If b_sliv And InStr(DBGrid1.Item(1, r).Value.ToString(), "32603") > 0 And InStr(Convert.ToString(DBGrid1.Item(2, r).Value), "класс") <= 0 Then
                r = r + 1
            End If
44:     Next r
L2:
3:      FileClose(1)

L4:
20:     On Error GoTo 0

        ' Every exit passes through L4, including cancel and errors, so the save dialog filter is
        ' set back to .spc files.
        CD1Save.Filter = "спецификации (*.spc)|*.spc"
        Exit Sub

L6:
1:      MsgBox(Err.Description, 16, "Ошибка")
        GoTo L4

L7:
2:      MsgBox(Err.Description, 16, "Ошибка")
        GoTo L2

    End Sub

    Private Sub ToolStripButton49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton49.Click
    End Sub


    Private Sub m_proxy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Disabling this form before the non-modal Show keeps input away from it while proxy is
        ' open. This handler does not enable it again.
        Me.Enabled = False
        proxy.Show()
    End Sub

End Class
