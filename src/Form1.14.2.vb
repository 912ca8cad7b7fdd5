' Event handlers for the specification grid DBGrid1, the node table dgv_upg and the key menus of
' Form1. The largest handler swaps the bar diameter on a range of rows. It takes the new diameter
' and weight per metre from the selected DBGrid2 row, then rewrites each row's name, unit weight
' and total weight. Other handlers do the following: a save-as that picks a file name and hands
' the writing to ToolStripButton5_Click; key registration steps that reset key state or copy a key
' file into stempdir_; and a node workflow that fills dgv_upg from ListBox1 and inserts it into
' DBGrid1 above the cursor. Several handlers share form-level state: DBGrid1_Col, DBGrid1_row,
' i_setfocus, i_podchet, si_mgs and sf.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "Обработчики основного меню"
    'замена диаметра арматуры
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim mStr As String
        Dim mStr1 As String
        Dim mStr2 As String
        Dim My_Count_Row As Short
        Dim My_Count_Row_s As Short
        ' -1 marks the cursor position as not yet saved; the error handler restores the cursor
        ' only after both values are captured before the rewrite.
        Dim My_Def_Len As Short = -1
        Dim My_Def_Len2 As Short = -1
        Dim my_ent As Short
        Dim f_ent As Short
        Dim rez_ent As String
        Dim new_diam As String
        Dim s_diam As String
        Dim s_diam9 As String
        Dim s_gost As String
        Dim kg1 As Single
        Dim kg2 As Single
        Dim kg As Single
        Dim f As Short

        ' Any runtime error jumps to Error_dzam, such as non-numeric range text in CDbl or a row
        ' index outside the grid. That handler reports the error and puts the cursor back.
        On Error GoTo Error_dzam

        ' The current row's name in column 2 must carry one of four class markers before anything
        ' else is checked.
        DBGrid1_Col = 2
        If InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "A-I") = 0 And InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "A240") = 0 And InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "A400") = 0 And InStr(1, DBGrid1(DBGrid1_Col, DBGrid1_row).Value, "A500") = 0 Then
            MsgBox("Замена диаметров только для металлической арматуры. ВНИМАНИЕ! Для корректноой замены не допускаются исправления вручную в спецификации в колонке 'Наименование'.", MsgBoxStyle.Exclamation, "Замена диаметра")
            Exit Sub
        End If

        ' Command4 holds the first row number and Command5 the last. Command5's number is read
        ' from its fourth character on, so its first three characters are always skipped.
        mStr = Command4.Text
        mStr1 = Command5.Text
        sys9 = sys8

        ' The range is rejected when it starts after it ends; equal numbers give a one-row range.
        If Val(mStr) > CDbl(VB.Right(mStr1, Len(mStr1) - 3)) Then
            my_ent = MsgBox("Правильно задайте строки !", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' s_diam is cut three times, and only the last cut at the first space counts. It keeps
        ' that space, so a name of "12-A400 l=1500" gives "12-A400 ". A name with no space after
        ' position 1 ends the handler silently.
        f = InStr(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, "l=")
        If f > 1 Then : s_diam = VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, f - 1) : End If
        f = InStr(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, ", м")
        If f > 1 Then : s_diam = VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, f - 1) : End If
        f = InStr(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, " ")
        If f > 1 Then s_diam = VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value.ToString, f) Else Exit Sub

        ' Column 1 must name a ГОСТ, and that text must appear in Frame2's caption, so the DBGrid2
        ' table in use matches the row's standard.
        s_gost = DBGrid1(DBGrid1_Col - 1, DBGrid1_row).Value.ToString

        If InStr(s_gost, "ГОСТ") = 0 Then
            MsgBox("Замена диаметров только для металлической арматуры. ВНИМАНИЕ! Для корректноой замены не допускаются исправления вручную в спецификации в колонке 'Наименование'.", MsgBoxStyle.Exclamation, "Замена диаметра")

            Exit Sub
        End If

        If InStr(Frame2.Text, s_gost) = 0 Then
            MsgBox("Выберите соответствующий ГОСТ!", MsgBoxStyle.Exclamation, "Замена диаметра")
            Exit Sub
        End If

        ' Column 0 of the selected DBGrid2 row gives the new diameter text. Column 2 gives kg2,
        ' which is multiplied by a length in millimetres over 1000 below.
        new_diam = DBGrid2(0, DBGrid2.CurrentCell.RowIndex).Value.ToString
        kg2 = Val(DBGrid2(2, DBGrid2.CurrentCell.RowIndex).Value)

        ' Users type one-based row numbers; the grid indexes from zero, so both ends drop by one.
        My_Count_Row = Val(mStr) - 1
        mStr = VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value, 8)

        My_Count_Row_s = CDbl(VB.Right(mStr1, Len(mStr1) - 3)) - 1

        ' The cursor row must lie inside the range, which keeps the s_diam sample consistent with
        ' the rows being rewritten.
        If DBGrid1_row < My_Count_Row Or DBGrid1_row > My_Count_Row_s Then
            MsgBox("Текущая строка вне заданного диапазона!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        my_ent = MsgBox("Произвести замену " + VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value, 9) + "на диаметр " + new_diam + "?  ВНИМАНИЕ! Для корректной замены не допускаются исправления вручную в спецификации в колонке 'Наименование'", MsgBoxStyle.YesNo, "Замена диаметра")
        ' MsgBox returns 7 for No.
        If my_ent = 7 Then
            Exit Sub
        End If

        s_diam9 = VB.Left(DBGrid1(DBGrid1_Col, DBGrid1_row).Value, 9)

        ' The cursor row and column are saved so they can be restored after the loops move
        ' CurrentCell around.
        My_Def_Len = DBGrid1.CurrentCell.RowIndex
        My_Def_Len2 = DBGrid1.CurrentCell.ColumnIndex

        f = 0

        ' First pass, with no changes yet: each row's name is scanned for class spellings with and
        ' without dashes and spaces. A hit on any row aborts the whole replacement, so either no
        ' row is rewritten or the check passed for every row.
        For my_ent = My_Count_Row To My_Count_Row_s
            DBGrid1.CurrentCell = DBGrid1(2, my_ent)
            DBGrid1_Col = 2
            If InStr(DBGrid1.CurrentCell.Value.ToString, "А240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "А400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- А240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- А400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- A240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- A400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - А240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - А400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - A240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - A400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -А240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -А400") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -A240") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -A400") > 0 Then : f = 1 : End If

            If InStr(DBGrid1.CurrentCell.Value.ToString, "АI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- АI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, "- AI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - АI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " - AI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -АI") > 0 Then : f = 1 : End If
            If InStr(DBGrid1.CurrentCell.Value.ToString, " -AI") > 0 Then : f = 1 : End If

            ' A name that starts with a space is judged by column 1 instead, where either of two
            ' numbers counts as an edit. The cursor is left in column 1 for that row.
            If InStr(DBGrid1.CurrentCell.Value.ToString, " ") = 1 Then
                DBGrid1.CurrentCell = DBGrid1(1, my_ent)
                If InStr(DBGrid1.CurrentCell.Value.ToString, "5781") > 0 Then : f = 1 : End If
                If InStr(DBGrid1.CurrentCell.Value.ToString, "34028") > 0 Then : f = 1 : End If
            End If

            If f Then
                ' Str puts a leading space before a positive number, and my_ent + 1 turns the
                ' index back into the user's row number.
                MsgBox("Обнаружено выполненное редактирование строки " + Str(my_ent + 1) + ". Для корректного расчета тоннажа перезакажите позизицию.", MsgBoxStyle.Critical, "Вес арматуры")
                DBGrid1.Focus()
                Exit Sub
            End If
        Next

        f = 0

        ' Second pass, which rewrites the matching rows.
        For my_ent = My_Count_Row To My_Count_Row_s
            DBGrid1.CurrentCell = DBGrid1(2, my_ent)
            DBGrid1_Col = 2
            ' Only rows whose name starts with the old diameter prefix are rewritten, so "6-… "
            ' does not catch "16-… ". Other rows in the range stay untouched.
            If InStr(DBGrid1.CurrentCell.Value.ToString, s_diam) = 1 Then
                DBGrid1_Col = 3
                rez_ent = DBGrid1(DBGrid1_Col, my_ent).Value.ToString
                ' Val reads only a point as the decimal separator, so the first comma in the
                ' quantity is swapped, e.g. "2,5" becomes "2.5" and gives kg1 = 2.5.
                f_ent = InStr(1, rez_ent, ",", CompareMethod.Text)
                If f_ent > 0 Then rez_ent = VB.Left(rez_ent, f_ent - 1) + "." + VB.Right(rez_ent, Len(rez_ent) - f_ent)
                kg1 = Val(rez_ent)
                DBGrid1_Col = 2
                rez_ent = DBGrid1(DBGrid1_Col, my_ent).Value.ToString
                ' kg is the number after the last "=" (the "l=" length, or a range's mean "lср=").
                ' Markers such as ", м" or "п." set it to 1000, which makes the weight per metre.
                ' A row with neither gets 0.
                kg = 0
                f_ent = InStrRev(rez_ent, "=")
                If f_ent > 0 Then kg = Val(VB.Right(rez_ent, Len(rez_ent) - f_ent))
                f_ent = InStr(rez_ent, ", м")
                If f_ent > 0 Then kg = 1000
                f_ent = InStr(rez_ent, "п.")
                If f_ent > 0 Then kg = 1000

                f_ent = InStr(rez_ent, " , m")
                If f_ent > 0 Then kg = 1000
                f_ent = InStr(rez_ent, ",м")
                If f_ent > 0 Then kg = 1000

                ' Everything before the first "-" is replaced by new_diam, so "12-A400 l=1500"
                ' with new_diam "14" becomes "14-A400 l=1500". If there is no "-", Right returns
                ' the whole name and new_diam is put in front of it.
                f_ent = InStr(rez_ent, "-")
                DBGrid1(DBGrid1_Col, my_ent).Value = new_diam + VB.Right(rez_ent, Len(rez_ent) - f_ent + 1)

                DBGrid1_Col = 4
                ' The number of decimals comes from m_kolz, e.g. 3 gives the mask "0.000".
                mStr2 = "0." + New String("0", Val(m_kolz.Text))
                ' Unit weight is kg2 × length / 1000. For example, kg2 = 0.888 and l=1500 give
                ' 1.332.
                DBGrid1(DBGrid1_Col, my_ent).Value = VB6.Format(Val(kg2 * kg / 1000), mStr2)

                DBGrid1_Col = 5
                mStr2 = "0." + New String("0", Val(m_kolz1.Text))
                ' Total weight is the unit weight times the quantity from column 3. In the example
                ' above, 1.332 × 10 = 13.32, formatted with m_kolz1 decimals.
                DBGrid1(DBGrid1_Col, my_ent).Value = VB6.Format(Val(kg2 * kg / 1000 * kg1), mStr2)

            End If
        Next
        my_ent = MsgBox("Замена выполнена.", MsgBoxStyle.Information, "Замена диаметра")
        ' The saved row is restored, but the column stays the one the loop last used.
        DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, My_Def_Len)

        DBGrid1.Focus()

        Exit Sub

