' Form handlers for a reinforcement specification grid. Command15 scans a chosen row range of
' DBGrid1 once per bar diameter and reads ordered piece lengths and counts from columns 2 and 3.
' It simulates cutting those pieces from stock bars of a length the user enters, reusing leftovers
' held in List2 on a first-fit basis, and writes grouped offcuts and totals to List3. Command9
' shows one of two checklists of general notes. The CellValueChanged handler fills a cell with the
' product of the two cells to its left when "?" is entered. Both grid handlers use the shared form
' field DBGrid1_Col: Command15 sets it before every read, while the cell handler moves it relative
' to its incoming value and returns it there.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Compat = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.OleDb

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are taken from Command4 (start) and from Command5 (end, after its first three
    ''' characters). Both are one-based and become the zero-based indices max0 and max. Every error
    ''' jumps to errrr, which reports the problem and puts the grid selection back.
    ''' </summary>
    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
        Dim i, j, k, k0, k1, k2, kost As Short
        Dim a, s, p, a1 As String
        Dim s_top, s_bottom As String
        Dim i1 As Single
        Dim max, max0 As Short
        Dim st_arm As Single
        Dim maxl, z, z1, z2, z3, pl As Short
        On Error GoTo errrr
        s_top = Command4.Text
        s_bottom = Command5.Text
        ' The end text is compared as a number, so a start after the end stops before any prompt
        ' is shown.
        If Val(s_top) > VB.Right(s_bottom, Len(s_bottom) - 3) Then
            k = MsgBox("Правильно задайте область подсчета - начальную и конечную строки !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        DBGrid1_Col = 2
        '//Переключение на кирилицу
        sys9 = sys8
        ' MsgBox style 36 is Yes/No with a question icon, and 7 is the No answer.
        k = MsgBox("Произвести подсчет обрезков арматуры A-III (A400, A500) ? " & Chr(13) & Chr(10) & "(диаметры 6, 8, 10, 12, 14, 16, 18, 20, 22, 25, 28, 32, 36, 40)", 36, "Обрезки")
        If k = 7 Then Exit Sub
        List3.Items.Clear()
nov_pr_l:
        ' Cancel returns an empty string and leaves the method, while an out-of-range length
        ' repeats the prompt. The 12000 limit keeps every offcut within the five digits that List2
        ' entries reserve for the length.
        p = InputBox("Укажите начальную длину прутков (не более 12000мм) в мм:", "Подсчет обрезков", "11700")
        If p = "" Then Exit Sub
        If Val(p) <= 0 Or Val(p) > 12000 Then GoTo nov_pr_l
        max0 = Val(s_top) - 1
        max = VB.Right(s_bottom, Len(s_bottom) - 3) - 1
        ' The selected cell is saved so it can be restored at the end and in the error handler.
        k1 = DBGrid1.CurrentCell.RowIndex
        k2 = DBGrid1.CurrentCell.ColumnIndex
        ' At least max + 1 rows must exist for row index max to be read.
        If DBGrid1.RowCount < max - max0 + 1 Or DBGrid1.RowCount < max + 1 Then
            On Error GoTo 0
            MsgBox("Укажите корректно диапазон подсчета - начальную и конечную строки спецификации.", MsgBoxStyle.Exclamation, "Обрезки")
            Exit Sub
        End If
        ' Runs one pass per diameter, from 6 to 40. a1 is the mark searched for in column 2, and
        ' its suffix is chosen from the steel type shown in tip_arm.
        For z = 1 To 14
            If tip_arm.Text = "Тип арматуры - АIII" Then
                If z = 1 Then a1 = "6-A-III"
                If z = 2 Then a1 = "8-A-III"
                If z = 3 Then a1 = "10-A-III"
                If z = 4 Then a1 = "12-A-III"
                If z = 5 Then a1 = "14-A-III"
                If z = 6 Then a1 = "16-A-III"
                If z = 7 Then a1 = "18-A-III"
                If z = 8 Then a1 = "20-A-III"
                If z = 9 Then a1 = "22-A-III"
                If z = 10 Then a1 = "25-A-III"
                If z = 11 Then a1 = "28-A-III"
                If z = 12 Then a1 = "32-A-III"
                If z = 13 Then a1 = "36-A-III"
                If z = 14 Then a1 = "40-A-III"
            End If
            If tip_arm.Text = "Тип арматуры - А400" Then
                If z = 1 Then a1 = "6-A400"
                If z = 2 Then a1 = "8-A400"
                If z = 3 Then a1 = "10-A400"
                If z = 4 Then a1 = "12-A400"
                If z = 5 Then a1 = "14-A400"
                If z = 6 Then a1 = "16-A400"
                If z = 7 Then a1 = "18-A400"
                If z = 8 Then a1 = "20-A400"
                If z = 9 Then a1 = "22-A400"
                If z = 10 Then a1 = "25-A400"
                If z = 11 Then a1 = "28-A400"
                If z = 12 Then a1 = "32-A400"
                If z = 13 Then a1 = "36-A400"
                If z = 14 Then a1 = "40-A400"
            End If
            If tip_arm.Text = "Тип арматуры - А500" Then
                If z = 1 Then a1 = "6-A500"
                If z = 2 Then a1 = "8-A500"
                If z = 3 Then a1 = "10-A500"
                If z = 4 Then a1 = "12-A500"
                If z = 5 Then a1 = "14-A500"
                If z = 6 Then a1 = "16-A500"
                If z = 7 Then a1 = "18-A500"
                If z = 8 Then a1 = "20-A500"
                If z = 9 Then a1 = "22-A500"
                If z = 10 Then a1 = "25-A500"
                If z = 11 Then a1 = "28-A500"
                If z = 12 Then a1 = "32-A500"
                If z = 13 Then a1 = "36-A500"
                If z = 14 Then a1 = "40-A500"
            End If
            If tip_arm.Text = "Тип арматуры - А500С" Then
                If z = 1 Then a1 = "6-A500С"
                If z = 2 Then a1 = "8-A500С"
                If z = 3 Then a1 = "10-A500С"
                If z = 4 Then a1 = "12-A500С"
                If z = 5 Then a1 = "14-A500С"
                If z = 6 Then a1 = "16-A500С"
                If z = 7 Then a1 = "18-A500С"
                If z = 8 Then a1 = "20-A500С"
                If z = 9 Then a1 = "22-A500С"
                If z = 10 Then a1 = "25-A500С"
                If z = 11 Then a1 = "28-A500С"
                If z = 12 Then a1 = "32-A500С"
                If z = 13 Then a1 = "36-A500С"
                If z = 14 Then a1 = "40-A500С"
            End If
            ' st_arm sums column 3 for metre-ordered rows. List2 is the offcut stock for this
            ' diameter only, and each entry is a five-digit length, a space and a count, e.g.
            ' "08700 1".
            st_arm = 0
            List2.Items.Clear()
            For i = max0 To max
                DBGrid1_Col = 2
                a = DBGrid1.Item(DBGrid1_Col, i).Value
                ' Rows with "м" after the first character are taken as ordered in running metres:
                ' their column 3 is added to st_arm and no cutting is done. This test comes first,
                ' so such a row never reaches the length parsing below.
                If InStr(a, "м") > 1 And InStr(a, a1) >= 1 Then
                    ' A 16 or 36 mark also contains "6-…", and an 18 or 28 mark contains "8-…", so
                    ' those rows are skipped on the 6 and 8 passes.
                    If (z = 1 And (InStr(a, "1" & a1) >= 1 Or InStr(a, "3" & a1) >= 1)) Or (z = 2 And (InStr(a, "1" & a1) >= 1 Or InStr(a, "2" & a1) >= 1)) Then GoTo m1043
                    DBGrid1_Col = 3
                    st_arm = st_arm + Val(DBGrid1.Item(DBGrid1_Col, i).Value)
                    GoTo m1043
                End If
                ' The length is read from up to five characters after "l=". Val stops at the first
                ' non-digit, so "l=2350мм" gives 2350. Column 3 holds the number of pieces. A range
                ' "l=3000...4000  lср=3500" is read at its mean below.
                If (InStr(a, "l=") > 1 And InStr(a, "lср=") = 0 And InStr(a, "lcp=") = 0 And InStr(a, a1) >= 1) Then
                    ' Only five characters after "l=" are read, which is enough for any length up
                    ' to the 12000 limit.
                    a = Mid(a, (InStr(a, "l=") + 2), 5)
                    maxl = Val(a)
                    DBGrid1_Col = 3
                    pl = Val(DBGrid1.Item(DBGrid1_Col, i).Value)
                    GoTo m1036
                End If
                ' The average length may be written with Cyrillic or Latin letters. Whichever is
                ' found first supplies the position, and its four characters are skipped.
                If ((InStr(a, "lср=") > 1 Or InStr(a, "lcp=") > 0) And InStr(a, a1) >= 1) Then
                    k0 = InStr(a, "lср=")
                    If k0 = 0 Then k0 = InStr(a, "lcp=")
                    a = Mid(a, (k0 + 4), 5)
                    maxl = Val(a)
                    DBGrid1_Col = 3
                    pl = Val(DBGrid1.Item(DBGrid1_Col, i).Value)
                    GoTo m1036
                End If
                GoTo m1043
m1036:
                '//Проверка на соответствие максимальной заказной длины стрежня длине начальных стержней
                If maxl > Val(p) Then
                    On Error GoTo 0
                    MsgBox("В спецификации заказаны стержни длинее начальной длины прутков!", MsgBoxStyle.Exclamation, "Обрезки")
                    Exit Sub
                End If
                DBGrid1_Col = 2
                s = DBGrid1.Item(DBGrid1_Col, i).Value
                ' Applies the same 16/36 and 18/28 exclusion as for metre rows, but after the
                ' length is known.
                If tip_arm.Text = "Тип арматуры - АIII" Then
                    If z = 1 And (InStr(s, "16-A-III") >= 1 Or InStr(s, "36-A-III") >= 1) Then GoTo m1043
                    If z = 2 And (InStr(s, "18-A-III") >= 1 Or InStr(s, "28-A-III") >= 1) Then GoTo m1043
                End If
                If tip_arm.Text = "Тип арматуры - А400" Then
                    If z = 1 And (InStr(s, "16-A400") >= 1 Or InStr(s, "36-A400") >= 1) Then GoTo m1043
                    If z = 2 And (InStr(s, "18-A400") >= 1 Or InStr(s, "28-A400") >= 1) Then GoTo m1043
                End If
                If tip_arm.Text = "Тип арматуры - А500" Then
                    If z = 1 And (InStr(s, "16-A500") >= 1 Or InStr(s, "36-A500") >= 1) Then GoTo m1043
                    If z = 2 And (InStr(s, "18-A500") >= 1 Or InStr(s, "28-A500") >= 1) Then GoTo m1043
                End If
                If tip_arm.Text = "Тип арматуры - А500С" Then
                    If z = 1 And (InStr(s, "16-A500С") >= 1 Or InStr(s, "36-A500С") >= 1) Then GoTo m1043
                    If z = 2 And (InStr(s, "18-A500С") >= 1 Or InStr(s, "28-A500С") >= 1) Then GoTo m1043
                End If
                ' First fit: the first offcut group at least maxl long is used. Each offcut in the
                ' group gives one piece, so kost offcuts are cut, being the smaller of the group
                ' count z2 and the pieces still needed pl. This leaves kost remnants of length z3.
                For j = 1 To List2.Items.Count
                    ' z1 is the first five characters. z2 is the rest, whose leading space Val
                    ' ignores.
                    z1 = Val(VB.Left(List2.Items.Item(j - 1), 5))
                    z2 = Val(VB.Right(List2.Items.Item(j - 1), Len(List2.Items.Item(j - 1)) - 5))
                    If z1 >= maxl Then
                        z3 = z1 - maxl
                        If z2 >= pl Then
                            kost = pl
                            z2 = z2 - pl
                            pl = 0

                        Else
                            kost = z2
                            pl = pl - z2
                            z2 = 0

                        End If
                        GoTo nov_star_metod
                    End If
                Next j
' j equals Count + 1 only when the loop ran to its end without a fit, which includes an empty
' list.
nov_star_metod:
                If j = (List2.Items.Count + 1) Then
                    ' No offcut fits, so one new stock bar is cut for a single piece and its
                    ' remnant enters the stock, and m1036 is re-entered until pl reaches zero.
                    ' Example with p = 11700, maxl = 3000, pl = 5: a new bar gives "08700 1", then
                    ' 8700 goes to 5700 and 5700 to 2700. 2700 is too short, so a second bar gives
                    ' "08700 1", which goes to 5700. The stock ends as "02700 1" and "05700 1",
                    ' 8400 mm in all.
                    z3 = Val(p) - maxl
                    kost = 1
                    pl = pl - 1
                    List2.Items.Add(Compat.Format(z3, "00000") + " " + Compat.Format(kost, "0"))
                    If pl > 0 Then
                        GoTo m1036

                    Else
                        GoTo m1043
                    End If

                End If
                ' The used group is removed when emptied, otherwise rewritten with its lowered
                ' count. A zero remnant from an exact fit is not stored, and pieces still needed
                ' go back through m1036.
                If z2 = 0 Then List2.Items.RemoveAt(j - 1)
                If z2 <> 0 Then List2.Items.Item(j - 1) = Compat.Format(z1, "00000") + " " + Compat.Format(z2, "0")
                If z3 <> 0 Then List2.Items.Add(Compat.Format(z3, "00000") + " " + Compat.Format(kost, "0"))
                If pl <> 0 Then GoTo m1036
m1043:
            Next i
            i1 = 0
            ' Only adjacent entries with identical text (same length and same count) are merged.
            ' The list is not sorted, so equal lengths elsewhere give separate lines. j is
            ' advanced inside the loop to skip merged entries.
            If List2.Items.Count > 0 Then
                For j = 1 To List2.Items.Count
                    z1 = Val(VB.Left(List2.Items.Item(j - 1), 5))
                    kost = Val(VB.Right(List2.Items.Item(j - 1), Len(List2.Items.Item(j - 1)) - 5))
                    '//Подсчет уникальных обрезков
begin_sear:
                    If j < List2.Items.Count Then
                        If List2.Items.Item(j - 1) = List2.Items.Item(j) Then
                            kost = kost + Val(VB.Right(List2.Items.Item(j), Len(List2.Items.Item(j)) - 5))
                            j = j + 1
                            GoTo begin_sear
                        End If
                    End If
                    List3.Items.Add("l=" + Compat.Format(z1, "0") + "мм - " + Compat.Format(kost, "0") + "шт. - " + a1)
                    ' i1 is the offcut total in metres: for "02700 1" it adds 2700 / 1000 × 1 =
                    ' 2.7.
                    i1 = i1 + z1 / 1000 * kost

                Next j
                ' The totals are written only for a diameter that produced offcuts.
                List3.Items.Add("Длина обрезков L=" + Compat.Format(i1, "0.0##") + "м - " + a1)
                List3.Items.Add("В м.п. заказано L=" + Compat.Format(st_arm, "0.0##") + "м.п. - " + a1)
                List3.Items.Add(" ")
            End If
        Next z
        ' List3 accumulates across all diameters, having been cleared once before the passes.
        Command16.Visible = True
        List3.Visible = True
        If List3.Items.Count = 0 Then List3.Items.Add("Обрезки отсутствуют")
        DBGrid1.CurrentCell = DBGrid1(k2, k1)
        DBGrid1.Focus()
        Exit Sub
errrr:
        k = MsgBox("Ошибка при подсчете - проверте правильность задания строк или заполняемость полей !", 16, "Подсчет обрези")
        ' The saved cell is restored only when neither index is -1.
        If k1 <> -1 And k2 <> -1 Then DBGrid1.CurrentCell = DBGrid1(k2, k1)
        On Error GoTo 0
    End Sub

    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
    End Sub

    ''' <summary>
    ''' Yes (6) shows the building checklist and No (7) the foundation one. The ss = 7 branch
    ''' overwrites ss with the OK result of an information box, so the later ss = 6 test does not
    ''' also fire.
    ''' </summary>
    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
        Dim ss As Integer
        ss = MsgBox("По зданию (да) , по фундаментам здания (нет)", 36, "Общие данные")
        '//Переключение на кирилицу
        sys9 = sys8
        If ss = 7 Then
            ss = MsgBox("Общие данные по фундаментам здания :" & vbCrLf & vbCrLf & "1. Исходными данными для разработки рабочих чертежей..." & vbCrLf & "2. Рабочие чертежи разработаны в соответствии с..." & vbCrLf & "3. Что предусмотрено проектом..." & vbCrLf & "4. Данные по отметкам (абсолютные, относительные, что принято..." & vbCrLf & "5. Геология...(с указанием глубины промерзания,номера скважины и отчета)" &
                        vbCrLf & "6. Грунтовые воды..." & vbCrLf & "7. Конструкция и материал фундаментов..." & vbCrLf & "8. Обмазка фундаментов, если требуется ..." & vbCrLf & "9. Послойное уплотнение основания (если требуется)..." & vbCrLf & "10. Подготовка под фундаментами..." & vbCrLf & "11. Обратная засыпка пазух котлована..." & vbCrLf & "12. Дать ссылку на пособие по проектированию анкерных болтов..." & vbCrLf & "13. Дать примечание про " &
                        "сохранность существующих констр. и коммун. ...(если необходимо)" & vbCrLf & "14. Стандартные примечания в конце....." & vbCrLf & vbCrLf & "и не забудьте дать нагрузки !", MsgBoxStyle.Information, "Общие данные по фундаментам")
        End If
        If ss = 6 Then
            ss = MsgBox("Общие данные по зданию :" & vbCrLf & vbCrLf & "1. Исходными данными для разработки рабочих чертежей..." & vbCrLf & "2. Рабочие чертежи разработаны в соответствии с..." & vbCrLf & "3. Что предусмотрено проектом..." & vbCrLf & "4. Указать ветровую, снеговую нагрузку..." & vbCrLf & "5. Данные по отметкам (абсолютные, относительные, что принято..." & vbCrLf & "6. Указать категорию здания и уровень его ответственности..." &
                        vbCrLf & "7. Указать класс конструктивной пожарной опасности здания..." & vbCrLf & "8. Указать степень огнестойкости здания..." & vbCrLf & "9. Указать класс функциональной пожарной опасности..." & vbCrLf & "10. Отапливаемое или нет здание (температура внутри помещений)..." & vbCrLf & "11. Геология и гидрогеология (при наличии фундаментов)...(с указанием глубины промерзания,номера скважины и отчета)" & vbCrLf & "12. Описать все конструкции здания, начиная с фундаментов..." & vbCrLf & "13. Описать какие окна, двери и ворота..." & vbCrLf & "14. Отделка (если нет листов)..." & vbCrLf & "15. Различные дополнительные мероприятия (если нужно) ..." & vbCrLf &
                        "16. Дать информацию по отмостке..." & vbCrLf & "17. Дать примечание про сохранность существующих констр. и коммун. ...(если необходимо)" & vbCrLf & "18. Стандартные примечания в конце.....", MsgBoxStyle.Information, "Общие данные по зданию")
        End If
    End Sub

    Private Sub DBGrid1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellClick
        Dim Row As Short
        Row = e.RowIndex
    End Sub

    ''' <summary>
    ''' Typing "?" in column 5 fills the cell at DBGrid1_Col on row DBGrid1_row with the product of
    ''' the two cells to its left. The position comes from the form fields DBGrid1_Col and
    ''' DBGrid1_row, not from e.
    ''' </summary>
    Private Sub DBGrid1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellValueChanged
        Dim a, b As String
        Dim k As Short
        If DBGrid1.CurrentCell.Value = "?" And DBGrid1.CurrentCell.ColumnIndex = 5 Then
            DBGrid1_Col = DBGrid1_Col - 1
            a = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
            '//Переключение на кирилицу
            sys9 = sys8
            ' A blank left neighbour puts "?" back and leaves DBGrid1_Col at its entry value.
            If a = "" Or a = " " Then
                DBGrid1_Col = DBGrid1_Col + 1
                DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = "?"
                Exit Sub
            End If
            DBGrid1_Col = DBGrid1_Col - 1
            b = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value
            DBGrid1_Col = DBGrid1_Col + 2
            ' The first comma becomes a point because Val reads only a point as the decimal
            ' separator, so "2,5" × "4" gives 10, written as "10.0".
            k = InStr(1, a, ",", CompareMethod.Text)
            If k > 0 Then a = VB.Left(a, k - 1) & "." & VB.Right(a, Len(a) - k)
            k = InStr(1, b, ",", CompareMethod.Text)
            If k > 0 Then b = VB.Left(b, k - 1) & "." & VB.Right(b, Len(b) - k)
            ' Products under 0.1 keep up to four decimals, e.g. 0.0375, while all larger ones keep
            ' one or two.
            If Val(a) * Val(b) < 0.1 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Compat.Format(Val(a) * Val(b), "0.0###")
            If Val(a) * Val(b) >= 0.1 And Val(a) * Val(b) < 1 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Compat.Format(Val(a) * Val(b), "0.0#")
            If Val(a) * Val(b) >= 1 And Val(a) * Val(b) < 10 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Compat.Format(Val(a) * Val(b), "0.0#")
            If Val(a) * Val(b) >= 10 And Val(a) * Val(b) < 100 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Compat.Format(Val(a) * Val(b), "0.0#")
            If Val(a) * Val(b) >= 100 Then DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value = Compat.Format(Val(a) * Val(b), "0.0#")
        End If
        ' Editing any column beyond 5 with a non-empty value warns that the mass is not
        ' recalculated, unless b_det is True.
        If b_det = False AndAlso (DBGrid1.CurrentCell.ColumnIndex > 5 And DBGrid1.CurrentCell.Value <> "") Then MsgBox("При корректировке геометрии детали и ее типа масса не пересчитывается. Необходимо перезаказать элемент !", MsgBoxStyle.Exclamation, "Детали")
    End Sub

End Class
