Imports AxWMPLib.AxWindowsMediaPlayer
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Object
Imports System.EventArgs
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents Frame2 As System.Windows.Forms.GroupBox

    'Выбран болт
    Private Sub bolt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bolt.Click
        ' Acts like a radio group: checking bolt always clears the other three menu items, so the
        ' caption test below is always true.
        bolt.Checked = True
        sys9 = sys8
        shp.Checked = False : ga.Checked = False : sha.Checked = False
        If bolt.Checked = True Then Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ болтов ) - правая кнопка мышки менять заказ"
    End Sub

    ' проверка включения фиксированного ввода

    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        ' Combo2 follows Check2 once initialization is over; while IsInitializing is True the
        ' handler returns without changing it.
        If IsInitializing Then Exit Sub
        If Check2.CheckState = CheckState.Checked Then
            Combo2.Enabled = True
        Else
            Combo2.Enabled = False
        End If
    End Sub
    ' выбор и перенос информации в буфер

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim j As Short
        ' Copies columns 0–9 of row DBGrid1_row into ssodstr(0..9), storing an empty string for
        ' blank cells; this is the buffer that Command2 pastes.
        For j = 0 To 9
            DBGrid1_Col = j
            If DBGrid1(DBGrid1_Col, DBGrid1_row).Value = "" Then
                ssodstr(j) = ""
            Else
                ssodstr(j) = DBGrid1(DBGrid1_Col, DBGrid1_row).Value
            End If
        Next j
    End Sub

    ' задание каталога при ошибке обновления ГОСТов
    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        Dim sb, sr As String

        ' The current sbase is the default, so pressing OK without editing keeps it. Cancel or an
        ' empty entry returns "" and exits before sbase is changed.
        sb = InputBox("Укажите путь к папке с ГОСТами. Например: D:\gipro\gost", "Путь к базе", sbase)
        sys9 = sys8
        If sb = "" Then Exit Sub
        sbase = sb
        sr = VB.Right(sbase, 1)
        ' Keeps the path ending in a backslash so file names can be appended directly; for example
        ' "D:\gost" becomes "D:\gost\".
        If sr <> "\" Then sbase = sbase & "\"
    End Sub
    'выбор таблицы болт
    Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
        ' Selects the bolt table and loads it through tbbb; if the reference grid is already
        ' showing, nothing else needs to change.
        itbt = 0
        tbbb()
        If DBGrid2.Visible Then Exit Sub

        ' Swaps the dgv_upg view back to DBGrid2, restores the saved frame caption and hides every
        ' control that belongs to that other view.
        dgv_upg.Visible = False
        DBGrid2.Visible = True
        Frame2.Text = s_frame2
        m_param.Enabled = False
        ListBox1.Visible = False : Button4.Visible = False : Button5.Visible = False : Button6.Visible = False : Button7.Visible = False : Button8.Visible = False
        Label7.Visible = False : Label6.Visible = False : ComboBox1.Visible = False : ComboBox2.Visible = False : CheckBox1.Visible = False
    End Sub

    ' выбираем спецификацию

    Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
        Dim data1_RecordSource_old, sj As String
        ' Ten-column mode is active: save the current row and column, switch to the six-column
        ' query and hide columns 6–9 together with the picture and A/B/C text boxes.
        If data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por" Then
            ' Resume Next at M30 skips any line that fails, for example when the grid has no
            ' current cell, so the switch still completes.
            On Error GoTo M30
            If DBGrid1.RowCount > 1 Then
                ' Str puts a leading space before a non-negative number (row 4 gives " 4"); Val
                ' ignores that space when the index is read back.
                data1_RecordSource_old = Str(DBGrid1.CurrentCell.RowIndex)
            End If
            sj = Str(DBGrid1.CurrentCell.ColumnIndex)
            If Val(sj) > 5 Then DBGrid1_Col = 5 Else DBGrid1_Col = Val(sj)
            On Error GoTo 0
            data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por"
            If DBGrid1.RowCount > 1 And Val(data1_RecordSource_old) >= 0 Then
                DBGrid1_Col = Val(sj) : DBGrid1_row = Val(data1_RecordSource_old)
                ' Moves the current cell back to the saved row and keeps the grid's current
                ' column, so the cursor stays on the same record after the switch.
                DBGrid1.CurrentCell = DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, DBGrid1_row)
            End If
            P1.Visible = False : Text4.Visible = False : Text5.Visible = False : Text6.Visible = False : Label1.Visible = False : Label2.Visible = False : Label3.Visible = False
            DBGrid1.Columns(6).Visible = False : DBGrid1.Columns(7).Visible = False : DBGrid1.Columns(8).Visible = False : DBGrid1.Columns(9).Visible = False
        Else
            sys9 = sys8
            ' Six-column mode is active: save the position the same way, switch to the ten-column
            ' query and show columns 6–9 again.
            If data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание from спецификация order by por" Then
                On Error GoTo M30
                If DBGrid1.RowCount > 1 Then
                    data1_RecordSource_old = Str(DBGrid1.CurrentCell.RowIndex)
                End If
                sj = Str(DBGrid1.CurrentCell.ColumnIndex)
                On Error GoTo 0
                data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por"
                If DBGrid1.RowCount > 1 And Val(data1_RecordSource_old) >= 0 Then
                    DBGrid1_Col = Val(sj) : DBGrid1_row = Val(data1_RecordSource_old)
                    DBGrid1.CurrentCell = DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, DBGrid1_row)
                End If
                DBGrid1.Columns(6).Visible = True : DBGrid1.Columns(7).Visible = True : DBGrid1.Columns(8).Visible = True : DBGrid1.Columns(9).Visible = True
            End If
        End If
        Exit Sub