Error_dzam:
        my_ent = MsgBox("Ошибка при замене - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.Critical, "Замена диаметра")
        ' The cursor is restored only if the error happened after the position was saved.
        If My_Def_Len <> -1 And My_Def_Len2 <> -1 Then
            DBGrid1.CurrentCell = DBGrid1(My_Def_Len2, My_Def_Len)
        End If
        DBGrid1.Focus()

    End Sub

#End Region

    Private Sub ToolStripButton20_Click(sender As Object, e As System.EventArgs) Handles ToolStripButton20.Click

    End Sub

    ''' <summary>
    ''' Save-as: both dialogs receive the chosen name, sf and the window title are updated, and
    ''' ToolStripButton5_Click does the writing.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click

        On Error GoTo Err_

        CD1Open.Title = "Сохранение файла"
        CD1Save.Title = "Сохранение файла"

        ' A cancelled dialog or an empty file name stops the save.
        If CD1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        CD1Open.FileName = CD1Save.FileName

        Dim filesel As String
        filesel = CD1Open.FileName

        ' An empty name goes to Err_, which resumes at go30 and leaves quietly.
        If filesel = "" Then GoTo Err_

        sf = filesel
        Text = "ZENMETRO-Спецификация - (" & sf & ")"

        ' Error trapping is switched off before the save call, so errors raised during writing are
        ' not swallowed by Err_.
        On Error GoTo 0

        ToolStripButton5_Click(ToolStripButton5, New System.EventArgs())

go30:

        ' Both branches exit; imsg only decides whether trapping is reset first.
        If imsg = 0 Then On Error GoTo 0 : Exit Sub
        Exit Sub

Err_:
        Resume go30

    End Sub

    Private Sub ToolStripButton58_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton58.Click

    End Sub

    Private Sub ToolStripButton21_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton21.Click

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Only an information message; nothing in the grid changes.
        MsgBox("Используйте 12Х18Н10Т ГОСТ 5632-2014 для заказа проката, 12Х18Н10Т ГОСТ 7350-77 для заказа листовой стали.", MsgBoxStyle.Information, "Марки сталей")
    End Sub

    'локальный ключ-1
    Private Sub m_kl_loc_Click(sender As Object, e As EventArgs) Handles m_kl_loc.Click

        Dim my_ent As Short
        ' After Yes, Frame12 opens for entering the local key, and the key fields below are
        ' cleared first so input starts empty.
        my_ent = MsgBox("У вас есть ответный локальный ключ для регистрации ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ключ")
        If my_ent = 7 Then Exit Sub

        Frame12.Visible = True
        dvv = 0
        sys5 = ""
        sys6 = ""
        sys66 = ""
        sys7 = ""
        sys8 = ""
        sys9 = ""
        Text15.Focus()

    End Sub

    'процедура регистрации через интернет-ключ
    Private Sub m_kl_reg_Click(sender As Object, e As EventArgs) Handles m_kl_reg.Click

        ' The internet key is picked from the user's Downloads folder and copied into stempdir_
        ' under the name key.key; a restart is asked for afterwards.
        On Error GoTo errorcd

        CD1Open.Title = "Выберите ваш файл интернет-ключа KEY.KEY для текущего модуля"
        CD1Open.Filter = "Фаилы (*.key)|*.key"
        CD1Open.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Downloads\"

        On Error GoTo 0

        If CD1Open.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        On Error GoTo 0

        Dim filesel As String
        filesel = CD1Open.FileName
        If filesel = "" Then Exit Sub

        ' Only the last seven characters of the full path are compared, so "mykey.key" passes as
        ' well.
        If Microsoft.VisualBasic.Right(filesel, 7) <> "key.key" Then
            MsgBox("Имя файла должно быть key.key.", MsgBoxStyle.Exclamation, "Интернет-ключ")
            On Error GoTo 0
            Exit Sub
        End If

        On Error GoTo errorcd

        ' Failures in the copy, such as a missing stempdir_, go to errorcd.
        FileCopy(filesel, stempdir_ + "key.key")

        MsgBox("Ключ скопирован успешно. Для завершения регистрации перезапустите программу.", MsgBoxStyle.Information, "Интернет-ключ")

        On Error GoTo 0

        Exit Sub

errorcd:

        MsgBox("Ошибка копирования интернет-ключа !", MsgBoxStyle.Critical, "Интернет-ключ")

        On Error GoTo 0

    End Sub

    'директория с ключами
    Private Sub m_kl_dir_Click(sender As Object, e As EventArgs) Handles m_kl_dir.Click

        ' The quotes keep paths with spaces as one argument. Under Linux the folder goes to xdg-open,
        ' as documents do in zap.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            xdg_open(stempdir_)
        Else
            Shell("explorer.exe """ + stempdir_ + """", vbMaximizedFocus)
        End If

    End Sub

    'папка для запуска программы
    Private Sub m_papka_Click(sender As Object, e As EventArgs) Handles m_papka.Click
        ' Same folder as the key directory.
        m_kl_dir_Click(sender, e)
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click

    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click

    End Sub

    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click

    End Sub

    Private Sub Form1_ImeModeChanged(sender As Object, e As EventArgs) Handles Me.ImeModeChanged

    End Sub

    'добавить в спецификацию узлов

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' z_color keeps its default when si_mgs matches none of the codes below, and the row is
        ' painted with that default.
        Dim z_color As System.Drawing.Color

        If ListBox1.SelectedIndex < 0 Then
            MsgBox("Выберите узел из списка.", MsgBoxStyle.Exclamation, "Добавление узла")
            Exit Sub
        End If

        ' The row is added first, so Rows.Count - 1 below addresses it.
        dgv_upg.Rows.Add()

        Dim mstrr1, mstrr As String
        Dim f1, f2 As Short

        mstrr = ListBox1.SelectedItem.ToString
        mstrr1 = mstrr

        ' The list item is split on commas: the first field goes to column 0 and the second to
        ' column 1. With one comma or none, column 1 repeats the column 0 text.
        f1 = InStr(mstrr, ",") : If f1 > 0 Then mstrr1 = Microsoft.VisualBasic.Left(mstrr, f1 - 1)
        dgv_upg(0, dgv_upg.Rows.Count - 1).Value = mstrr1

        f2 = InStr(f1 + 1, mstrr, ",") : If f2 > 0 Then mstrr1 = Microsoft.VisualBasic.Mid(mstrr, f1 + 1, f2 - f1 - 1)
        dgv_upg(1, dgv_upg.Rows.Count - 1).Value = mstrr1

        ' si_mgs picks the type label for column 5 and a row colour; the codes share four colours
        ' by group.
        If si_mgs = "upg" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УПГ" : z_color = Drawing.Color.Orange
        If si_mgs = "upv" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УПВ" : z_color = Drawing.Color.Orange

        If si_mgs = "ukr" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УКР" : z_color = Drawing.Color.GreenYellow
        If si_mgs = "ukm" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УКМ" : z_color = Drawing.Color.GreenYellow

        If si_mgs = "upg_p" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УПГ-П" : z_color = Drawing.Color.Tomato
        If si_mgs = "upv_p" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УПВ-П" : z_color = Drawing.Color.Tomato

        If si_mgs = "ukp" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УКП" : z_color = Drawing.Color.GreenYellow

        If si_mgs = "upl" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УПЛ" : z_color = Drawing.Color.LightSteelBlue
        If si_mgs = "uns" Then dgv_upg(5, dgv_upg.Rows.Count - 1).Value = "УНС" : z_color = Drawing.Color.LightSteelBlue

        dgv_upg(0, dgv_upg.Rows.Count - 1).Style.BackColor = z_color
        dgv_upg(1, dgv_upg.Rows.Count - 1).Style.BackColor = z_color
        dgv_upg(2, dgv_upg.Rows.Count - 1).Style.BackColor = z_color
        dgv_upg(3, dgv_upg.Rows.Count - 1).Style.BackColor = z_color
        dgv_upg(4, dgv_upg.Rows.Count - 1).Style.BackColor = z_color
        dgv_upg(5, dgv_upg.Rows.Count - 1).Style.BackColor = z_color

    End Sub

    Private Sub dgv_upg_GotFocus(sender As Object, e As System.EventArgs) Handles dgv_upg.GotFocus
        ' i_setfocus records which grid was focused last: 1 for DBGrid1, 2 for dgv_upg.
        i_setfocus = 2
    End Sub

    Private Sub DBGrid1_GotFocus(sender As Object, e As System.EventArgs) Handles DBGrid1.GotFocus
        i_setfocus = 1
    End Sub

    Private Sub DBGrid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DBGrid1.CellContentClick

    End Sub

    Private Sub DBGrid1_LostFocus(sender As Object, e As System.EventArgs) Handles DBGrid1.LostFocus
        ' Selection is cleared on leaving, so a grid without focus shows no highlighted cells.
        DBGrid1.ClearSelection()
    End Sub

    Private Sub dgv_upg_LostFocus(sender As Object, e As System.EventArgs) Handles dgv_upg.LostFocus
        dgv_upg.ClearSelection()
    End Sub


    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        ' Buttons 5, 6 and 7 differ only in the mode 1, 2 or 3 put into i_podchet before podch is
        ' called.
        i_podchet = 1
        podch()

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        i_podchet = 2
        podch()

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        i_podchet = 3
        podch()

    End Sub


    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        Dim my_ent As Short
        Dim i, f As Short

        If dgv_upg.RowCount = 0 Then
            MsgBox("Для создания спецификации узлов необходимо добавить в спецификацию узлов из списка сами узлы.", MsgBoxStyle.Exclamation, "Подсчет спецификации на узлы")
            Exit Sub
        End If

        my_ent = MsgBox("Добавить в текущую позицию спецификации спецификацию на узлы ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
        If my_ent = 7 Then Exit Sub

        ' Every node needs a quantity in column 2. An empty cell, or text that Val reads as 0,
        ' stops the whole action before any row is inserted.
        For my_ent = 1 To dgv_upg.RowCount
            If dgv_upg(2, my_ent - 1).Value = Nothing Then
                MsgBox("Задайте количество для всех узлов в таблице.", MsgBoxStyle.Exclamation, "Спецификация на узлы")
                Exit Sub
            End If
            If Val(dgv_upg(2, my_ent - 1).Value.ToString) = 0 Then
                MsgBox("Задайте количество для всех узлов в таблице.", MsgBoxStyle.Exclamation, "Спецификация на узлы")
                Exit Sub
            End If
        Next

        f = 0

        For my_ent = 1 To dgv_upg.RowCount
nachalo:
            'проверяем текущую ячейку
            If DBGrid1.CurrentCell Is Nothing Then DBGrid1.CurrentCell = DBGrid1(0, DBGrid1.RowCount - 1)
            ' On the last row a row is appended, otherwise one is inserted at the cursor. Either
            ' way the cursor row moves down by one, so RowIndex - 1 below is the new row.
            If DBGrid1.CurrentCell.RowIndex = (DBGrid1.RowCount - 1) Then
                DBGrid1.Rows.Add(1)
            Else
                i = DBGrid1.CurrentCell.RowIndex()
                DBGrid1.Rows.Insert(i)
            End If

            'вставка
            i = DBGrid1.CurrentCell.RowIndex() - 1
            ' When CheckBox1 is set, the first new row becomes a ">" header. GoTo then inserts
            ' another row for the same node, without advancing my_ent.
            If f = 0 And (CheckBox1.Checked) Then

                DBGrid1(0, i).Value = ">"
                DBGrid1(2, i).Value = "Спецификация узлов"
                f = 1
                GoTo nachalo
            End If
            ' Each new row takes unit "лист", the node name, the quantity and the second list
            ' field. Since every insert lands just above the same cursor row, nodes keep their
            ' dgv_upg order below the header.
            DBGrid1(1, i).Value = "лист"
            DBGrid1(2, i).Value = dgv_upg(0, (my_ent - 1)).Value
            DBGrid1(3, i).Value = dgv_upg(2, (my_ent - 1)).Value
            DBGrid1(5, i).Value = dgv_upg(1, (my_ent - 1)).Value

        Next my_ent

    End Sub

#Region "чекеры"

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged


    End Sub

#End Region
End Class
