' Runs the startup key check or one of two update steps in a small progress window, chosen by the
' shared mode value i_keyform (0 for the key check, 1 to fetch the update list, 4 to download the
' listed files). Load prepares the working folders and proxy settings and, in mode 0, decodes the
' stored key. Activated then does the network work for the current mode and starts the timers.
' Timer1 finishes the job by parsing the downloaded key or confirming the update list is complete,
' while Timer2 only animates Label2. Results reach the calling form through i_keyform (2, 3 or 5),
' Form1.Enabled and skey1.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Imports System.IO
Imports System.Net

Friend Class keyhttp
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Direction of the Label2 animation in Timer2_Tick: 1 shrinks the bar, 0 grows it.
    ''' </summary>
    Dim itr As Short
    ''' <summary>
    ''' URL of the current download; Load sets it, and Activated overwrites it with the decoded key
    ''' in mode 0 or with a file URL in mode 4.
    ''' </summary>
    Dim s55_ As String
    ''' <summary>
    ''' Load sets this to 1 only when it gets through its setup; while it stays 0, Activated in mode
    ''' 0 stops the timers and hides the form instead of connecting.
    ''' </summary>
    Dim frm_start As Integer
    ''' <summary>
    ''' Becomes True when the user chooses to keep going after a failed key download; Activated then
    ''' does nothing on later activations, and Timer1 skips the "key not found" question.
    ''' </summary>
    Dim b_dem_xx As Boolean = False
    ''' <summary>
    ''' Text returned by the key download, parsed later by Timer1_Tick.
    ''' </summary>
    Dim s_key As String = ""

    ''' <summary>
    ''' In an update mode the button only cancels: it sets mode 2 and re-enables Form1 without
    ''' closing this form. In key-check mode it deletes the temporary key1.key, ignoring any error
    ''' such as the file not existing, and ends the whole application.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        If i_keyform > 0 Then
            i_keyform = 2
            Form1.Enabled = True
            Exit Sub
        End If

        On Error GoTo 2

        Kill(stempdir_ & "key1.key")

2:
        End

    End Sub

    ''' <summary>
    ''' Dispatches on i_keyform, so it can run more than once per form: Timer1_Tick calls it again
    ''' to retry when the update list cannot be read.
    ''' </summary>
    Private Sub keyhttp_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        ' Once the user has accepted running without the key check, no further connection attempts
        ' are made.
        If b_dem_xx = True Then Exit Sub

        If i_keyform = 1 Or i_keyform = 4 Then
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
            Image1.Visible = True
            Image3.Visible = False
        End If

        Me.Refresh()

        Dim i As Short
        Dim s11 As String
        Dim s22 As String
        Dim s33 As String
        Dim s44 As String
        Dim s55 As String
        Dim s66 As String
        Dim s77 As String

        ' Mode 1 jumps to the update-list section and mode 4 to the file-download section; only
        ' mode 0 continues to the key check.
        If i_keyform = 1 Then GoTo 4040

        If i_keyform = 4 Then GoTo 40401

        ' frm_start is still 0 when Load left early, for example on a command-line argument or a
        ' missing key file, so there is nothing to check.
        If frm_start = 0 Then

            Timer1.Stop()
            Timer2.Enabled = False
            Visible = False
            Exit Sub

        End If

7:
        ' A failed Kill goes to label 2, whose Resume Next continues at the next statement, so a
        ' missing key1.key does no harm.
        On Error GoTo 2
        Kill(stempdir_ & "key1.key")

        On Error GoTo 6
        ' The decoded key string from Load is itself the address that gets downloaded.
        s55_ = skey

        Using wc As System.Net.WebClient = New System.Net.WebClient()

            ' When a proxy file was read, the request goes through that proxy with the stored
            ' login and decoded password; otherwise only a User-Agent header is set. The same
            ' block is repeated for each download below.
            If b_proxy Then
                Dim iport As Short
                iport = Val(s_proxy_port)

                Dim webProxy As WebProxy = New WebProxy(s_proxy_adress, iport)
                webProxy.BypassProxyOnLocal = False
                webProxy.UseDefaultCredentials = False
                webProxy.Credentials = New NetworkCredential(s_proxy_logo, s_proxy_pass)

                wc.Proxy = webProxy
            Else
                wc.Headers.Add("User-Agent", "MyApp")
            End If

            s_key = wc.DownloadString(s55_)

        End Using

4:
        ' The timers start on success and also when the user answers Yes at label 6, so
        ' Timer1_Tick decides what to do with s_key, which stays empty after a failure.
        Timer1.Enabled = True
        Timer2.Enabled = True

        Exit Sub
