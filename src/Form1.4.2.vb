' Lets the user recompute a row's bar count in the first grid. The user right-clicks column 3
' while Check1 is checked, then enters a length and a step. The derived count is added to or
' replaces column 3, and column 5 is rewritten as column 4 times that count. The shared field
' DBGrid1_Col points at the cell being read or written, and is set back to 3 on every exit once it
' has been changed. Entering a cell in the second grid hands off to DBGrid2_RowColChange.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    Private Sub DBGrid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid1.MouseDown
        Dim kol_st As String
        ' Any error in reading the current cell, such as having none, ends the handler silently.
        On Error GoTo L0
        Dim kod As Short
        kod = DBGrid1.CurrentCell.ColumnIndex

        GoTo L1
L0:
        Exit Sub
L1:
        On Error GoTo L2
        ' Only a right click, with Check1 checked and the current column at 3, goes on.
        If e.Button <> System.Windows.Forms.MouseButtons.Right Or Check1.Checked = False Or kod <> 3 Then
            Exit Sub
        End If
        Dim yac As Short
        DBGrid1_Col = 1
        If InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "5781") = 0 And InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "34028") = 0 Then
            DBGrid1_Col = 3
            Exit Sub
        End If
        DBGrid1_Col = 2
        If InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "п.") <> 0 Or InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, " , м") <> 0 Then
            DBGrid1_Col = 3
            Exit Sub
        End If
        DBGrid1_Col = 3
        yac = MsgBox("Добавить (уменьшить) количество (Да) или заменить (Нет) ?", vbYesNoCancel + vbQuestion, "Корректировка количества стержней")
        If yac = vbCancel Then Exit Sub
        Dim dlin As String
        dlin = InputBox("Введите длину участка армирования, мм :", "Заполнение спецификации", "")
        If dlin = "" Then Exit Sub
        Dim walag As String
        walag = InputBox("Задайте шаг, мм :", "Заполнение спецификации", shag)
        If walag = "" Then Exit Sub
        ' The step is kept as the next default before it is validated, so a rejected step is still
        ' remembered.
        shag = walag
        If Val(walag) <= 0 Then
            MsgBox("Шаг должен быть больше нуля !", vbCritical, "Ошибка")
            Exit Sub
        End If
        If yac = vbYes Then
            ' Yes case: 1000/200 = 5 gives 5 + 1 = 6. A negative length later subtracts this count
            ' instead of adding it.
            kol_st = Str(CShort(Math.Abs(Val(dlin)) / Val(walag)) + 1)
        End If
        If yac = vbNo Then
            ' No case: 1100/200 + 1.49999999 = 6.99999999, which CShort rounds to 7, so a partial
            ' step counts as a whole one.
            kol_st = Str(CShort(Math.Abs(Val(dlin)) / Val(walag) + 1.49999999))
        End If
        If yac = vbYes And (Val(kol_st) * Math.Sign(Val(dlin))) + Val(DBGrid1(DBGrid1_Col, DBGrid1_row).Value) <= 0 Then
            MsgBox("Итоговое количество стержней меньше либо равно нулю !", vbCritical, "Ошибка")
            Exit Sub
        End If
        If yac = vbYes Then DBGrid1(DBGrid1_Col, DBGrid1_row).Value = " " & VB6.Format((Val(kol_st) * Math.Sign(Val(dlin))) + Val(DBGrid1(DBGrid1_Col, DBGrid1_row).Value), "0")
        If yac = vbNo Then DBGrid1(DBGrid1_Col, DBGrid1_row).Value = " " & VB6.Format(Val(kol_st), "0")
        kol_st = DBGrid1(DBGrid1_Col, DBGrid1_row).Value
        DBGrid1_Col = 4
        Dim dlina As String
        dlina = DBGrid1(DBGrid1_Col, DBGrid1_row).Value
        Dim nahod As Short
        nahod = InStr(1, dlina, ",", CompareMethod.Text)
        ' Val stops at a comma, so a comma decimal separator is changed to a dot first.
        If nahod > 0 Then dlina = Strings.Left(dlina, nahod - 1) & "." & Strings.Right(dlina, Len(dlina) - nahod)
        DBGrid1_Col = 5
        DBGrid1(DBGrid1_Col, DBGrid1_row).Value = VB6.Format(Val(dlina) * Val(kol_st), "0.0")
        DBGrid1_Col = 3
        Exit Sub
L2:
        DBGrid1_Col = 3
        MsgBox(Err.Description, vbCritical, "Ошибка")
    End Sub
    Private Sub DBGrid2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid2.CellEnter
        DBGrid2_RowColChange()
    End Sub
End Class
