' Contains part of the main form's logic: a registration check, a reply-key entry, and routines
' that fill one specification row from the selected row of the database grid. yyy builds registry
' key and value names from character-shifted literals and reads four values through
' cmdGetValue_Click and lblValue. It folds those values, sdir_ and the disk name from getInfoWMI
' into a number and compares it with the number stored in the file "pro"; a mismatch or any error
' sets dsys1 to -1 and shows kl. Text15's handlers collect a typed reply key in sys5 and sys6,
' which Command29_Click reorders and decodes digit by digit, calling yyy along the way. The
' filling routines share form fields: they walk DBGrid1_Col from 0 to 5, read DBGrid2 at
' DBGrid2_Col and DBGrid2_row, prompt for a quantity and write Text1(1) to Text1(5).
Option Strict Off
Option Explicit On
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Printing


Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves dsys1 at 0 when the check passes and -1 when it fails, shows kl only on failure, and
    ''' restores the working directory saved in c_dir before returning.
    ''' </summary>
    Private Sub yyy()

        dsys1 = 0

        Dim s As Short
        Dim s_, s_1, ws, wt, tp As String

        Dim c_dir As String = CurDir()

        Dim sreestr As String

        Dim sr As String = ""

        ' The first cboHKey entry is taken, and its shifted text is written back into
        ' cboHKey.Text.
        cboHKey.SelectedIndex = 0 : sreestr = cboHKey.Text
        ' Each literal becomes its real text by adding a fixed amount to every character code. The
        ' amount (3, 1, 2, 4 or 5) differs per literal, so a literal and its shift must always be
        ' changed together.
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 3) : Next s

        cboHKey.Text = sr
        ' Command29_Click compares sys9 with sys8 to choose its key source.
        sys9 = sys8

        sr = ""
        sreestr = "plcqt^obYjf`olplcqYtfkaltp" + Chr(29) + "kqY`roobkqsbopflk"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 3) : Next s
        txtKey.Text = sr

        sr = "" : sreestr = "rxrsdlqnns"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 1) : Next s
        txtSubkey.Text = sr
        ' Each value is read by setting txtKey or txtSubkey, calling cmdGetValue_Click and taking
        ' lblValue.Text; ws, wt, s_ and s_1 receive the four results in this order.
        Call cmdGetValue_Click() : ws = lblValue.Text

        sr = "" : sreestr = "asppclrrwnc"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 2) : Next s
        txtSubkey.Text = sr
        Call cmdGetValue_Click() : wt = lblValue.Text

        sr = "" : sreestr = "lnk`q_pj]ia"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 4) : Next s
        txtSubkey.Text = sr
        Call cmdGetValue_Click() : s_ = lblValue.Text

        sr = "" : sreestr = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 5) : Next s
        txtKey.Text = sr

        sr = "" : sreestr = "oqnbdrrnqm`ldrsqhmf"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 1) : Next s
        txtSubkey.Text = sr
        Call cmdGetValue_Click() : s_1 = lblValue.Text


        ' From here on, any runtime error jumps to label 1, which marks failure and resumes after
        ' the failing statement, so the rest still runs with whatever values are set.
        On Error GoTo 1

        ' Opening and closing a file in the folder held in ws tests only that the file opens; if
        ' it does not, the handler sets dsys1 to -1.
        sr = ws + "\" : sreestr = "fjm+aii"
        For s = 1 To Len(sreestr) : sr = sr + Chr(Asc(Mid$(sreestr, s, 1)) + 3) : Next s
        FileOpen(1, sr, OpenMode.Input)
        FileClose(1)

        ' ws and wt are reassigned before the sum, so sys1..sys4 and sys11..sys44 hold the
        ' combined strings, not the raw values read above.
        ws = wt + ws : wt = s_ + s_1

        dsys = 0
        sys = ws + wt + s_ + s_1 + sdir_
        Call getInfoWMI("Win32_LogicalDisk")
        sys = sys + sdisknam
        sys1 = ws : sys2 = wt : sys3 = s_ : sys4 = s_1

        ' dsys is the sum of all character codes in sys times 573598; for example, "AB" gives
        ' (65+66)*573598 = 75141338.
        For s = 1 To Len(sys)
            tp = Str(Asc(Mid$(sys, s, 1)))
            dsys = dsys + Val(tp) * 573598
        Next s
        sys11 = ws : sys22 = wt : sys33 = s_ : sys44 = s_1

        ' Replaces the last digit of dsys with 0 through its string form, so 75141338 becomes
        ' 75141330.
        tp = Str(dsys) : tp = VB.Left(tp, Len(tp) - 1) : tp = tp + "0" : dsys = Val(tp)

        ' The number in "pro" in the current directory plus 87264 must equal dsys. A different
        ' number sets dsys1 to -1, and so does a missing file, through the error handler.
        FileOpen(1, "pro", OpenMode.Input) : Input(1, ss)
        FileClose(1)
        If Val(ss) + 87264 <> dsys Then dsys1 = (-1)
