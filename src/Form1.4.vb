Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	'Переменные модуля

    ''' <summary>
    ''' Working list of offcuts for one diameter at a time. Each entry is a 5-digit zero-padded
    ''' length in mm, a space, then a count, e.g. "04650 2". The parsing in Command15_Click relies
    ''' on this fixed-width layout.
    ''' </summary>
    Public WithEvents List2 As System.Windows.Forms.ListBox

	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click

        Dim s2 As String
        Dim s2n As Short
        Dim s2e As String, str2e As String, str3e As String, str8e As String
        Dim str1 As String, str2 As String, str3 As String, str4 As String, str6 As String, str7 As String, str8 As String, str9 As String
        Dim s3 As Short
        Dim s4 As Single
        Dim vi1 As Short, vi2 As Short, vi3 As Short
        Dim str10 As String

        On Error GoTo 3847

        ' The column indexes read below follow this query's field order: 0 марка, 2 наименование,
        ' 6–8 A, B, C, 9 Тип.
        If data1_RecordSource <> "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por" Then
            Command12_Click(Command12, New System.EventArgs())
        End If

        str10 = Command4.Text
        str9 = Command5.Text


        ' Everything after the first three characters of Command5.Text becomes the end row. A
        ' non-numeric remainder makes CDbl raise an error, which jumps to the handler at 3847. A
        ' start row greater than the end row stops the search here.
        If Val(str10) > CDbl(VB.Right(str9, Len(str9) - 3)) Then
            vi3 = MsgBox("Правильно задайте строки !", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If

        DBGrid1_Col = 2

        sys9 = sys8

        vi3 = MsgBox("Произвести поиск совпадений наименований ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Поиск совпадений")
        If vi3 = MsgBoxResult.No Then Exit Sub

        'Начало и конец строк подсчета
        vi1 = Val(str10) - 1
        ' The range is converted to 0-based grid indexes. For example, rows 5 to 20 become indexes
        ' 4 to 19.
        vi2 = CDbl(VB.Right(str9, Len(str9) - 3)) - 1

        'фиксирование текущего положения
        Dim l As Short, m As Short
        l = -1 : m = -1
        ' The current cell is saved so that it can be restored after the scan and after an error.
        l = DBGrid1.CurrentCell.RowIndex 'строка
        m = DBGrid1.CurrentCell.ColumnIndex 'столбец

        s4 = 0

        ' The outer loop stops one row early because the last row has no later row to be compared
        ' with. Each pair of rows is therefore checked once, with the later row looked up from the
        ' earlier one.
        For s3 = vi1 To vi2 - 1

            ' Fields of the outer row. Column 0 is the mark; a trailing "*" there switches the row
            ' from the first check to the stricter second check.
            DBGrid1_Col = 0 : str6 = DBGrid1.Item(DBGrid1_Col, s3).Value
            DBGrid1_Col = 2 : str2 = DBGrid1.Item(DBGrid1_Col, s3).Value
            DBGrid1_Col = 6 : str3 = DBGrid1.Item(DBGrid1_Col, s3).Value
            DBGrid1_Col = 7 : str8 = DBGrid1.Item(DBGrid1_Col, s3).Value
            DBGrid1_Col = 8 : str7 = DBGrid1.Item(DBGrid1_Col, s3).Value
            DBGrid1_Col = 9 : str4 = DBGrid1.Item(DBGrid1_Col, s3).Value

            'Отрезаем пробел вначале
            If VB.Left(str4, 1) = " " Then str4 = VB.Right(str4, Len(str4) - 1)
            'есть символ подсчета "*" и отсутствуют в наименовании
            'находим первый шаг
            If str2 = "" Or str2 = " " Or VB.Right(str6, 1) = "*" Then GoTo 485
            'Отрезаем пробел вначале
            If VB.Left(str2, 1) = " " Then str2 = VB.Right(str2, Len(str2) - 1)

            ' First check: the row's mark has no "*" and its name is not blank. Every later row in
            ' the range whose mark also lacks "*" is compared by name only.
            For vi3 = (s3 + 1) To vi2
                If vi3 = s3 Then
                Else
                    ' Moving the current cell to each compared row scrolls the grid through the
                    ' range while the search runs.
                    DBGrid1.CurrentCell = DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, vi3) 'переходим на строку
                    DBGrid1_Col = 0 : str1 = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 2 : s2 = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    'Отрезаем пробел вначале
                    If VB.Left(s2, 1) = " " Then s2 = VB.Right(s2, Len(s2) - 1)
                    ' Names match only as whole strings, after at most one leading space has been
                    ' removed from each side.
                    If str2 = s2 And VB.Right(str1, 1) <> "*" Then
                        ' Str() adds 1 back to each index, so the message shows the same row
                        ' numbers the user typed.
                        s2n = MsgBox("Совпадение " & str2 & ".  Строки " & Str(s3 + 1) & ", " & Str(vi3 + 1) & ".  Продолжить ?", MsgBoxStyle.YesNo, "Поиск совпадений")
                        ' Answering No leaves at once. The current cell stays on the last compared
                        ' row and is not restored.
                        If s2n = vbNo Then Exit Sub
                    End If
                End If
9485:
            Next vi3
485:

            'находим второй шаг
            'Здесь с дополнительными условиями
            If str2 = "" Or str2 = " " Then GoTo 486
            ' Second check: only rows whose mark ends with "*" get here.
            If VB.Right(str6, 1) <> "*" Then GoTo 486
            'Отрезаем пробел вначале
            If VB.Left(str2, 1) = " " Then str2 = VB.Right(str2, Len(str2) - 1)

            ' A later row counts as a duplicate only if its mark also ends with "*", and its name,
            ' A, B, C and Тип all equal the outer row's. Тип is compared after one leading space
            ' is trimmed.
            For vi3 = (s3 + 1) To vi2
                If vi3 = s3 Then
                Else

                    DBGrid1_Col = 0 : str1 = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 2 : s2 = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 6 : str3e = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 7 : str8e = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 8 : str2e = DBGrid1.Item(DBGrid1_Col, vi3).Value
                    DBGrid1_Col = 9 : s2e = DBGrid1.Item(DBGrid1_Col, vi3).Value

                    'Отрезаем пробел вначале
                    If VB.Left(s2e, 1) = " " Then s2e = VB.Right(s2e, Len(s2e) - 1)
                    If VB.Left(s2, 1) = " " Then s2 = VB.Right(s2, Len(s2) - 1)
                    ' The pairing is str3↔column 6, str8↔column 7, str7↔column 8 and str4↔column
                    ' 9. This crosses the variable names, so keep it in step with the reads at
                    ' 76–81.
                    If str2 = s2 And VB.Right(str1, 1) = "*" And str3e = str3 And str8e = str8 And str2e = str7 And s2e = str4 Then
                        s2n = MsgBox("Совпадение " & str2 & ".  Строки " & Str(s3 + 1) & ", " & Str(vi3 + 1) & ".  Продолжить ?", MsgBoxStyle.YesNo, "Поиск совпадений")
                        If s2n = vbNo Then Exit Sub
                    End If
                End If
9486:
            Next vi3
486:
        Next

        vi3 = MsgBox("Поиск совпадений закончен ", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Поиск совпадений")

        ' The saved row is restored, but the column is taken from the current cell, which the scan
        ' never changed.
        DBGrid1.CurrentCell = DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, l) 'Возвращение в текущее положение после перебора
        DBGrid1.Focus()

        Exit Sub

3847:
        vi3 = MsgBox("Ошибка при подсчете - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Подсчет арматуры")
        ' A position is restored only if both indexes were recorded.
        If l <> -1 And m <> -1 Then
            DBGrid1.CurrentCell = DBGrid1.Item(m, l) 'Возвращение в текущее положение после ошибки
        End If
        DBGrid1.Focus()

    End Sub

    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click

        Dim s4e As Single
        Dim vi As Short, str1 As String, vi1 As Short
        Dim s2 As Short, s3 As Short, s3e As Short
        Dim str2 As String, s1 As Single
        Dim s4 As Short, s5 As Short, s6 As Short, s7 As Short, s8 As Short
        Dim str3 As String, num_арм As String
        Dim str10 As String, str9 As String
        Dim vi2 As Short, vi3 As Short, vi4 As Short

        On Error GoTo 3847

        str10 = Command4.Text
        str9 = Command5.Text


        ' Same end-row parsing and range check as the duplicate search.
        If Val(str10) > CDbl(VB.Right(str9, Len(str9) - 3)) Then
            vi2 = MsgBox("Правильно задайте область подсчета - начальную и конечную строки !", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If

        DBGrid1_Col = 2

        sys9 = sys8

        vi2 = MsgBox("Произвести подсчет обрезков арматуры A-III (A400, A500) ? " & vbCrLf & "(диаметры 6, 8, 10, 12, 14, 16, 18, 20, 22, 25, 28, 32, 36, 40)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Обрезки")
        If vi2 = MsgBoxResult.No Then Exit Sub


        List3.Items.Clear()

45:
        ' The stock bar length in mm. An empty answer, as from Cancel, ends the count. The loop
        ' only leaves for a value above 0 and no more than 12000.
        str1 = InputBox("Укажите начальную длину прутков (не более 12000мм) в мм:", "Подсчет обрезков", "11700")
        If str1 = "" Then Exit Sub
        If Val(str1) <= 0 Or Val(str1) > 12000 Then GoTo 45

        'Начало и конец строк подсчета
        vi1 = Val(str10) - 1
        vi4 = CDbl(VB.Right(str9, Len(str9) - 3)) - 1

        'фиксирование текущего положения
        vi = -1 : vi3 = -1
        vi = DBGrid1.CurrentCell.RowIndex 'строка
        vi3 = DBGrid1.CurrentCell.ColumnIndex 'столбец

        ' The run stops when the grid has fewer rows than the requested range spans or ends at.
        If DBGrid1.RowCount < (vi4 - vi1 + 1) Or DBGrid1.RowCount < vi4 + 1 Then
            On Error GoTo 0
            MsgBox("Укажите корректно диапазон подсчета - начальную и конечную строки спецификации.", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Обрезки")
            Exit Sub
        End If


        ' One full pass per diameter. Index 1 is 6 mm and index 14 is 40 mm, as in the message
        ' above.
        For s2 = 1 To 14

            ' The text of tip_arm picks the grade suffix. The label in str3 must appear in an item
            ' name exactly as written here.
            If tip_arm.Text = "Тип арматуры - АIII" Then
                If s2 = 1 Then str3 = "6-A-III"
                If s2 = 2 Then str3 = "8-A-III"
                If s2 = 3 Then str3 = "10-A-III"
                If s2 = 4 Then str3 = "12-A-III"
                If s2 = 5 Then str3 = "14-A-III"
                If s2 = 6 Then str3 = "16-A-III"
                If s2 = 7 Then str3 = "18-A-III"
                If s2 = 8 Then str3 = "20-A-III"
                If s2 = 9 Then str3 = "22-A-III"
                If s2 = 10 Then str3 = "25-A-III"
                If s2 = 11 Then str3 = "28-A-III"
                If s2 = 12 Then str3 = "32-A-III"
                If s2 = 13 Then str3 = "36-A-III"
                If s2 = 14 Then str3 = "40-A-III"
            End If

            If tip_arm.Text = "Тип арматуры - А400" Then
                If s2 = 1 Then str3 = "6-A400"
                If s2 = 2 Then str3 = "8-A400"
                If s2 = 3 Then str3 = "10-A400"
                If s2 = 4 Then str3 = "12-A400"
                If s2 = 5 Then str3 = "14-A400"
                If s2 = 6 Then str3 = "16-A400"
                If s2 = 7 Then str3 = "18-A400"
                If s2 = 8 Then str3 = "20-A400"
                If s2 = 9 Then str3 = "22-A400"
                If s2 = 10 Then str3 = "25-A400"
                If s2 = 11 Then str3 = "28-A400"
                If s2 = 12 Then str3 = "32-A400"
                If s2 = 13 Then str3 = "36-A400"
                If s2 = 14 Then str3 = "40-A400"
            End If


            If tip_arm.Text = "Тип арматуры - А500" Then
                If s2 = 1 Then str3 = "6-A500"
                If s2 = 2 Then str3 = "8-A500"
                If s2 = 3 Then str3 = "10-A500"
                If s2 = 4 Then str3 = "12-A500"
                If s2 = 5 Then str3 = "14-A500"
                If s2 = 6 Then str3 = "16-A500"
                If s2 = 7 Then str3 = "18-A500"
                If s2 = 8 Then str3 = "20-A500"
                If s2 = 9 Then str3 = "22-A500"
                If s2 = 10 Then str3 = "25-A500"
                If s2 = 11 Then str3 = "28-A500"
                If s2 = 12 Then str3 = "32-A500"
                If s2 = 13 Then str3 = "36-A500"
                If s2 = 14 Then str3 = "40-A500"
            End If

            If tip_arm.Text = "Тип арматуры - А500С" Then
                If s2 = 1 Then str3 = "6-A500С"
                If s2 = 2 Then str3 = "8-A500С"
                If s2 = 3 Then str3 = "10-A500С"
                If s2 = 4 Then str3 = "12-A500С"
                If s2 = 5 Then str3 = "14-A500С"
                If s2 = 6 Then str3 = "16-A500С"
                If s2 = 7 Then str3 = "18-A500С"
                If s2 = 8 Then str3 = "20-A500С"
                If s2 = 9 Then str3 = "22-A500С"
                If s2 = 10 Then str3 = "25-A500С"
                If s2 = 11 Then str3 = "28-A500С"
                If s2 = 12 Then str3 = "32-A500С"
                If s2 = 13 Then str3 = "36-A500С"
                If s2 = 14 Then str3 = "40-A500С"
            End If

            ' s1 totals the quantity column of rows measured in running metres. It is reported
            ' only when this diameter also produced offcuts.
            s1 = 0
            ' Offcut bookkeeping starts empty for each diameter, so offcuts of one diameter are
            ' never used for another.
            List2.Items.Clear()

            For vi2 = vi1 To vi4

                DBGrid1_Col = 2
                num_арм = DBGrid1.Item(DBGrid1_Col, vi2).Value

                'Находим блок арматуры
                If InStr(num_арм, "м") > 1 And InStr(num_арм, str3) >= 1 Then
                    ' "6-…" and "8-…" also stand in 16, 36, 18 and 28 mm names, which are not added.
                    If (s2 = 1 And (InStr(num_арм, "1" & str3) >= 1 Or InStr(num_арм, "3" & str3) >= 1)) Or (s2 = 2 And (InStr(num_арм, "1" & str3) >= 1 Or InStr(num_арм, "2" & str3) >= 1)) Then GoTo 34
                    DBGrid1_Col = 3
                    s1 = s1 + Val(DBGrid1.Item(DBGrid1_Col, vi2).Value)
                    GoTo 34
                ElseIf InStr(num_арм, "l=") > 1 And InStr(num_арм, "lср=") = 0 And InStr(num_арм, "lcp=") = 0 And InStr(num_арм, str3) >= 1 Then
                    ' Up to five characters after "l=" are read as the bar length. For "l=2350 "
                    ' this gives Val 2350 mm. A range "l=3000...4000  lср=3500" is read at its
                    ' mean below.
                    num_арм = Mid(num_арм, InStr(num_арм, "l=") + 2, 5)
                    s3e = Val(num_арм)
                    DBGrid1_Col = 3
                    s3 = Val(DBGrid1.Item(DBGrid1_Col, vi2).Value)
                ElseIf (InStr(num_арм, "lср=") > 1 Or InStr(num_арм, "lcp=")) And InStr(num_арм, str3) >= 1 Then
                    If InStr(num_арм, "lср=") > 1 Then
                        num_арм = Mid(num_арм, InStr(num_арм, "lср=") + 4, 5)
                    Else
                        num_арм = Mid(num_арм, InStr(num_арм, "lcp=") + 4, 5)
                    End If
                    s3e = Val(num_арм)
                    DBGrid1_Col = 3
                    s3 = Val(DBGrid1.Item(DBGrid1_Col, vi2).Value)
                Else : GoTo 34
                End If

4576:
                ' Reached again for every bar still left to place. A bar longer than the stock
                ' length stops the whole calculation without restoring the current cell.
                If s3e > Val(str1) Then
                    On Error GoTo 0
                    MsgBox("В спецификации заказаны стержни длинее начальной длины прутков!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Обрезки")
                    Exit Sub
                End If

                'Толщина арматуры
                DBGrid1_Col = 2
                str2 = DBGrid1.Item(DBGrid1_Col, vi2).Value

                If tip_arm.Text = "Тип арматуры - АIII" Then
                    ' "6-…" is a substring of "16-…" and "36-…", and "8-…" is a substring of
                    ' "18-…" and "28-…". Those rows are skipped here so they are not cut twice.
                    If s2 = 1 And (InStr(str2, "16-A-III") >= 1 Or InStr(str2, "36-A-III") >= 1) Then GoTo 34
                    If s2 = 2 And (InStr(str2, "18-A-III") >= 1 Or InStr(str2, "28-A-III") >= 1) Then GoTo 34
                End If

                If tip_arm.Text = "Тип арматуры - А400" Then
                    If s2 = 1 And (InStr(str2, "16-A400") >= 1 Or InStr(str2, "36-A400") >= 1) Then GoTo 34
                    If s2 = 2 And (InStr(str2, "18-A400") >= 1 Or InStr(str2, "28-A400") >= 1) Then GoTo 34
                End If


                If tip_arm.Text = "Тип арматуры - А500" Then
                    If s2 = 1 And (InStr(str2, "16-A500") >= 1 Or InStr(str2, "36-A500") >= 1) Then GoTo 34
                    If s2 = 2 And (InStr(str2, "18-A500") >= 1 Or InStr(str2, "28-A500") >= 1) Then GoTo 34
                End If

                If tip_arm.Text = "Тип арматуры - А500С" Then
                    If s2 = 1 And (InStr(str2, "16-A500С") >= 1 Or InStr(str2, "36-A500С") >= 1) Then GoTo 34
                    If s2 = 2 And (InStr(str2, "18-A500С") >= 1 Or InStr(str2, "28-A500С") >= 1) Then GoTo 34
                End If


                'Находим блок арматуры в списке
                For s5 = 1 To List2.Items.Count

                    ' s6 is the offcut length from the first 5 characters; s7 is the count parsed
                    ' from the rest.
                    s6 = Val(VB.Left(VB6.GetItemString(List2, s5 - 1), 5))
                    s7 = Val(VB.Right(VB6.GetItemString(List2, s5 - 1), Len(VB6.GetItemString(List2, s5 - 1)) - 5))

                    ' First fit in list order: the first offcut at least as long as the bar is
                    ' used. s8 is what remains of each such offcut after one bar is cut from it.
                    If s6 >= s3e Then
                        s8 = s6 - s3e
                        ' Either all remaining bars fit into that entry's offcuts, or the entry is
                        ' used up and the rest of the bars wait for the next pass. s4 records how
                        ' many offcuts were cut.
                        If s7 >= s3 Then
                            s4 = s3
                            s7 = s7 - s3
                            s3 = 0
                        Else
                            s4 = s7
                            s3 = s3 - s7
                            s7 = 0
                        End If
                        Exit For
                    End If

                Next s5

332:
                '+++не нашли куда добавить
                If s5 = List2.Items.Count + 1 Then
                    ' A new stock bar is started, and exactly one bar is cut from it per pass.
                    ' Example: stock 11700, l=2350, quantity 3. The first pass adds "09350 1". The
                    ' next turns it into "07000 1", and the last into "04650 1", leaving one 4650
                    ' mm offcut.
                    s8 = Val(str1) - s3e
                    s4 = 1
                    s3 = s3 - 1
                    ' The "00000" format keeps the length field 5 characters wide. Any length up
                    ' to 12000 fits.
                    List2.Items.Add(Format(s8, "00000") & " " & Format(s4, "0"))
                    If s3 > 0 Then GoTo 4576
                Else
                    ' An entry whose count reaches 0 is removed. Otherwise its count is rewritten
                    ' in place.
                    If s7 = 0 Then List2.Items.RemoveAt(s5 - 1)
                    If s7 = 0 Then
                    Else : VB6.SetItemString(List2, s5 - 1, Format(s6, "00000") & " " & Format(s7, "0"))
                    End If
                    ' An exact cut leaves nothing, so no entry is added.
                    If s8 = 0 Then
                    Else : List2.Items.Add(Format(s8, "00000") & " " & Format(s4, "0"))
                    End If

                    ' Jumps back to place the bars that are still left.
                    If s3 <> 0 Then GoTo 4576
                End If

34:
            Next vi2

            'Суммируем количество обрезков суммарное
            s4e = 0
            '+++обрабатываем содержание списка
            If List2.Items.Count > 0 Then
                For s5 = 1 To List2.Items.Count

                    s6 = Val(VB.Left(VB6.GetItemString(List2, s5 - 1), 5))
                    s7 = Val(VB.Right(VB6.GetItemString(List2, s5 - 1), Len(VB6.GetItemString(List2, s5 - 1)) - 5))

3218:
                    ' Only adjacent entries with identical text are merged into one report line.
                    ' Each merged duplicate adds one to the count shown, and the loop index is
                    ' advanced past it. Equal lengths with different counts stay on separate
                    ' lines.
                    If s5 < List2.Items.Count Then
                        If VB6.GetItemString(List2, s5 - 1) = VB6.GetItemString(List2, s5) Then
                            s7 = s7 + 1
                            s5 = s5 + 1
                            GoTo 3218
                        End If
                    End If

                    ' One report line per offcut length and count, labelled with the diameter and
                    ' grade.
                    List3.Items.Add("l=" & Format(s6, "0") & "мм - " & Format(s7, "0") & "шт. - " & str3)

                    ' Total offcut length in metres. For example, 4650 mm × 2 adds 9.3.
                    s4e = s4e + (s6 / 1000) * s7

                Next s5

                'Количество метров погонных полученных прутков
                List3.Items.Add("Длина обрезков L=" & Format(s4e, "0.0##") & "м - " & str3)

                ' The ordered running metres s1 for this diameter.
                List3.Items.Add("В м.п. заказано L=" & Format(s1, "0.0##") & "м.п. - " & str3)

                ' A blank line separates the diameters in List3.
                List3.Items.Add(" ")
            End If

        Next s2

        Command16.Visible = True
        List3.Visible = True
        ' A placeholder line is shown when no diameter produced any offcuts.
        If List3.Items.Count = 0 Then
            List3.Items.Add("Обрезки отсутствуют")
        End If

        ' Returns to the cell that was current before the calculation.
        DBGrid1.CurrentCell = DBGrid1.Item(vi3, vi) 'Возвращение в текущее положение после перебора
        DBGrid1.Focus()
        Exit Sub
        '/////////////////////////////////////////////////
        '//////БЛОК ОШИБОК!!!!
        '/////////////////////////////////////////////////

3847:
        ' Reached from any runtime error after 166, such as a bad range text, a missing current
        ' cell or an index beyond the grid.
        vi2 = MsgBox("Ошибка при подсчете - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Подсчет обрези")
        If vi <> -1 And vi3 <> -1 Then
            DBGrid1.CurrentCell = DBGrid1.Item(vi3, vi) 'Возвращение в текущее положение после перебора
        End If
        ' Turns error trapping off before leaving the handler.
        On Error GoTo 0
        Exit Sub
    End Sub


    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click

    End Sub

End Class
