' Runs a main form's startup checks and its grid and menu interactions. On first activation it
' creates a named mutex to stop a second instance, downloads a version file and sets a toolbar
' icon from the i_status value left by new_q. Moving the cursor in DBGrid2 updates toolbar buttons
' or shows a reference picture chosen from ibut, ivs and the row index; Image1 is reloaded only
' when the path changes. Menu handlers set iof and call of1_Click, switch the order type, set
' decimal-place captions, and collect machine identifiers into a text block that can be saved to a
' file. State is shared through form-level fields such as ibut, sys8/sys9, szac and kaktiv.
Option Strict Off
Option Explicit On
Imports System.Net
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' Activated fires every time the form regains focus, so kaktiv limits the body to one run
        ' per process.
        If kaktiv = 1 Then Exit Sub
        ' The mutex is created with initial ownership. 183 is the Win32 ERROR_ALREADY_EXISTS code,
        ' meaning another process already created this name, so the program warns and ends at
        ' once. Keeping the handle in mutexvalue keeps the mutex alive while this process runs.
        mutexvalue = CreateMutex(0, 1, "SP_1.8.5")
        If Err.LastDllError = 183 Then
            MsgBox("Программа Zenmetro-Спецификация уже запущена!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Сообщение")
            End
        End If
        ' This is set only after the mutex check, so a second instance ends before marking itself
        ' active.
        kaktiv = 1


        ' From here every error is swallowed by Resume Next, and execution continues at the
        ' statement after the one that failed.
        On Error GoTo err1


        FileOpen(1, stempdir_ & "key.key", OpenMode.Input)
        FileClose(1)
        Using browser As New System.Net.WebClient()
            If b_proxy = True Then
                Dim Proxy As Integer
                ' Val turns a non-numeric port string into 0.
                Proxy = Val(s_proxy_port)
                Dim p As New WebProxy(s_proxy_adress, Proxy)
                p.BypassProxyOnLocal = False
                p.UseDefaultCredentials = False
                p.Credentials = New NetworkCredential(s_proxy_logo, s_proxy_pass)
                browser.Proxy = p
            Else
                'Вместо MyApp - любая строка
                browser.Headers.Add("User-Agent", "MyApp")
            End If

            browser.DownloadFile("http://spec-update.example/program/version_new.txt", stempdir_ & "zenmetro_new.txt")
        End Using


        ' i_status is set to 1 before new_q. After it returns, 2 selects ToolStripMenuItem1's
        ' image, 1 selects ToolStripMenuItem2's, and any other value leaves the button image as it
        ' was. It is reset to 0 afterwards.
        i_status = 1
        Call new_q()

        If i_status = 2 Then
            ToolStripButton3.Image = ToolStripMenuItem1.Image
        End If
        If i_status = 1 Then
            ToolStripButton3.Image = ToolStripMenuItem2.Image
        End If
        i_status = 0

        Exit Sub
err1:
        Resume Next

    End Sub
    Private Sub Form1_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If IsInitializing Then

            Dim sys_sWidth As String
            Dim sys_sHeight As String

            ' Converting pixels to twips and dividing by twips per pixel gives back the pixel
            ' count. For example, 1920 px at 15 twips per pixel is 28800 \ 15 = 1920, and Str adds
            ' a leading space.
            sys_sWidth = Str(VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) \ VB6.TwipsPerPixelX)
            sys_sHeight = Str(VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) \ VB6.TwipsPerPixelY)


        End If
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub DBGrid2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid2.MouseMove

        ' This applies only in picture modes 40 and 43 while Frame3 is hidden, so the widening
        ' runs once until Frame3 is hidden again. At 15 twips per pixel the widths become 558 and
        ' 537 pixels.
        If (ibut = 40 Or ibut = 43) And Frame3.Visible = False Then
            Frame1.Width = VB6.TwipsToPixelsX(8370)
            DBGrid1.Width = VB6.TwipsToPixelsX(8055)
            Frame3.Visible = True
        End If
    End Sub

    Private Sub DBGrid2_RowColChange()

        Dim szacc As String
        ' With no current cell, reading its indexes raises an error and the handler exits before
        ' anything changes.
        On Error GoTo err1

        DBGrid2_Col = DBGrid2.CurrentCell.ColumnIndex
        DBGrid2_row = DBGrid2.CurrentCell.RowIndex
        GoTo 5
