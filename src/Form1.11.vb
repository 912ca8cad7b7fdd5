Imports System
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Threading
Imports WMPLib

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents Text15 As System.Windows.Forms.TextBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Text1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray

#Region "Programm Body"

#Region "Регистрация программы"

    ''' <summary>
    ''' Derives a checksum from several looked-up values and compares it with the number stored in
    ''' the file "pro". It sets dsys1 to -1 on any mismatch or runtime error, shows kl on failure
    ''' and hides it on success, and restores the starting directory on both exits.
    ''' </summary>
    Private Sub yyy()
        ' These locals, including sys66, shadow the form fields of the same names, so this routine
        ' leaves the field sys66 used by Text15_TextChanged untouched.
        Dim sys7, sys01, dvp, sys00, sysx, sys66, sysd As String
        Dim s10sys As String
        Dim isys As Short
        dsys1 = 0
        ' The directory is saved here so that both exit paths can restore it with ChDir.
        sys00 = CurDir()

        sysx = ""
        ' Index 0 is selected first, and then its text is rewritten with every character code
        ' raised by 3.
        cboHKey.SelectedIndex = 0 'HK_CLASSES_ROOT
        sys66 = cboHKey.Text
        ' Each loop of this shape adds a fixed offset to every character code; for example, with
        ' an offset of 3, code 65 becomes 68.
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 3)
        Next i
        cboHKey.Text = sysx

        ' This makes sys9 equal to sys8; Command29_Click compares these two fields to choose where
        ' the key text comes from.
        sys9 = sys8

        sysx = ""
        sys66 = "plcqt^obYjf`olplcqYtfkaltp" & Chr(29) & "kqY`roobkqsbopflk"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 3)
        Next i
        txtKey.Text = sysx

        sysx = ""
        sys66 = "rxrsdlqnns"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 1)
        Next i
        txtSubkey.Text = sysx

        ' The result of each cmdGetValue_Click call is taken from lblValue.Text. Between the first
        ' three calls only txtSubkey changes; cboHKey and txtKey keep their values.
        cmdGetValue_Click()
        s10sys = lblValue.Text

        sysx = ""
        sys66 = "asppclrrwnc"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 2)
        Next i
        txtSubkey.Text = sysx

        cmdGetValue_Click()
        sys01 = lblValue.Text

        sysx = ""
        sys66 = "lnk`q_pj]ia"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 4)
        Next i
        txtSubkey.Text = sysx

        cmdGetValue_Click()
        dvp = lblValue.Text

        sysx = ""
        sys66 = "c\m_r\m`W_`n^mdkodjiWntno`hW^`iom\gkmj^`nnjmW+"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 5)
        Next i
        ' txtKey is replaced before the fourth lookup, so that lookup reads under a different key
        ' from the first three.
        txtKey.Text = sysx

        sysx = ""
        sys66 = "oqnbdrrnqm`ldrsqhmf"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 1)
        Next i
        txtSubkey.Text = sysx

        cmdGetValue_Click()
        sys7 = lblValue.Text

        ' From here on, any runtime error jumps to label 1, which flags failure and resumes at the
        ' next statement. A missing file or an unreadable "pro" therefore marks failure without
        ' stopping the routine.
        On Error GoTo 1
        sysx = s10sys & "\"
        sys66 = "fjm+aii"
        For i As Short = 1 To Len(sys66)
            sysx = sysx & Chr(Asc(Mid$(sys66, i, 1)) + 3)
        Next i

        ' The file is opened and closed at once, so this only checks that the file exists at
        ' s10sys plus a backslash plus the built name.
        FileOpen(1, sysx, OpenMode.Input)
        FileClose(1)

        ' The order matters: s10sys is extended with the old sys01 before sys01 is overwritten
        ' with dvp & sys7.
        s10sys = sys01 & s10sys
        sys01 = dvp & sys7

        dsys = 0

        ' dvp and sys7 appear twice in the combined string, once inside sys01 and once on their
        ' own.
        sys = s10sys & sys01 & dvp & sys7 & sdir_
        ' The drive serial number is appended only when the application path starts with a drive
        ' letter such as "C:".
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then fdrv = fso.GetDrive(fso.GetDriveName(VB.Left(My.Application.Info.DirectoryPath, 2)))
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then sys = sys & Str((fdrv.SerialNumber))

        sys1 = s10sys
        sys2 = sys01
        sys3 = dvp
        sys4 = sys7

        ' Each character code is multiplied by 573615 and added to dsys. For example, "AB" gives
        ' (65 + 66) * 573615 = 75143565.
        For i As Short = 1 To Len(sys)
            sysd = Str(Asc(Mid(sys, i, 1)))
            dsys += Val(sysd) * 573615
        Next i

        sys11 = s10sys
        sys22 = sys01
        sys33 = dvp
        sys44 = sys7

        ' Str puts a leading space before a positive number. Dropping the last character and
        ' appending "0" zeroes the last digit, so 75143565 becomes 75143560.
        sysd = Str(dsys)
        sysd = VB.Left(sysd, Len(sysd) - 1)
        sysd = sysd & "0"
        dsys = Val(sysd)

        ' "pro" is a relative name, so it is resolved against the current directory at this point.
        ' Only its first field is read into ss.
        FileOpen(1, "pro", OpenMode.Input)
        Input(1, ss)
        FileClose(1)

        ' The check passes only when Val(ss) equals dsys minus 87264. For example, a dsys of
        ' 75143560 needs a stored value of 75056296.
        If Val(ss) + 87264 <> dsys Then
            dsys1 = -1
        End If

578:

        ' These two fields are set to 5 on every path that reaches here, including after errors,
        ' because the error handler resumes execution.
        dsys5 = 5
        dsys55 = 5

        If dsys1 = -1 Then GoTo 567

        ChDir(sys00)
        ' kl is hidden only when no step set dsys1 to -1.
        kl.Visible = False
        Exit Sub
1:
        ' Error target for the checks above: it marks the check as failed and continues with the
        ' statement after the one that raised the error.
        dsys1 = -1
        Resume Next
2:
        Resume Next
3:
        isys = MsgBox("Не могу зарегистрировать ключ !", MsgBoxStyle.Critical, "Ключ")
567:
        kl.Visible = True
        ChDir(sys00)
    End Sub

    Private Sub Text15_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text15.TextChanged
        ' While IsInitializing is True, every change must add exactly one character to the
        ' previously accepted text. dvv counts the changes, and sys66 holds the last accepted
        ' text.
        If Me.IsInitializing = True Then
            dvv += 1

            ' The empty case is handled first because Left with a length of -1 would throw. End
            ' then terminates the whole application.
            If Len(Text15.Text) = 0 Then
                Dim isys As Short
                isys = MsgBox("Повторите ввод ключа после повторного запуска программы", MsgBoxStyle.Exclamation, "Ответный ключ")
                End
            End If
            ' For example, with "ab" accepted, typing "c" gives dvv = 3 and a prefix of "ab", so
            ' it passes. Pasting "cd" instead gives length 4, which does not match dvv, and the
            ' application ends.
            If dvv <> Len(Text15.Text) Or VB.Left(Text15.Text, Len(Text15.Text) - 1) <> sys66 Then
                Dim isys As Short
                isys = MsgBox("Повторите ввод ключа после повторного запуска программы", MsgBoxStyle.Exclamation, "Ответный ключ")
                End
            Else
                sys66 = Text15.Text
            End If
        End If
    End Sub

    Private Sub Text15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text15.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Every typed character is appended to sys5 and copied to sys6, which Command29_Click
        ' later reads as the entered key.
        sys5 = sys5 & Chr(KeyAscii)
        If sys5 = sys5 Then
            sys6 = sys5
        Else
            sys6 = sys5
        End If
        ' Disabling and then re-enabling Timer5 restarts its interval on each keystroke.
        Timer5.Enabled = False
        Timer5.Enabled = True

        eventArgs.KeyChar = Chr(KeyAscii)
        ' A key code of 0 is marked as handled so that it is not passed on to the text box.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
#End Region

    Private Sub Command29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command29.Click
        Dim dvs, dvr, sys0 As Double
        Dim iy As Short
        Dim sys7x As String

        s11sys = sys6
        MsgBox("После успешной регистрации программы локальным ключом необходимо перезагрузить программу.", MsgBoxStyle.Information, "Регистрация локальным ключом")

        Dim s10x, sys7 As String
        Dim j As Short

        ' The first two and last two characters stay in place, and the ones between them are
        ' reversed. For example, "1234567" becomes "12" & "543" & "67" = "1254367".
        s10x = VB.Left(s11sys, 2)
        For j = Len(s11sys) - 2 To 3 Step -1
            s10x = s10x & Mid(s11sys, j, 1)
        Next
        sys6 = s10x & VB.Right(s11sys, 2)
        sys5 = s10x & VB.Right(s11sys, 2)

        dot = 30

        Timer1.Enabled = True

        Frame12.Visible = False

        ' The key is taken from the typed characters when sys9 equals sys8, and from Text15
        ' otherwise. An empty key stops here, before yyy runs.
        If sys9 = sys8 Then
            sys7 = sys6
        Else
            sys7 = Text15.Text
        End If
        If sys7 = "" Then Exit Sub

        ' dsys3 and dsys2 get the first and last digits before Timer2_Tick is invoked directly.
        ' dsys2 is then overwritten with the last two digits before yyy runs.
        dsys3 = Val(VB.Left(sys7, 1))
        dsys2 = Val(VB.Right(sys7, 1))
        Timer2_Tick(Timer2, New System.EventArgs())

        dsys2 = Val(VB.Right(sys7, 2))

        yyy()

        iy = 0
        sys7x = ""

        ' From each digit, its zero-based position (taken modulo 10) is subtracted, wrapping below
        ' 0 by adding 10; non-digits count as 0. For example, "1254367" becomes "1131911".
        For i As Short = 1 To Len(sys7)
            If iy > 9 Then iy = 0
            dvr = Val(Mid(sys7, i, 1))

            dvs = dvr - iy
            If dvs < 0 Then dvs += 10
            sys7x = sys7x & Format(dvs, "0")
            iy = iy + 1
        Next
        sys7 = sys7x
        ' The first three digits are dropped, so "1131911" leaves 1911 in dsys2.
        sys0 = Val(VB.Right(sys7, Len(sys7) - 3))
        dsys2 = sys0
    End Sub

    Private Sub ooo()
        ' Timer3_Tick is run once, directly, before the message about the demo limits is shown.
        Timer3_Tick(Timer3, New System.EventArgs())
        MsgBox("В Демоверсии программы количество строк в спецификации не более трех ! Половина базы данных заблокирована !", MsgBoxStyle.Information, "Спецификация")
    End Sub

    Private Sub ooo1()

        ' Spec columns 2 to 5 all receive the same marker text.
        Text1(2).Text = "ДЕМО"
        Text1(3).Text = "ДЕМО"
        Text1(4).Text = "ДЕМО"
        Text1(5).Text = "ДЕМО"

    End Sub

    Private Sub cs90()
        Dim s10 As String

        ' Each fill-in routine walks spec columns 0 to 5 and records the current column in
        ' DBGrid1_Col. Column 1 gets the standard, column 2 the item name from DBGrid2 at
        ' DBGrid2_row, and column 3 a quantity asked from the user. Cancelling or leaving a prompt
        ' blank exits at once, keeping the columns already filled.
        For i As Short = 0 To 5
            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "Серия 1.273.9-5"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                    Text1(2).Text = Text1(2).Text & ", м2"
                Case 3

                    s10 = InputBox("Введите площадь облицовки, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                Case 5
            End Select
        Next i
        ' Mass columns are cleared only when the loop completes; an early exit at column 3 skips
        ' this.
        Text1(4).Text = ""
        Text1(5).Text = ""
    End Sub

    Private Sub prov()
        Dim s10, sys7 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 3282-74"
                Case 2
                    DBGrid2_Col = 0
                    ' Wire diameters below 0.2 or above 6 disable Option2(1) and hide Frame4 on
                    ' Form8 before it is shown.
                    If Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) < 0.2 Or Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) > 6 Then
                        Form8.Option2(1).Enabled = False
                        Form8.Frame4.Visible = False
                    End If
                    Form8.Show()
                    Form8.Frame7.Enabled = True
                    Form8.Frame4.Enabled = True
                    Form8.Frame6.Enabled = True
                    ' This form disables itself and pumps messages until Me.Enabled becomes True
                    ' again. Only after that are the Form8 choices read into the name suffixes.
                    Me.Enabled = False
                    While Me.Enabled = False
                        Application.DoEvents()
                    End While
                    sys7 = "Проволока " & Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0#")
                    If Form8.Option3(7).Checked = True Then sys7 = sys7 & "-П"
                    If Form8.Option1(0).Checked = True Then sys7 = sys7 & "-О"
                    ' The suffixes from Option3(4), (5), (0), (1), (3) and (2) are added only
                    ' while their frame is still enabled when the wait ends.
                    If Form8.Frame7.Enabled = True And Form8.Option3(4).Checked = True Then sys7 = sys7 & "-C"
                    If Form8.Frame7.Enabled = True And Form8.Option3(5).Checked = True Then sys7 = sys7 & "-Ч"
                    If Form8.Frame4.Enabled = True And Form8.Option3(0).Checked = True Then sys7 = sys7 & "-1Ц"
                    If Form8.Frame4.Enabled = True And Form8.Option3(1).Checked = True Then sys7 = sys7 & "-2Ц"
                    If Form8.Frame6.Enabled = True And Form8.Option3(3).Checked = True Then sys7 = sys7 & "-I"
                    If Form8.Frame6.Enabled = True And Form8.Option3(2).Checked = True Then sys7 = sys7 & "-II"
                    Text1(2).Text = sys7 & " ,м"
                Case 3

                    s10 = InputBox("Введите количество, м.п. :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4

                    ' The mass per metre is (d/1000)^2 * 3.14 * 7850 / 4. For example, d = 2 gives
                    ' 0.024649, which formats as "0.02465".
                    Text1(4).Text = Format((Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000) ^ 2 * 3.14 * 7850 / 4, "0.0####")
                Case 5

                    ' This is the same per-metre figure multiplied by the length entered in column
                    ' 3; s10 still holds that entry.
                    Text1(5).Text = Format((Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000) ^ 2 * Val(s10) * 3.14 * 7850 / 4, "0.0####")
            End Select
        Next i
        Form8.Close()

    End Sub

    Private Sub plita_tp()
        Dim s10 As String

        For i As Short = 0 To 5

            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 19231.0-83"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                    Text1(2).Text = Text1(2).Text & ", шт"
                Case 3
                    s10 = InputBox("Введите количество плит, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    ' Columns 4 and 5 read grid column 4, which is set here before they run.
                    DBGrid2_Col = 4
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
                Case 5

                    ' The grid value is multiplied by 1000 and by the count. For example, 0.025
                    ' with 10 slabs gives 25 per slab and 250 in total.
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000 * Val(s10), "0")
            End Select
        Next i
    End Sub

    Private Sub vmin()
        Dim s10 As String

        For i As Short = 0 To 5
            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 4640-2011"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Вата минеральная " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value.ToString & ", м3"

                Case 3

                    s10 = InputBox("Введите объем, м3 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 1

                    ' Column 4 copies grid column 1 as it stands, and column 5 multiplies it by
                    ' the entered volume. For example, 125 with 2.5 gives "312.5".
                    Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i

    End Sub

    Private Sub mkr()
        Dim s10 As String

        For i As Short = 0 To 5
            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 23619-79"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

                Case 3

                    ' The unit depends on the grid's current row rather than DBGrid2_row: row 0 or
                    ' rows 3 to 12 ask for m3, and all other rows ask for m2. The unit suffix is
                    ' appended before the empty-input check, so it stays on the name after a
                    ' cancel.
                    If DBGrid2.CurrentCell.RowIndex = 0 Or (DBGrid2.CurrentCell.RowIndex >= 3 And DBGrid2.CurrentCell.RowIndex < 13) Then
                        s10 = InputBox("Введите объем , м3 :", "Заполнение спецификации")
                        Text1(2).Text = Text1(2).Text & ", м3"
                    Else
                        s10 = InputBox("Введите объем , м2 :", "Заполнение спецификации")
                        Text1(2).Text = Text1(2).Text & ", м2"
                    End If
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10

                Case 4
                    Text1(4).Text = ""

                Case 5
                    Text1(5).Text = ""
            End Select
        Next i
    End Sub

    Private Sub shaiba()
        Dim s10 As String

        For i As Short = 0 To 5

            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 11371-78"
                Case 2

                    DBGrid2_Col = 1
                    ' When grid column 1 holds "1", the name takes its size from grid column 2;
                    ' otherwise the fixed text is used. Grid column 0 is then appended after a
                    ' dot.
                    If DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value = "1" Then
                        DBGrid2_Col = 2
                        Text1(2).Text = "Шайба " & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                    Else
                        Text1(2).Text = "Шайба 2"
                    End If
                    DBGrid2_Col = 0
                    Text1(2).Text = Text1(2).Text & "." & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value

                Case 3

                    s10 = InputBox("Введите количество шайб, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4

                    DBGrid2_Col = 3
                    ' Grid column 3 is divided by 1000 for one washer, and multiplied by the count
                    ' for the total. For example, 4.5 gives 0.0045, and 100 washers give 0.45.
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0#####")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10) / 1000, "0.0#####")
            End Select
        Next i

    End Sub

    Private Sub ekstru()
        Dim s10 As String
        Dim row As Short

        For i As Short = 0 To 5
            DBGrid1_Col = i

            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "СТО 72746455-3.3.1-2012"
                Case 2

                    DBGrid2_Col = 0
                    row = DBGrid2.CurrentCell.RowIndex
                    s10 = ""
                    ' Thickness is asked for on every row except 2, 3, 4, 9, 10, 11, 14 and 15.
                    ' Those rows get only the m3 suffix, with no thickness.
                    If row <> 2 And row <> 3 And row <> 4 And row <> 9 And row <> 10 And row <> 11 And row <> 14 And row <> 15 Then
                        s10 = InputBox("Задайте толщину утеплителя ,мм :", "Заполнение спецификации")
                        If s10 = "" Then Exit Sub
                    End If
                    If s10 <> "" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & " б=" & s10 & "мм, м3"
                    If s10 = "" Then Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & ", м3"

                Case 3

                    s10 = InputBox("Укажите количество утеплителя ,м3 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4

                    Text1(4).Text = ""

                Case 5

                    Text1(5).Text = ""

            End Select
        Next i

    End Sub

#End Region

End Class