' Every error under this label is ignored and execution continues at the next line.
M30:
        Resume Next
    End Sub
    'выбор таблицы шпилька
    Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
        ' Same flow as the bolt selector, with table code 1.
        itbt = 1
        tbbb()
        If DBGrid2.Visible Then Exit Sub
        dgv_upg.Visible = False
        DBGrid2.Visible = True
        Frame2.Text = s_frame2
        m_param.Enabled = False
        ListBox1.Visible = False : Button4.Visible = False : Button5.Visible = False : Button6.Visible = False : Button7.Visible = False : Button8.Visible = False
        Label7.Visible = False : Label6.Visible = False : ComboBox1.Visible = False : ComboBox2.Visible = False : CheckBox1.Visible = False
    End Sub
    ' выбор таблицы гайка
    Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
        ' Same flow as the bolt selector, with table code 2.
        itbt = 2
        tbbb()
        If DBGrid2.Visible Then Exit Sub
        dgv_upg.Visible = False
        DBGrid2.Visible = True
        Frame2.Text = s_frame2
        m_param.Enabled = False
        ListBox1.Visible = False : Button4.Visible = False : Button5.Visible = False : Button6.Visible = False : Button7.Visible = False : Button8.Visible = False
        Label7.Visible = False : Label6.Visible = False : ComboBox1.Visible = False : ComboBox2.Visible = False : CheckBox1.Visible = False
    End Sub
    '  закрытие окна ошибок при обновлении базы

    Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
        ' Hides the error list and its close button together.
        Command16.Visible = False
        List3.Visible = False
    End Sub

    ' добавление строки после текущей
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim Ii, i, jj, j As Short
        ' A grid with a single row has only the new-row placeholder, so there is nothing to paste
        ' over.
        If DBGrid1.RowCount = 1 Then Exit Sub
        i = DBGrid1.CurrentCell.RowIndex
        ' Remembered so that Command3 can ask for confirmation when the restore target is a
        ' different row.
        inomerrad = DBGrid1.CurrentCell.RowIndex ' запоминаем номер строки
        b_det = True
        ' Pasting onto the last row first appends a row, so the grid keeps an empty row below the
        ' pasted data.
        If i = DBGrid1.RowCount - 1 Then
            DBGrid1.Rows.Add()
        End If
        ' Swaps through the buffer: the old cell goes to ssodstr(j+10) before ssodstr(j) is
        ' written, so one Command3 can restore the row's contents from before the paste.
        For j = 0 To 9
            ssodstr(j + 10) = DBGrid1.Item(j, i).Value
            DBGrid1.Item(j, i).Value = ssodstr(j)
        Next
        b_det = False
    End Sub
    ' вставка строки  в текущую позицию

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim n As Short
        ' The last row is the empty placeholder and is never restored into.
        If DBGrid1.CurrentCell.RowIndex = DBGrid1.RowCount - 1 Then Exit Sub
        ' n stays 0 when the current row is the one that was pasted, so no prompt appears and the
        ' test below passes.
        If inomerrad <> DBGrid1.CurrentCell.RowIndex Then n = MsgBox("Вы уверены что нужно вернуть содержимое строки в текущую позицию ?", vbQuestion + vbYesNo, "Отмена вставки")
        If n = vbNo Then Exit Sub
        Dim j As Short
        sys9 = sys8
        ' Writes ssodstr(10..19), the contents saved by the last Command2, into the current row.
        For j = 0 To 9
            DBGrid1_Col = j
            DBGrid1.Item(DBGrid1_Col, DBGrid1.CurrentCell.RowIndex).Value = ssodstr(j + 10)
        Next
    End Sub

    ' задание начальных границ строк

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        sys9 = sys8
        On Error GoTo M20
        ' Stores the 1-based start row in the caption with a trailing "..": row index 4 gives "
        ' 5..", and Command6 reads it back with Val, which gives 5.
        Command4.Text = Str(DBGrid1.CurrentCell.RowIndex + 1) + ".."
        DBGrid1.Focus()
        On Error GoTo 0
        Exit Sub