err1:
        Exit Sub
5:
        ' This lets pending UI messages run before the mode-specific updates below.
        Application.DoEvents()
        On Error GoTo eror1
        Select Case ibut
            Case 30
                ' In mode 30, ToolStripButton12 is enabled only on rows 3, 4, 7 and 13, and
                ' ToolStripButton14 only from row 17 on.
                If DBGrid2.CurrentCell.RowIndex = 13 Or DBGrid2.CurrentCell.RowIndex = 7 Or DBGrid2.CurrentCell.RowIndex = 3 Or DBGrid2.CurrentCell.RowIndex = 4 Then
                    ToolStripButton12.Enabled = True
                Else
                    ToolStripButton12.Enabled = False
                End If

                If DBGrid2.CurrentCell.RowIndex >= 17 Then
                    ToolStripButton14.Enabled = True
                Else
                    ToolStripButton14.Enabled = False
                End If

            Case 39
                ' In mode 39, the first four rows show Frame5 and lock Combo2 and Check2 with a
                ' fixed text. Other rows only hide Frame5 and leave Combo2 as it is.
                If DBGrid2.CurrentCell.RowIndex < 4 Then
                    Frame5.Visible = True
                    Combo2.Enabled = False
                    Combo2.Text = "76Ф ГОСТ Р51685-2013"
                    Check2.Enabled = False
                    Line54.Visible = True
                    Label5.Visible = True
                Else
                    Frame5.Visible = False
                End If
            Case 40
                sys9 = sys8
                ' Mode 40 picks a picture by the group ivs and then by row range. For example, ivs
                ' 3 with row 150 falls in 144 To 179 and gives z18.wmf. A row or ivs outside every
                ' case leaves szacc empty.
                Select Case ivs
                    Case 0
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0, 1, 2, 3, 4, 5, 6, 7
                                szacc = sdir_ & "z1.wmf"
                            Case 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                                szacc = sdir_ & "z2.wmf"
                            Case 20, 21, 22, 23, 24, 25
                                szacc = sdir_ & "z3.wmf"
                            Case 26, 27, 28, 29, 30, 31
                                szacc = sdir_ & "z4.wmf"
                            Case 32, 33, 34, 35
                                szacc = sdir_ & "z5.wmf"
                        End Select
                    Case 1
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0, 1, 2, 3, 4
                                szacc = sdir_ & "z6.wmf"
                            Case 5, 6
                                szacc = sdir_ & "z7.wmf"
                            Case 7
                                szacc = sdir_ & "z8.wmf"
                            Case 8, 9, 10, 11
                                szacc = sdir_ & "z9.wmf"
                            Case 12
                                szacc = sdir_ & "z10.wmf"
                            Case 13
                                szacc = sdir_ & "z11.wmf"
                        End Select

                    Case 2
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0
                                szacc = sdir_ & "z12.wmf"
                            Case 1
                                szacc = sdir_ & "z13.wmf"
                        End Select

                    Case 3
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0 To 8
                                szacc = sdir_ & "z15.wmf"
                            Case 9 To 11
                                szacc = sdir_ & "z16.wmf"
                            Case 12 To 143
                                szacc = sdir_ & "z17.wmf"
                            Case 144 To 179
                                szacc = sdir_ & "z18.wmf"
                            Case 180 To 257
                                szacc = sdir_ & "z19.wmf"
                            Case 258 To 293
                                szacc = sdir_ & "z20.wmf"
                            Case 294 To 359
                                szacc = sdir_ & "z21.wmf"
                            Case 360 To 371
                                szacc = sdir_ & "z22.wmf"
                        End Select

                    Case 4
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0
                                szacc = sdir_ & "z23.wmf"
                        End Select
                    Case 5
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0
                                szacc = sdir_ & "z24.wmf"
                            Case 1, 2
                                szacc = sdir_ & "z25.wmf"
                        End Select

                    Case 6
                        Select Case DBGrid2.CurrentCell.RowIndex
                            Case 0, 1, 2, 3, 4, 5
                                szacc = sdir_ & "t 5 501-506.wmf"
                            Case 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                                szacc = sdir_ & "t 5 507-516.wmf"
                            Case 16, 17, 18, 19, 20, 21
                                szacc = sdir_ & "t 5 517-522.wmf"
                            Case 22, 23, 24, 25, 26
                                szacc = sdir_ & "t 5 523-527.wmf"
                            Case 27, 28, 29, 30, 31, 32, 33
                                szacc = sdir_ & "t 5 528-534.wmf"
                            Case 34, 35, 36, 37
                                szacc = sdir_ & "t 5 535-538.wmf"
                        End Select



                End Select


            Case 43
                ' Mode 43 maps rows to o-pictures, and some pictures serve two row blocks. For
                ' example, rows 22 and 40 both give o10.wmf.
                Select Case DBGrid2.CurrentCell.RowIndex
                    Case 89
                        szacc = sdir_ & "o32.wmf"
                    Case 0, 1, 2, 3
                        szacc = sdir_ & "o1.wmf"
                    Case 4, 5
                        szacc = sdir_ & "o2.wmf"
                    Case 6, 7
                        szacc = sdir_ & "o3.wmf"
                    Case 8
                        szacc = sdir_ & "o4.wmf"
                    Case 9, 10, 11, 12
                        szacc = sdir_ & "o5.wmf"
                    Case 13, 14
                        szacc = sdir_ & "o6.wmf"
                    Case 15, 16
                        szacc = sdir_ & "o7.wmf"
                    Case 17
                        szacc = sdir_ & "o8.wmf"
                    Case 18, 19, 20, 21, 36, 37, 38, 39
                        szacc = sdir_ & "o9.wmf"
                    Case 22, 23, 40, 41
                        szacc = sdir_ & "o10.wmf"
                    Case 24, 25, 42, 43
                        szacc = sdir_ & "o11.wmf"
                    Case 26, 44
                        szacc = sdir_ & "o12.wmf"
                    Case 27, 28, 29, 30, 45, 46, 47, 48
                        szacc = sdir_ & "o13.wmf"
                    Case 31, 32, 49, 50
                        szacc = sdir_ & "o14.wmf"
                    Case 33, 34, 51, 52
                        szacc = sdir_ & "o15.wmf"
                    Case 35, 53
                        szacc = sdir_ & "o16.wmf"
                    Case 54, 55, 56, 57
                        szacc = sdir_ & "o17.wmf"
                    Case 58, 59
                        szacc = sdir_ & "o18.wmf"
                    Case 60, 61
                        szacc = sdir_ & "o19.wmf"
                    Case 62
                        szacc = sdir_ & "o20.wmf"
                    Case 63, 64, 65, 66
                        szacc = sdir_ & "o21.wmf"
                    Case 67, 68
                        szacc = sdir_ & "o22.wmf"
                    Case 69, 70
                        szacc = sdir_ & "o23.wmf"
                    Case 71
                        szacc = sdir_ & "o24.wmf"
                    Case 72, 73, 74, 75
                        szacc = sdir_ & "o25.wmf"
                    Case 76, 77
                        szacc = sdir_ & "o26.wmf"
                    Case 78, 79
                        szacc = sdir_ & "o27.wmf"
                    Case 80
                        szacc = sdir_ & "o28.wmf"
                    Case 81, 82, 83, 84
                        szacc = sdir_ & "o29.wmf"
                    Case 85, 86
                        szacc = sdir_ & "o30.wmf"
                    Case 87, 88
                        szacc = sdir_ & "o31.wmf"
                End Select
        End Select
        GoTo 310
