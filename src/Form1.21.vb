Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ' Fill-in routines called by DBGrid2_MouseDoubleClick, one per catalogue. Each walks spec
    ' columns 0 to 5 like the routines in Form1.11.vb: column 1 gets the standard, 2 the name, 3
    ' the quantity asked from the user, 4 the unit mass and 5 the total, all read from the clicked
    ' catalogue row DBGrid2_row. Cancelling or leaving a prompt blank leaves the routine at once,
    ' and the handler then writes what is already filled.

    ''' <summary>
    ''' Shared flow of the rolled and bent profiles: metres (Yes) or pieces of a given length (No),
    ''' as in the profile branches of DBGrid2_MouseDoubleClick. kg is the mass of one metre. With
    ''' Combo2 enabled and Frame5 shown the name takes the fraction form "Слово (размер
    ''' стандарт/ низ) l=длина" that the AutoLISP output splits, and the standard column is
    ''' emptied once the row is complete.
    ''' </summary>
    Private Sub prokat(ByVal gost As String, ByVal slovo As String, ByVal razm As String, ByVal kg As Double, ByVal niz As String, ByVal chego As String, ByVal chegoMn As String)
        Dim ed As Short = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
        If ed = 2 Then Exit Sub
        Dim dlin, kol, drob As String
        Dim skob As Boolean = Combo2.Enabled = True And Frame5.Visible = True
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = gost
                Case 2
                    drob = ""
                    If skob Then drob = " " & gost & "/" & niz & ")"
                    If skob Then Text1(2).Text = slovo & " (" & razm Else Text1(2).Text = slovo & " " & razm
                    If ed = 7 Then
                        dlin = InputBox("Введите длину " & chego & ", мм :", "Заполнение спецификации")
                        If dlin = "" Then Exit Sub
                        If skob Then Text1(2).Text = Text1(2).Text & drob & " l=" & dlin Else Text1(2).Text = Text1(2).Text & "  l=" & dlin
                    Else
                        Text1(2).Text = Text1(2).Text & drob & ", м"
                    End If
                Case 3
                    kol = InputBox("Введите количество " & chegoMn & ", шт(м.п.) :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    If ed = 7 Then Text1(3).Text = kol Else Text1(3).Text = Format(Val(kol), "0.0")
                Case 4
                    ' Pieces scale the metre mass by the length: 6000 mm at 3.05 kg gives 18.30.
                    If ed = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * kg, "0.00") Else Text1(4).Text = Format(kg, "0.00")
                Case 5
                    If ed = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * kg, "0.0") Else Text1(5).Text = Format(Val(kol) * kg, "0.0")
                    If skob Then Text1(1).Text = ""
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Equal-leg angle, Case 2 + 16 ("уголок": b, t, mass of 1 m): the unequal-leg branch of
    ''' DBGrid2_MouseDoubleClick with two sizes instead of three.
    ''' </summary>
    Private Sub ugol1()
        prokat("ГОСТ 8509-93", "Уголок", DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value, Val(DBGrid2.Item(2, DBGrid2_row).Value), " " & Combo2.Text, "уголка", "уголков")
    End Sub

    ''' <summary>
    ''' Sheet steel, Case 2 + 20 ("лист гладкий": thickness, MAX width, MAX length, standard number)
    ''' and 2 + 21 ("лист рифленный": thickness, mass of 1 m2). Rows 0 to 24 of the smooth
    ''' table are strip to ГОСТ 103-2006 (the document button opens that standard for them): the
    ''' width is asked and the strip goes through the profile flow. Sheet is ordered in m2 (Yes) or
    ''' in pieces of a given width and length (No); smooth sheet weighs 7.85 kg per m2 and mm.
    ''' </summary>
    Private Sub list()
        Dim ed As Short
        Dim gost, shir, dlin, kol, razm As String
        Dim kg As Double
        DBGrid2_Col = 0
        If ibut = 2 + 20 And DBGrid2.CurrentCell.RowIndex < 25 Then
            shir = InputBox("Введите ширину полосы, мм :", "Заполнение спецификации")
            If shir = "" Then Exit Sub
            ' 4 x 40 strip: 4 * 40 * 7.85 / 1000 = 1.256 kg per metre.
            prokat("ГОСТ " & DBGrid2.Item(3, DBGrid2_row).Value, "Полоса", DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "x" & shir, Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(shir) * 7.85 / 1000, " " & Combo2.Text, "полосы", "полос")
            Exit Sub
        End If
        ed = MsgBox("Заказ в м2 (Да) или в шт. (Нет) ?", 35, "Заполнение спецификации")
        If ed = 2 Then Exit Sub
        razm = "б=" & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
        If ibut = 2 + 21 Then
            gost = "ГОСТ 8568-77"
            kg = Val(DBGrid2.Item(1, DBGrid2_row).Value)
        Else
            gost = "ГОСТ " & DBGrid2.Item(3, DBGrid2_row).Value
            kg = Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 7.85
        End If
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = gost
                Case 2
                    If Combo2.Enabled = True And Frame5.Visible = True Then
                        Text1(2).Text = "Лист (" & razm & " " & gost & "/ " & Combo2.Text & ")"
                    Else
                        Text1(2).Text = "Лист " & razm
                    End If
                    If ed = 7 Then
                        shir = InputBox("Введите ширину листа, мм :", "Заполнение спецификации")
                        If shir = "" Then Exit Sub
                        dlin = InputBox("Введите длину листа, мм :", "Заполнение спецификации")
                        If dlin = "" Then Exit Sub
                        Text1(2).Text = Text1(2).Text & " " & shir & "x" & dlin
                    Else
                        Text1(2).Text = Text1(2).Text & ", м2"
                    End If
                Case 3
                    kol = InputBox("Введите количество листов, шт(м2) :", "Заполнение спецификации")
                    If kol = "" Then Exit Sub
                    If ed = 7 Then Text1(3).Text = kol Else Text1(3).Text = Format(Val(kol), "0.0")
                Case 4
                    ' A piece weighs the m2 mass times its area: 10 mm, 1500 x 6000 gives 78.5 * 9.
                    If ed = 7 Then kg = kg * Val(shir) * Val(dlin) / 1000000
                    Text1(4).Text = Format(kg, "0.00")
                Case 5
                    Text1(5).Text = Format(Val(kol) * kg, "0.0")
                    If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Self-tapping screws, Case 2 + 31 (ГОСТ 10618-80) and 2 + 32 (ГОСТ 10619-80), one table for
    ''' both ("винты самонарезающие": d, l, mass of 1000 pieces).
    ''' </summary>
    Private Sub vint()
        Dim gost As String = "ГОСТ 10619-80"
        If ibut = 2 + 31 Then gost = "ГОСТ 10618-80"
        krep(gost, "Винт " & DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value, "Введите количество винтов, шт :", 2)
    End Sub

    ''' <summary>
    ''' Hot-dip galvanized sheet, Case 2 + 36 ("оцинкованная сталь": thickness, mass of 1 m2),
    ''' ordered in m2. The order codes are asked with a default: purpose (ХШ, ХП, ПК, ОН), pattern
    ''' (КР, НР) and coating class (П, 1, 2). The name is the fraction "ОЦ (размер/коды), м2" that
    ''' the AutoLISP output splits, so the standard stays in it.
    ''' </summary>
    Private Sub ocin1()
        Dim s10, kod As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                Case 2
                    kod = InputBox("Назначение-узор-класс покрытия (ХШ, ХП, ПК или ОН - КР или НР - П, 1 или 2) :", "Заполнение спецификации", "ОН-НР-1")
                    If kod = "" Then Exit Sub
                    ' Thickness 0.8 and ХП-НР-1 give "ОЦ (б=0.8 ГОСТ 19904-90/ХП-НР-1 ГОСТ
                    ' 14918-2020), м2".
                    Text1(2).Text = "ОЦ (б=" & DBGrid2.Item(0, DBGrid2_row).Value & " ГОСТ 19904-90/" & kod & " ГОСТ 14918-2020), м2"
                Case 3
                    s10 = InputBox("Введите количество листа, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 1
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Precast well elements, Case 2 + 61 (Колодец: марка, D, d, h, mass in t, lxb or a, document,
    ''' note). The document column names the standard or series that holds the element.
    ''' </summary>
    Private Sub butin1()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = DBGrid2.Item(6, DBGrid2_row).Value
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                Case 3
                    s10 = InputBox("Введите количество элементов, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 4
                Case 4
                    ' 0.105 t gives 105 kg, and 4 pieces 420.
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * 1000 * Val(s10), "0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Precast steps, Case 2 + 63 (Ступени: марка, l, b, h, mass in kg).
    ''' </summary>
    Private Sub stupeni()
        sht_kg("ГОСТ 8717-2016", "", "Введите количество ступеней, шт :", 4)
    End Sub

    ''' <summary>
    ''' Short-link chain, Case 2 + 64 (Цепь: calibre d, pitch t, mass of 1 m), ordered in metres.
    ''' </summary>
    Private Sub cepi()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ EN 818-3-2011"
                Case 2
                    Text1(2).Text = "Цепь " & DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value & ", м"
                Case 3
                    s10 = InputBox("Введите длину цепи, м :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 2
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Trough sheet piling, Case 2 + 65 (шпунт: марка, b, h, t, mass of 1 m), in pieces of a given
    ''' length. The standard follows the row the same way as the document button: row 0, rows 1 to
    ''' 8, and the rows after them.
    ''' </summary>
    Private Sub shpunt()
        Dim s10, dlin As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    If DBGrid2.CurrentCell.RowIndex = 0 Then Text1(1).Text = "ТУ 14-102-8-2003"
                    If DBGrid2.CurrentCell.RowIndex > 0 And DBGrid2.CurrentCell.RowIndex < 9 Then Text1(1).Text = "ГОСТ Р 53629-2009"
                    If DBGrid2.CurrentCell.RowIndex > 8 Then Text1(1).Text = "ТУ 14-2-879-89"
                Case 2
                    Text1(2).Text = "Шпунт " & DBGrid2.Item(0, DBGrid2_row).Value
                    dlin = InputBox("Введите длину шпунта, мм :", "Заполнение спецификации")
                    If dlin = "" Then Exit Sub
                    Text1(2).Text = Text1(2).Text & " l=" & dlin
                Case 3
                    s10 = InputBox("Введите количество шпунтин, шт :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 4
                Case 4
                    ' 12000 mm at 74 kg per metre gives 888.0.
                    Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                Case 5
                    Text1(5).Text = Format(Val(s10) * Val(dlin) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Shared flow of the items ordered in pieces whose mass the spec leaves empty (door and window
    ''' blocks): standard, name from column 0 and the quantity. With razm set, the opening width and
    ''' height are asked and follow the name as in the fire-door branch: "марка  900x2100(h)".
    ''' </summary>
    Private Sub sht(ByVal gost As String, ByVal vopros As String, Optional ByVal razm As Boolean = False)
        Dim s10, shir As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = gost
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                    If razm Then
                        shir = InputBox("Введите ширину проема, мм :", "Заполнение спецификации")
                        If shir = "" Then Exit Sub
                        s10 = InputBox("Введите высоту проема, мм :", "Заполнение спецификации")
                        If s10 = "" Then Exit Sub
                        Text1(2).Text = Text1(2).Text & "  " & shir & "x" & s10 & "(h)"
                    End If
                Case 3
                    s10 = InputBox(vopros, "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                Case 4
                    Text1(4).Text = ""
                    Text1(5).Text = ""
                Case 5
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Wooden and combined door blocks, Case 2 + 68 (table "475": марка, opening width and height).
    ''' </summary>
    Private Sub dver_425()
        sht("ГОСТ 475-2016", "Введите количество дверных блоков, шт :")
    End Sub

    ''' <summary>
    ''' Reinforcing wire, Case 2 + 74 (Проволока: diameter, section, mass of 1 m): the rebar flow of
    ''' DBGrid2_MouseDoubleClick, metres (Yes) or bars of a given length (No), with the mass
    ''' decimals of m_kolz and m_kolz1.
    ''' </summary>
    Private Sub bt1()
        Dim ed As Short = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
        If ed = 2 Then Exit Sub
        Dim s10, dlin, tsv As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 6727-80"
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value & "Вр-I"
                    If ed = 7 Then
                        dlin = InputBox("Введите длину стержня, мм :", "Заполнение спецификации")
                        If dlin = "" Then Exit Sub
                        Text1(2).Text = Text1(2).Text & " l=" & dlin
                    Else
                        Text1(2).Text = Text1(2).Text & " , м"
                    End If
                Case 3
                    s10 = InputBox("Введите количество стержней, шт(м.п.) :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    If ed = 7 Then Text1(3).Text = s10 Else Text1(3).Text = Format(Val(s10), "0.0")
                    DBGrid2_Col = 2
                Case 4
                    tsv = "0." & New String("0", Val(m_kolz.Text))
                    If ed = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), tsv)
                    If ed = 6 Then Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), tsv)
                Case 5
                    tsv = "0." & New String("0", Val(m_kolz1.Text))
                    If ed = 7 Then Text1(5).Text = Format(Val(s10) * Val(dlin) / 1000 * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), tsv)
                    If ed = 6 Then Text1(5).Text = Format(Val(s10) * Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), tsv)
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Woven wire mesh, Case 2 + 77 ("Сетка плетеная": mesh number, wire diameter, mesh opening,
    ''' width, mass of 1 m2, standard). Column 5 holds the whole standard ("ГОСТ 5336-80" or "ГОСТ
    ''' 3826-82"), as the document button reads it.
    ''' </summary>
    Private Sub setkaplet()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = DBGrid2.Item(5, DBGrid2_row).Value
                Case 2
                    ' Mesh 20 of 2 mm wire reads "Сетка 20-2, м2".
                    Text1(2).Text = "Сетка " & DBGrid2.Item(0, DBGrid2_row).Value & "-" & DBGrid2.Item(1, DBGrid2_row).Value & ", м2"
                Case 3
                    s10 = InputBox("Введите количество сетки, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 4
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Shared flow of the items ordered in pieces with the mass of one piece in kg in column mas:
    ''' standard, name word followed by column 0, quantity, unit mass and total with one decimal.
    ''' </summary>
    Private Sub sht_kg(ByVal gost As String, ByVal slovo As String, ByVal vopros As String, ByVal mas As Short)
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = gost
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = slovo & DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                Case 3
                    s10 = InputBox(vopros, "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = mas
                Case 4
                    Text1(4).Text = DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Hatches for cable wells, Case 2 + 78 (Люки: марка, Т heavy or Л light, mass in kg).
    ''' </summary>
    Private Sub luku()
        sht_kg("ГОСТ 8591-76", "Люк ", "Введите количество люков, шт :", 1)
    End Sub

    ''' <summary>
    ''' Manhole hatches, Case 2 + 79 (Люки1: марка, mass in kg).
    ''' </summary>
    Private Sub butin2()
        sht_kg("ГОСТ 3634-99", "Люк ", "Введите количество люков, шт :", 1)
    End Sub

    ''' <summary>
    ''' Bent Z-profile, Case 2 + 80 ("z профиль": h, b, s, mass of 1 m). As a bent profile its steel
    ''' grade goes into the fraction with ГОСТ 11474-76, like the bent angles and channels.
    ''' </summary>
    Private Sub zprof()
        Dim mnk As String = ""
        Do While Mid(Combo2.Text, Len(mnk) + 1, 1) <> " " And Len(mnk) < Len(Combo2.Text)
            mnk = mnk & Mid(Combo2.Text, Len(mnk) + 1, 1)
        Loop
        prokat("ГОСТ 13229-78", "Зетовый профиль", DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value & "x" & DBGrid2.Item(2, DBGrid2_row).Value, Val(DBGrid2.Item(3, DBGrid2_row).Value), " " & mnk & " ГОСТ 11474-76", "профиля", "профилей")
    End Sub

    ''' <summary>
    ''' Shared flow of the fasteners ordered in pieces with the mass of 1000 pieces in column mas.
    ''' </summary>
    Private Sub krep(ByVal gost As String, ByVal nazv As String, ByVal vopros As String, ByVal mas As Short, Optional ByVal fm4 As String = "0.0000", Optional ByVal fm5 As String = "0.000")
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = gost
                Case 2
                    Text1(2).Text = nazv
                Case 3
                    s10 = InputBox(vopros, "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = mas
                Case 4
                    ' 62.4 kg per 1000 gives 0.0624 for one and 6.240 for 100.
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000, fm4)
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(s10), fm5)
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Fine-thread hexagon bolts, Case 2 + 82 with the "болт" table (thread as written, such as
    ''' "M16x1.5", l, mass of 1000).
    ''' </summary>
    Private Sub blt1()
        krep("ГОСТ Р ИСО 8765-2013", "Болт " & DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value, "Введите количество болтов, шт :", 2)
    End Sub

    ''' <summary>
    ''' Hexagon head screws, Case 2 + 82 with the "4017_2013" table (thread, l, mass of 1000).
    ''' </summary>
    Private Sub blt2()
        krep("ГОСТ Р ИСО 4017-2013", "Винт " & DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value, "Введите количество винтов, шт :", 2)
    End Sub

    ''' <summary>
    ''' Hexagon nuts, Case 2 + 83 ("Гайки В": thread, s, m, mass of 1000).
    ''' </summary>
    Private Sub guika()
        krep("ГОСТ ISO 4032-2014", "Гайка " & DBGrid2.Item(0, DBGrid2_row).Value, "Введите количество гаек, шт :", 3)
    End Sub

    ''' <summary>
    ''' Square tube, Case 2 + 85 ("Труба квадратная": a, s, mass of 1 m).
    ''' </summary>
    Private Sub tr_kva()
        prokat("ГОСТ 8639-82", "Труба", DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value, Val(DBGrid2.Item(2, DBGrid2_row).Value), " " & Combo2.Text, "трубы", "труб")
    End Sub

    ''' <summary>
    ''' Aluminium windows of a profile system, Case 2 + 86 (марка, description). The system's name
    ''' is the last seven characters of the Frame2 caption, as the series of the gland branch is;
    ''' the opening size is asked.
    ''' </summary>
    Private Sub tp_ok()
        sht("Система " & Microsoft.VisualBasic.Right(Frame2.Text, 7), "Введите количество окон, шт :", True)
    End Sub

    ''' <summary>
    ''' Aluminium doors of a profile system, Case 2 + 87, laid out as tp_ok.
    ''' </summary>
    Private Sub tp_dv()
        sht("Система " & Microsoft.VisualBasic.Right(Frame2.Text, 7), "Введите количество дверей, шт :", True)
    End Sub

    ''' <summary>
    ''' Polyethylene film, Case 2 + 88 ("Пленка полиэтиленовая": марка, thickness, mass of 1 m2),
    ''' ordered in m2.
    ''' </summary>
    Private Sub butin()
        Dim s10 As String
        For i As Short = 0 To 5
            DBGrid1_Col = i
            Select Case i
                Case 0
                Case 1
                    Text1(1).Text = "ГОСТ 10354-82"
                Case 2
                    Text1(2).Text = "Пленка полиэтиленовая " & DBGrid2.Item(0, DBGrid2_row).Value & " " & DBGrid2.Item(1, DBGrid2_row).Value & ", м2"
                Case 3
                    s10 = InputBox("Введите количество пленки, м2 :", "Заполнение спецификации")
                    If s10 = "" Then Exit Sub
                    Text1(3).Text = s10
                    DBGrid2_Col = 2
                Case 4
                    Text1(4).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value), "0.000")
                Case 5
                    Text1(5).Text = Format(Val(DBGrid2.Item(DBGrid2_Col, DBGrid2_row).Value) * Val(s10), "0.0")
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Closed welded profile, Case 2 + 107 ("Труба прямоугольная": h, b, s, mass of 1 m).
    ''' </summary>
    Private Sub tr_kva1()
        prokat("ГОСТ 30245-2003", "Профиль", DBGrid2.Item(0, DBGrid2_row).Value & "x" & DBGrid2.Item(1, DBGrid2_row).Value & "x" & DBGrid2.Item(2, DBGrid2_row).Value, Val(DBGrid2.Item(3, DBGrid2_row).Value), " " & Combo2.Text, "профиля", "профилей")
    End Sub

End Class
