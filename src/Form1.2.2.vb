' Scans a user-chosen range of rows in the specification grid for repeated names and reports each
' pair in a Yes/No box, where answering No stops the scan. Rows whose mark ends in "*" are handled
' apart: a plain row is matched only against later plain rows by name, and a starred row only
' against later starred rows whose name, A, B, C and type all agree. The grid is first brought to
' the fixed specification query, and the cursor cell is saved before the scan and put back at the
' end or on error.
Imports System.Security.Cryptography
Imports System.Threading.Thread


Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Bounds come from Command4 (first row) and from Command5 after its first three characters are
    ''' dropped. Both are 1-based row numbers, so the message text adds 1 back to the zero-based
    ''' indexes.
    ''' </summary>
    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        Dim col, col_next, col_msg As Short
        Dim tt5, tt6, tt7, tt8, tt9, tt10, tt11, nn1, cc1, cc2, nn2, cc11 As String
        Dim nn300 As Single
        Dim col300, col301, col302, col303 As Short
        On Error GoTo er
        ' The column indexes used below (0 mark, 2 name, 6 to 8 A/B/C, 9 type) hold only for this
        ' exact query, so any other record source is replaced through Command12 first.
        If data1_RecordSource <> "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por" Then
            Command12_Click(Command12, New System.EventArgs())
        End If
        Dim NN1T As String = Command4.Text
        Dim NN2T As String = Command5.Text
        ' Val gives 0 for non-numeric text, but CDbl throws, which lands in er.
        If Val(NN1T) > CDbl(Microsoft.VisualBasic.Right(NN2T, Microsoft.VisualBasic.Len(NN2T) - 3)) Then
            col = CShort(MsgBox("Правильно задайте строки !", MsgBoxStyle.Critical))
            Exit Sub
        End If


        DBGrid1_Col = 2 'Наименование


        sys9 = sys8

        col = MsgBox("Произвести поиск совпадений наименований ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Поиск совпадений")

        ' MsgBox returns 7 for No.
        If col = 7 Then Exit Sub

        ' With "3" and "xx 10" the outer loop runs over indexes 2 to 8, and the inner loops reach
        ' index 9.
        col300 = Val(NN1T) - 1
        col301 = CDbl(Microsoft.VisualBasic.Right(NN2T, Microsoft.VisualBasic.Len(NN2T) - 3)) - 1
        col302 = -1                                'строка курсора
        col303 = -1                                ' колонка курсора
        col302 = DBGrid1.CurrentCell.RowIndex
        col303 = DBGrid1.CurrentCell.ColumnIndex
        nn300 = 0
        ' The outer loop stops one row early because every compared row lies after the current
        ' one.
        For col = col300 To col301 - 1 Step 1

            DBGrid1_Col = 0
            nn2 = DBGrid1.Item(DBGrid1_Col, col).Value

            DBGrid1_Col = 2 'Наименование
            cc2 = DBGrid1.Item(DBGrid1_Col, col).Value            'naim

            DBGrid1_Col = 6 ' A
            tt8 = DBGrid1.Item(DBGrid1_Col, col).Value            'A
            DBGrid1_Col = 7 ' B
            tt9 = DBGrid1.Item(DBGrid1_Col, col).Value            'B
            DBGrid1_Col = 8 ' c
            tt10 = DBGrid1.Item(DBGrid1_Col, col).Value            'c
            DBGrid1_Col = 9
            tt11 = DBGrid1.Item(DBGrid1_Col, col).Value

            ' Only one leading space is removed from the type, and likewise from names, so values
            ' differing only by that space still count as equal.
            If (Microsoft.VisualBasic.Left(tt11, 1) = " ") Then
                tt11 = Microsoft.VisualBasic.Right(tt11, Microsoft.VisualBasic.Len(tt11) - 1)
            End If
            ' Empty or single-space names and starred rows skip the plain-name search and go to
            ' the starred branch.
            If cc2 = "" Or cc2 = " " Or (Microsoft.VisualBasic.Right(nn2, 1) = "*") Then GoTo m100


            If (Microsoft.VisualBasic.Left(cc2, 1) = " ") Then
                cc2 = Microsoft.VisualBasic.Right(cc2, Microsoft.VisualBasic.Len(cc2) - 1)
            End If
            For col_next = col + 1 To col301 Step 1
                If col_next = col Then GoTo m200

                ' Moving the cursor to each compared row lets the user see it behind the prompt.
                ' The final or error branch moves it back.
                DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, col_next)

                DBGrid1_Col = 0
                nn1 = DBGrid1.Item(DBGrid1_Col, col_next).Value

                DBGrid1_Col = 2 ' элемент ( для поиска совпадений)
                cc1 = DBGrid1.Item(DBGrid1_Col, col_next).Value


                If (Microsoft.VisualBasic.Left(cc1, 1) = " ") Then
                    cc1 = Microsoft.VisualBasic.Right(cc1, Microsoft.VisualBasic.Len(cc1) - 1)
                End If
                ' A plain row is never reported against a starred one.
                If cc2 = cc1 And (Microsoft.VisualBasic.Right(nn1, 1) <> "*") Then
                    col_msg = CShort(MsgBox("Совпадение " & cc2 & ".  Строки " & Str(col + 1) & ", " & Str(col_next + 1) & ".  Продолжить ?", MsgBoxStyle.YesNo, "Поиск совпадений"))
                    If col_msg = 7 Then Exit Sub

                End If
m200:
            Next


m100:
            ' A plain row falls through to here after its own search and leaves at m400, so only
            ' starred rows with a name continue.
            If cc2 = "" Or cc2 = " " Then
                GoTo m300
            End If
            If (Microsoft.VisualBasic.Right(nn2, 1) <> "*") Then
                GoTo m400
            End If

            If (Microsoft.VisualBasic.Left(cc2, 1) = " ") Then
                cc2 = Microsoft.VisualBasic.Right(cc2, Microsoft.VisualBasic.Len(cc2) - 1)
            End If

            For col_next = col + 1 To col301 Step 1
                If col_next = col Then GoTo m600

                DBGrid1_Col = 0
                nn1 = DBGrid1.Item(DBGrid1_Col, col_next).Value

                DBGrid1_Col = 2 ' элемент ( для поиска совпадений)
                cc1 = DBGrid1.Item(DBGrid1_Col, col_next).Value 'naim

                DBGrid1_Col = 6 ' A
                tt5 = DBGrid1.Item(DBGrid1_Col, col_next).Value            'A
                DBGrid1_Col = 7 ' B
                tt6 = DBGrid1.Item(DBGrid1_Col, col_next).Value            'B
                DBGrid1_Col = 8 ' c
                tt7 = DBGrid1.Item(DBGrid1_Col, col_next).Value            'C
                DBGrid1_Col = 9
                cc11 = DBGrid1.Item(DBGrid1_Col, col_next).Value

                If (Microsoft.VisualBasic.Left(cc11, 1) = " ") Then cc11 = Microsoft.VisualBasic.Right(cc11, Microsoft.VisualBasic.Len(cc11) - 1)

                If (Microsoft.VisualBasic.Left(cc1, 1) = " ") Then
                    cc1 = Microsoft.VisualBasic.Right(cc1, Microsoft.VisualBasic.Len(cc1) - 1)
                End If
                ' Both rows must be starred and agree on name, A, B, C and the trimmed type. Any
                ' single difference means no report.
                If cc2 = cc1 And (Microsoft.VisualBasic.Right(nn1, 1) = "*") And tt5 = tt8 And tt6 = tt9 And tt7 = tt10 And cc11 = tt11 Then
                    col_msg = CShort(MsgBox("Совпадение " & cc2 & ".  Строки " & Str(col + 1) & ", " & Str(col_next + 1) & ".  Продолжить ?", MsgBoxStyle.YesNo, "Поиск совпадений"))
                    If col_msg = 7 Then Exit Sub

                End If
m600:
            Next
m400:
m300:
        Next col
        col = MsgBox("Поиск совпадений закончен ", MsgBoxStyle.Information, "Поиск совпадений")
        ' Only the saved row is restored. The column stays wherever the cursor is now.
        DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, col302)
        DBGrid1.Focus()
        Exit Sub
' Any runtime failure, such as a bad bound or a cell that cannot be read as text, comes here. The
' saved cell is restored only when neither index is -1.
er:
        col = MsgBox("Ошибка при подсчете - проверте правильность задания строк или заполняемость полей !", MsgBoxStyle.Critical, "Подсчет арматуры")
        If col302 <> -1 And col303 <> -1 Then DBGrid1.CurrentCell = DBGrid1(CInt(col303), CInt(col302))

        DBGrid1.Focus()

    End Sub


End Class