eror1:

        ' This is reached on any error inside the Select above; after the message, the picture
        ' update below still runs.
        MsgBox("Не найден искомый файл по справочной информации", vbCritical + MsgBoxStyle.OkOnly, "Ошибка")
310:
        If ibut = 40 Or ibut = 43 Then
            ' The picture is reloaded only when the path differs from the one kept in szac, so
            ' moving within one row block reads no file. An empty path clears Image1. The old
            ' image is disposed only after Image1 holds its replacement, which releases the file
            ' lock that Image.FromFile keeps.
            If szacc <> szac Then
                szac = szacc
                Dim oldImg As Image = Image1.Image
                If szac = "" Then
                    Image1.Image = Nothing
                Else
                    Image1.Image = Image.FromFile(szac)
                End If
                If oldImg IsNot Nothing Then oldImg.Dispose()
            End If
        End If
    End Sub

    Public Sub f1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f1.Click
        ' iof is set before the direct call to of1_Click, and it is the only value that differs
        ' among f1 to f5.
        sys9 = sys8
        iof = 1

        of1_Click(of1, New System.EventArgs())

    End Sub

    Public Sub f2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f2.Click

        sys9 = sys8
        iof = 2

        of1_Click(of1, New System.EventArgs())
    End Sub

    Public Sub f3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f3.Click
        sys9 = sys8
        iof = 3

        of1_Click(of1, New System.EventArgs())
    End Sub

    Public Sub f4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f4.Click
        sys9 = sys8
        iof = 4

        of1_Click(of1, New System.EventArgs())
    End Sub

    Public Sub f5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f5.Click
        sys9 = sys8
        iof = 5

        of1_Click(of1, New System.EventArgs())
    End Sub

    Public Sub ga_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ga.Click

        ' This acts like a radio group: ga becomes the only checked item among bolt, shp, ga and
        ' sha, and Frame2's caption switches to the nut-order title.
        bolt.Checked = False
        shp.Checked = False
        sys9 = sys8
        ga.Checked = True
        sha.Checked = False

        If ga.Checked = True Then Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ гаек ) - правая кнопка мышки менять заказ"

    End Sub


    ''' <summary>
    ''' Collects machine identifiers into a key text, shows it, and optionally saves it to a .pkl
    ''' file. The menu item is disabled while the data is gathered.
    ''' </summary>
    Public Sub m_kl_ish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_kl_ish.Click

        Dim subKey As String = "HARDWARE\DESCRIPTION\System\CentralProcessor"

        Dim SubKeyCount As Integer = My.Computer.Registry.LocalMachine.OpenSubKey(subKey, False).SubKeyCount
        Dim subKey1 As String = "HARDWARE\" + "DESCRIPTION\" + "SYSTEM\" + "CentralProcessor\" + "0"
        ' key is late-bound as Object, which Option Strict Off allows, so GetValue is resolved at
        ' run time to read processor 0's name string.
        Dim key As Object = My.Computer.Registry.LocalMachine.OpenSubKey(subKey1, False)

        Dim i, l As Short

        Dim s2, s3, s4, s5, s6, s7, s8, s9, str11 As String

        Dim sk As String
        sk = "E"
        Dim n11 As NetworkInformation

        n11 = NetworkInformation.LocalComputer
        ' Only the IsAdministrator call is guarded. On an error, Resume 7 skips the status choice,
        ' so sk stays "E"; otherwise it is "A" for an administrator and "U" for anyone else.
        On Error GoTo err1
        b_admin = IsAdministrator()

        If b_admin = False Then
            sk = "U"
        Else
            sk = "A"
        End If
        On Error GoTo 0
