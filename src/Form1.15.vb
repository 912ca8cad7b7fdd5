Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

Imports System.Drawing
Imports System.Drawing.Color

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Replaces the bar diameter across a row range of the bill and recalculates weights. The range
    ''' is taken from Command4.Text (start) and Command5.Text (end, read after its first three
    ''' characters). It is 1-based and converted to zero-based grid rows. The replacement diameter
    ''' and its per-metre factor come from the selected row of DBGrid2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i_col, i1, i2 As Short
        Dim sstr1, s3, st1, st11, mgost As String
        Dim si40, si41, ssi As Single
        Dim i71, i72, i_po As Short
        i_col = -1
        i1 = -1

        DBGrid1_Col = 2

        ' Only rows whose name cell contains one of the listed steel grades continue to m61; any
        ' other row falls through to the warning at m6 and the method ends.
        If Not (InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A-I") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A240") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A400") = 0 And InStr(1, DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, "A500") = 0) Then
            GoTo m61
        End If

m6:
        MsgBox("Замена диаметров только для металлической арматуры. ВНИМАНИЕ! Для корректноой замены не допускаются исправления вручную в спецификации в колонке 'Наименование'.", MsgBoxStyle.Exclamation, "Замена диаметра")
        Exit Sub

m61:

        ' From here on any runtime error, such as a non-numeric range or an empty cell, jumps to
        ' m13, which reports it and restores the grid selection.
        On Error GoTo m13

        st11 = Command4.Text
        st1 = Command5.Text
        sys9 = sys8

        ' The start row must not exceed the end row; for example start 5 with end text "до 3" is
        ' rejected before any cell is touched.
        If (Val(st11) > Microsoft.VisualBasic.Right(st1, Microsoft.VisualBasic.Len(st1) - 3)) Then
            Dim IntResponse As Short
            IntResponse = MsgBox("Правильно задайте строки !", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Whatever the two checks above find, the key kept in sstr1 is the name up to and
        ' including its first space, e.g. "16 A400 l=2500" gives "16 "; a name with no space after
        ' its first character ends the method.
        i2 = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, "l=")
        If (i2 > 1) Then
            sstr1 = Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, i2 - 1)
        End If
        i2 = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, ", м")
        If (i2 > 1) Then
            sstr1 = Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, i2 - 1)
        End If
        i2 = InStr(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, " ")
        If (i2 > 1) Then
            sstr1 = Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value.ToString, i2)
        Else
            Exit Sub
        End If

        ' Column 1 holds the standard; it must mention ГОСТ and must also appear in Frame2's
        ' caption, so the diameter list shown matches the row's standard.
        s3 = DBGrid1.Item(DBGrid1_Col - 1, DBGrid1_row).Value.ToString

        If (InStr(s3, "ГОСТ") = 0) Then
            GoTo m6
        End If

        If (InStr(Frame2.Text, s3) = 0) Then

            MsgBox("Выберите соответствующий ГОСТ!", MsgBoxStyle.Exclamation, "Замена диаметра")
            Exit Sub
        End If

        ' mgost is the new diameter text and ssi its weight per metre, both from the row currently
        ' selected in DBGrid2.
        mgost = DBGrid2.Item(0, DBGrid2.CurrentCell.RowIndex).Value.ToString
        ssi = CDbl(Val(DBGrid2.Item(2, DBGrid2.CurrentCell.RowIndex).Value))

        ' i71 and i72 become zero-based row indexes of the range; i72 drops the first three
        ' characters of the end-row text before converting.
        i71 = Val(st11) - 1
        st11 = Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 8)
        i72 = Microsoft.VisualBasic.Right(st1, Microsoft.VisualBasic.Len(st1) - 3) - 1

        ' The row the user started from must lie inside the range, otherwise nothing is changed.
        If (DBGrid1_row < i71 Or DBGrid1_row > i72) Then
            MsgBox("Текущая строка вне заданного диапазона!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        i_po = MsgBox("Произвести замену " & Microsoft.VisualBasic.Left(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value, 9) & "на диаметр " & mgost & "?  ВНИМАНИЕ! Для корректной замены не допускаются исправления вручную в спецификации в колонке 'Наименование'", MsgBoxStyle.YesNo, "Замена диаметра")
        If (i_po = MsgBoxResult.No) Then Exit Sub

        ' The current row (in i_col) and column (in i1) are saved so the selection can be put back
        ' after the loops move CurrentCell, including on error.
        i_col = -1
        i1 = -1
        i_col = DBGrid1.CurrentCell.RowIndex
        i1 = DBGrid1.CurrentCell.ColumnIndex

        ' First pass: the whole range is scanned before any change, and the method stops at the
        ' first row that carries any of these grade spellings. It also stops where the name starts
        ' with a space and column 1 cites 5781 or 34028. The message asks the user to re-order the
        ' position instead.
        si41 = 0
        For i_po = i71 To i72
            DBGrid1.CurrentCell = DBGrid1.Item(2, i_po)
            DBGrid1_Col = 2
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "А240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "А400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- А240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- А400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- A240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- A400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - А240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - А400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - A240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - A400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -А240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -А400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -A240") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -A400") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "АI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- АI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, "- AI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - АI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " - AI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -АI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " -AI") > 0) Then si41 = 1
            If (InStr(DBGrid1.CurrentCell.Value.ToString, " ") = 1) Then
                DBGrid1.CurrentCell = DBGrid1.Item(1, i_po)
                If InStr(DBGrid1.CurrentCell.Value.ToString, "5781") > 0 Then si41 = 1
                If InStr(DBGrid1.CurrentCell.Value.ToString, "34028") > 0 Then si41 = 1
            End If

            If (si41 <> 0) Then
                MsgBox("Обнаружено выполненное редактирование строки " & Str(i_po + 1) & ". Для корректного расчета тоннажа перезакажите позизицию.", MsgBoxStyle.Critical, "Вес арматуры")
                DBGrid1.Focus()
                Exit Sub
            End If
        Next

        ' Second pass: only rows whose name contains the key sstr1 taken from the starting row are
        ' rewritten; other rows in the range are left as they are.
        si41 = 0
        For i_po = i71 To i72

            DBGrid1.CurrentCell = DBGrid1.Item(2, i_po)
            DBGrid1_Col = 2


            If (InStr(DBGrid1.CurrentCell.Value.ToString, sstr1) = 1) Then
                DBGrid1_Col = 3
                ' Quantity from column 3 has its decimal comma turned into a point because Val
                ' only reads a point, so "2,5" becomes 2.5.
                st11 = DBGrid1.Item(DBGrid1_Col, i_po).Value.ToString
                i71 = InStr(1, st11, ",", CompareMethod.Text)
                If i71 > 0 Then st11 = Microsoft.VisualBasic.Left(st11, i71 - 1) & "." & Microsoft.VisualBasic.Right(st11, Len(st11) - i71)
                si40 = Val(st11)
                DBGrid1_Col = 2
                st11 = DBGrid1.Item(DBGrid1_Col, i_po).Value.ToString
                si41 = 0
                ' The length is the number after the last "=" (a range's mean "lср="); names marked
                ' as sold per metre (", м" forms or "п.") use 1000 instead, so their unit weight
                ' equals ssi.
                i71 = InStrRev(st11, "=")
                If (i71 > 0) Then
                    si41 = Val(Microsoft.VisualBasic.Right(st11, Len(st11) - i71))
                End If
                i71 = InStr(st11, " , м")
                If (i71 > 0) Then
                    si41 = 1000
                End If
                i71 = InStr(st11, "п.")
                If (i71 > 0) Then
                    si41 = 1000
                End If
                i71 = InStr(st11, " , m")
                If (i71 > 0) Then
                    si41 = 1000
                End If
                i71 = InStr(st11, ",м")
                If (i71 > 0) Then
                    si41 = 1000
                End If
                ' The new name is mgost followed by the old name from its dash onward, e.g.
                ' "12-A400 l=2500" with mgost "16" becomes "16-A400 l=2500". With no dash the
                ' whole old name follows mgost.
                i71 = InStr(st11, "-")

                DBGrid1.Item(DBGrid1_Col, i_po).Value = mgost & Microsoft.VisualBasic.Right(st11, Len(st11) - i71 + 1)
                DBGrid1_Col = 4
                ' The number of decimals comes from the m_kolz menu text, e.g. 3 gives the format
                ' "0.000".
                s3 = "0." & New String("0", CInt(Val(m_kolz.Text)))
                ' Unit weight is ssi × length / 1000: with ssi 1.578 and length 2500 this gives
                ' 3.945.
                DBGrid1.Item(DBGrid1_Col, i_po).Value = Format(Val(ssi * si41 / 1000), s3)
                DBGrid1_Col = 5
                s3 = "0." & New String("0", CInt(Val(m_kolz1.Text)))
                ' Total weight is the unit weight times the quantity, here 3.945 × 4 = 15.780,
                ' rounded to the decimals set in m_kolz1.
                DBGrid1.Item(DBGrid1_Col, i_po).Value = Format(Val(ssi * si41 / 1000 * si40), s3)
            End If
        Next i_po
        Dim IntResponse1 As Short
        IntResponse1 = MsgBox("Замена выполнена.", MsgBoxStyle.Information, "Замена диаметра")
        ' Selection returns to the saved row but stays in the column the loop last used.
        DBGrid1.CurrentCell = DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, i_col)
        DBGrid1.Focus()
        Exit Sub

m13:

        Dim IntResponse2 As Short
        IntResponse2 = MsgBox("Ошибка при замене - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.Critical, "Замена диаметра")
        ' The saved cell is restored only when the error came after it was recorded; earlier
        ' errors leave i_col and i1 at -1.
        If (i_col <> -1 And i1 <> -1) Then
            DBGrid1.CurrentCell = DBGrid1.Item(i1, i_col)
        End If
        DBGrid1.Focus()

    End Sub
    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs) Handles ToolStripButton20.Click

    End Sub
    ''' <summary>
    ''' Save As: asks for a file name, makes it the current file in sf, shows it in the window title
    ''' and then reuses ToolStripButton5_Click to write the bill.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim sStrOK As String
        On Error GoTo n2
