' Handles part of the main form: mouse moves over the two grids open or close the side panel
' Frame3 and resize Frame1 and DBGrid1 to match. A row change in DBGrid2 picks a drawing file from
' the mode ibut, the group ivs and the row index, then shows it in Image1, with szac holding the
' path now on screen. The first activation holds a named mutex so only one copy runs, reads sbase
' and the five f1..f5 captions from the temp folder, and fetches an update file over HTTP to set
' the toolbar icon and s_status. Menu handlers send the f1..f5 items to of1_Click through iof,
' keep rounding digits in menu captions, and build a machine description that can be saved as a
' .pkl file.
Imports System.Net
Imports System.ComponentModel
Imports System.Management
Imports System.Math
Imports System.data.oledb
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Opens Frame3 only in modes 40 and 43, the two modes whose row change loads a drawing into
    ''' Image1. Both widths shrink by the same amount, for example Frame1 goes from 12825 to 8370
    ''' twips, a loss of 4455, which leaves room for the panel.
    ''' </summary>
    Private Sub DBGrid2_MouseMove(sender As Object, e As MouseEventArgs) Handles DBGrid2.MouseMove
        If (ibut = 40 Or ibut = 43) And Frame3.Visible = False Then
            Frame1.Width = TwipsToPixelsX(8370)
            DBGrid1.Width = TwipsToPixelsX(8055)
            Frame3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The mouse over the spec grid hides the panel Frame3 that DBGrid2_MouseMove opens and gives
    ''' Frame1 and DBGrid1 back the full widths, as a catalogue click does.
    ''' </summary>
    Private Sub DBGrid1_MouseMove(sender As Object, e As MouseEventArgs) Handles DBGrid1.MouseMove
        If Frame3.Visible = True Then
            Frame3.Visible = False
            ' These widths undo the shrink made in DBGrid2_MouseMove: 12825 - 8370 = 4455 twips
            ' are given back to each control, so the grid stays 315 twips narrower than its frame
            ' in both layouts.
            Frame1.Width = TwipsToPixelsX(12825)
            DBGrid1.Width = TwipsToPixelsX(12510)
        End If
    End Sub
    ''' <summary>
    ''' Takes no arguments and has no Handles clause, so it runs only when called directly; it reads
    ''' the current cell of DBGrid2 itself.
    ''' </summary>
    Private Sub DBGrid2_RowColChange()
        'ряд листвью изменен
        Dim s As String
        ' If CurrentCell is Nothing, the jump to l0 skips the saved column and row, and
        ' DBGrid2_Col and DBGrid2_row keep their previous values.
        On Error GoTo l0
        DBGrid2_Col = DBGrid2.CurrentCell.ColumnIndex
        DBGrid2_row = DBGrid2.CurrentCell.RowIndex
l0:
        ' From here on any error, including a missing cell or a failed image load, ends in the
        ' single message box at l1.
        On Error GoTo l1
        Select Case ibut
            Case 30
                ' ToolStripButton12 is enabled for row 13 under any drawsys, and for every row
                ' when drawsys is 3, 4 or 7.
                If DBGrid2.CurrentCell.RowIndex = 13 Or drawsys = 7 Or drawsys = 3 Or drawsys = 4 Then 'драйверы ммилиметры это приводы
                    ToolStripButton12.Enabled = True
                Else
                    ToolStripButton12.Enabled = False
                End If
                ' Row indexes are zero-based, so row 17 is the eighteenth row of the grid; every
                ' row from there down enables ToolStripButton14.
                If DBGrid2.CurrentCell.RowIndex >= 17 Then 'драйверы ммилиметры это приводы
                    ToolStripButton14.Enabled = True
                Else
                    ToolStripButton14.Enabled = False
                End If
            Case 39
                ' The first four rows lock Combo2 to one fixed text and disable Check2. The Else
                ' branch hides only Frame5 and leaves Combo2 and Check2 as they were.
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
            Case 40 'коробки
                sys9 = sys8
                ' Each group maps ranges of row index to a drawing file in sdir_. For example,
                ' with ivs = 3 and row 150, the test 144 <= 150 <= 179 matches and s becomes sdir_
                ' + "z18.wmf". A row outside every range leaves s empty.
                Select Case ivs
                    Case 0 'суппорта
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 7 Then
                            s = sdir_ + "z1.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 8 And DBGrid2.CurrentCell.RowIndex <= 19 Then : s = sdir_ + "z2.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 20 And DBGrid2.CurrentCell.RowIndex <= 25 Then : s = sdir_ + "z3.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 26 And DBGrid2.CurrentCell.RowIndex <= 31 Then : s = sdir_ + "z4.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 32 And DBGrid2.CurrentCell.RowIndex <= 35 Then : s = sdir_ + "z5.wmf"
                        End If
                    Case 1 'направляющие
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 4 Then
                            s = sdir_ + "z6.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 5 And DBGrid2.CurrentCell.RowIndex <= 6 Then
                            s = sdir_ + "z7.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 7 And DBGrid2.CurrentCell.RowIndex <= 7 Then
                            s = sdir_ + "z8.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 8 And DBGrid2.CurrentCell.RowIndex <= 11 Then
                            s = sdir_ + "z9.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 12 And DBGrid2.CurrentCell.RowIndex <= 12 Then
                            s = sdir_ + "z10.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 13 And DBGrid2.CurrentCell.RowIndex <= 13 Then
                            s = sdir_ + "z11.wmf"
                        End If
                    Case 2 ' моечные камеры
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 0 Then
                            s = sdir_ + "z12.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 1 And DBGrid2.CurrentCell.RowIndex <= 1 Then
                            s = sdir_ + "z13.wmf"
                        End If
                    Case 3 ' итс
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 8 Then                 '8-15 
                            s = sdir_ + "z15.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 9 And DBGrid2.CurrentCell.RowIndex <= 11 Then            '29-50
                            s = sdir_ + "z16.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 12 And DBGrid2.CurrentCell.RowIndex <= 143 Then          '60-285
                            s = sdir_ + "z17.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 144 And DBGrid2.CurrentCell.RowIndex <= 179 Then         '286-321  
                            s = sdir_ + "z18.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 180 And DBGrid2.CurrentCell.RowIndex <= 257 Then         '342-419
                            s = sdir_ + "z19.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 258 And DBGrid2.CurrentCell.RowIndex <= 293 Then         '420-455
                            s = sdir_ + "z20.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 294 And DBGrid2.CurrentCell.RowIndex <= 359 Then         '472-537
                            s = sdir_ + "z21.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 360 And DBGrid2.CurrentCell.RowIndex <= 371 Then         '538-549
                            s = sdir_ + "z22.wmf"
                        End If
                    ' Every row of group 4 shows the same drawing, so no row test is made.
                    Case 4 'ворота итс
                        s = sdir_ + "z23.wmf"
                    Case 5 'подъемные столы
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 0 Then
                            s = sdir_ + "z24.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 1 And DBGrid2.CurrentCell.RowIndex <= 2 Then
                            s = sdir_ + "z25.wmf"
                        End If
                    Case 6 'тумбочки
                        ' Here the file names hold a range of numbers instead of a z index. For
                        ' example, row 10 falls in 6..15 and loads "t 5 507-516.wmf".
                        If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 5 Then         '72-77
                            s = sdir_ + "t 5 501-506.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 6 And DBGrid2.CurrentCell.RowIndex <= 15 Then    '507-516
                            s = sdir_ + "t 5 507-516.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 16 And DBGrid2.CurrentCell.RowIndex <= 21 Then   '517-522
                            s = sdir_ + "t 5 517-522.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 22 And DBGrid2.CurrentCell.RowIndex <= 26 Then   '523-527
                            s = sdir_ + "t 5 523-527.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 27 And DBGrid2.CurrentCell.RowIndex <= 33 Then   '528-534
                            s = sdir_ + "t 5 528-534.wmf"
                        ElseIf DBGrid2.CurrentCell.RowIndex >= 34 And DBGrid2.CurrentCell.RowIndex <= 37 Then   '535-538
                            s = sdir_ + "t 5 535-538.wmf"
                        End If
                End Select
            ' Mode 43 ignores ivs and tests the row index alone. From row 18 on, two bands of rows
            ' share files o9 to o16. For example, rows 22 and 40 both load o10.wmf, because 40
            ' lies in 40..41.
            Case 43 'Основные узлы манипулятора
                If DBGrid2.CurrentCell.RowIndex >= 0 And DBGrid2.CurrentCell.RowIndex <= 3 Then ' узел редуктора
                    s = sdir_ + "o1.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 4 And DBGrid2.CurrentCell.RowIndex <= 5 Then 'Кронштейн
                    s = sdir_ + "o2.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 6 And DBGrid2.CurrentCell.RowIndex <= 7 Then 'нозумка
                    s = sdir_ + "o3.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 8 Then 'липидер
                    s = sdir_ + "o4.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 9 And DBGrid2.CurrentCell.RowIndex <= 12 Then 'Рычаги манипулятора
                    s = sdir_ + "o5.wmf"

                ElseIf DBGrid2.CurrentCell.RowIndex >= 13 And DBGrid2.CurrentCell.RowIndex <= 14 Then 'захват
                    s = sdir_ + "o6.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 15 And DBGrid2.CurrentCell.RowIndex <= 16 Then 'держатель
                    s = sdir_ + "o7.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 17 Then 'тяга
                    s = sdir_ + "o8.wmf"

                ElseIf (DBGrid2.CurrentCell.RowIndex >= 18 And DBGrid2.CurrentCell.RowIndex <= 21) Or (DBGrid2.CurrentCell.RowIndex >= 36 And DBGrid2.CurrentCell.RowIndex <= 39) Then  ' механизм вращения опоры захвата
                    s = sdir_ + "o9.wmf"
                ElseIf (DBGrid2.CurrentCell.RowIndex >= 22 And DBGrid2.CurrentCell.RowIndex <= 23) Or (DBGrid2.CurrentCell.RowIndex >= 40 And DBGrid2.CurrentCell.RowIndex <= 41) Then  ' опора захвата
                    s = sdir_ + "o10.wmf"
                ElseIf (DBGrid2.CurrentCell.RowIndex >= 24 And DBGrid2.CurrentCell.RowIndex <= 25) Or (DBGrid2.CurrentCell.RowIndex >= 42 And DBGrid2.CurrentCell.RowIndex <= 43) Then  ' захват ригеля
                    s = sdir_ + "o11.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 26 Or DBGrid2.CurrentCell.RowIndex = 44 Then
                    s = sdir_ + "o12.wmf"

                ElseIf (DBGrid2.CurrentCell.RowIndex >= 27 And DBGrid2.CurrentCell.RowIndex <= 30) Or (DBGrid2.CurrentCell.RowIndex >= 45 And DBGrid2.CurrentCell.RowIndex <= 48) Then  ' вертикальная передача
                    s = sdir_ + "o13.wmf"
                ElseIf (DBGrid2.CurrentCell.RowIndex >= 31 And DBGrid2.CurrentCell.RowIndex <= 32) Or (DBGrid2.CurrentCell.RowIndex >= 49 And DBGrid2.CurrentCell.RowIndex <= 50) Then  'Колонна вертикальная
                    s = sdir_ + "o14.wmf"
                ElseIf (DBGrid2.CurrentCell.RowIndex >= 33 And DBGrid2.CurrentCell.RowIndex <= 34) Or (DBGrid2.CurrentCell.RowIndex >= 51 And DBGrid2.CurrentCell.RowIndex <= 52) Then  'узел редуктора
                    s = sdir_ + "o15.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 35 Or DBGrid2.CurrentCell.RowIndex = 53 Then  'узел редуктора
                    s = sdir_ + "o16.wmf"

                ElseIf DBGrid2.CurrentCell.RowIndex >= 54 And DBGrid2.CurrentCell.RowIndex <= 57 Then  'узел редуктора
                    s = sdir_ + "o17.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 58 And DBGrid2.CurrentCell.RowIndex <= 59 Then  'узел редуктора
                    s = sdir_ + "o18.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 60 And DBGrid2.CurrentCell.RowIndex <= 61 Then  'узел редуктора
                    s = sdir_ + "o19.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 62 Then  'узел редуктора
                    s = sdir_ + "o20.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 63 And DBGrid2.CurrentCell.RowIndex <= 66 Then  'узел редуктора
                    s = sdir_ + "o21.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 67 And DBGrid2.CurrentCell.RowIndex <= 68 Then  'узел редуктора
                    s = sdir_ + "o22.wmf"

                ElseIf DBGrid2.CurrentCell.RowIndex >= 69 And DBGrid2.CurrentCell.RowIndex <= 70 Then  'узел редуктора
                    s = sdir_ + "o23.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 71 Then  'узел редуктора
                    s = sdir_ + "o24.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 72 And DBGrid2.CurrentCell.RowIndex <= 75 Then  'узел редуктора
                    s = sdir_ + "o25.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 76 And DBGrid2.CurrentCell.RowIndex <= 77 Then  'узел редуктора
                    s = sdir_ + "o26.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 78 And DBGrid2.CurrentCell.RowIndex <= 79 Then  'узел редуктора
                    s = sdir_ + "o27.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 80 Then  'узел редуктора
                    s = sdir_ + "o28.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 81 And DBGrid2.CurrentCell.RowIndex <= 84 Then  'узел редуктора
                    s = sdir_ + "o29.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 85 And DBGrid2.CurrentCell.RowIndex <= 86 Then  'узел редуктора
                    s = sdir_ + "o30.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex >= 87 And DBGrid2.CurrentCell.RowIndex <= 88 Then  'узел редуктора
                    s = sdir_ + "o31.wmf"
                ElseIf DBGrid2.CurrentCell.RowIndex = 89 Then  'узел редуктора
                    s = sdir_ + "o32.wmf"
                End If
            ' Modes 41 and 42 set no file and are left out of the image step below, so a row
            ' change there only updates the stored column and row.
            Case 41 'лист
            Case 42 'оси

        End Select

        If ibut = 40 Or ibut = 43 Then
            ' szac holds the path of the picture now shown, so selecting another row of the same
            ' range does not read the file again. If s is empty and szac is not, the load below
            ' raises an error and the l1 message appears.
            If s = szac Then Exit Sub
            szac = s

            ' The new image is put in place before the old one is disposed, so Image1 never holds
            ' a disposed image. Image.FromFile keeps its file locked until that image is disposed.
            Dim oldImg As Image = Image1.Image
            Image1.Image = Image.FromFile(szac)
            If oldImg IsNot Nothing Then oldImg.Dispose()
        End If
        ' Stops normal flow before the l1 handler.
        Exit Sub
l1:
        MsgBox("Не найден искомый файл по справочной информации", MsgBoxStyle.Critical, "Ошибка")
    End Sub
    ''' <summary>
    ''' f1 to f5 differ only in the iof value, 1 to 5, that they pass to of1_Click. Their captions
    ''' come from spec.mnu in Form1_Activated.
    ''' </summary>
    Public Sub f1_Click(eventSender As Object, eventArgs As EventArgs) Handles f1.Click
        sys9 = sys8
        iof = 1
        of1_Click(of1, New System.EventArgs())
    End Sub
    Public Sub f2_Click(eventSender As Object, eventArgs As EventArgs) Handles f2.Click
        sys9 = sys8
        iof = 2
        of1_Click(of1, New System.EventArgs())
    End Sub
    Public Sub f3_Click(eventSender As Object, eventArgs As EventArgs) Handles f3.Click
        sys9 = sys8
        iof = 3
        of1_Click(of1, New System.EventArgs())
    End Sub
    Public Sub f4_Click(eventSender As Object, eventArgs As EventArgs) Handles f4.Click
        sys9 = sys8
        iof = 4
        of1_Click(of1, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' The last of the five menu slots.
    ''' </summary>
    Public Sub f5_Click(eventSender As Object, eventArgs As EventArgs) Handles f5.Click
        sys9 = sys8
        iof = 5
        of1_Click(of1, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Activated fires each time the form gains focus; kaktiv is set to 1 on the first run, so the
    ''' steps below run once.
    ''' </summary>
    Private Sub Form1_Activated(eventSender As Object, eventArgs As EventArgs) Handles Me.Activated
        If kaktiv = 1 Then Exit Sub
        Dim s As String = "SP_1.10.0"
        On Error Resume Next
        ' The second argument asks for initial ownership. Err.LastDllError 183 is the Windows
        ' ERROR_ALREADY_EXISTS code, which means another process already holds a mutex of this
        ' name, so End stops this copy at once.
        mutexvalue = CreateMutex(0, 1, s)  ' Mutex created.
        If (Err.LastDllError = 183) Then
            MsgBox("Программа Zenmetro-Спецификация уже запущена!", MsgBoxStyle.Exclamation, "Сообщение")
            End
        End If
        ' Grows the form so it ends 48 pixels below the bottom of Frame1. The form is never shrunk
        ' here.
        If Frame1.Location.Y + Frame1.Height + 48 > Me.Height Then
            Me.Height = Frame1.Location.Y + Frame1.Height + 48
        End If
        kaktiv = 1
        ' Reads one value into sbase. It runs under Resume Next, so a missing file leaves sbase
        ' unchanged.
        FileOpen(1, stempdir_ + "sbase", OpenMode.Input) : Input(1, sbase) : FileClose(1)
        ' The recent files that Form1_FormClosing keeps in spec.mnu.
        If IO.File.Exists(stempdir_ + "spec.mnu") Then
            ' The five values are read in the order f1 to f5, matching the order Form1_FormClosing
            ' writes them to spec.mnu.
            FileOpen(1, stempdir_ + "spec.mnu", OpenMode.Input)
            Input(1, s) : f1.Text = s
            Input(1, s) : f2.Text = s
            Input(1, s) : f3.Text = s
            Input(1, s) : f4.Text = s
            Input(1, s) : f5.Text = s
            FileClose(1)
        End If

        Dim LSt As String
        Dim got As Boolean

        ' From here any failure, such as a missing key.key or a failed download, jumps to l1 and
        ' resumes at l0. The status icon and s_status then keep their previous values.
        On Error GoTo l1
        FileOpen(1, stempdir_ + "key.key", OpenMode.Input)
        LSt = LineInput(1)
        got = True
        FileClose(1)

        Using resGet = New WebClient()  ' получение файла из сети
            ' With a proxy, the port text is parsed with Val into a Short and explicit credentials
            ' are used. Without one, only a User-Agent header is added before the download.
            If b_proxy = True Then
                Dim prec As Short = Val(s_proxy_port)
                Dim prox As New WebProxy(s_proxy_adress, prec)
                prox.BypassProxyOnLocal = False
                prox.UseDefaultCredentials = False
                prox.Credentials = New NetworkCredential(s_proxy_logo, s_proxy_pass)
                resGet.Proxy = prox
            Else
                resGet.Headers.Add("User-Agent", "MyApp")
            End If
            ' Saves the downloaded file in the temp folder under its own name, replacing any
            ' earlier copy.
            resGet.DownloadFile("http://updates.example/Program_Zenmetro/zenmetro_new.txt", stempdir_ + "zenmetro_new.txt")
        End Using

        ' i_status is set to 1 before new_q runs. A value of 2 after the call selects the
        ' free-update icon and text, and a value still at 1 selects the update-available pair. Any
        ' other value leaves the toolbar button as it was. It is then reset to 0.
        i_status = 1
        new_q()
        If i_status = 2 Then
            ToolStripButton3.Image = ToolStripMenuItem1.Image
            s_status = "Доступны бесплатные обновления для вашей версии программы. Рекомендуем использовать в работе актуальную версию программы."
        End If
        If i_status = 1 Then
            ToolStripButton3.Image = ToolStripMenuItem2.Image
            s_status = "Доступно обновление для вашей версии программы. Рекомендуем использовать в работе последнюю версию программы."
        End If
        i_status = 0
l0:
        On Error GoTo 0
        Exit Sub
l1:
        ' Resume clears the pending error before leaving through l0.
        Resume l0
    End Sub
    Private Sub Form1_Resize(eventSender As Object, eventArgs As EventArgs) Handles Me.Resize
        ' Acts only while IsInitializing is True. At other times a resize does nothing here.
        If Not IsInitializing Then Exit Sub
        Dim tempx As String
        Dim tempy As String

        ' Converts the screen width to twips and divides by twips per pixel, giving pixels again
        ' as text. For example, 1920 px at 15 twips per pixel is 28800 twips, and 28800 \ 15 =
        ' 1920. Str puts a leading space before it.
        tempx = Str(PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) \ TwipsPerPixelX())
        tempy = Str(PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) \ TwipsPerPixelY())


    End Sub
    Private Sub Form1_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' Works like a radio group: bolt, shp and sha are cleared and ga is checked, then the caption
    ''' of Frame2 names the nut order.
    ''' </summary>
    Public Sub ga_Click(eventSender As Object, eventArgs As EventArgs) Handles ga.Click
        bolt.Checked = False
        shp.Checked = False
        sys9 = sys8
        ga.Checked = True
        sha.Checked = False
        If ga.Checked = True Then Frame2.Text = "Болты фундаментные ГОСТ 24379.1-2012 - ( Заказ гаек ) - правая кнопка мышки менять заказ"
    End Sub
    ''' <summary>
    ''' Builds a text describing this machine and user (processor, board and disk IDs, install path,
    ''' OS, admin status, domain group), shows it, and on request saves it with an encoded copy to a
    ''' .pkl file.
    ''' </summary>
    Public Sub m_kl_ish_Click(eventSender As Object, eventArgs As EventArgs) Handles m_kl_ish.Click
        Dim i As Short
        Dim regKey As String
        Dim numCount As Integer
        Dim registryValue As Object
        regKey = "HARDWARE\DESCRIPTION\System\CentralProcessor"
        On Error Resume Next
        ' Runs under Resume Next, so a missing registry key leaves numCount at 0 and registryValue
        ' at Nothing.
        numCount = My.Computer.Registry.LocalMachine.OpenSubKey(regKey, False).SubKeyCount
        registryValue = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\\DESCRIPTION\\SYSTEM\\CentralProcessor\\0", False)
        Dim gt As String
        Dim j As Short
        Dim tt As String
        Dim tt1 As String
        Dim us As String = "E"
        Dim computer As NetworkInformation = NetworkInformation.LocalComputer
        ' If IsAdministrator fails, l2 resumes at ec, skipping the branch below, so us keeps "E".
        ' Otherwise it becomes "A" or "U".
        On Error GoTo l2
        b_admin = IsAdministrator()
        If b_admin = False Then
            us = "U"
        Else
            us = "A"
        End If
        On Error Resume Next
ec:
        ' kl stays disabled until the wait loop below ends, so the key item cannot start a second
        ' run while this one is waiting.
        kl.Enabled = False
        Randomize()
        Dim ikey, ikey2 As Short ' генерация первого случайного числа
        ' Picks a random 1-based position in sys3 and then swaps it for the character code at that
        ' spot, keeping the position in ikey2. For example, with a 10-character sys3 and Rnd =
        ' 0.35, Int(3.5 + 1) = 4. An empty sys3 gives 0 for both.
        ikey = Int(Len(sys3) * Rnd() + 1)
        If Len(sys3) = 0 Then
            ikey = 0 : ikey2 = 0
        End If
        If ikey > Len(sys3) Then ikey = Len(sys3)
        If ikey <> 0 Then
            ikey2 = ikey
            ikey = Asc(Mid$(sys3, ikey, 1)) ' и его код
        End If

        sys9 = sys8

        Dim vdrv As String
        Dim ss, s1 As String
        Dim dnom As String
        vdrv = ""
        ss = "*"
        s1 = "*"
        dnom = "*"
        ' Each of these steps runs only when the program path starts with a drive letter, such as
        ' "C:\...". With a UNC path, ss and s1 stay "*".
        If Mid$(My.Application.Info.DirectoryPath, 2, 1) = ":" Then fdrv = fso.GetDrive(fso.GetDriveName(Strings.Left(My.Application.Info.DirectoryPath, 2))) ' без привязки к диску 
        If Mid$(My.Application.Info.DirectoryPath, 2, 1) = ":" Then vdrv = GetMotherBoardID() + GetProcessorID() '2017-04-06  БЕЗ ПРИВЯЗКИ К ЖЕСТКОМУ ДИСКУ 
        If Mid$(My.Application.Info.DirectoryPath, 2, 1) = ":" Then   '2017-04-06  БЕЗ ПРИВЯЗКИ К ЖЕСТКОМУ ДИСКУ 
            ss = vdrv
            vdrv = ""
            ' Keeps only printable ASCII 33 to 126, which drops spaces and control characters,
            ' then wraps the result in "|" marks.
            For i = 1 To Len(ss)
                If Asc(Mid$(ss, i, 1)) >= 33 And Asc(Mid$(ss, i, 1)) <= 126 Then vdrv = vdrv + Mid$(ss, i, 1)
            Next i
            ss = "|" + vdrv + "|"
            s1 = Str(fdrv.SerialNumber)
        End If
        dnom = Str(fdrv.TotalSize)

        s11sys1 = ""
        Timer10.Enabled = True
        ' Enables Timer10, then pumps messages until s11sys1 is set to a non-empty value
        ' elsewhere. The loop has no time limit.
        Do Until s11sys1 <> ""
            Application.DoEvents()
        Loop
        kl.Enabled = True
        tt = s11sys
        tt1 = ""
        ' Shifts each character of the label by its 1-based position. For example, "S" (83) + 1
        ' gives "T", "P" (80) + 2 gives "R", and "_" (95) + 3 gives "b".
        For i = 1 To Len("SP_1.10.0")
            tt1 = tt1 + Chr(Asc(Mid$("SP_1.10.0", i, 1)) + i)
        Next i

        Dim regef As Object = registryValue
        lblValue.Text = regef.GetValue("ProcessorNameString")
        regef = Nothing
        gt = computer.DomainName
        Dim privat As String = "Other"
        ' The domain name is compared without regard to case against several spellings that mix
        ' Latin and Cyrillic letters. The first set gives "S", the second "Z", and any other
        ' domain gives "Other".
        If LCase(gt) = LCase("CO1Б") Or LCase(gt) = LCase("CO1B") Or LCase(gt) = LCase("CO1Б") Or LCase(gt) = LCase("СО1Б") Or LCase(gt) = LCase("СО1B") Or LCase(gt) = LCase("CO1B") Then
            privat = "S"
        End If
        If LCase(gt) = LCase("СО1а") Or LCase(gt) = LCase("CO1a") Then
            privat = "Z"
        End If
        ' gt is the full text, including the shifted "code:" part. The message box shows the same
        ' fields without that part.
        gt = "Key: SP_1.10.0* " + tt + "*" + Str(ikey2) + "*" + Str(ikey + 4566) + "*code:" + tt1 + vbCrLf + "MB+P: " + ss + vbCrLf + "HD(#): " + s1 + vbCrLf + "HD(s): " + dnom + vbCrLf + "HP: " + My.Application.Info.DirectoryPath + vbCrLf + "pr: _" + lblValue.Text + "_" + vbCrLf + "OS: " + s_os + vbCrLf + "STATUS: " + us + vbCrLf + "NET: " + privat
        ikey = MsgBox("Key: SP_1.10.0* " + tt + "*" + Str(ikey2) + "*" + Str(ikey + 4566) + vbCrLf + "MB+P: " + ss + vbCrLf + "HD(#): " + s1 + vbCrLf + "HD(s): " + dnom + vbCrLf + "HP: " + My.Application.Info.DirectoryPath + vbCrLf + "pr: _" + lblValue.Text + "_" + vbCrLf + "OS: " + s_os + vbCrLf + "STATUS: " + us + vbCrLf + "NET: " + privat, MsgBoxStyle.Information, "Ключ")
        ' ikey is reused to hold the answer. The random value it held was already written into
        ' both texts.
        ikey = MsgBox("Сохранить параметры ключа в файл на диск ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Параметры ключа")

        ' Any write error jumps to l1, which closes handle 1 and reports the failure.
        On Error GoTo l1
        If ikey = MsgBoxResult.Yes Then
            CD1Open.Title = "Cохранение файла"
            CD1Save.Title = "Cохранение файла"
            CD1Open.Filter = "Фаилы (*.pkl)|*.pkl"
            CD1Save.Filter = "Фаилы (*.pkl)|*.pkl"
            CD1Open.FileName = s1 + "_SP_1.10.0"
            CD1Save.FileName = s1 + "_SP_1.10.0"
            CD1Save.ShowDialog()
            ' The chosen name goes through CD1Open to vdrv. ".pkl" is added only when the name
            ' does not already end in those exact lowercase letters.
            CD1Open.FileName = CD1Save.FileName
            vdrv = CD1Open.FileName
            If Strings.Right(vdrv, 4) <> ".pkl" Then vdrv = vdrv + ".pkl"
            FileOpen(1, vdrv, OpenMode.Output)
            WriteLine(1, gt) ' 7 строки
            WriteLine(1, lblValue.Text)
            WriteLine(1, Len(gt) + Len(lblValue.Text))
            j = 1 ' сохраняем параметры
            ' Each character code of gt is added to the code of a character of lblValue, and j
            ' cycles back to 1 after the last one. For example, "K" (75) with "I" (73) is written
            ' as 148. An empty lblValue makes Asc fail and ends in l1.
            For ikey = 1 To Len(gt)
                WriteLine(1, Format(Asc(Mid$(gt, ikey, 1)) + Asc(Mid$(lblValue.Text, j, 1)), "0"))
                j = j + 1
                If j > Len(lblValue.Text) Then j = 1
            Next
            FileClose(1)
        End If
        On Error GoTo 0

        Exit Sub
' Closing handle 1 here also releases a file left open by an error in the middle of writing.
l1:
        FileClose(1)
        MsgBox("Ошибка записи файла.", MsgBoxStyle.Critical, "Ошибка записи")
        On Error GoTo 0
        Exit Sub
l2:
        ' Continues key generation with us still "E" when the admin check has failed.
        Resume ec
    End Sub
    Public Sub m_kolz_Click(eventSender As Object, eventArgs As EventArgs) Handles m_kolz.Click
        Dim vdrv As String
        ' Empty input, or a value outside 0 to 5, changes nothing. Val reads the leading number,
        ' so "3.7" is kept as 3.7 and "abc" becomes 0. The count is held only in the menu caption.
        vdrv = InputBox("Задайте количество знаков (0...5):", "Заказ арматуры")
        If vdrv = "" Or Val(vdrv) < 0 Or Val(vdrv) > 5 Then Exit Sub
        m_kolz.Text = Str(Val(vdrv)) + " - количество знаков после запятой при заказе арматуры для одного стержня"
    End Sub
    Public Sub m_kolz1_Click(eventSender As Object, eventArgs As EventArgs) Handles m_kolz1.Click
        Dim vdrv As String
        vdrv = InputBox("Задайте количество знаков (0...5):", "Заказ арматуры")
        ' Same checks as m_kolz_Click, kept in a second caption that applies to the total bar
        ' weight.
        If vdrv = "" Or Val(vdrv) < 0 Or Val(vdrv) > 5 Then Exit Sub
        m_kolz1.Text = Str(Val(vdrv)) + " - количество знаков после запятой при заказе арматуры для общего веса стержней"
    End Sub
    ''' <summary>
    ''' Has no Handles clause. It resets iof to 0 and, unlike f1 to f5, does not call of1_Click.
    ''' </summary>
    Public Sub of_Renamed_Click(eventSender As Object, eventArgs As EventArgs)
        sys9 = sys8
        iof = 0
    End Sub
End Class