7:
        m_kl_ish.Enabled = False

        Randomize()
        ' This picks a 1-based position in sys3, because Int(Len*Rnd()+1) ranges over 1..Len. For
        ' example, Len 10 and Rnd 0.37 give Int(4.7) = 4, so l becomes 4 and i1 becomes the
        ' character code of sys3's 4th character. An empty sys3 gives 0 for both.
        Dim i1 As Short = Int((Len(sys3) - 1 + 1) * Rnd() + 1)
        If Len(sys3) = 0 Then
            i1 = 0
            l = 0
        End If
        If i1 > Len(sys3) Then i1 = Len(sys3)
        If i1 <> 0 Then
            l = i1
            i1 = Asc(Mid(sys3, i1, 1))
        End If

        sys9 = sys8

        s3 = ""
        s4 = "*"
        s5 = "*"
        s6 = "*"
        ' Board and processor IDs and the disk name are gathered only when the app runs from a
        ' drive-letter path (second character ':'); otherwise s4 and s5 stay "*". Disk size is
        ' read in both cases.
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then
            s3 = GetMotherBoardID() + GetProcessorID()
        End If
        If Mid(My.Application.Info.DirectoryPath, 2, 1) = ":" Then
            s4 = s3
            s3 = ""
            ' Only printable ASCII 33..126 is kept, which drops spaces and control characters. For
            ' example, "AB 12" becomes "AB12", and the result is then wrapped in bars.
            For i = 1 To Len(s4)
                If (Asc(Mid(s4, i, 1)) >= 33) And (Asc(Mid(s4, i, 1)) <= 126) Then
                    s3 = s3 + Mid(s4, i, 1)
                End If
            Next i
            s4 = "|" + s3 + "|"
            getInfoWMI("Win32_LogicalDisk")
            s5 = sdisknam
        End If
        getInfoWMI("Win32_LogicalDisk")
        s6 = sdisksize
        s11sys1 = ""
        ' Timer10 is enabled just before this loop, which spins with DoEvents until s11sys1 is
        ' non-empty. Once the loop ends, the menu item is re-enabled and s9 takes s11sys.
        Timer10.Enabled = True
