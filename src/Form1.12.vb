Imports VB = Microsoft.VisualBasic

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the six output columns in order, 0 to 5. Column 0 is left untouched. Cancelling the
    ''' quantity prompt ends the routine, so columns 4 and 5 keep whatever they held before.
    ''' </summary>
    Private Sub knauf()
        Dim dlina As String
        Dim col As Short
        For col = 0 To 5
            DBGrid1_Col = col
            Select Case DBGrid1_Col
                Case 0

                Case 1
                    ' The document reference column holds fixed text for every row this routine
                    ' handles.
                    Text1(1).Text = "Серия 1.073.9-2.08.1"
                Case 2
                    DBGrid2_Col = 0
                    ' The unit threshold uses the current cell's row index, but the name itself is
                    ' read from DBGrid2_row. Rows 0 to 13 get ", м" appended and later rows get no
                    ' unit suffix. Leaving DBGrid2_Col at 2 makes branches 4 and 5 read column 2.
                    If DBGrid2.CurrentCell.RowIndex <= 13 Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м" Else Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    DBGrid2_Col = 2
                Case 3
                    ' The same row split chooses between a prompt in running metres and a prompt
                    ' in pieces. An empty answer, including Cancel, leaves dlina as "".
                    If DBGrid2.CurrentCell.RowIndex <= 13 Then dlina = InputBox("Введите количество , м.п. :", "Заполнение спецификации") Else dlina = InputBox("Введите количество , шт :", "Заполнение спецификации")
                    If dlina = "" Then
                        Exit Sub
                    Else
                        Text1(3).Text = dlina
                    End If
                Case 4
                    If DBGrid2.CurrentCell.RowIndex <= 17 Then
                        ' Rows 0 to 17 show the unit value with up to two decimals. Later rows
                        ' allow up to five decimals.
                        Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0#")
                    Else
                        Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0####")
                    End If
                    ' Rows past 31 get a blank unit mass, whatever the two formats above produced.
                    If DBGrid2.CurrentCell.RowIndex > 31 Then Text1(4).Text = ""
                Case 5
                    If DBGrid2.CurrentCell.RowIndex <= 17 Then
                        ' The total is the unit value from column 2 times the quantity. Val stops
                        ' at the first character it cannot read, so "12,5" counts as 12.
                        Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0")
                    Else
                        ' These tests overlap and are not exclusive, so the last one that matches
                        ' decides the format. For example, a quantity of 10 first gets "0.0####"
                        ' and then "0.0###". A quantity of 250 passes the first three tests and
                        ' ends with "0.0##". The larger the quantity, the fewer decimals are kept.
                        If Val(dlina) <= 10 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0####")
                        If Val(dlina) >= 10 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0###")
                        If Val(dlina) >= 100 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0##")
                        If Val(dlina) >= 1000 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0")
                    End If
                    ' Rows past 31 get a blank total, overriding the format chosen above.
                    If DBGrid2.CurrentCell.RowIndex > 31 Then Text1(5).Text = ""
            End Select
        Next col
    End Sub
    ''' <summary>
    ''' Builds a gypsum-board line. The name is column 1 with "-А-ПК", then the thickness from
    ''' column 0 in mm. Mass is the column 2 value per m2 times the entered area.
    ''' </summary>
    Private Sub gips()
        Dim dlina As String
        Dim col As Short
        For col = 0 To 5
            DBGrid1_Col = col
            Select Case DBGrid1_Col
                Case 0

                Case 1
                    Text1(1).Text = "ГОСТ 6266-97"
                Case 2
                    DBGrid2_Col = 1
                    ' The description is assembled in two steps because the two parts come from
                    ' different grid columns. The thickness is appended after the first step.
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-А-ПК"
                    DBGrid2_Col = 0
                    Text1(2).Text = Text1(2).Text & "  б=" & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "мм" & ", м2"
                Case 3
                    dlina = InputBox("Введите площадь гипсокартона, м2 :", "Заполнение спецификации")
                    If dlina = "" Then
                        Exit Sub
                    Else
                        Text1(3).Text = dlina
                    End If
                Case 4
                    DBGrid2_Col = 2
                    ' Setting DBGrid2_Col to 2 here is what lets branch 5 read the same unit value
                    ' for its product.
                    Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 5
                    ' For example, a unit value of 9.5 and an area of "20" give "190.0". An area
                    ' typed with a comma is cut at the comma by Val.
                    Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(dlina), "0.0")
            End Select
        Next col
    End Sub
    ''' <summary>
    ''' Fills an insulation line. Grid column 1 goes into the reference column and column 0 into the
    ''' name, in m2. Both mass columns are always left blank, so only the entered quantity carries a
    ''' number.
    ''' </summary>
    Private Sub techno()
        Dim dlina As String
        Dim col As Short
        For col = 0 To 5
            DBGrid1_Col = col
            Select Case DBGrid1_Col
                Case 0

                Case 1
                    DBGrid2_Col = 1
                    Text1(1).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                Case 2
                    DBGrid2_Col = 0
                    Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м2"
                Case 3
                    dlina = InputBox("Укажите количество материала ,м2 :", "Заполнение спецификации")
                    If dlina = "" Then
                        Exit Sub
                    Else
                        Text1(3).Text = dlina
                    End If
                Case 4
                    Text1(4).Text = ""
                Case 5
                    Text1(5).Text = ""
            End Select
        Next col
    End Sub
    ''' <summary>
    ''' Builds a steel pipe line. Its wording depends on the standard number taken from Frame2.Text,
    ''' the leading word of Combo2, the diameter and the answers to quality-group questions. Mass
    ''' comes from the grid or, for one standard, from a formula.
    ''' </summary>
    Private Sub trub1()
        ' MsgBox returns 6 for Yes (running metres), 7 for No (pieces, with a length prompt) and 2
        ' for Cancel. Later code tests only 6 and 7.
        Dim Napr As Short = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", vbYesNoCancel Or vbQuestion, "Заполнение спецификации")
        If Napr = 2 Then Exit Sub

        Dim otvet As Short

        Dim b As Short
        Dim DBText As String
        Dim dlina1, dlina2, kolvo, diametr, sort As String

        Dim Diametr0, stenka, vibor As String
        Dim col As Short
        For col = 0 To 5
            DBGrid1_Col = col
            Select Case DBGrid1_Col
                Case 0

                Case 1
                    ' The standard is built from the last 8 characters of the frame caption.
                    ' Because the text starts with "ГОСТ ", every InStr test below that matches
                    ' returns a position above 1, so "> 1" works as "contains".
                    Text1(1).Text = "ГОСТ " & VB.Right(Frame2.Text, 8)
                Case 2
                    DBText = ""
                    If Combo2.Enabled = True And Frame5.Visible = True Then
                        ' Copies Combo2's text up to its first space, or the whole text if it has
                        ' no space.
                        Do While Mid(Combo2.Text, Len(DBText) + 1, 1) <> " " And Len(DBText) < Len(Combo2.Text)
                            DBText = DBText & Mid(Combo2.Text, Len(DBText) + 1, 1)
                        Loop

                        ' For these three standards the word is followed by a space. For all
                        ' others it is prefixed with "-" so that it can be glued straight after
                        ' the size.
                        If InStr(1, Text1(1).Text, "10704") > 1 Or
                           InStr(1, Text1(1).Text, "8732") > 1 Or
                           InStr(1, Text1(1).Text, "8696") > 1 Then
                            DBText = DBText & " "
                        Else
                            DBText = "-" & DBText & " "
                        End If
                    End If
                    DBGrid2_Col = 0
                    Diametr0 = DBGrid2(DBGrid2_Col, DBGrid2_row).Value

                    ' An opening bracket is used only when a word was taken from Combo2 and the
                    ' standard is one of these three. The matching ")" is added when the
                    ' description is finished.
                    If (InStr(1, Text1(1).Text, "10704") > 1 Or
                        InStr(1, Text1(1).Text, "8732") > 1 Or
                        InStr(1, Text1(1).Text, "3262") > 1) And
                        DBText <>
                        "" Then
                        sort = "("
                    Else
                        sort = ""
                    End If
                    ' Column 0 is the outer diameter. At 478 or more, the inner reference becomes
                    ' 10706-76 and the group prefix is cleared.
                    If Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) >= 478 Then
                        vibor = " ГОСТ 10706-76"
                        diametr = ""
                    Else
                        vibor = " ГОСТ 10705-80"
                    End If
                    Do
                        ' Quality-group questions for a welded pipe. They are skipped when Check2
                        ' is unchecked, and for 11068 and 8732. Standard 8696 jumps straight to
                        ' the label with no group.
                        If InStr(1, Text1(1).Text, "11068") > 1 Or InStr(1, Text1(1).Text, "8732") > 1 Or Check2.CheckState = CheckState.Unchecked Then Exit Do
                        If InStr(1, Text1(1).Text, "8696") > 1 Then GoTo met_back
                        diametr = ""
                        ' The first Yes sets the group prefix and jumps past the seamless loop. If
                        ' all four answers are No, the loop asks the questions again, so a group
                        ' must be chosen to go on.
                        otvet = MsgBox("Заказать трубу с нормированием только механических свойств ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                        If otvet = vbYes Then
                            diametr = " А-"
                            GoTo met_back
                        End If
                        otvet = MsgBox("Заказать трубу с нормированием только химического состава ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                        If otvet = vbYes Then
                            diametr = " Б-"
                            GoTo met_back
                        End If
                        otvet = MsgBox("Заказать трубу с нормированием и механических свойств и химического состава ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                        If otvet = vbYes Then
                            diametr = " В-"
                            GoTo met_back
                        End If
                        otvet = MsgBox("Заказать трубу с нормированием испытательного гидравлического давления ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                        If otvet = vbYes Then
                            diametr = " Д-"
                            GoTo met_back
                        End If
                    Loop


                    Do
                        ' Only standard 8732 stays in this loop. It switches the inner reference
                        ' to 8731-74 and offers a fifth group, Г. All No answers repeat the
                        ' questions here too.
                        If InStr(1, Text1(1).Text, "8732") > 1 Then
                            vibor = " ГОСТ 8731-74"
                            diametr = ""
                            otvet = MsgBox("Заказать трубу с нормированием только механических свойств ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                            If otvet = vbYes Then
                                diametr = " А-"
                                Exit Do
                            End If
                            otvet = MsgBox("Заказать трубу с нормированием только химического состава ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                            If otvet = vbYes Then
                                diametr = " Б-"
                                Exit Do
                            End If
                            otvet = MsgBox("Заказать трубу с нормированием и механических свойств и химического состава ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                            If otvet = vbYes Then
                                diametr = " В-"
                                Exit Do
                            End If
                            otvet = MsgBox("Заказать трубу с нормированием механических свойств на термообработанных образцах и химического состава ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                            If otvet = vbYes Then
                                diametr = " Г-"
                                Exit Do
                            End If
                            otvet = MsgBox("Заказать трубу с нормированием испытательного гидравлического давления ?", vbYesNo Or vbQuestion, "Группа по показателю качества")
                            If otvet = vbYes Then
                                diametr = " Д-"
                                Exit Do
                            End If
                        Else
                            Exit Do

                        End If
                    Loop
met_back:
                    ' DBGrid2_Col is still 0 from above, so this reads the diameter. The wall from
                    ' column 1 is kept in stenka for the mass formula.
                    Text1(2).Text = "Труба " & sort & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                    DBGrid2_Col = 1
                    stenka = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    ' The pipe length is asked only for pieces. In metre mode dlina1 stays empty,
                    ' and Val of it is 0.
                    If Napr = 7 Then
                        dlina1 = InputBox("Введите длину трубы, мм :", "Заполнение спецификации")
                    End If

                    If dlina1 = "" And Napr = 7 Then
                        Exit Sub
                    End If

                    ' For example, diameter 57, wall 3, length 6000, word "Ст3 " and group " В-"
                    ' give a pieces line of "Труба (57x3x6000 " + standard + "/ В-Ст3  ГОСТ
                    ' 10705-80)". The metre line drops the length and ends with "), м".
                    If (InStr(1, Text1(1).Text, "10704") > 1 Or InStr(1, Text1(1).Text, "8732") > 1 Or InStr(1, Text1(1).Text, "3262") > 1) And
                       DBText <>
                       "" Then
                        If Napr = 7 Then Text1(2).Text = Text1(2).Text & "x" & dlina1 & " " & Text1(1).Text & "/" & diametr & DBText & vibor & ")"
                        If Napr = 6 Then Text1(2).Text = Text1(2).Text & " " & Text1(1).Text & "/" & diametr & DBText & vibor & "), м"
                    Else
                        If InStr(1, Text1(1).Text, "8696") > 1 Then
                            If Napr = 7 Then Text1(2).Text = Text1(2).Text & "x" & dlina1 & "-" & DBText
                            If Napr = 6 Then Text1(2).Text = Text1(2).Text & "-" & DBText & ", м"
                        Else
                            ' With standard 3262 and no Combo2 word, the length is joined with "-"
                            ' instead of "x". Here DBText already begins with "-" when it is set.
                            If Napr = 7 And InStr(1, Text1(1).Text, "3262") = 0 Then Text1(2).Text = Text1(2).Text & "x" & dlina1 & DBText
                            If Napr = 7 And InStr(1, Text1(1).Text, "3262") > 1 Then Text1(2).Text = Text1(2).Text & "-" & dlina1 & DBText
                            If Napr = 6 Then Text1(2).Text = Text1(2).Text & DBText & ", м"
                        End If
                    End If
                Case 3
                    kolvo = InputBox("Введите количество труб, шт(м.п.) :", "Заполнение спецификации")
                    If kolvo = "" Then
                        Exit Sub
                    Else
                        If Napr = 7 Then Text1(3).Text = kolvo
                        ' In metre mode the quantity is shown with one decimal. In pieces mode the
                        ' text is kept as typed.
                        If Napr = 6 Then Text1(3).Text = Format(Val(kolvo), "0.0")
                    End If
                Case 4
                    ' Column 2 holds the mass of one metre. In pieces mode it is scaled by the
                    ' length in mm, so 6000 mm at 3.5 gives "21.00".
                    If VB.Right(Frame2.Text, 5) <> "68-81" Then
                        DBGrid2_Col = 2
                        If Napr = 7 Then Text1(4).Text = Format(Val(dlina1) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        If Napr = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                    Else
                        ' For standard 68-81 the mass of one metre is worked out as pi × wall ×
                        ' 7.9 × (diameter − wall) / 1000. For example, D=57 and s=3 give about
                        ' 4.02, and a 6000 mm piece gives "24.12".
                        If Napr = 7 Then Text1(4).Text = Format(Val(dlina1) / 1000 * (3.1415 * Val(stenka) * 7.9 * (Val(Diametr0) - Val(stenka)) / 1000), "0.00")
                        If Napr = 6 Then Text1(4).Text = Format((3.1415 * Val(stenka) * 7.9 * (Val(Diametr0) - Val(stenka)) / 1000), "0.00")
                    End If
                Case 5
                    ' Format can write a comma as the decimal mark, and Val reads only a point. So
                    ' the first comma is turned into a point before multiplying, and "24,12" times
                    ' 10 gives "241.2".
                    dlina1 = Text1(4).Text
                    b = InStr(1, dlina1, ",", CompareMethod.Text)
                    If b > 0 Then dlina1 = VB.Left(dlina1, b - 1) & "." & VB.Right(dlina1, Len(dlina1) - b)
                    Text1(5).Text = Format(Val(kolvo) * Val(dlina1), "0.0")
                    ' The reference column is blanked when a Combo2 word was used, unless the
                    ' standard is 68-81 or 8696.
                    If Combo2.Enabled = True And Frame5.Visible = True And
                        VB.Right(Frame2.Text, 5) <> "68-81" And
                        InStr(1, Text1(1).Text, "8696") = 0 Then Text1(1).Text = ""
            End Select
        Next col
    End Sub
End Class
