Imports System.Management
Imports System.Math
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.ApplicationServices
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Reads the workbook selected by si_mgs in a fresh Excel instance and writes it out as text
    ''' files in stempdir_. It first writes an index file after checking the node sheets, then
    ''' writes one file per sheet. Every exit path closes the workbooks and quits Excel; a failed
    ''' index check stops the method before any per-sheet file is written, and a Cyrillic column
    ''' name in a node sheet stops it during the per-sheet export.
    ''' </summary>
    Private Sub m_gsu1()
        Dim asheet As Excel.Worksheet
        Dim bsheet As Excel.Worksheet
        Dim i As Short
        Dim sfile, s_nv1 As String
        Dim xlapp As Excel.Application
        Dim k, k1 As Short
        Dim s_c As String

        ' A new Excel instance is created on each call; its workbooks are closed and it is quit
        ' at the exits below.
        xlapp = New Excel.Application
        ' Runs Command11's click handler before the workbook is opened.
        Call Command11_Click(Command11, New System.EventArgs())

        If si_mgs = "upg" Then s_nv1 = "gipro_uzel_panel_gorizont_user.xlsx"
        If si_mgs = "upv" Then s_nv1 = "gipro_uzel_panel_vertikal_user.xlsx"
        If si_mgs = "ukr" Then s_nv1 = "gipro_uzel_krovlya_rulon_user.xlsx"
        If si_mgs = "ukm" Then s_nv1 = "gipro_uzel_krovlya_membrana_user.xlsx"
        If si_mgs = "upg_p" Then s_nv1 = "gipro_uzel_panel_gorizont_p_user.xlsx"
        If si_mgs = "upv_p" Then s_nv1 = "gipro_uzel_panel_vertikal_p_user.xlsx"
        If si_mgs = "ukp" Then s_nv1 = "gipro_uzel_krovlya_panel_user.xlsx"
        If si_mgs = "upl" Then s_nv1 = "gipro_uzel_proflist_user.xlsx"
        If si_mgs = "uns" Then s_nv1 = "gipro_uzel_naves_user.xlsx"

        xlapp.DisplayAlerts = False
        ' From here until the next On Error, a failure while opening the workbook jumps to
        ' m_err_op.
        On Error GoTo m_err_op
        xlapp.Workbooks.Open(stempdir_ & s_nv1)

        On Error GoTo 0
        If si_mgs = "upg" Then sfile = "gipro_uzel_panel_gorizont_user_u.gsu"
        If si_mgs = "upv" Then sfile = "gipro_uzel_panel_vertikal_user_u.gsu"
        If si_mgs = "ukr" Then sfile = "gipro_uzel_krovlya_rulon_user_u.gsu"
        If si_mgs = "ukm" Then sfile = "gipro_uzel_krovlya_membrana_user_u.gsu"
        If si_mgs = "upg_p" Then sfile = "gipro_uzel_panel_gorizont_p_user_u.gsu"
        If si_mgs = "upv_p" Then sfile = "gipro_uzel_panel_vertikal_p_user_u.gsu"
        If si_mgs = "ukp" Then sfile = "gipro_uzel_krovlya_panel_user_u.gsu"
        If si_mgs = "upl" Then sfile = "gipro_uzel_proflist_user_u.gsu"
        If si_mgs = "uns" Then sfile = "gipro_uzel_naves_user_u.gsu"
        ' Failures while creating the output file go to err_write, and failures while writing to
        ' it go to err_write_1. This lets the messages tell the two cases apart, and only
        ' err_write_1 closes handle 1.
        On Error GoTo err_write
        FileOpen(1, stempdir_ & sfile, OpenMode.Output)
        On Error GoTo err_write_1
        ' The index file starts with the number of node sheets. Only sheets from the third one on
        ' are listed, so with 7 sheets this writes 5.
        WriteLine(1, xlapp.Sheets.Count - 2)
        For k = 3 To xlapp.Sheets.Count
            asheet = xlapp.Sheets(k)
            If InStr(asheet.Name, ",") > 0 Then
                MsgBox("В названии узла (вкладки) не должно быть запятых, узел - " + asheet.Name, MsgBoxStyle.Critical, "Названия узлов")
                xlapp.Workbooks.Close()
                xlapp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' WriteLine wraps strings in double quotes, so a quote inside a sheet name would break
            ' the quoted field.
            If InStr(asheet.Name, Chr(34)) > 0 Then
                MsgBox("В названии узла (вкладки) не должно быть двойных кавычек, узел - " + asheet.Name, MsgBoxStyle.Critical, "Названия узлов")
                xlapp.Workbooks.Close()
                xlapp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' Each sheet is compared only with the sheets after it, so every pair is checked once.
            ' The first repeat found stops the run.
            For k1 = k + 1 To xlapp.Sheets.Count
                bsheet = xlapp.Sheets(k1)
                If asheet.Name = bsheet.Name Then
                    MsgBox("Совпадение названия вкладок - " + bsheet.Name, MsgBoxStyle.Critical, "Дублирование названий узлов")
                    xlapp.Workbooks.Close()
                    xlapp.Quit()
                    FileClose(1)
                    Exit Sub

                End If
            Next
            ' This is a late-bound comparison with Nothing, so a cell holding zero or an empty
            ' string is also treated as not set.
            If asheet.Range("C1").Value = Nothing Then
                MsgBox("Для узла (вкладки) " + asheet.Name + " в ячейке С1 не задана единица измерения узла.", MsgBoxStyle.Critical, "Единица измерения узла")
                xlapp.Workbooks.Close()
                xlapp.Quit()
                FileClose(1)
                Exit Sub
            End If
            If asheet.Range("B1").Value = Nothing Then
                MsgBox("Для узла (вкладки) " + asheet.Name + " в ячейке B1 не задано название узла.", MsgBoxStyle.Critical, "Название узла")
                xlapp.Workbooks.Close()
                xlapp.Quit()
                FileClose(1)
                Exit Sub
            End If
            ' Produces one quoted record per node. For example, a sheet "N1" with C1 = "m2" and B1
            ' = "Joint" gives "N1,m2,Joint".
            WriteLine(1, asheet.Name + "," + asheet.Range("C1").Value.ToString() + "," + asheet.Range("B1").Value.ToString())
        Next
        ' The index file is complete here. The per-sheet export below no longer stops on bad names
        ' or empty header cells.
        FileClose(1)
        On Error GoTo 0

        ' The bar runs from 1 to the sheet count and advances once per sheet written.
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Minimum = 1
        ToolStripProgressBar1.Value = 1
        ToolStripProgressBar1.Maximum = xlapp.Sheets.Count
        ' Every sheet, including the first two, gets its own output file named with the sheet's
        ' position. The first two sheets use fixed cell ranges of their own.
        For i = 1 To xlapp.Sheets.Count
            ToolStripProgressBar1.Value = i
            asheet = xlapp.Sheets(i)
            If i = 1 Then
                If si_mgs = "upg" Then sfile = "gipro_uzel_panel_gorizont_user_1.gsu"
                If si_mgs = "upv" Then sfile = "gipro_uzel_panel_vertikal_user_1.gsu"
                If si_mgs = "ukr" Then sfile = "gipro_uzel_krovlya_rulon_user_1.gsu"
                If si_mgs = "ukm" Then sfile = "gipro_uzel_krovlya_membrana_user_1.gsu"
                If si_mgs = "upg_p" Then sfile = "gipro_uzel_panel_gorizont_p_user_1.gsu"
                If si_mgs = "upv_p" Then sfile = "gipro_uzel_panel_vertikal_p_user_1.gsu"
                If si_mgs = "ukp" Then sfile = "gipro_uzel_krovlya_panel_user_1.gsu"
                If si_mgs = "upl" Then sfile = "gipro_uzel_proflist_user_1.gsu"
                If si_mgs = "uns" Then sfile = "gipro_uzel_naves_user_1.gsu"
                On Error GoTo err_write
                FileOpen(1, stempdir_ & sfile, OpenMode.Output)
                On Error GoTo err_write_1
                ' Chr(65 + k - 1) gives column letters A to Z, so k = 3 and k1 = 12 reads C12.
                ' Cells are written column by column with one line per cell, and an empty line for
                ' an empty cell. The line position alone therefore identifies the cell: 26 × 1000
                ' = 26000 lines here.
                For k = 1 To 26
                    For k1 = 1 To 1000
                        If asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            s_c = asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value.ToString()
                            ' Double quotes become single quotes so that the quoted strings
                            ' WriteLine produces stay well formed.
                            If InStr(s_c, Chr(34)) > 0 Then
                                s_c = Replace(s_c, Chr(34), Chr(39))
                            End If
                            WriteLine(1, s_c)
                        End If
                    Next
                Next
                ' Continues with columns AA to AI, 9 × 1000 more lines. A reader of this file sees
                ' 35000 lines in total.
                For k = 1 To 9
                    For k1 = 1 To 1000
                        If asheet.Range("A" + Chr(65 + k - 1) + Format(k1, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            s_c = asheet.Range("A" + Chr(65 + k - 1) + Format(k1, "0")).Value.ToString()
                            If InStr(s_c, Chr(34)) > 0 Then
                                s_c = Replace(s_c, Chr(34), Chr(39))
                            End If
                            WriteLine(1, s_c)
                        End If
                    Next
                Next
                FileClose(1)
                On Error GoTo 0
            End If
            If i = 2 Then
                If si_mgs = "upg" Then sfile = "gipro_uzel_panel_gorizont_user_2.gsu"
                If si_mgs = "upv" Then sfile = "gipro_uzel_panel_vertikal_user_2.gsu"
                If si_mgs = "ukr" Then sfile = "gipro_uzel_krovlya_rulon_user_2.gsu"
                If si_mgs = "ukm" Then sfile = "gipro_uzel_krovlya_membrana_user_2.gsu"
                If si_mgs = "upg_p" Then sfile = "gipro_uzel_panel_gorizont_p_user_2.gsu"
                If si_mgs = "upv_p" Then sfile = "gipro_uzel_panel_vertikal_p_user_2.gsu"
                If si_mgs = "ukp" Then sfile = "gipro_uzel_krovlya_panel_user_2.gsu"
                If si_mgs = "upl" Then sfile = "gipro_uzel_proflist_user_2.gsu"
                If si_mgs = "uns" Then sfile = "gipro_uzel_naves_user_2.gsu"
                On Error GoTo err_write
                FileOpen(1, stempdir_ & sfile, OpenMode.Output)
                On Error GoTo err_write_1
                ' Sheet 2 writes only columns A and B, rows 1 to 314, which makes 628 lines.
                For k = 1 To 2
                    For k1 = 1 To 314
                        If asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            s_c = asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value.ToString()
                            If InStr(s_c, Chr(34)) > 0 Then
                                s_c = Replace(s_c, Chr(34), Chr(39))
                            End If
                            WriteLine(1, s_c)
                        End If
                    Next
                Next
                FileClose(1)
                On Error GoTo 0
            End If
            ' Node sheets use the sheet index as the file suffix. For "upg", sheet 5 becomes
            ' gipro_uzel_panel_gorizont_user_5.gsu.
            If i <> 1 And i <> 2 Then
                If si_mgs = "upg" Then sfile = "gipro_uzel_panel_gorizont_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "upv" Then sfile = "gipro_uzel_panel_vertikal_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "ukr" Then sfile = "gipro_uzel_krovlya_rulon_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "ukm" Then sfile = "gipro_uzel_krovlya_membrana_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "upg_p" Then sfile = "gipro_uzel_panel_gorizont_p_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "upv_p" Then sfile = "gipro_uzel_panel_vertikal_p_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "ukp" Then sfile = "gipro_uzel_krovlya_panel_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "upl" Then sfile = "gipro_uzel_proflist_user_" + Format(i, "0") + (".gsu")
                If si_mgs = "uns" Then sfile = "gipro_uzel_naves_user_" + Format(i, "0") + (".gsu")
                On Error GoTo err_write
                FileOpen(1, stempdir_ & sfile, OpenMode.Output)
                On Error GoTo err_write_1
                ' Writes columns A to P, rows 1 to 102, giving 1632 lines per node sheet in the
                ' same column-by-column order.
                For k = 1 To 16
                    For k1 = 1 To 102
                        If asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value Is Nothing Then
                            WriteLine(1, "")
                        Else
                            s_c = asheet.Range(Chr(65 + k - 1) + Format(k1, "0")).Value.ToString()
                            If InStr(s_c, Chr(34)) > 0 Then
                                s_c = Replace(s_c, Chr(34), Chr(39))
                            End If
                            WriteLine(1, s_c)
                            ' Column P (k = 16) from row 5 down is checked character by character.
                            ' Any character whose lowercase code falls between 224 and 255 shows
                            ' the message once and stops the run, leaving the files already
                            ' written in place.
                            If k = 16 And k1 >= 5 Then
                                For m_i As Short = 1 To Len(s_c)
                                    If Asc(LCase(Mid(s_c, m_i, 1))) >= 224 And Asc(LCase(Mid(s_c, m_i, 1))) <= 255 Then
                                        MsgBox("Во вкладке " + asheet.Name + " имя колонки с доппараметрами указано кириллицей, допускается только латиница.",
                                   MsgBoxStyle.Critical, "Доппараметры")
                                        FileClose(1)
                                        xlapp.Workbooks.Close()
                                        xlapp.Quit()
                                        ToolStripProgressBar1.Visible = False
                                        Exit Sub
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
        ' This point is reached only after every sheet file has been written and closed.
        MsgBox("Конвертация выполнена успешно.",
                       MsgBoxStyle.Information, "Спецификация на узлы")
        ToolStripProgressBar1.Visible = False
        xlapp.Workbooks.Close()
        xlapp.Quit()


        Exit Sub
' Reached when the workbook cannot be opened. No output file exists yet, so only the workbooks are
' closed and Excel is quit.
m_err_op:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка открытия файла " + s_nv1 + ". " + Err.Description)
        On Error GoTo 0
        xlapp.Workbooks.Close()
        xlapp.Quit()
        Exit Sub
' Reached when FileOpen fails. Handle 1 is not open at that moment, so it is not closed here.
err_write:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка открытия файла " + sfile + ". " + Err.Description)
        On Error GoTo 0
        xlapp.Workbooks.Close()
        xlapp.Quit()
        ToolStripProgressBar1.Visible = False
        Exit Sub
' Reached on a failed write or cell read while handle 1 is open. It closes the handle and ends the
' method, leaving the files already written in place.
err_write_1:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ошибка записи файла " + sfile + ". " + Err.Description)
        On Error GoTo 0
        xlapp.Workbooks.Close()
        xlapp.Quit()
        ToolStripProgressBar1.Visible = False
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Each conversion menu handler follows the same order. It asks for confirmation, sets si_mgs
    ''' to its own code and then calls m_gsu1. Answering No leaves si_mgs unchanged and nothing is
    ''' converted.
    ''' </summary>
    Private Sub m_gsu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upg.Click
        Dim iResult As Short
        iResult = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ",
                         MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Спецификация на узлы")
        If iResult = MsgBoxResult.No Then
            Exit Sub
        End If
        si_mgs = "upg"
        Call m_gsu1()


    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Same flow as m_gsu_Click, using the "upv" workbook and file names.
    ''' </summary>
    Private Sub m_gsu_upv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_upv.Click
        Dim iResult As Short
        iResult = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ",
                         MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Спецификация на узлы")
        If iResult = MsgBoxResult.No Then
            Exit Sub
        End If
        si_mgs = "upv"
        Call m_gsu1()
    End Sub

    ''' <summary>
    ''' Same flow as m_gsu_Click, using the "ukr" workbook and file names.
    ''' </summary>
    Private Sub m_gsu_ukr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_gsu_ukr.Click
        Dim iResult As Short
        iResult = MsgBox("Для конвертации на компьютере должен быть установлен MS Excel. Выполнить конвертацию ? ",
                         MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Спецификация на узлы")
        If iResult = MsgBoxResult.No Then
            Exit Sub
        End If
        si_mgs = "ukr"
        Call m_gsu1()
    End Sub

End Class