3:
        If s11sys1 = "" Then
            Application.DoEvents()
            GoTo 3
        End If
        m_kl_ish.Enabled = True
        s9 = s11sys
        s7 = ""
        ' Each character of the code string is shifted by its 1-based position. For example, "S"
        ' (83) at position 1 becomes "T" (84), and "P" (80) at position 2 becomes "R" (82).
        For l = 1 To Len("SP_1.8.5")
            s7 = s7 + Chr(Asc(Mid("SP_1.8.5", l, 1)) + l)
        Next l
        s8 = n11.DomainName
        s2 = "Other"

        lblValue.Text = key.GetValue("ProcessorNameString")

        ' The domain name is compared lower-cased against spellings that mix Latin and Cyrillic
        ' lookalike letters. A match sets s2 to "S" or "Z"; otherwise it stays "Other".
        If LCase(s8) = LCase("CO1Б") Or LCase(s8) = LCase("CO1B") Or LCase(s8) = LCase("CO1Б") Or LCase(s8) = LCase("СО1Б") Or LCase(s8) = LCase("СО1B") Or LCase(s8) = LCase("CO1B") Then s2 = "S"
        If LCase(s8) = LCase("СО1а") Or LCase(s8) = LCase("CO1a") Then s2 = "Z"

        str11 = "Key: SP_1.8.5* " + s9 + "*" + Str(l) + "*" + Str(i1 + 4566) + "*code:" + s7 + Chr(13) + Chr(10) + "MB+P: " + s4 + Chr(13) + Chr(10) + "HD(#): " + s5 + Chr(13) + Chr(10) + "HD(s): " + s6 + Chr(13) + Chr(10) + "HP: " + My.Application.Info.DirectoryPath + Chr(13) + Chr(10) + "pr: _" + lblValue.Text + "_" + Chr(13) + Chr(10) + "OS: " + s_os + Chr(13) + Chr(10) + "STATUS: " + sk + Chr(13) + Chr(10) + "NET: " + s2

        ' The text shown here is str11 without its "*code:" part.
        i = MsgBox("Key: SP_1.8.5* " + s9 + "*" + Str(l) + "*" + Str(i1 + 4566) + Chr(13) + Chr(10) + "MB+P: " + s4 + Chr(13) + Chr(10) + "HD(#): " + s5 + Chr(13) + Chr(10) + "HD(s): " + s6 + Chr(13) + Chr(10) + "HP: " + My.Application.Info.DirectoryPath + Chr(13) + Chr(10) + "pr: _" + lblValue.Text + "_" + Chr(13) + Chr(10) + "OS: " + s_os + Chr(13) + Chr(10) + "STATUS: " + sk + Chr(13) + Chr(10) + "NET: " + s2, vbInformation, "Ключ")

        i = MsgBox("Сохранить параметры ключа в файл на диск ?", vbQuestion + vbYesNo, "Параметры ключа")
        On Error GoTo err2
        If i = vbYes Then
            CD1Open.Title = "Cохранение файла"
            CD1Save.Title = "Cохранение файла"
            CD1Open.Filter = "Фаилы (*.pkl)|*.pkl"
            CD1Save.Filter = "Фаилы (*.pkl)|*.pkl"
            CD1Open.FileName = s5 + "_SP_1.8.5"
            CD1Save.FileName = s5 + "_SP_1.8.5"
            ' Cancelling the dialog leaves without writing anything.
            If CD1Save.ShowDialog() <> DialogResult.OK Then Exit Sub
            CD1Open.FileName = CD1Save.FileName

            sf = CD1Open.FileName


            ' The file holds str11, the processor name and their combined length, then one number
            ' per character of str11. Each number is that character's code plus the code of the
            ' processor-name character at the same position, wrapping round the name; for example,
            ' "K" (75) with "I" (73) writes 148. An empty processor name makes Asc fail, and any
            ' write error also lands in err2.
            FileOpen(1, sf, OpenMode.Output)
            WriteLine(1, str11)
            WriteLine(1, lblValue.Text)
            WriteLine(1, Len(str11) + Len(lblValue.Text))
            l = 1
            For i = 1 To Len(str11)
                WriteLine(1, VB6.Format(Asc(Mid(str11, i, 1)) + Asc(Mid(lblValue.Text, l, 1)), "0"))
                l = l + 1
                If l > Len(lblValue.Text) Then l = 1

            Next
            FileClose(1)
        End If
        On Error GoTo 0

        Exit Sub
