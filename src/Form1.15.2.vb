' Converts a user-edited Excel workbook of node specifications into a set of plain-text .gsu files
' in the folder stempdir_. Each menu handler asks for confirmation, stores a short code in the
' shared field si_mgs and calls m_gsu1. m_gsu1 maps that code to the workbook name and to the
' prefix of every output file. It first validates sheets 3 onward and writes an index file listing
' them, then dumps fixed cell blocks of every sheet, one cell per line, into a numbered file per
' sheet. Excel is driven through Office interop, and the form's progress bar tracks the per-sheet
' dump.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs the whole conversion for the workbook chosen by si_mgs. A validation failure or a
    ''' trapped error shows a message, closes the workbooks and quits Excel. Files written before
    ''' that point stay on disk. Only the final message reports success.
    ''' </summary>
    Private Sub m_gsu1()
        Dim mm As String
        Dim nfile As String
        Dim si, sj, sk, sm As Short
        Dim v_voz As String
        ' A fresh Excel instance is started for each run, and every handled exit below shuts it
        ' down with Quit.
        Dim xlApp As New Excel.Application
        Dim xlSheet_uzel_s As Excel.Worksheet
        Dim xlSheet_uzel As Excel.Worksheet

        Call Command11_Click(Command11, New System.EventArgs())
        ' The si_mgs code picks the source workbook here. The same code later picks the index file
        ' name and the prefix of each per-sheet file, so a new code needs an entry in all five
        ' lists.
        If si_mgs = "upg" Then nfile = "zenmetro_uzel_panel_gorizont_user.xlsx"
        If si_mgs = "upv" Then nfile = "zenmetro_uzel_panel_vertikal_user.xlsx"
        If si_mgs = "ukr" Then nfile = "zenmetro_uzel_krovlya_rulon_user.xlsx"
        If si_mgs = "ukm" Then nfile = "zenmetro_uzel_krovlya_membrana_user.xlsx"
        If si_mgs = "upg_p" Then nfile = "zenmetro_uzel_panel_gorizont_p_user.xlsx"
        If si_mgs = "upv_p" Then nfile = "zenmetro_uzel_panel_vertikal_p_user.xlsx"
        If si_mgs = "ukp" Then nfile = "zenmetro_uzel_krovlya_panel_user.xlsx"
        If si_mgs = "upl" Then nfile = "zenmetro_uzel_proflist_user.xlsx"
        If si_mgs = "uns" Then nfile = "zenmetro_uzel_naves_user.xlsx"

        ' Suppresses Excel prompts, so the later Workbooks.Close does not stop to ask about
        ' saving.
        xlApp.DisplayAlerts = False

        ' Only a failure to open the workbook goes to label 1, which shuts Excel down without
        ' touching any output file.
        On Error GoTo 1
        xlApp.Workbooks.Open(stempdir_ & nfile)
        On Error GoTo 0
        If si_mgs = "upg" Then mm = "zenmetro_uzel_panel_gorizont_user_u.gsu"
        If si_mgs = "upv" Then mm = "zenmetro_uzel_panel_vertikal_user_u.gsu"
        If si_mgs = "ukr" Then mm = "zenmetro_uzel_krovlya_rulon_user_u.gsu"
        If si_mgs = "ukm" Then mm = "zenmetro_uzel_krovlya_membrana_user_u.gsu"
        If si_mgs = "upg_p" Then mm = "zenmetro_uzel_panel_gorizont_p_user_u.gsu"
        If si_mgs = "upv_p" Then mm = "zenmetro_uzel_panel_vertikal_p_user_u.gsu"
        If si_mgs = "ukp" Then mm = "zenmetro_uzel_krovlya_panel_user_u.gsu"
        If si_mgs = "upl" Then mm = "zenmetro_uzel_proflist_user_u.gsu"
        If si_mgs = "uns" Then mm = "zenmetro_uzel_naves_user_u.gsu"
        On Error GoTo 2
        ' File number 1 is reused for every output, so each file must be closed before the next
        ' FileOpen with that number.
        FileOpen(1, stempdir_ & mm, OpenMode.Output)
        ' From here on, errors go to label 3, which also closes file 1. This includes errors
        ' raised while reading cells in the validation loop.
        On Error GoTo 3
        ' The first two sheets hold other data, so the index counts only sheets 3 onward. A
        ' 5-sheet workbook writes 3 here, followed by three lines.
        WriteLine(1, xlApp.Sheets.Count - 2)

        For sj = 3 To xlApp.Sheets.Count
            xlSheet_uzel_s = xlApp.Sheets(sj)

            ' Each index line joins the name, C1 and B1 with commas, so a comma inside the sheet
            ' name would shift the fields.
            If InStr(xlSheet_uzel_s.Name, ",") > 0 Then
                MsgBox("В названии узла (вкладки) не должно быть запятых, узел - " & xlSheet_uzel_s.Name, MsgBoxStyle.Critical, "Названия узлов")
                xlApp.Workbooks.Close()
                xlApp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' WriteLine wraps each string in double quotes, so a quote inside the name would end
            ' the field early.
            If InStr(xlSheet_uzel_s.Name, Chr(34)) > 0 Then
                MsgBox("В названии узла (вкладки) не должно быть двойных кавычек, узел - " & xlSheet_uzel_s.Name, MsgBoxStyle.Critical, "Названия узлов")
                xlApp.Workbooks.Close()
                xlApp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' Each sheet is compared only with the sheets after it, which still covers every pair
            ' once.
            For sk = sj + 1 To xlApp.Sheets.Count
                xlSheet_uzel = xlApp.Sheets(sk)
                If xlSheet_uzel_s.Name = xlSheet_uzel.Name Then
                    MsgBox("Совпадение названия вкладок - " & xlSheet_uzel.Name, MsgBoxStyle.Critical, "Дублирование названий узлов")
                    xlApp.Workbooks.Close()
                    xlApp.Quit()
                    FileClose(1)
                    Exit Sub
                End If
            Next
            ' With Option Strict Off this comparison is late-bound. Besides an empty cell, a cell
            ' holding 0 or an empty string also fails it. The dump below uses Is Nothing and
            ' treats only truly empty cells as blank.
            If xlSheet_uzel_s.Range("C1").Value = Nothing Then
                MsgBox("Для узла (вкладки) " & xlSheet_uzel_s.Name & " в ячейке С1 не задана единица измерения узла.", MsgBoxStyle.Critical, "Единица измерения узла")
                xlApp.Workbooks.Close()
                xlApp.Quit()
                FileClose(1)
                Exit Sub
            End If
            If xlSheet_uzel_s.Range("B1").Value = Nothing Then
                MsgBox("Для узла (вкладки) " & xlSheet_uzel_s.Name & " в ячейке B1 не задано название узла.", MsgBoxStyle.Critical, "Название узла")
                xlApp.Workbooks.Close()
                xlApp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' Example: a sheet named N1 with C1 = m and B1 = Joint produces the line N1,m,Joint,
            ' which WriteLine writes enclosed in quotes.
            WriteLine(1, xlSheet_uzel_s.Name & "," & xlSheet_uzel_s.Range("C1").Value.ToString & "," & xlSheet_uzel_s.Range("B1").Value.ToString)

        Next
        FileClose(1)

        ' Errors between files are no longer trapped. Each file block re-arms labels 2 and 3
        ' around its own FileOpen and writes.
        On Error GoTo 0

        ' Maximum is assigned after Value, so the first Value of 1 stays inside the bar's range.
        ' The bar then advances once per sheet index.
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Minimum = 1
        ToolStripProgressBar1.Value = 1
        ToolStripProgressBar1.Maximum = xlApp.Sheets.Count
        For sj = 1 To xlApp.Sheets.Count
            ToolStripProgressBar1.Value = sj
            xlSheet_uzel_s = xlApp.Sheets(sj)
            ' Sheet 1 is dumped as 35 columns by 1000 rows, A–Z and then AA–AI. That gives 35,000
            ' lines in the _1 file.
            If sj = 1 Then
                If si_mgs = "upg" Then mm = "zenmetro_uzel_panel_gorizont_user_1.gsu"
                If si_mgs = "upv" Then mm = "zenmetro_uzel_panel_vertikal_user_1.gsu"
                If si_mgs = "ukr" Then mm = "zenmetro_uzel_krovlya_rulon_user_1.gsu"
                If si_mgs = "ukm" Then mm = "zenmetro_uzel_krovlya_membrana_user_1.gsu"
                If si_mgs = "upg_p" Then mm = "zenmetro_uzel_panel_gorizont_p_user_1.gsu"
                If si_mgs = "upv_p" Then mm = "zenmetro_uzel_panel_vertikal_p_user_1.gsu"
                If si_mgs = "ukp" Then mm = "zenmetro_uzel_krovlya_panel_user_1.gsu"
                If si_mgs = "upl" Then mm = "zenmetro_uzel_proflist_user_1.gsu"
                If si_mgs = "uns" Then mm = "zenmetro_uzel_naves_user_1.gsu"

                On Error GoTo 2
                FileOpen(1, stempdir_ & mm, OpenMode.Output)
                On Error GoTo 3
                For si = 1 To 26
                    For sk = 1 To 1000
                        ' An empty cell still writes a blank line, so every later cell keeps its
                        ' fixed position.
                        If xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            v_voz = xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value.ToString
                            ' Embedded double quotes become single quotes so that WriteLine's own
                            ' quoting keeps the value as one field.
                            If InStr(v_voz, Chr(34)) > 0 Then
                                v_voz = Replace(v_voz, Chr(34), "'")
                            End If
                            WriteLine(1, v_voz)
                        End If
                    Next
                Next
                For si = 1 To 9
                    For sk = 1 To 1000
                        If xlSheet_uzel_s.Range("A" & Chr(64 + si) & Format(sk, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            v_voz = xlSheet_uzel_s.Range("A" & Chr(64 + si) & Format(sk, "0")).Value.ToString
                            If InStr(v_voz, Chr(34)) > 0 Then
                                v_voz = Replace(v_voz, Chr(34), "'")
                            End If

                            WriteLine(1, v_voz)
                        End If
                    Next
                Next
                FileClose(1)
                On Error GoTo 0
            End If
            If sj = 2 Then
                If si_mgs = "upg" Then mm = "zenmetro_uzel_panel_gorizont_user_2.gsu"
                If si_mgs = "upv" Then mm = "zenmetro_uzel_panel_vertikal_user_2.gsu"
                If si_mgs = "ukr" Then mm = "zenmetro_uzel_krovlya_rulon_user_2.gsu"
                If si_mgs = "ukm" Then mm = "zenmetro_uzel_krovlya_membrana_user_2.gsu"
                If si_mgs = "upg_p" Then mm = "zenmetro_uzel_panel_gorizont_p_user_2.gsu"
                If si_mgs = "upv_p" Then mm = "zenmetro_uzel_panel_vertikal_p_user_2.gsu"
                If si_mgs = "ukp" Then mm = "zenmetro_uzel_krovlya_panel_user_2.gsu"
                If si_mgs = "upl" Then mm = "zenmetro_uzel_proflist_user_2.gsu"
                If si_mgs = "uns" Then mm = "zenmetro_uzel_naves_user_2.gsu"
                On Error GoTo 2
                FileOpen(1, stempdir_ & mm, OpenMode.Output)
                On Error GoTo 3
                For si = 1 To 2
                    For sk = 1 To 314
                        If xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            v_voz = xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value.ToString
                            If InStr(v_voz, Chr(34)) > 0 Then
                                v_voz = Replace(v_voz, Chr(34), "'")
                            End If
                            WriteLine(1, v_voz)
                        End If
                    Next
                Next
                FileClose(1)
                On Error GoTo 0
            End If
            ' Every other sheet writes columns A..P, rows 1..102, to a file numbered by its sheet
            ' index. For example, sheet 3 with code upg gives
            ' zenmetro_uzel_panel_gorizont_user_3.gsu with 1632 lines, and C5 is line (3 - 1) *
            ' 102 + 5 = 209.
            If sj <> 1 And sj <> 2 Then
                If si_mgs = "upg" Then mm = "zenmetro_uzel_panel_gorizont_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "upv" Then mm = "zenmetro_uzel_panel_vertikal_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "ukr" Then mm = "zenmetro_uzel_krovlya_rulon_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "ukm" Then mm = "zenmetro_uzel_krovlya_membrana_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "upg_p" Then mm = "zenmetro_uzel_panel_gorizont_p_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "upv_p" Then mm = "zenmetro_uzel_panel_vertikal_p_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "ukp" Then mm = "zenmetro_uzel_krovlya_panel_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "upl" Then mm = "zenmetro_uzel_proflist_user_" & Format(sj, "0") & ".gsu"
                If si_mgs = "uns" Then mm = "zenmetro_uzel_naves_user_" & Format(sj, "0") & ".gsu"
                On Error GoTo 2
                FileOpen(1, stempdir_ & mm, OpenMode.Output)
                On Error GoTo 3
                For si = 1 To 16
                    For sk = 1 To 102
                        If xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            v_voz = xlSheet_uzel_s.Range(Chr(64 + si) & Format(sk, "0")).Value.ToString
                            If InStr(v_voz, Chr(34)) > 0 Then
                                v_voz = Replace(v_voz, Chr(34), "'")
                            End If
                            WriteLine(1, v_voz)
                            ' From row 5 down, each column P value is checked character by
                            ' character. Each character is lowercased first, so capitals are
                            ' caught too. A code in 224..255, the range the message treats as
                            ' Cyrillic, shows one warning per matching character. The value has
                            ' already been written, and the conversion continues.
                            If si = 16 And sk >= 5 Then
                                For sm = 1 To Len(v_voz)
                                    If Asc(LCase(Mid(v_voz, sm, 1))) >= 224 And Asc(LCase(Mid(v_voz, sm, 1))) <= 255 Then
                                        MsgBox("Во вкладке " & xlSheet_uzel_s.Name & " имя колонки с доппараметрами указано кириллицей, допускается только латиница.", MsgBoxStyle.Critical, "Доппараметры")
                                    End If
                                Next
                            End If
                        End If
                    Next
                Next
                FileClose(1)
                On Error GoTo 0
            End If
        Next
        ' Reached only when every sheet has been dumped without a trapped error.
        MsgBox("Конвертация выполнена успешно.", vbInformation, "Спецификация на узлы")
        ToolStripProgressBar1.Visible = False
        xlApp.Workbooks.Close()
        xlApp.Quit()
        Exit Sub
1:
        ' Label 1: the workbook failed to open. No output file is open yet, so only Excel is shut
        ' down.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка открытия файла " & nfile & ". " & Err.Description)
        On Error GoTo 0
        xlApp.Workbooks.Close()
        xlApp.Quit()
        Exit Sub
2:
        ' Label 2: an output file could not be created. The failing FileOpen left file 1 unopened,
        ' so only Excel and the progress bar are reset.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка открытия файла " & mm & ". " & Err.Description)
        On Error GoTo 0
        xlApp.Workbooks.Close()
        xlApp.Quit()
        ToolStripProgressBar1.Visible = False
        Exit Sub
3:
        ' Label 3: a cell read or write failed while file 1 was open. File 1 is closed here after
        ' Excel is shut down.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка записи файла " & mm & ". " & Err.Description)
        On Error GoTo 0
        xlApp.Workbooks.Close()
        xlApp.Quit()
        ToolStripProgressBar1.Visible = False
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Handles the upg menu item despite its general name. The handlers below repeat the same flow:
    ''' confirm, set si_mgs, then call m_gsu1, which reads that field.
    ''' </summary>
    Private Sub m_gsu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upg.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        ' Only a No answer cancels; nothing has been opened at this point.
        If ssdc = vbNo Then Exit Sub
        si_mgs = "upg"
        Call m_gsu1()
    End Sub


    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same confirm-then-convert flow; the upv code selects its own workbook and output file names.
    ''' </summary>
    Private Sub m_gsu_upv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upv.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        If ssdc = vbNo Then Exit Sub
        si_mgs = "upv"
        Call m_gsu1()
    End Sub
    ''' <summary>
    ''' Same flow with the ukr code.
    ''' </summary>
    Private Sub m_gsu_ukr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_ukr.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        If ssdc = vbNo Then Exit Sub
        si_mgs = "ukr"
        Call m_gsu1()
    End Sub
    ''' <summary>
    ''' Same flow with the ukm code.
    ''' </summary>
    Private Sub m_gsu_ukm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_ukm.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        If ssdc = vbNo Then Exit Sub
        si_mgs = "ukm"
        Call m_gsu1()
    End Sub

    ''' <summary>
    ''' Same flow with the upg_p code; its names carry a _p before _user.
    ''' </summary>
    Private Sub m_gsu_upg_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upg_p.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        If ssdc = vbNo Then Exit Sub
        si_mgs = "upg_p"
        Call m_gsu1()
    End Sub

    ''' <summary>
    ''' Same flow with the upv_p code.
    ''' </summary>
    Private Sub m_gsu_upv_p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upv_p.Click
        Dim ssdc As Short
        ssdc = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ", vbQuestion + vbYesNo, "Спецификация на узлы")
        If ssdc = vbNo Then Exit Sub
        si_mgs = "upv_p"
        Call m_gsu1()
    End Sub

End Class