n1:
        CD1Open.Title = "Сохранение файла"
        CD1Save.Title = "Сохранение файла"

        If (CD1Save.ShowDialog() <> DialogResult.OK) Then Exit Sub
        ' The chosen name is routed through CD1Open.FileName, so both dialogs start from the same
        ' file next time.
        CD1Open.FileName = CD1Save.FileName

        sStrOK = CD1Open.FileName
        ' A cancelled dialog ends the method above; an empty name goes to the n2 exit without
        ' changing sf or the title.
        If (sStrOK = "") Then GoTo n2

        sf = sStrOK
        Me.Text = "ZENMETRO-Спецификация - (" & sf & ")"

        ' Error trapping is switched off before saving, so a failure inside ToolStripButton5_Click
        ' reaches the caller instead of being swallowed here.
        On Error GoTo 0
        ToolStripButton5_Click(Me.ToolStripButton5, New System.EventArgs())
n0:
        If (imsg = 0) Then
            On Error GoTo 0
            Exit Sub
        End If
        Exit Sub

n2:
        Resume n0
    End Sub
    Private Sub ToolStripButton58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton58.Click
    End Sub
    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Используйте 12Х18Н10Т ГОСТ 5632-2014 для заказа проката, 12Х18Н10Т ГОСТ 7350-77 для заказа листовой стали.", MsgBoxStyle.Information, "Марки сталей")
    End Sub
    ''' <summary>
    ''' Opens the local key registration panel only if the user confirms having a reply key. It
    ''' clears dvv and every sys field, so a new key is entered from a clean state.
    ''' </summary>
    Private Sub m_kl_loc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_kl_loc.Click

        Dim i_otvet As Short
        i_otvet = MsgBox("У вас есть ответный локальный ключ для регистрации ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ключ")
        If (i_otvet = MsgBoxResult.No) Then Exit Sub
        Me.Frame12.Visible = True
        dvv = 0
        sys5 = ""
        sys6 = ""
        sys66 = ""
        sys7 = ""
        sys8 = ""
        sys9 = ""
        Text15.Focus()

    End Sub
    ''' <summary>
    ''' Installs an internet key: the user picks a .key file, by default from the Downloads folder
    ''' of the profile. Its name is checked against a fixed suffix, then it is copied as key.key
    ''' into the folder in stempdir_.
    ''' </summary>
    Private Sub m_kl_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_kl_reg.Click

        CD1Open.Title = "Выберите ваш файл интернет-ключа KEY.KEY для текущего модуля"
        CD1Open.Filter = "Фаилы (*.key)|*.key"
        CD1Open.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\"

        On Error GoTo m1
        ' A cancelled or failed dialog simply ends the method without a message.
        Dim result = CD1Open.ShowDialog()
        If result <> DialogResult.OK Then
            Exit Sub
        End If

        On Error GoTo 0
        Dim strok As String = CD1Open.FileName
        If (strok = "") Then Exit Sub

        If Microsoft.VisualBasic.Right(strok, 14) <> "_ZENMETRO_key.key" Then
            MsgBox("В названии файла должно быть _ZENMETRO_key.key.", MsgBoxStyle.Exclamation, "Интернет-ключ")
            On Error GoTo 0
        Else
            On Error GoTo m2
            ' FileCopy replaces any key.key already there; the new key takes effect only after the
            ' program restarts, as the message tells the user.
            FileCopy(strok, stempdir_ & "key.key")
            MsgBox("Ключ скопирован успешно. Для завершения регистрации перезапустите программу.", MsgBoxStyle.Information, "Интернет-ключ")
            On Error GoTo 0
        End If

        Exit Sub
m1:
        On Error GoTo 0
        Exit Sub

m2:
        MsgBox("Ошибка копирования интернет-ключа !", MsgBoxStyle.Critical, "Интернет-ключ")
        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Opens Explorer on the folder in stempdir_, where the key file is copied.
    ''' </summary>
    Private Sub m_kl_dir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_kl_dir.Click
        Shell("explorer.exe " & stempdir_, vbMaximizedFocus)
    End Sub
    Private Sub m_papka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_papka.Click
        Shell("explorer.exe " & stempdir_, vbMaximizedFocus)
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

    End Sub
    Private Sub Form1_ImeModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ImeModeChanged

    End Sub
    ''' <summary>
    ''' Adds the selected list entry as a new row of the node table dgv_upg. The entry is split at
    ''' commas: the text before the first comma goes to column 0, the text between the first and
    ''' second commas to column 1. For "N1,S2,rest" that gives "N1" and "S2". With no comma both
    ''' columns get the whole entry; with one comma both get its first part.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If (Me.ListBox1.SelectedIndex < 0) Then
            MsgBox("Выберите узел из списка.", MsgBoxStyle.Exclamation, "Добавление узла")
            Exit Sub
        End If

        Dim i_n1, i_n2 As Short
        Dim st1, st2 As String
        Dim s_color As Color

        Me.dgv_upg.Rows.Add()

        st1 = Me.ListBox1.SelectedItem.ToString
        st2 = st1
        i_n1 = InStr(st1, ",")
        If (i_n1 > 0) Then
            st2 = Microsoft.VisualBasic.Left(st1, i_n1 - 1)
        End If
        Me.dgv_upg.Item(0, dgv_upg.Rows.Count - 1).Value = st2

        i_n2 = InStr(i_n1 + 1, st1, ",")
        If (i_n2 > 0) Then
            st2 = Microsoft.VisualBasic.Mid(st1, i_n1 + 1, i_n2 - i_n1 - 1)
        End If
        Me.dgv_upg.Item(1, dgv_upg.Rows.Count - 1).Value = st2

        ' si_mgs picks the node type written to column 5 and the row colour. If it matches none of
        ' these codes, column 5 stays empty and s_color stays at its default value.
        If (si_mgs = "upg") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УПГ"
            s_color = Orange
        End If
        If (si_mgs = "upv") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УПВ"
            s_color = Orange
        End If
        If (si_mgs = "ukr") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УКР"
            s_color = GreenYellow
        End If
        If (si_mgs = "ukm") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УКМ"
            s_color = GreenYellow
        End If
        If (si_mgs = "upg_p") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УПГ-П"
            s_color = Tomato
        End If

        If (si_mgs = "upv_p") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УПВ-П"
            s_color = Tomato
        End If

        If (si_mgs = "ukp") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УКП"
            s_color = GreenYellow
        End If
        If (si_mgs = "upl") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УПЛ"
            s_color = LightSteelBlue
        End If
        If (si_mgs = "uns") Then
            Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Value = "УНС"
            s_color = LightSteelBlue
        End If


        Me.dgv_upg.Item(0, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
        Me.dgv_upg.Item(1, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
        Me.dgv_upg.Item(2, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
        Me.dgv_upg.Item(3, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
        Me.dgv_upg.Item(4, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
        Me.dgv_upg.Item(5, dgv_upg.Rows.Count - 1).Style.BackColor = s_color
    End Sub

    ''' <summary>
    ''' i_setfocus records which grid last had focus: 1 for DBGrid1, 2 for dgv_upg.
    ''' </summary>
    Private Sub dgv_upg_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv_upg.GotFocus
        i_setfocus = 2
    End Sub
    Private Sub DBGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBGrid1.CellContentClick

    End Sub
    Private Sub DBGrid1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBGrid1.GotFocus
        i_setfocus = 1
    End Sub
    ''' <summary>
    ''' Clearing the selection on leaving a grid means only the grid in use shows highlighted cells.
    ''' </summary>
    Private Sub DBGrid1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.LostFocus
        DBGrid1.ClearSelection()
    End Sub
    Private Sub dgv_upg_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_upg.LostFocus
        dgv_upg.ClearSelection()
    End Sub
    ''' <summary>
    ''' Buttons 5, 6 and 7 differ only in the value 1, 2 or 3 stored in i_podchet before podch runs.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        i_podchet = 1
        podch()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        i_podchet = 2
        podch()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        i_podchet = 3
        podch()
    End Sub

    ''' <summary>
    ''' Copies every row of the node table into the bill DBGrid1 above its current row. An optional
    ''' heading row comes first when CheckBox1 is checked.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If (Me.dgv_upg.RowCount = 0) Then

            MsgBox("Для создания спецификации узлов необходимо добавить в спецификацию узлов из списка сами узлы.", MsgBoxStyle.Exclamation, "Подсчет спецификации на узлы")
            Exit Sub

        Else

            Dim i As Short
            i = MsgBox("Добавить в текущую позицию спецификации спецификацию на узлы ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Спецификация на узлы")
            If (i = MsgBoxResult.No) Then Exit Sub

            Dim i_vsego, i_col, i_st As Short
            i_vsego = Me.dgv_upg.RowCount

            ' Every node must have a non-zero quantity in column 2; an empty cell or text that Val
            ' reads as 0 stops the whole insert before any row is added.
            For i = 1 To i_vsego
                If (Me.dgv_upg.Item(2, i - 1).Value = Nothing) Then

                    GoTo m01_upg
                End If

                If (Val(Me.dgv_upg.Item(2, i - 1).Value.ToString) = 0) Then
                    GoTo m01_upg
                End If
            Next
            GoTo m02_upg