M20:
        ' Reached when there is no current cell.
        MsgBox("Установите курсор в первую строку задаваемой области !", MsgBoxStyle.Exclamation)
    End Sub

    ' задание конечных границ строк позиций

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        sys9 = sys8
        On Error GoTo M20
        ' Stores the end row as ".." followed by Str's leading space: row index 11 gives ".. 12",
        ' which is why Command6 removes exactly three characters.
        Command5.Text = ".." + Str(DBGrid1.CurrentCell.RowIndex + 1)
        DBGrid1.Focus()
        On Error GoTo 0
        Exit Sub
M20:
        MsgBox("Установите курсор в последнюю строку задаваемой области !", MsgBoxStyle.Exclamation)
    End Sub

    ' расчет веса металлической арматуры из спецификации

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        Dim Ii, jj, j, i, k, l, m, n As Short
        Dim dd, d_row As Single
        Dim s_dd, s_nomer_pos, s_pos_name, tonagestr As String
        DBGrid1_Col = 2
        ' The selected row's name must contain one of these reinforcement class markings written
        ' with Latin letters; any other row is refused with a warning.
        If InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A-I") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A240") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A400") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A500") = 0 Then
            MsgBox("Подсчет веса только для металлической арматуры. ВНИМАНИЕ! Для корректного подсчета тоннажа арматуры не допускаются исправления вручную в спецификации в колонке 'Наименование'.", MsgBoxStyle.Exclamation, "Тоннаж")
            Exit Sub
        Else
            ' From here on, any error, such as an empty or malformed range caption, jumps to M30,
            ' which reports the error and restores the cursor.
            On Error GoTo M30
            s_nomer_pos = Command4.Text
            s_pos_name = Command5.Text
            sys9 = sys8
            ' Removes the three-character ".. " prefix from the end caption: ".. 12" becomes "12".
            ' A start row greater than the end row is rejected.
            If Val(s_nomer_pos) > CDbl(VB.Right(s_pos_name, Len(s_pos_name) - 3)) Then
                j = MsgBox("Правильно задайте строки !", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The three searches run in order and each overwrites tonagestr, so the first-space
            ' cut below decides the final value.
            l = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, "l=")
            If l > 1 Then
                tonagestr = VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, l - 1)
            End If
            l = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, ", м")
            If l > 1 Then
                tonagestr = VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, l - 1)
            End If
            ' Keeps the text up to and including the first space. For example "Ø12 A400 l=3000"
            ' gives "Ø12 ", which becomes the match key for the other rows. If the name has no
            ' space, or starts with one, the method returns without a message.
            l = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, " ")
            If l > 1 Then
                tonagestr = VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, l)
            Else
                Exit Sub
            End If
            j = MsgBox("Произвести подсчет " + VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 9) + "?  ВНИМАНИЕ! Для корректного подсчета тоннажа арматуры не допускаются исправления вручную в спецификации в колонке 'Наименование'", MsgBoxStyle.YesNo, "Подсчет арматуры")
            If j = vbNo Then Exit Sub
            ' Converts the 1-based captions to 0-based row indices: " 5.." and ".. 12" give m = 4
            ' and k = 11.
            m = Val(s_nomer_pos) - 1
            s_nomer_pos = VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 8)
            k = CDbl(VB.Right(s_pos_name, Len(s_pos_name) - 3)) - 1
            s_pos_name = VB.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 9)
            Ii = -1
            jj = -1
            ' Saves the starting cell so the cursor can be put back, because both loops move
            ' CurrentCell through every row in the range.
            Ii = DBGrid1.CurrentCell.RowIndex
            jj = DBGrid1.CurrentCell.ColumnIndex
            dd = 0
            'проверяем наличие в строках диапазона арматуры, отредактированной вручную
            For n = m To k
                DBGrid1.CurrentCell = DBGrid1.Item(2, n)
                DBGrid1_Col = 2
                If InStr(DBGrid1.CurrentCell.Value.ToString, "А240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "А400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "А500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- А240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- А400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- А500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- A240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- A400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- A500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - А240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - А400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - А500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - A240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - A400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - A500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -А240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -А400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -А500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -A240") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -A400") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -A500") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "АI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- АI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "- AI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - АI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " - AI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -АI") > 0 Then dd = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, " -AI") > 0 Then dd = 1
                ' This designation check applies only to rows whose name starts with a space; the
                ' cursor moves to column 1 to read that row's designation.
                If InStr(DBGrid1.CurrentCell.Value.ToString, " ") = 1 Then
                    DBGrid1.CurrentCell = DBGrid1.Item(1, n)
                    If InStr(DBGrid1.CurrentCell.Value.ToString, "5781") > 0 Then dd = 1
                    If InStr(DBGrid1.CurrentCell.Value.ToString, "34028") > 0 Then dd = 1
                End If
                If dd <> 0 Then
                    ' Reports the 1-based row number (n + 1) so it matches the numbers shown in
                    ' the range captions.
                    MsgBox("Обнаружено выполненное редактирование строки " & Str(n + 1) & ". Для корректного расчета тоннажа перезакажите позизицию.", MsgBoxStyle.Critical, "Вес арматуры")
                    DBGrid1.Focus() : Exit Sub
                End If
            Next n
            ' dd was only a flag in the check loop; it is reset here and reused as the running
            ' total.
            dd = 0
            For n = m To k
                DBGrid1.CurrentCell = DBGrid1.Item(2, n)
                DBGrid1_Col = 2
                ' Counts a row only if its name contains the same prefix as the selected row, so a
                ' range can mix sizes and only the matching one is totalled.
                If InStr(DBGrid1.CurrentCell.Value.ToString, tonagestr) > 0 Then
                    DBGrid1_Col = 5
                    ' Reads column index 5 of the matching row; in both column sets this is the
                    ' sixth field of the SELECT list.
                    s_dd = DBGrid1.Item(DBGrid1_Col, n).Value
                    i = InStr(1, s_dd, ",", vbTextCompare)
                    If i > 0 Then
                        ' Changes a decimal comma to a point because Val only accepts a point:
                        ' "12,5" becomes "12.5", which gives 12.5, while "12,5" would give 12.
                        s_dd = VB.Left(s_dd, i - 1) + "." + VB.Right(s_dd, Len(s_dd) - i)
                    End If
                    d_row = Val(s_dd)
                    dd = dd + d_row
                End If
            Next n
            ' Shows the total with the key's trailing space trimmed, for example "Ø12 (37.5)кг".
            n = MsgBox("Общий расход арматуры в указанном диапазоне " + RTrim(tonagestr) + " (" + LTrim(Str(dd)) + ")кг", MsgBoxStyle.Information, "Подсчет арматуры")
            ' Returns the cursor to the starting row and column.
            DBGrid1.CurrentCell = DBGrid1.Item(jj, Ii)
            DBGrid1.Focus()
            Exit Sub
M30:
            n = MsgBox("Ошибка при подсчете - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.Critical, "Подсчет арматуры")
            ' Restores the saved starting cell unless either index is still -1.
            If Ii <> -1 And jj <> -1 Then DBGrid1.CurrentCell = DBGrid1.Item(jj, Ii)
            DBGrid1.Focus()
            Exit Sub
        End If
    End Sub

End Class
