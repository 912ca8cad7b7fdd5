Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ' Catalogue routines called by DBGrid2_MouseDoubleClick. Each one walks spec columns 0 to 5 like
    ' its neighbours: column 1 gets the standard, 2 the name from the clicked row DBGrid2_row, 3 the
    ' quantity asked from the user, 4 the unit mass and 5 the total. Cancelling or leaving a prompt
    ' blank leaves at once, keeping what was already staged.

    ''' <summary>
    ''' Notes list: the double-clicked cell's text is shown in full. The dispatcher calls this before
    ''' it sets DBGrid2_row, so the grid's current cell is read here.
    ''' </summary>
    Private Sub prim()
        MsgBox(DBGrid2.CurrentCell.Value & "", MsgBoxStyle.Information, Frame2.Text)
    End Sub

    ''' <summary>Sack paper (ibut 91): column 0 mark, column 1 mass of 1 m2 in grams.</summary>
    Private Sub bumaga()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 2228-81"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Бумага мешочная " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м2"
                Case 3
                    s10 = InputBox("Введите площадь бумаги, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    ' Grams per m2 become kilograms: 78 gives 0.078, and 100 m2 of it 7.80.
                    DBGrid2_Col = 1
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.000")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(s10), "0.00")
            End Select
        Next i
    End Sub

    ''' <summary>Bakelite plywood (ibut 95): column 0 mark, 1 thickness, 2 mass of 1 m2.</summary>
    Private Sub faner()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 11539-83"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Фанера " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & "  б=" & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "мм, м2"
                Case 3
                    s10 = InputBox("Введите площадь фанеры, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Asbestos-cement pipes (ibut 96): column 0 nominal bore, 1 pipe length, 2 mass of 1 m. Yes
    ''' orders running metres, No whole pipes of the catalogue length, Cancel writes nothing new.
    ''' </summary>
    Private Sub truasb()
        Dim s10, dlina As String
        Dim Napr As Short = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
        If Napr = 2 Then Exit Sub
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 1839-80"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Труба БНТ-" & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    DBGrid2_Col = 1
                    dlina = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ""
                    If Napr = 7 Then Text1(2).Text = Text1(2).Text & "  l=" & dlina
                    If Napr = 6 Then Text1(2).Text = Text1(2).Text & ", м"
                Case 3
                    s10 = InputBox("Введите количество труб, шт(м.п.) :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    If Napr = 7 Then Text1(3).Text = s10
                    If Napr = 6 Then Text1(3).Text = Format(Val(s10), "0.0")
                Case 4
                    ' A pipe weighs its catalogue length in metres times the mass of 1 m: 3950 mm
                    ' at 6.0 kg gives 23.70.
                    DBGrid2_Col = 2
                    If Napr = 7 Then Text1(4).Text = Format(Val(dlina) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                    If Napr = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    If Napr = 7 Then Text1(5).Text = Format(Val(s10) * Val(dlina) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                    If Napr = 6 Then Text1(5).Text = Format(Val(s10) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>Gypsum-fibre sheets (ibut 97): column 0 thickness, 1 type, 2 mass of 1 m2.</summary>
    Private Sub gvl()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ Р 51829-2001"
                Case 2
                    DBGrid2_Col = 1
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-А-ПК"
                    DBGrid2_Col = 0
                    Text1(2).Text = Text1(2).Text & "  б=" & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "мм" & ", м2"
                Case 3
                    s10 = InputBox("Введите площадь листов, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Expanded polystyrene boards (ibut 98): column 0 mark, 1 density. The thickness is asked
    ''' for the name, the volume for the quantity.
    ''' </summary>
    Private Sub psb()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 15588-86"
                Case 2
                    s10 = InputBox("Задайте толщину утеплителя ,мм :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & " б=" & s10 & "мм, м3"
                Case 3
                    s10 = InputBox("Укажите количество утеплителя ,м3 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    ' The density is the mass of 1 m3: 25 kg/m3 and 4 m3 give 100.0.
                    DBGrid2_Col = 1
                    Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>Studs (ibut 100): column 0 thread diameter, 1 length, 2 mass of 1000 pieces.</summary>
    Private Sub shpil()
        krep("ГОСТ 22042-76", "Шпилька M" & DBGrid2(0, DBGrid2_row).Value & "x" & DBGrid2(1, DBGrid2_row).Value, "Введите количество шпилек, шт :", 2, "0.0#####", "0.0#####")
    End Sub

    ''' <summary>Porous rubber gaskets (ibut 107): column 0 mark, 1 section, 2 mass of 1 m.</summary>
    Private Sub procl()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 19177-81"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Прокладка " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & " " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м"
                Case 3
                    s10 = InputBox("Введите количество, м.п. :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0####")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0####")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Lining and partition systems (ibut 110, sources knauf1 to knauf4): column 0 name, 1 unit,
    ''' 2 unit mass. The series is the part of the Frame2 caption after "серия ".
    ''' </summary>
    Private Sub knauf1()
        Dim s10, ed As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    ' "Облицовка системы KNAUF серия 1.073.9-2.08.1" gives "Серия 1.073.9-2.08.1".
                    Text1(1).Text = "Серия " & Mid(Frame2.Text, InStr(Frame2.Text, "серия ") + 6)
                Case 2
                    DBGrid2_Col = 1
                    ed = DBGrid2(DBGrid2_Col, DBGrid2_row).Value.ToString
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", " & ed
                Case 3
                    s10 = InputBox("Введите количество , " & ed & " :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0##")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>Building nails (ibut 112): column 0 diameter, 1 length, 2 mass of 1000 pieces.</summary>
    Private Sub gvozdi()
        krep("ГОСТ 4028-63", "Гвоздь " & DBGrid2(0, DBGrid2_row).Value & "x" & DBGrid2(1, DBGrid2_row).Value, "Введите количество гвоздей, шт :", 2, "0.0#####", "0.0#####")
    End Sub

    ''' <summary>Wing nuts (ibut 114): column 0 thread, 1 mass of 1000 pieces.</summary>
    Private Sub barash()
        krep("ГОСТ 3032-76", "Гайка-барашек " & DBGrid2(0, DBGrid2_row).Value, "Введите количество гаек, шт :", 1, "0.0#####", "0.0#####")
    End Sub

    ''' <summary>Barbed wire (ibut 115): column 0 mark, 1 wire diameter, 2 mass of 1 m.</summary>
    Private Sub koluch()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 285-69"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Проволока колючая одноосная рифленая " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м"
                Case 3
                    s10 = InputBox("Введите количество, м.п. :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0####")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0####")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Square-mesh netting (ibut 116): column 0 mesh number, 1 wire diameter, 2 mass of 1 m2.
    ''' </summary>
    Private Sub setka_kvad()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 3306-88"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Сетка " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-"
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м2"
                Case 3
                    s10 = InputBox("Введите количество сетки, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Refractory shapes of class ШБ (ibut 117, table огнеупор): column 0 shape number, 1 sizes,
    ''' 2 mass of one piece.
    ''' </summary>
    Private Sub shb()
        ogneup("Кирпич ШБ-", "Введите количество изделий, шт :")
    End Sub

    ''' <summary>
    ''' Shared flow of the bricks of ГОСТ 8691-73: column 0 mark after slovo, 1 sizes, 2 mass of one piece.
    ''' </summary>
    Private Sub ogneup(ByVal slovo As String, ByVal vopros As String)
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 8691-73"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = slovo & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & " " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 3
                    s10 = InputBox(vopros, "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>Window and door hinges (ibut 118): column 0 mark; the catalogue has no mass.</summary>
    Private Sub petl()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 5088-2005"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Петля " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 3
                    s10 = InputBox("Введите количество петель, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""
            End Select
        Next i
    End Sub

    ''' <summary>Short hemp (ibut 119): column 0 mark, ordered by mass in kilograms.</summary>
    Private Sub penyka()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 9993-74*"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Пенька короткая " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", кг"
                Case 3
                    s10 = InputBox("Введите количество пеньки, кг :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Fireclay bricks (ibut 122, table кирпич_ш): column 0 mark, 1 sizes, 2 mass of one brick.
    ''' </summary>
    Private Sub shamot()
        ogneup("Кирпич шамотный ", "Введите количество кирпича, шт :")
    End Sub

    ''' <summary>
    ''' Three-layer panels (ibut 126): column 0 mark, 1 thickness, 2 mass of 1 m2. The order is the
    ''' length, the RAL colours of the outer and inner facing and the area; b_zakaz turns True only
    ''' when all of them are given, so a cancel anywhere leaves the dispatcher writing nothing. The
    ''' colours follow the first "/" of the name, which the dispatcher moves to the next row.
    ''' </summary>
    Private Sub sendv()
        Dim s10, dlina, ral1, ral2 As String
        b_zakaz = False
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 32603-2021"
                Case 2
                    dlina = InputBox("Введите длину панели, мм :", "Заполнение спецификации")
                    If dlina = "" Then Exit Sub
                    ral1 = InputBox("Введите цвет наружной облицовки по RAL :", "Заполнение спецификации")
                    If ral1 = "" Then Exit Sub
                    ral2 = InputBox("Введите цвет внутренней облицовки по RAL :", "Заполнение спецификации")
                    If ral2 = "" Then Exit Sub
                    ' Mark "ПТС МВ", 150 mm, 6000 mm and colours 9003 and 7004 give "Панель ПТС
                    ' МВ-150 l=6000, м2/RAL 9003/RAL 7004".
                    DBGrid2_Col = 0
                    Text1(2).Text = "Панель " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-"
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & " l=" & dlina & ", м2"
                    Text1(2).Text = Text1(2).Text & "/RAL " & ral1 & "/RAL " & ral2
                Case 3
                    s10 = InputBox("Введите площадь панелей, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    b_zakaz = True
                Case 4
                    DBGrid2_Col = 2
                    Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Welded tubular sheet piles (ibut 127): column 0 outer diameter, 1 wall, 2 mass of 1 m. Yes
    ''' orders running metres, No pieces with a length prompt, Cancel writes nothing new.
    ''' </summary>
    Private Sub trubospunt()
        Dim s10, dlina As String
        Dim Napr As Short = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
        If Napr = 2 Then Exit Sub
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ Р 52664-2010"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Шпунт трубчатый " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                    DBGrid2_Col = 1
                    Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    If Napr = 7 Then
                        dlina = InputBox("Введите длину шпунта, мм :", "Заполнение спецификации")
                        If dlina = "" Then Exit Sub
                        Text1(2).Text = Text1(2).Text & "  l=" & dlina
                    End If
                    If Napr = 6 Then Text1(2).Text = Text1(2).Text & ", м"
                Case 3
                    s10 = InputBox("Введите количество шпунта, шт(м.п.) :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    If Napr = 7 Then Text1(3).Text = s10
                    If Napr = 6 Then Text1(3).Text = Format(Val(s10), "0.0")
                Case 4
                    ' Pieces scale the mass of 1 m by the length: 12000 mm at 103.0 kg gives 1236.00.
                    DBGrid2_Col = 2
                    If Napr = 7 Then Text1(4).Text = Format(Val(dlina) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                    If Napr = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    If Napr = 7 Then Text1(5).Text = Format(Val(s10) * Val(dlina) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                    If Napr = 6 Then Text1(5).Text = Format(Val(s10) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Steel gates (ibut 103 when Frame2 does not show the steel door standard): column 0 mark;
    ''' the standard is the part of the Frame2 caption from "ГОСТ" on. The catalogue has no mass.
    ''' </summary>
    Private Sub vor_st()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    If InStr(Frame2.Text, "ГОСТ") > 0 Then Text1(1).Text = Mid(Frame2.Text, InStr(Frame2.Text, "ГОСТ"))
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = "Ворота " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 3
                    s10 = InputBox("Введите количество ворот, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""
            End Select
        Next i
    End Sub

End Class