m01_upg:
            MsgBox("Задайте количество для всех узлов в таблице.", MsgBoxStyle.Exclamation, "Спецификация на узлы")
            Exit Sub

m02_upg:
            i_st = 0

            For i = 1 To Me.dgv_upg.RowCount
m03_upg:
                ' With no current cell the last row becomes current, so the first node goes to the
                ' end of the bill.
                If (Me.DBGrid1.CurrentCell Is Nothing) Then
                    Me.DBGrid1.CurrentCell = Me.DBGrid1.Item(0, Me.DBGrid1.RowCount - 1)
                End If
                ' On the last row a row is added, elsewhere one is inserted at the current
                ' position. Either way the new row ends up directly above the current cell, which
                ' is why its index is RowIndex - 1 on the next line. Because the current cell
                ' moves down each time, nodes keep their table order.
                If (Me.DBGrid1.CurrentCell.RowIndex = Me.DBGrid1.RowCount - 1) Then
                    Me.DBGrid1.Rows.Add(1)
                Else
                    i_col = Me.DBGrid1.CurrentCell.RowIndex
                    Me.DBGrid1.Rows.Insert(i_col)
                End If

                i_col = Me.DBGrid1.CurrentCell.RowIndex - 1

                ' The heading is written once, flagged by i_st. The jump back to m03_upg then
                ' inserts a further row for the same node, since i has not advanced.
                If (i_st = 0 And Me.CheckBox1.Checked = True) Then
                    Me.DBGrid1.Item(0, i_col).Value = ">"
                    Me.DBGrid1.Item(2, i_col).Value = "Спецификация узлов"
                    i_st = 1
                    GoTo m03_upg
                End If

                ' Node rows get "лист" as the unit, the node name, its quantity in column 3, and
                ' column 1 of the node table in column 5.
                Me.DBGrid1.Item(1, i_col).Value = "лист"
                Me.DBGrid1.Item(2, i_col).Value = Me.dgv_upg.Item(0, i - 1).Value
                Me.DBGrid1.Item(3, i_col).Value = Me.dgv_upg.Item(2, i - 1).Value


                Me.DBGrid1.Item(5, i_col).Value = Me.dgv_upg.Item(1, i - 1).Value
            Next

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

End Class