err2:
        MsgBox("Ошибка записи файла.", vbCritical, "Ошибка записи")

        On Error GoTo 0
        Exit Sub
err1:
        Resume 7

    End Sub


    Public Sub m_kolz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_kolz.Click
        Dim sr As String
        ' Out-of-range input is ignored. Val turns blank, cancelled or non-numeric input into 0,
        ' and decimals pass, so "2.7" shows " 2.7". The count is kept only in the menu caption.
        sr = InputBox("Задайте количество знаков (0...5):", "Заказ арматуры")

        If Val(sr) < 0 Or Val(sr) > 5 Then
        Else
            m_kolz.Text = Str(Val(sr)) + " - количество знаков после запятой при заказе арматуры для одного стержня"
        End If
    End Sub

    Public Sub m_kolz1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_kolz1.Click
        Dim sr As String
        sr = InputBox("Задайте количество знаков (0...5):", "Заказ арматуры")

        ' This works the same way as m_kolz_Click, but for the caption about total bar weight.
        If Val(sr) < 0 Or Val(sr) > 5 Then
        Else
            m_kolz1.Text = Str(Val(sr)) + " - количество знаков после запятой при заказе арматуры для общего веса стержней"
        End If
    End Sub

    Public Sub of_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Unlike f1 to f5, this sets iof to 0 without calling of1_Click.
        sys9 = sys8

        iof = 0

    End Sub

End Class