578:
        dsys5 = 5 : dsys55 = 5
        If dsys1 = (-1) Then
567:
            kl.Visible = True
            ChDir((c_dir))
            kl.Visible = True
            Exit Sub
        End If

        ' Success path: kl stays hidden.
        ChDir((c_dir))
        kl.Visible = False
        Exit Sub
1:
        ' Any error counts as a failed check, and Resume Next continues with the statement after
        ' the one that raised it.
        dsys1 = -1
        Resume Next
2:
        Resume Next
3:
        s = MsgBox("Не могу зарегистрировать ключ !", MsgBoxStyle.Critical, "Ключ")
        kl.Visible = True
        ChDir((c_dir))
    End Sub
    ''' <summary>
    ''' Accepts Text15 only while it grows one character per change. dvv counts changes and must
    ''' equal the length, and the text minus its last character must equal sys66 from the previous
    ''' change; otherwise the handler warns and ends the program.
    ''' </summary>
    Private Sub Text15_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text15.TextChanged
        If Not IsInitializing Then Exit Sub
        Dim ups As Short

        dvv = dvv + 1
        ' Empty text is handled first, because Left with Len - 1 would otherwise get a negative
        ' length.
        If Len(Text15.Text) = 0 Then
            ups = MsgBox("Повторите ввод ключа после повторного запуска программы", MsgBoxStyle.Exclamation, "Ответный ключ")
            End
        End If
        If dvv <> Len(Text15.Text) Or VB.Left(Text15.Text, Len(Text15.Text) - 1) <> sys66 Then
            ups = MsgBox("Повторите ввод ключа после повторного запуска программы", MsgBoxStyle.Exclamation, "Ответный ключ")
            End
        Else
            ' sys66 keeps the accepted text as the prefix that the next change must extend.
            sys66 = Text15.Text
        End If

    End Sub

    Private Sub Text15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text15.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Every typed character is appended to sys5 and copied to sys6, the string that
        ' Command29_Click reorders.
        sys5 = sys5 & Chr(KeyAscii)
        If sys5 = sys5 Then
            sys6 = sys5
        Else
            sys6 = sys5
        End If
        ' Disabling and then re-enabling Timer5 restarts its interval on each key press.
        Timer5.Enabled = False
        Timer5.Enabled = True

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Command29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command29.Click

        Dim ii, ia, m As Short
        Dim ib, q As Double
        Dim sr, s1, s As String

        ' Keeps the first two and last two characters and reverses the middle, so "123456" becomes
        ' "124356"; a four-character key comes out unchanged.
        s11sys = sys6 : s1 = VB.Left(s11sys, 2)
        For m = Len(s11sys) - 2 To 3 Step -1 : s1 = s1 & Mid(s11sys, m, 1) : Next
        sys6 = s1 & VB.Right(s11sys, 2)
        ' sys5 gets the same reordered text, so later key presses append to it.
        sys5 = s1 & VB.Right(s11sys, 2)


        dot = 30
        Timer1.Enabled = True
        Frame12.Visible = False

        ' When sys9 equals sys8, the reordered typed key is used; otherwise the text box content
        ' is used.
        If sys9 = sys8 Then s = sys6 Else s = Text15.Text

        If s = "" Then Exit Sub

        ' The first and last digits go to dsys3 and dsys2 before Timer2_Tick runs. dsys2 is then
        ' overwritten with the last two digits before yyy runs.
        dsys3 = Val(VB.Left(s, 1))
        dsys2 = Val(VB.Right(s, 1))
        Call Timer2_Tick(Timer2, New System.EventArgs())


        dsys2 = Val(VB.Right(s, 2))
        Call yyy()

        ia = 0 : sr = ""

        ' Subtracts a position counter that cycles 0..9 from each digit, modulo 10, so "2468"
        ' becomes "2345". A non-digit character counts as 0.
        For ii = 1 To Len(s)
            If ia > 9 Then ia = 0
            ib = Val(Mid(s, ii, 1))
            q = ib - ia
            If q < 0 Then q = q + 10
            sr = sr + VB6.Format(q, "0")
            ia = ia + 1
        Next ii

        s = sr

        ' Drops the first three decoded digits, so "2345" leaves 5.
        dsys2 = Val(VB.Right(s, Len(s) - 3))

    End Sub

    Private Sub ooo()
        ' Runs Timer3's tick handler directly, then shows the demo-limit message.
        Call Timer3_Tick(Timer3, New System.EventArgs())
        MsgBox("В Демоверсии программы количество строк в спецификации не более трех ! Половина базы данных заблокирована !", MsgBoxStyle.Information, "Спецификация")
    End Sub

    Private Sub ooo1()
        ' Overwrites specification fields 2 to 5 with the demo marker.
        Text1(2).Text = "ДЕМО" : Text1(3).Text = "ДЕМО" : Text1(4).Text = "ДЕМО" : Text1(5).Text = "ДЕМО"
    End Sub

    ''' <summary>
    ''' The loop runs the cases in order 0..5, so later cases see the fields that earlier ones set.
    ''' Text1(2) takes column 0 of row DBGrid2_row plus the area unit.
    ''' </summary>
    Private Sub cs90()
        For DBGrid1_Col = 0 To 5

            Select Case DBGrid1_Col

                Case 0
                Case 1
                    Text1(1).Text = "Серия 1.273.9-5"
                Case 2
                    DBGrid2_Col = 0 : Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    Text1(2).Text = Text1(2).Text + ", м2"

                Case 3
                    Dim s As String = InputBox("Введите площадь облицовки, м2 :", _
                                               "Заполнение спецификации")
                    ' An empty or cancelled InputBox leaves at once, so Text1(4) and Text1(5) are
                    ' not cleared, while Text1(1) and Text1(2) keep their new values.
                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                Case 4
                Case 5
            End Select
        Next DBGrid1_Col
        Text1(4).Text = "" : Text1(5).Text = ""
    End Sub

    Private Sub prov()
        Dim s As String
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 3282-74"
                Case 2

                    ' DBGrid2_Col is not reset here, so the diameter comes from the column the
                    ' caller left selected. Outside 0.2..6, Option2(1) is disabled and Frame4 is
                    ' hidden on Form8.
                    If Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) < 0.2 _
                                Or Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) > 6 Then
                        Form8.Option2(1).Enabled = False
                        Form8.Frame4.Visible = False
                    End If
                    Form8.Show()
                    Form8.Frame7.Enabled = True : Form8.Frame4.Enabled = True : Form8.Frame6.Enabled = True

                    ' Disables this form and pumps messages until something re-enables it. This
                    ' makes Form8 behave modally, and the options read below are those left at
                    ' that moment.
                    Me.Enabled = False
                    While Me.Enabled = False : System.Windows.Forms.Application.DoEvents() : End While

                    Dim ss As String = "Проволока " + _
                        VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0#")

                    ' Suffixes are appended in a fixed order, and only for frames still enabled.
                    ' For example, diameter 2 with Option3(7) and Option3(0) gives "Проволока
                    ' 2.0-П-1Ц".
                    If Form8.Option3(7).Checked = True Then ss = ss + "-П"
                    If Form8.Option1(0).Checked = True Then ss = ss + "-О"
                    If Form8.Frame7.Enabled = True And Form8.Option3(4).Checked = True Then ss = ss + "-C"
                    If Form8.Frame7.Enabled = True And Form8.Option3(5).Checked = True Then ss = ss + "-Ч"
                    If Form8.Frame4.Enabled = True And Form8.Option3(0).Checked = True Then ss = ss + "-1Ц"
                    If Form8.Frame4.Enabled = True And Form8.Option3(1).Checked = True Then ss = ss + "-2Ц"
                    If Form8.Frame6.Enabled = True And Form8.Option3(3).Checked = True Then ss = ss + "-I"
                    If Form8.Frame6.Enabled = True And Form8.Option3(2).Checked = True Then ss = ss + "-II"

                    Text1(2).Text = ss + " ,м"

                Case 3
                    s = InputBox("Введите количество, м.п. :", _
                                       "Заполнение спецификации")
                    If s = "" Then Exit Sub
                    Text1(3).Text = s

                Case 4 ' 1 кг
                    ' Per-metre figure: the diameter in mm divided by 1000, squared, times 3.14/4
                    ' and 7850. A diameter of 2 gives about 0.024649, shown as 0.02465.
                    Text1(4).Text = VB6.Format(Math.Pow(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, 2) * 3.14 * 7850 / 4, "0.0####")
                Case 5
                    ' The same per-metre figure times the length typed in case 3, which s still
                    ' holds because the cases run in order.
                    Text1(5).Text = VB6.Format(Math.Pow(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, 2) * Val(s) * 3.14 * 7850 / 4, "0.0####")
            End Select
        Next DBGrid1_Col
        Form8.Close()
    End Sub

    Private Sub plita_tp()
        Dim s As String
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 19231.0-83"
                Case 2
                    DBGrid2_Col = 0


                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value


                    Text1(2).Text = Text1(2).Text + ", шт"

                Case 3
                    s = InputBox("Введите количество плит, шт :", "Заполнение спецификации")
                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                    ' Cases 4 and 5 read column 4 of the same row, times 1000; for example, 0.025
                    ' gives 25, and with 4 plates the total is 100.
                    DBGrid2_Col = 4
                Case 4
                    Text1(4).Text = VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
                Case 5
                    Text1(5).Text = VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * 1000 * Val(s), "0")
            End Select
        Next DBGrid1_Col
    End Sub

    Private Sub vmin()
        Dim s As String
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 4640-2011"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Вата минеральная " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value.ToString + ", м3"
                Case 3
                    s = InputBox("Введите объем, м3 :", "Заполнение спецификации")
                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                Case 4
                    ' Column 1 is copied as is; case 5 reuses DBGrid2_Col = 1 times the volume, so
                    ' 35 and 2.5 give 87.5.
                    DBGrid2_Col = 1 : Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 5

                    Text1(5).Text = VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s), "0.0")
            End Select
        Next DBGrid1_Col
    End Sub

    Private Sub mkr()
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col

                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 23619-79"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value

                Case 3
                    Dim s As String
                    ' The unit depends on the grid's current row: row 0 or rows 3 to 12 use м3,
                    ' and every other row uses м2. The unit is appended before the empty-input
                    ' check, so it stays even if the prompt is cancelled.
                    If (DBGrid2.CurrentCell.RowIndex = 0 Or _
                            (DBGrid2.CurrentCell.RowIndex >= 3 And DBGrid2.CurrentCell.RowIndex < 13)) Then
                        s = InputBox("Введите объем , м3 :", "Заполнение спецификации")
                        Text1(2).Text = Text1(2).Text + ", м3"
                    Else
                        s = InputBox("Введите объем , м2 :", "Заполнение спецификации")
                        Text1(2).Text = Text1(2).Text + ", м2"
                    End If
                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                Case 4
                    ' No mass is computed for these items, so both mass fields are cleared.
                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""

            End Select
        Next DBGrid1_Col
    End Sub

    Private Sub shaiba()
        Dim s As String
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 11371-78"
                Case 2
                    DBGrid2_Col = 1
                    ' If column 1 is "1", the name takes column 2; otherwise it is the fixed
                    ' "Шайба 2". Column 0 is then appended after a dot.
                    If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "1" Then
                        DBGrid2_Col = 2 : Text1(2).Text = "Шайба " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    Else
                        Text1(2).Text = "Шайба 2"

                    End If
                    DBGrid2_Col = 0 : Text1(2).Text = Text1(2).Text + "." & DBGrid2(DBGrid2_Col, DBGrid2_row).Value

                Case 3
                    s = InputBox("Введите количество шайб, шт :", "Заполнение спецификации")

                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                Case 4
                    ' Column 3 divided by 1000 gives the unit figure. Case 5 keeps DBGrid2_Col =
                    ' 3, so 2.5 with 10 washers gives 0.0025 and 0.025.
                    DBGrid2_Col = 3 : Text1(4).Text = VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0#####")

                Case 5

                    Text1(5).Text = VB6.Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s) / 1000, "0.0#####")
            End Select
        Next DBGrid1_Col
    End Sub

    Private Sub ekstru()
        For DBGrid1_Col = 0 To 5
            Select Case DBGrid1_Col

                Case 0
                Case 1
                    Text1(1).Text = "СТО 72746455-3.3.1-2012"
                Case 2
                    Dim is1 As Short
                    Dim s As String = ""
                    DBGrid2_Col = 0
                    is1 = DBGrid2.CurrentCell.RowIndex
                    ' Current-cell rows 2, 3, 4, 9, 10, 11, 14 and 15 skip the thickness prompt
                    ' and get a plain ", м3" name. For every other row, an empty answer cancels
                    ' the fill.
                    If is1 <> 2 And is1 <> 3 And is1 <> 4 And is1 <> 9 And is1 <> 10 And is1 <> 11 And is1 <> 14 And is1 <> 15 Then
                        s = InputBox("Задайте толщину утеплителя ,мм :", _
                                                 "Заполнение спецификации")
                        If s = "" Then Exit Sub
                    End If
                    If s <> "" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & " б=" & s & "мм, м3"
                    If s = "" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м3"
                Case 3
                    ' This s is local to Case 3 and separate from the thickness entered in Case 2.
                    Dim s As String = InputBox("Укажите количество утеплителя ,м3 :", _
                                       "Заполнение спецификации")
                    If s = "" Then Exit Sub
                    Text1(3).Text = s
                Case 4

                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""
            End Select
        Next DBGrid1_Col
    End Sub

End Class
