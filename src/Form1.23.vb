Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows an order dialog and waits for it the way okn_al waits for Form77: this form is
    ''' disabled and messages are pumped until the dialog's "Заказать" button enables it again.
    ''' The dialogs have no border and no other way out, so there is no cancel here.
    ''' </summary>
    Private Sub zakaz_dlg(ByVal f As Form)
        f.Show()
        Me.Enabled = False
        Do While (Not Me.Enabled)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Caption of the checked button among the given indexes of a radio array, "" when none is.
    ''' </summary>
    Private Function opt_text(ByVal o As VB6.RadioButtonArray, ByVal ParamArray ind() As Short) As String
        For Each k As Short In ind
            If o(k).Checked Then Return o(k).Text
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The code a caption gives in its last brackets: "Наружный (ДАН)" gives "ДАН", "Правая
    ''' однопольная (Оп, Пр)" gives "Оп Пр" and "9-17м3/(ч*м2) ... (2 класс)" gives "2 класс". A
    ''' caption without brackets ("Нешлифованные") gives "".
    ''' </summary>
    Private Function opt_kod(ByVal s As String) As String
        Dim a As Integer = InStrRev(s, "(")
        If a = 0 Then Return ""
        Return Replace(Mid(s, a + 1, InStrRev(s, ")") - a - 1), ",", "")
    End Function

    ''' <summary>
    ''' Rubber plates by GOST 7338-90, ordered in square metres. The catalogue row gives the type
    ''' (column 0), the thickness (column 1) and the mass of 1 m2 (column 2); rezina gives the
    ''' class, the kind, the grade and the hardness: "Пластина 1Ф-I-ТМКЩ-С-3, м2".
    ''' </summary>
    Private Sub rezin()
        Dim i As Short, s, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 7338-90"
                Case 2
                    zakaz_dlg(rezina)
                    ' Option1(6) is class 1 and Option1(0) class 2; Option1(1) is kind Ф and
                    ' Option1(2) kind Н. The grade and hardness captions are the codes themselves.
                    If rezina.Option1(6).Checked Then s = "1" Else s = "2"
                    If rezina.Option1(1).Checked Then s += "Ф" Else s += "Н"
                    s = "Пластина " & s & "-" & DBGrid2(0, DBGrid2_row).Value & "-" & opt_text(rezina.Option1, 3, 4, 5)
                    s = s & "-" & opt_text(rezina.Option1, 7, 8, 9, 10, 11, 12, 13, 14) & "-" & DBGrid2(1, DBGrid2_row).Value
                    Text1(2).Text = s & ", м2"
                Case 3
                    kol = InputBox("Введите количество, м2 :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2(2, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(kol) * Val(DBGrid2(2, DBGrid2_row).Value), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Steel door blocks by GOST 31173-2016. The catalogue row's column 0 is the block type (rows
    ''' 0 and 1 entrance doors, 2 and 3 the groups without classes, 4 ДСУЗ, as form11 checks them);
    ''' form11 adds opening direction, leaf construction, protection, threshold and leaves, the
    ''' strength class for the ordinary version and the thermal-air-sound classes when classed.
    ''' </summary>
    Private Sub dve_st()
        Dim i As Short, s, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 31173-2016"
                Case 2
                    zakaz_dlg(form11)
                    s = DBGrid2(0, DBGrid2_row).Value & " " & opt_kod(opt_text(form11.Option3, 8, 9)) & " " & opt_kod(opt_text(form11.Option2, 19, 20, 21))
                    s = s & " " & opt_kod(opt_text(form11.Option2, 3, 4, 5)) & " " & opt_kod(opt_text(form11.Option3, 0, 2)) & " " & opt_kod(opt_text(form11.Option3, 5, 6, 7))
                    ' The strength frame is shown only for the ordinary version (Option2(3)); the
                    ' frame itself reads as hidden while the dialog is hidden, so the option is
                    ' tested. "Класс М5 (высший)" gives "М5".
                    If form11.Option2(3).Checked Then s = s & " " & Mid(opt_text(form11.Option2, 0, 1, 2, 18, 22), 7, 2)
                    ' form11 lets the three properties be either all classed or all unclassed
                    ' (Option2(8), (11) and (15)); "(2 класс)" gives "2".
                    If Not form11.Option2(8).Checked Then
                        s = s & " " & Microsoft.VisualBasic.Left(opt_kod(opt_text(form11.Option2, 9, 6, 7)), 1) & "-" & Microsoft.VisualBasic.Left(opt_kod(opt_text(form11.Option2, 10, 13, 12)), 1) & "-" & Microsoft.VisualBasic.Left(opt_kod(opt_text(form11.Option2, 14, 17, 16)), 1)
                    End If
                    Text1(2).Text = s
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Particle boards by GOST 10632-2007. The catalogue row's column 0 holds the board size
    ''' ("2750х1830х16"); Form12 gives grade, sort, surface, grinding, water resistance and
    ''' emission class: "Плита П-А, I, М, Ш, Е1, 2750х1830х16".
    ''' </summary>
    Private Sub plita_psd()
        Dim i As Short, s, k, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 10632-2007"
                Case 2
                    zakaz_dlg(Form12)
                    ' "I сорт" gives "I"; surface, grinding and water resistance add their
                    ' bracketed code only when one is chosen.
                    s = "Плита " & opt_text(Form12.Option1, 0, 1) & ", " & Split(opt_text(Form12.Option2, 0, 1), " ")(0)
                    For Each k In New String() {opt_text(Form12.Option2, 2, 3), opt_text(Form12.Option2, 4, 5), opt_text(Form12.Option2, 6, 7)}
                        If opt_kod(k) <> "" Then s = s & ", " & opt_kod(k)
                    Next
                    Text1(2).Text = s & ", " & Microsoft.VisualBasic.Left(opt_text(Form12.Option2, 10, 11), 2) & ", " & DBGrid2(0, DBGrid2_row).Value
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Fire doors by GOST R 57327-2016. The catalogue row's column 0 is the door mark; form13 adds
    ''' the fire resistance type, its buttons standing top to bottom for EI 60, EI 30, EI 15 and the
    ''' smoke- and gas-tight EIS 60, EIS 30, EIS 15, and the opening.
    ''' </summary>
    Private Sub dve_st_poj()
        Dim i As Short, s, kol As String
        Dim ogn() As RadioButton = {form13.Option1, form13.Option2, form13.Option4, form13.Option5, form13.Option6, form13.Option7}
        Dim ogn_kod() As String = {"EI 60", "EI 30", "EI 15", "EIS 60", "EIS 30", "EIS 15"}
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ Р 57327-2016"
                Case 2
                    zakaz_dlg(form13)
                    s = DBGrid2(0, DBGrid2_row).Value
                    For k As Short = 0 To 5
                        If ogn(k).Checked Then s = s & " " & ogn_kod(k)
                    Next
                    Text1(2).Text = s & " " & opt_kod(opt_text(form13.Option3, 5, 6, 7))
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Ceramic bricks and stones by GOST 530-2012. The catalogue row gives the name with its type
    ''' code (column 0, "Кирпич КР"), size and format (column 1, "250х120х65/1НФ") and the mass of
    ''' one piece in kg (column 2). kirpich keeps its codes in hidden boxes: Text5 purpose, Text4
    ''' solid/hollow, Text1 strength, Text2 density class, Text3 frost grade; Check1 adds the
    ''' tongue-and-groove "-пг": "Кирпич КР-р-по 250х120х65/1НФ/150/2.0/50".
    ''' </summary>
    Private Sub kirpich1()
        Dim i As Short, s, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 530-2012"
                Case 2
                    zakaz_dlg(kirpich)
                    s = DBGrid2(0, DBGrid2_row).Value & kirpich.Text5.Text & kirpich.Text4.Text
                    If kirpich.Check1.Checked Then s = s & "-пг"
                    Text1(2).Text = s & " " & DBGrid2(1, DBGrid2_row).Value & "/" & kirpich.Text1.Text & "/" & kirpich.Text2.Text & "/" & kirpich.Text3.Text
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2(2, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(kol) * Val(DBGrid2(2, DBGrid2_row).Value), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' PVC window blocks by GOST 30674-99. Form7 is read as Case 2 + 70 reads it for wooden
    ''' windows; row 0 is a window (ОП) and row 1 a balcony door (БП).
    ''' </summary>
    Private Sub okno()
        Dim i, k As Short, s, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 30674-99"
                Case 2
                    zakaz_dlg(Form7)
                    s = ""
                    If DBGrid2.CurrentCell.RowIndex = 0 Then s = "ОП "
                    If DBGrid2.CurrentCell.RowIndex = 1 Then s = "БП "
                    If Form7.Option2(0).Checked = True Then s = s & "СП "
                    If Form7.Option2(1).Checked = True Then s = s & "Р "
                    If Form7.Option2(2).Checked = True Then s = s & "РСП "
                    For k = 0 To 9
                        If Form7.Option3(k).Checked = True Then s = s & Microsoft.VisualBasic.Left(Form7.Option3(k).Text, 2) & " "
                    Next
                    If Form7.Option2(3).Checked = True Then s = s & "K "
                    If Form7.Check2.CheckState = CheckState.Checked Then s = s & Form7.Text1.Text & "-" & Form7.Text2.Text & "-" & Form7.Text3.Text
                    If Form7.Check2.CheckState = CheckState.Unchecked Then s = s & Form7.Text1.Text & "-" & Form7.Text2.Text
                    Text1(2).Text = s
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' PVC door blocks by GOST 30970-2014: no order dialog of their own (Form66 carries the
    ''' aluminium codes ДАН/ДАВ and serves dve_al), so the catalogue row's column 0 is the whole
    ''' designation.
    ''' </summary>
    Private Sub dve()
        sht("ГОСТ 30970-2014", "Введите количество, шт :")
    End Sub

    ''' <summary>
    ''' Aluminium door blocks by GOST 23747-2015, all codes from Form66 in the order of its frames:
    ''' purpose, leaf filling, threshold, leaves, hand, burglar resistance, transom, opening type:
    ''' "ДАН Г П Оп Л Р".
    ''' </summary>
    Private Sub dve_al()
        Dim i As Short, s, kol As String
        For i = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 23747-2015"
                Case 2
                    zakaz_dlg(Form66)
                    s = opt_kod(opt_text(Form66.Option1, 0, 1)) & " " & opt_kod(opt_text(Form66.Option2, 0, 1, 2)) & " " & opt_kod(opt_text(Form66.Option3, 0, 1))
                    s = s & " " & opt_kod(opt_text(Form66.Option3, 4, 8)) & " " & opt_kod(opt_text(Form66.Option3, 9, 10))
                    If Form66.Check1.Checked Then s = s & " " & opt_kod(Form66.Check1.Text)
                    If Form66.Check2.Checked Then s = s & " " & opt_kod(Form66.Check2.Text)
                    Text1(2).Text = s & " " & opt_kod(opt_text(Form66.Option3, 7, 6, 5, 12))
                Case 3
                    kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    Text1(3).Text = kol
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

End Class