6:
        ' Yes sets b_dem_xx and resumes at label 4 to start the timers; No terminates the
        ' application.
        i = MsgBox("Ошибка подключения к интернету ! Продолжить запуск программы ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Critical, "Проверка ключа")
        If i = MsgBoxResult.No Then End
        If i = MsgBoxResult.Yes Then b_dem_xx = True : Resume 4
2:
        Resume Next

        '--------------------------------------------------------------------
4040:
        ' Mode 1 first empties the new folder, so files from an earlier download never mix with
        ' the next one; File1 lists the folder and each listed name is deleted.
        On Error GoTo 5667
        File1.Path = stempdir_ & "new"

        For i = 1 To File1.Items.Count
            Kill(stempdir_ & "new\" & File1.Items(i - 1))
        Next i

        ' The old update list may not exist; label 22 simply resumes at the next statement.
        On Error GoTo 22
        Kill(stempdir_ & "zenmetro_new.txt")

        On Error GoTo 66

        Using wc As System.Net.WebClient = New System.Net.WebClient()

            If b_proxy Then
                Dim iport As Short
                iport = Val(s_proxy_port)

                Dim webProxy As WebProxy = New WebProxy(s_proxy_adress, iport)
                webProxy.BypassProxyOnLocal = False
                webProxy.UseDefaultCredentials = False
                webProxy.Credentials = New NetworkCredential(s_proxy_logo, s_proxy_pass)

                wc.Proxy = webProxy
            Else
                wc.Headers.Add("User-Agent", "MyApp")
            End If

            ' The list is saved in the working folder, where Timer1_Tick checks it and mode 4
            ' later reads it.
            wc.DownloadFile("http://updates.example/program/new.txt", stempdir_ & "zenmetro_new.txt")

        End Using

        Timer1.Start()
        Timer2.Start()

        ' Restarts the progress animation from a single character.
        Label2.Text = "_"

        Exit Sub

66:

        ' Yes resumes at 4040, which clears the folder and deletes the old list again before
        ' retrying; No reports the cancel as mode 2.
        i = MsgBox("Ошибка подключения к интернету. Повторить попытку ?", vbYesNo + MsgBoxStyle.Critical, "Проверка обновлений")
        If i = vbNo Then
            Form1.Enabled = True
            i_keyform = 2
            Visible = False
            Exit Sub
        End If

        If i = vbYes Then
            Resume 4040
        End If

22:
        Resume Next

5667:
        ' A folder that cannot be cleared aborts the check and is reported as mode 2, the same as
        ' a cancel.
        MsgBox("Ошибка удаления предыдущих файлов обновления из папки NEW.", MsgBoxStyle.Exclamation, "Проверка обновлений")
        i_keyform = 2
        Form1.Enabled = True
        Me.Visible = False
        Exit Sub

        '--------------------------------------------------------------------
40401:

        ' The animation stops here because Label2 shows the name of the file being downloaded
        ' instead.
        Timer2.Enabled = False

        On Error GoTo 5657
        Dim s1 As String = ""
        ' The list is read with Input as comma-separated fields, seven per record, until a record
        ' whose first field is "end".
        FileOpen(1, stempdir_ & "zenmetro_new.txt", OpenMode.Input)

        On Error GoTo 42223

544:

        s11 = ""
        s22 = ""
        s33 = ""
        s44 = ""
        s55 = ""
        s66 = ""
        s77 = ""

        ' Reading past the end of the file without an "end" record raises an error, which is
        ' handled at label 42223.
        Input(1, s11)
        If s11 = "end" Then GoTo 4222

        Input(1, s22)
        Input(1, s33)
        Input(1, s44)
        Input(1, s55)
        Input(1, s66)
        Input(1, s77)

        ' Fields 2 to 4 are joined without separators and must equal s_newver, so "1", "8", "6"
        ' match only "186"; records for other versions are skipped. Field 5 is the expected size
        ' in bytes, field 6 the URL and field 7 the target file name.
        If s_newver = s22 & s33 & s44 Then

            On Error GoTo 3954
            ' The full path built from the listed name must stay inside the new folder; a name
            ' such as "..\x.exe" resolves outside it and goes to the same failure path as a size
            ' mismatch.
            Dim sNewDir As String = Path.GetFullPath(stempdir_ & "new\")
            Dim sNewFile As String = Path.GetFullPath(Path.Combine(sNewDir, s77))
            If Not sNewFile.StartsWith(sNewDir, StringComparison.OrdinalIgnoreCase) Then GoTo 3954

            On Error GoTo 661
            ' s55_ keeps the URL so that a retry from label 661 downloads the same file.
            s55_ = s66
            Label2.Text = "Загрузка файла " & s77
            Label2.Refresh()

            Using wc As System.Net.WebClient = New System.Net.WebClient()

                If b_proxy Then
                    Dim iport As Short
                    iport = Val(s_proxy_port)

                    Dim webProxy As WebProxy = New WebProxy(s_proxy_adress, iport)
                    webProxy.BypassProxyOnLocal = False
                    webProxy.UseDefaultCredentials = False
                    webProxy.Credentials = New NetworkCredential(s_proxy_logo, s_proxy_pass)

                    wc.Proxy = webProxy
                Else
                    wc.Headers.Add("User-Agent", "MyApp")
                End If

                ' On failure, label 661 asks whether to retry, and its Resume repeats the
                ' statement that failed, which is this download.
                wc.DownloadFile(s55_, sNewFile)

            End Using

            On Error GoTo 3954
            ' A size that differs from field 5 fails the whole update and clears the folder; Val
            ' of a non-numeric field gives 0.
            If FileLen(sNewFile) <> Val(s55) Then GoTo 3954

        End If

        ' Loops to the next record until "end" or an error leaves the loop.
        GoTo 544

4222:
        ' All matching files are in place. Mode 5 tells the caller the download step has ended,
        ' and it is set on the failure paths too.
        FileClose(1)
        MsgBox("Обновление успешно загружено и вступит в силу после перезагрузки программы.", vbInformation + vbOKOnly, "Загрузка обновлений")
        Form1.Enabled = True
        i_keyform = 5
        Close()
        Exit Sub

661:
        ' Answering No closes the list and the form with mode 5 and leaves any files already
        ' downloaded in the folder.
        i = MsgBox("Ошибка загрузки файла. Повторить попытку ?", vbYesNo + MsgBoxStyle.Critical + vbQuestion, "Проверка обновлений")
        If i = vbNo Then
            Form1.Enabled = True
            i_keyform = 5
            FileClose(1)
            Close()
            Exit Sub
        End If

        If i = vbYes Then
            Resume
        End If

        Exit Sub

42223:
        ' Also reached when the list ends without an "end" record.
        FileClose(1)
        MsgBox("Ошибка чтения файла zenmetro_new.txt.", MsgBoxStyle.Critical, "Загрузка обновлений")
        Form1.Enabled = True
        i_keyform = 5
        Close()
        Exit Sub

5657:
        MsgBox("Ошибка открытия файла zenmetro_new.txt.", MsgBoxStyle.Critical, "Загрузка обновлений")
        Form1.Enabled = True
        i_keyform = 5
        Close()
        Exit Sub

3954:
        ' Shared by a path outside the folder and a size mismatch, and both show the size message;
        ' every file in the new folder is then deleted so a partial update is not kept.
        MsgBox("Ошибка загрузки обновлений - несоответствие длины файла.", MsgBoxStyle.Critical, "Загрузка обновлений")

        On Error GoTo 655
        File1.Path = stempdir_ & "new"

        For i = 1 To File1.Items.Count
            Kill(stempdir_ & "new\" & File1.Items(i - 1))
        Next i

8466:
        FileClose(1)
        Form1.Enabled = True
        i_keyform = 5
        Me.Visible = False
        Exit Sub

655:
        ' If a delete fails, the cleanup stops and the common exit at label 8466 still runs.
        Resume 8466

    End Sub

    ''' <summary>
    ''' Builds the per-version working folder and the shared folder, reads the proxy settings,
    ''' checks that the working folder is writable and, in mode 0, reads and decodes the key file.
    ''' Whether it sets frm_start decides if Activated connects at all.
    ''' </summary>
    Private Sub keyhttp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim s1 As String

        stempdir = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        If Microsoft.VisualBasic.Right(stempdir, 1) <> "\" Then stempdir = stempdir & "\"

        ' The loop drops characters from the end until it has removed a dot, leaving the major and
        ' minor part: "SP_1.8.5" loses "5", then ".", giving "SP_1.8" as the folder name.
        s1 = "SP_1.8.5"
        Do
384:
            s1 = Microsoft.VisualBasic.Left(s1, Len(s1) - 1)
            If Microsoft.VisualBasic.Right(s1, 1) = "." Then s1 = Microsoft.VisualBasic.Left(s1, Len(s1) - 1) : Exit Do
        Loop

        ' MkDir fails when the folder already exists; label 32 resumes at the next statement, so
        ' existing folders are reused.
        On Error GoTo 32

        stempdir = stempdir & "ZENMETRO\" & s1
        MkDir(stempdir)
        stempdir_ = stempdir & "\"
        sdir_ = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar

        stempdir_common = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        If Microsoft.VisualBasic.Right(stempdir_common, 1) <> "\" Then stempdir_common = stempdir_common & "\"
        If Not System.IO.Directory.Exists(stempdir_common & "ZENMETRO") Then MkDir(stempdir_common & "ZENMETRO")
        If Not System.IO.Directory.Exists(stempdir_common & "ZENMETRO\ZENMETRO Common") Then MkDir(stempdir_common & "ZENMETRO\ZENMETRO Common")
        stempdir_common = stempdir_common & "ZENMETRO\ZENMETRO Common\"

        ' proxy.prx holds the address, port, login and encoded password as four Input fields; any
        ' read error turns the proxy off and continues at label 677.
        If File.Exists(stempdir_common & "proxy.prx") Then
            On Error GoTo 565
            FileOpen(1, stempdir_common & "proxy.prx", OpenMode.Input)
            Input(1, s_proxy_adress)
            Input(1, s_proxy_port)
            Input(1, s_proxy_logo)
            Input(1, s_proxy_pass)
            s_proxy_pass = proxy_out_code(s_proxy_pass)
            FileClose(1)
            b_proxy = True
            On Error GoTo 0
        End If
677:

        If File.Exists(stempdir_ & "key.key") And Not File.Exists(stempdir_ & "key.key") Then
            FileCopy(stempdir_ & "key.key", stempdir_ & "key.key")
        End If

        ' Creating and removing a test folder shows that the working folder is writable; if that
        ' fails, the program stops after a message.
        On Error GoTo 322
        MkDir(stempdir_ & "test")
        RmDir(stempdir_ & "test")
        On Error GoTo 0

        s55_ = "http://updates.example/program/new.txt"

        If i_keyform = 0 Then
            Label1.Text = "ZENMETRO....Подключение к интернет......проверка ключа......"
            Image3.Visible = True
            Image1.Visible = False
        Else
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
            Image1.Visible = True
            Image3.Visible = False
        End If

        ' Any command-line argument closes this form at once, before frm_start is set.
        If Command() <> "" Then
            Close()
            Exit Sub
        End If


        ' The update modes need no key file, and frm_start = 1 lets Activated go ahead.
        If i_keyform > 0 Then frm_start = 1 : Exit Sub

        On Error GoTo 5
        FileOpen(1, stempdir_ & "key.key", OpenMode.Input)
        Input(1, skey1)
        FileClose(1)

        skey = ""

        ' The stored key is a run of three-character numeric codes, and each group becomes one
        ' character through Chr, so "065066" decodes to "AB".
        For i = 1 To Len(skey1) Step 3
            skey = skey & Chr(Mid(skey1, i, 3))
        Next i
        frm_start = 1

        Exit Sub
5:
        ' Without a readable key file the check is skipped: the main form is shown and this one is
        ' closed.
        Timer2.Enabled = False
        Form1.Show()
        Me.Close()
        Exit Sub

32:
        Resume Next

322:
        MsgBox("Ошибка доступа к рабочей папке программы " & stempdir, MsgBoxStyle.Critical, "Критическое сообщение")
        End

565:
        MsgBox("Ошибка чтения данных для прокси-сервера. " & Err.Description, MsgBoxStyle.Critical, "Критическое сообщение")
        On Error GoTo 0
        b_proxy = False
        Resume 677

    End Sub

    Private Sub keyhttp_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Restores Label1 to the current mode's status text after the cancel hint that
        ' Label1_MouseMove shows.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.Support.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.Support.PixelsToTwipsY(eventArgs.Y)

        If i_keyform = 0 Then
            Label1.Text = "ZENMETRO....Подключение к интернет......проверка ключа......"
        Else
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
        End If

    End Sub

    ''' <summary>
    ''' The temporary key1.key is deleted on close only in key-check mode; any error is ignored.
    ''' </summary>
    Private Sub keyhttp_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If i_keyform > 0 Then Exit Sub
        On Error GoTo 2
        Kill(stempdir_ & "key1.key")
2:
    End Sub

    ''' <summary>
    ''' Same status-text restore as the other MouseMove handlers.
    ''' </summary>
    Private Sub Frame1_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
        If i_keyform = 0 Then
            Label1.Text = "ZENMETRO....Подключение к интернет......проверка ключа......"
        Else
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
        End If
    End Sub

    Private Sub Image1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.Support.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.Support.PixelsToTwipsY(eventArgs.Y)

        If i_keyform = 0 Then
            Label1.Text = "ZENMETRO....Подключение к интернет......проверка ключа......"
        Else
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking the label acts like the cancel button.
    ''' </summary>
    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Command1_Click(Command1, New System.EventArgs())
    End Sub

    Private Sub Label1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.Support.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.Support.PixelsToTwipsY(eventArgs.Y)

        ' Hovering over the label shows a cancel hint; moving over the form, Image1 or Label2
        ' restores the status text.
        Label1.Text = "Отменить подключение......"

    End Sub

    Private Sub Label2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.Support.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.Support.PixelsToTwipsY(eventArgs.Y)

        If i_keyform = 0 Then
            Label1.Text = "ZENMETRO....Подключение к интернет......проверка ключа......"
        Else
            If i_keyform = 1 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....проверка обновлений...."
            End If
            If i_keyform = 4 Then
                Label1.Text = "ZENMETRO...Подключение к интернет....загрузка обновлений...."
            End If
        End If

    End Sub

    Private Sub keyhttp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Stops both timers before handling the result, so each activation's result is handled once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim i As Short
        Dim s As String
        Dim s3 As String

        If i_keyform > 0 Then GoTo 4578

        Timer1.Enabled = False
        Timer2.Enabled = False

        ' skey1 receives the downloaded text and is then cut down to the part after "SP".
        skey1 = s_key

        If InStr(1, skey1, "SP") > 0 Then
            s = ""

            ' Collection starts three characters after the "S" and ends at a later space or at the
            ' last character. For "xxSP 12345 yy" it starts at position 6 and stops at the space
            ' at 11, giving "12345 " with the trailing space. And binds tighter than Or, so a
            ' space at the first position does not end it.
            For i = InStr(1, skey1, "SP") + 3 To Len(skey1)
                s = s & Mid(skey1, i, 1)
                If Mid(skey1, i, 1) = " " And i <> InStr(1, skey1, "SP") + 3 Or i = Len(skey1) Then
                    skey1 = s
                    Form1.Show()
                    Me.Visible = False
                    Exit Sub
                End If
            Next i

        Else
            ' When the user already chose to continue after a connection error, i stays 0 and the
            ' program goes on without asking.
            If b_dem_xx = False Then
                i = MsgBox("Ключ не обнаружен. Продолжить запуск программы ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Проверка ключа")
            End If
            If i = MsgBoxResult.No Then End
            ' An empty skey1 tells the main form that no key was found.
            skey1 = ""
            Form1.Show()
            Me.Visible = False
            Exit Sub
        End If

6:
        FileClose(1)
        ''---------------------------
5:
        keyhttp_Activated(Me, New System.EventArgs())
        Exit Sub

4578:
        ' In update mode the downloaded list counts as complete only when an "end" record is
        ' reached.
        Timer1.Enabled = False
        Timer2.Enabled = False

        On Error GoTo 55
        FileOpen(1, stempdir_ & "zenmetro_new.txt", OpenMode.Input)

        On Error GoTo 65

51:
        s3 = ""
        Input(1, s3)
        If s3 <> "end" Then GoTo 51

        FileClose(1)

        ' Mode 3 reports that the update list was downloaded and is complete.
        i_keyform = 3

        Form1.Enabled = True
        Me.Visible = False

        Exit Sub

65:
        ' A list without "end", or one that cannot be opened, is retried by calling Activated,
        ' which in mode 1 downloads it again.
        FileClose(1)

55:
        keyhttp_Activated(Me, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Grows Label2 by "__" on each tick until it nearly matches Label1's length less 20, then
    ''' shrinks it by two characters per tick until it is shorter than 3, giving a back-and-forth
    ''' bar.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If itr = 1 Then
            If Len(Label2.Text) > 1 Then
                Label2.Text = Microsoft.VisualBasic.Left(Label2.Text, Len(Label2.Text) - 2)
            End If
        Else
            Label2.Text = Label2.Text & "__"
        End If

        ' For example, with a 60-character Label1, growth stops once Label2 is longer than 38
        ' characters.
        If Len(Label2.Text) + 2 > Len(Label1.Text) - 20 Then itr = 1

        If Len(Label2.Text) < 3 Then itr = 0

    End Sub
End Class
