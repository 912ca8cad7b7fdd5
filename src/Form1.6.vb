Imports System.Resources
Imports System.Management

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a double-clicked catalogue row in DBGrid2 into one specification row in DBGrid1.
    ''' Text1(0) to Text1(5) act as a staging area: they are cleared, then the branch chosen by
    ''' ibut fills them in column order. It does so either inline, through a For loop over ak
    ''' that prompts for units, length and quantity, or inside a helper routine. Control then
    ''' reaches label 10, which may append a row, copies Text1(1) to Text1(5) into row j,
    ''' colours it, and for catalogue 2 + 124 splits the name over two rows. Exit Sub paths
    ''' write nothing, while GoTo 10 paths write whatever was staged so far.
    ''' </summary>
    Private Sub DBGrid2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DBGrid2.MouseDoubleClick
        ' ak drives every per-column loop and is also reused as a plain counter inside the
        ' Form9 block. j is the DBGrid1 row that finally receives the staged texts, and row1
        ' later flags that a row was appended.
        Dim ak, kod, row1 As Short
        Dim i, Col, j As Short
        ' Answers from InputBox stay strings and only pass through Val when a number is
        ' needed, so "6000" and "6000 mm" both read as 6000, while text that does not start
        ' with a number reads as 0.
        Dim dlin, kol, red As String
        Dim dlin1 As String
        ' sd becomes 1 only when the reinforcement branch with P1 shown appends a row itself;
        ' that value stops the block after label 10 from appending a second one.
        Dim sd As Short = 0
        ' appw1 holds MsgBox results. With style 35 (Yes/No/Cancel plus a question icon) Yes
        ' returns 6, No returns 7 and Cancel returns 2; in the profile branches 6 means
        ' ordering in linear metres and 7 means pieces with a length prompt.
        Dim appw1 As Short
        Dim adr As String
        Dim org As Short
        Dim rl As String
        Dim ko As Short

        ' The grid keeps the mouse capture while this handler runs; given up here, the clicks
        ' reach the order dialogs that the branches below show and wait for.
        DBGrid2.Capture = False

        ' With more than two rows in DBGrid1 and kl shown, the double-click is handed to ooo
        ' and nothing else here runs, so no prompt appears and no row is written.
        If DBGrid1.RowCount > 2 And kl.Visible = True Then
            ooo()
            Exit Sub
        End If

        ' The Frame2 caption decides whether the clicked grid is the notes list; in that case
        ' prim handles the click and the specification is left as it was.
        If Frame2.Text = "Примечания и информация" Then
            prim()
            Exit Sub
        End If

        sys9 = sys8

        ' xxx runs on every double-click unless dsys6 equals 1; dsys6 = 1 is also the
        ' condition that enables row appending after label 10.
        If dsys6 <> 1 Then xxx()

        ' Reading DBGrid1.CurrentCell throws when the grid has no current cell. The handler at
        ' 201 resumes at 202, so row1, j and i then keep their initial value 0 and the result
        ' goes to the first row.
        On Error GoTo 201
        row1 = DBGrid1.CurrentCell.RowIndex
        j = DBGrid1.CurrentCell.RowIndex
        i = DBGrid1.CurrentCell.ColumnIndex
        GoTo 202
201:
        Resume 202
202:
        ' From here on no error handler is active, so an exception, for example from a typed
        ' answer that cannot be converted to Short, leaves the event handler.
        On Error GoTo 0

        Col = DBGrid2.CurrentCell.ColumnIndex
        ' DBGrid2_row is a form-level field, so the helper routines called below read from the
        ' same selected catalogue row as the inline branches.
        DBGrid2_row = DBGrid2.CurrentCell.RowIndex

        Do While sys1 = "" And sys2 = "" And sys3 = "" And sys4 = ""
        Loop

        ' All six staging boxes start empty, so any column a branch leaves alone (the mass
        ' columns of several catalogues, for example) is written to the grid as an empty
        ' string.
        For ak = 0 To 5
            Text1(ak).Text = ""
        Next ak

        ' ibut picks the catalogue branch. Case labels are written as 2 plus an offset, and
        ' cases that hold only a routine call leave the whole filling of Text1 to that
        ' routine.
        Select Case ibut
            Case 2 + 16
                ugol1()
            Case 2 + 17
                ' Yes (6) orders in linear metres and skips the length prompt; No (7) orders
                ' pieces and asks for a length in millimetres; Cancel (2) leaves the
                ' specification untouched.
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                ' The columns are filled in order 0 to 5 because later steps use earlier ones:
                ' the standard set at ak = 1 is copied into the bracketed name at ak = 2, and
                ' the catalogue column chosen at ak = 4 is reused for the total at ak = 5.
                For ak = 0 To 5
                    ' DBGrid1_Col only tracks which column is being staged; the values
                    ' themselves go into Text1 and reach DBGrid1 in the copy loop after label
                    ' 10.
                    DBGrid1_Col = ak
                    Select Case ak
                        ' Nothing is staged for column 0: the copy after label 10 starts at
                        ' column 1, so DBGrid1 column 0 keeps whatever it already held.
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 8510-86"
                        Case 2
                            ' These locals hold the optional bracket parts; in the plain form
                            ' they all stay empty, so the concatenations below add nothing.
                            Dim Chr, Cat, Aqf, A As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            ' With Combo2 enabled and Frame5 visible, the standard moves into
                            ' the name together with the Combo2 text. For example, standard S
                            ' and Combo2 text G give "(axbxc S/ G) l=6000", and the standard
                            ' column is emptied again at ak = 5.
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & Combo2.Text
                                A = "/"
                                ' red captures the standard that ak = 1 has just placed in
                                ' Text1(1), prefixed by a space; this only works because ak =
                                ' 1 runs before ak = 2.
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            ' Catalogue columns 0 and 1 are joined with "x"; column 2 is added
                            ' below, together with either the length or the metre suffix.
                            Text1(2).Text = "Уголок " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = DBGrid2_Col + 1
                            Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = DBGrid2_Col + 1
                            ' The length is asked only in pieces mode; in metre mode dlin
                            ' stays empty and none of the metre-mode formulas read it.
                            If appw1 = 7 Then dlin = InputBox("Введите длину уголка, мм :", "Заполнение спецификации")
                            ' An empty length (Cancel or a blank answer) jumps to label 10, so
                            ' the row is still written, holding the standard and a partial
                            ' name such as "Уголок axbx" with no quantity or masses.
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & " l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & ", м"
                        Case 3
                            ' In pieces mode the count is copied as typed; in metre mode the
                            ' number of metres is reformatted to one decimal, so "12" becomes
                            ' 12.0 with the local decimal separator.
                            kol = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            ' Column 3 is the per-metre value for this catalogue. Pieces mode
                            ' scales it by the length in metres, so 6000 mm and 3.05 give 6000
                            ' / 1000 * 3.05 = 18.30; metre mode shows the column value itself.
                            DBGrid2_Col = 3
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            ' The total recomputes the product times the quantity rather than
                            ' reading Text1(4), so the two-decimal rounding of the unit mass
                            ' does not enter it: 4 pieces of the example above give 4 * 6 *
                            ' 3.05 = 73.2.
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            ' Emptying the standard here pairs with the bracketed name built
                            ' at ak = 2, which already contains the standard.
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            ' Follows the angle branch step for step, except that the name takes only
            ' catalogue column 0 and the per-metre mass is read from column 5.
            Case 2 + 18
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 8240-97"
                        Case 2
                            Dim Chr, Cat, Aqf, A As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & Combo2.Text
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            ' Without dimension columns to join, the name is the type word,
                            ' the optional opening bracket and the column 0 value, followed by
                            ' the length or ", м".
                            Text1(2).Text = "Швеллер " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            If appw1 = 7 Then dlin = InputBox("Введите длину швеллера, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & " l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество швеллеров, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            ' DBGrid2_Col keeps 5 after this step, and the total at ak = 5
                            ' reads the same column.
                            DBGrid2_Col = 5
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            Case 2 + 19
                ' Catalogue rows below 17 only show an information message first; the
                ' selection is still processed afterwards.
                If DBGrid2.CurrentCell.RowIndex < 17 Then MsgBox("Внимание! ГОСТ 8239-89 не действует!", MsgBoxStyle.Information, "Дополнительная информация")
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            ' For this catalogue the standard is "ГОСТ " plus the text of
                            ' catalogue column 6 rather than a fixed string.
                            DBGrid2_Col = 6
                            Text1(1).Text = "ГОСТ " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 2
                            Dim Chr, Cat, Aqf, A As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & Combo2.Text
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            ' Rows from 17 on are named differently: the prefix depends on the
                            ' unit answer, "МД-" for pieces and "НД-" for metres, and the
                            ' length follows after " х " instead of "l=".
                            If DBGrid2.CurrentCell.RowIndex < 17 Then
                                Text1(2).Text = "Двутавр " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                If appw1 = 7 Then dlin = InputBox("Введите длину двутавра, мм :", "Заполнение спецификации")
                                If dlin = "" And appw1 = 7 Then
                                    GoTo 10
                                End If
                                If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & "  l=" & dlin
                                If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & " l=" & dlin
                                If appw1 = 6 Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & ", м"
                            Else
                                If appw1 = 7 Then Text1(2).Text = "Двутавр " + Chr & "МД-" + DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                If appw1 = 6 Then Text1(2).Text = "Двутавр " + Chr & "НД-" + DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                If appw1 = 7 Then dlin = InputBox("Введите длину двутавра, мм :", "Заполнение спецификации")
                                If dlin = "" And appw1 = 7 Then GoTo 10
                                If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & " х " & dlin
                                ' In this form the length comes before the bracketed standard
                                ' and Combo2 text rather than after it.
                                If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & " х " & dlin & red & A & Aqf & Cat
                                If appw1 = 6 Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & ", м"
                            End If
                        Case 3
                            kol = InputBox("Введите количество двутавров, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            DBGrid2_Col = 5
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak

            Case 2 + 20, 2 + 21
                list()
            Case 2 + 22, 2 + 23, 2 + 122
                ' When P1 is visible the units question is skipped and appw1 keeps its initial
                ' 0. None of the 6 or 7 branches below then run, and the P1 steps supply the
                ' length and the quantity instead.
                If P1.Visible = False Then
                    appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                End If
                ' Only Cancel on the units question ends the handler here; with P1 shown appw1
                ' is 0 and the loop always runs.
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                            ' With P1 shown and at least one of Text4 to Text6 visible, a
                            ' Text4 value that Val reads as 0 ends the handler before anything
                            ' is written.
                            If P1.Visible = True And Text4.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
                            If P1.Visible = True And Text5.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
                            If P1.Visible = True And Text6.Visible = True And Val(Text4.Text) = 0 Then Exit Sub
                        Case 1
                            ' Catalogue 2 + 122 has a fixed standard of its own. The other two
                            ' catalogues take the standard from the tip_arm caption, and a
                            ' caption matching none of the four leaves the standard empty.
                            If ibut <> 2 + 122 Then
                                If tip_arm.Text = "Тип арматуры - АIII" Then Text1(1).Text = "ГОСТ 5781-82"
                                If tip_arm.Text = "Тип арматуры - А400" Then Text1(1).Text = "ГОСТ 34028-2016"
                                If tip_arm.Text = "Тип арматуры - А500" Then Text1(1).Text = "ГОСТ 34028-2016"
                                If tip_arm.Text = "Тип арматуры - А500С" Then Text1(1).Text = "ГОСТ 34028-2016"

                            Else
                                Text1(1).Text = "ГОСТ 31938-2012"
                            End If
                        Case 2
                            DBGrid2_Col = 0
                            ' The class suffix depends on the catalogue and the tip_arm
                            ' caption; for 2 + 22 every caption other than the АIII one gives
                            ' the same A240 suffix. The trailing spaces are part of the text
                            ' placed before " l=".
                            If ibut = 2 + 22 And tip_arm.Text = "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A-I   "
                            If ibut = 2 + 23 And tip_arm.Text = "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A-III  "
                            If ibut = 2 + 22 And tip_arm.Text <> "Тип арматуры - АIII" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A240   "
                            If ibut = 2 + 23 And tip_arm.Text = "Тип арматуры - А400" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A400  "
                            If ibut = 2 + 23 And tip_arm.Text = "Тип арматуры - А500" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A500  "
                            If ibut = 2 + 23 And tip_arm.Text = "Тип арматуры - А500С" Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-A500С  "
                            ' For 2 + 122 the name joins catalogue columns 0 to 3 in the form
                            ' c0-c1-c2/c3.
                            If ibut = 2 + 122 Then
                                Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-"
                                DBGrid2_Col = 1
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "-"
                                DBGrid2_Col = 2
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "/"
                                DBGrid2_Col = 3
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            End If
                            ' dlin_min stays empty unless a range was asked for, and its
                            ' emptiness later chooses between the single-length and the range
                            ' name.
                            Dim dlin_min As String
                            dlin_min = ""
                            ' Lengths are asked only in pieces mode without P1. With Check3
                            ' ticked on catalogue 2 + 23 both a minimum and a maximum are
                            ' asked, and any length above 11700 mm only shows a warning and is
                            ' still accepted.
                            If appw1 = 7 And P1.Visible = False Then
                                If ibut = 2 + 23 And Check3.CheckState = CheckState.Checked Then
                                    dlin_min = InputBox("Введите MIN длину стержня, мм :", "Заполнение спецификации")
                                    If Val(dlin_min) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")
                                    dlin = InputBox("Введите MAX длину стержня, мм :", "Заполнение спецификации")
                                    If Val(dlin) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")

                                Else
                                    dlin = InputBox("Введите длину стержня, мм :", "Заполнение спецификации")
                                    If Val(dlin) > 11700 Then MsgBox("Заказ стержней длиней 11700мм лучше не делать !")
                                End If
                            End If
                            ' An empty length in pieces mode jumps to label 10 and writes the
                            ' standard and the bare name. This exit is also taken when only
                            ' the minimum of a range was entered, because dlin is then empty.
                            If dlin = "" And appw1 = 7 And P1.Visible = False Then GoTo 10
                            ' A range is printed as l=min...max with its rounded mean, and
                            ' dlin is replaced by that mean so the masses use it. For example,
                            ' 3000 and 4000 give "l=3000...4000  lср=3500" and a length of
                            ' 3500.
                            If dlin_min = "" Then
                                If appw1 = 7 And P1.Visible = False Then Text1(2).Text = Text1(2).Text & " l=" & dlin

                            Else
                                If appw1 = 7 And P1.Visible = False Then Text1(2).Text = Text1(2).Text & " l=" & dlin_min & "..." & dlin & "  lср=" & Format((Val(dlin_min) + Val(dlin)) / 2, "0")
                                dlin = Format((Val(dlin_min) + Val(dlin)) / 2, "0")

                            End If
                            ' In metre mode the name gets ", м" after a space, and no length
                            ' is involved anywhere.
                            If appw1 = 6 And P1.Visible = False Then Text1(2).Text = Text1(2).Text & " , м"
                            ' With P1 shown, the length is assembled from the P1 boxes instead
                            ' of being asked, and the raw values are written straight into
                            ' DBGrid1 columns 6 to 9 of the row being filled.
                            If P1.Visible = True Then
                                ' If the row being filled is the last row, a new row is
                                ' appended here, and sd = 1 keeps the block after label 10
                                ' from appending another.
                                ' With no current cell, the last row is made current first.
                                If DBGrid1.CurrentCell Is Nothing Then DBGrid1.CurrentCell = DBGrid1(0, DBGrid1.RowCount - 1)
                                If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex Then
                                    DBGrid1.Rows.Add()
                                    sd = 1
                                    DBGrid1_Col = ak
                                    DBGrid1_row = j
                                End If
                                Dim si As Short
                                Dim anker As Short
                                si = 0
                                If Text4.Visible = True Then
                                    DBGrid1_Col = 6

                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Text4.Text
                                    ' si collects the bar length in millimetres: Text4 first,
                                    ' then amounts that depend on ivd, then the other visible
                                    ' boxes.
                                    si = Val(Text4.Text)
                                    ' Traced for Text4 = 1000: ivd 0 adds 175 here and 175
                                    ' again below, giving 1350; ivd 12 adds 75 and 175, giving
                                    ' 1250; ivd 5 adds 150, giving 1150; ivd 10 adds 150 and
                                    ' then Text4 once more, giving 2150.
                                    If ivd = 5 Or ivd = 10 Then si = si + 150
                                    If ivd = 12 Then si = si + 75
                                    If ivd = 0 Then si = si + 175
                                    ' For ivd 8 and 9 an end length (default 75) is asked and
                                    ' added twice, so 1000 + 2 * 75 = 1150. The answer is
                                    ' read through Val, so an empty or non-numeric answer
                                    ' counts as 0.
                                    If ivd = 8 Or ivd = 9 Then
                                        anker = Val(InputBox("Задайте длину анкеровки (загиба) стержня, мм", "Анкеровка", "75"))
                                        si = si + anker * 2
                                    End If
                                    If ivd = 10 Then si = si + Val(Text4.Text)
                                    If ivd = 12 Or ivd = 0 Then si = si + 175
                                End If
                                ' The Text5 and Text6 lengths are added only when their boxes
                                ' are visible, and each visible value is also copied into
                                ' DBGrid1 column 7 or 8.
                                If Text5.Visible = True Then
                                    DBGrid1_Col = 7
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Text5.Text
                                    si = si + Val(Text5.Text)
                                End If
                                If Text6.Visible = True Then
                                    DBGrid1_Col = 8
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Text6.Text
                                    si = si + Val(Text6.Text)
                                End If
                                ' For ivd 8 and 9, column 8 holds the end length instead of
                                ' Text6; Str gives it a leading space, for example " 75".
                                If ivd = 8 Or ivd = 9 Then
                                    DBGrid1_Col = 8
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Str(anker)

                                End If
                                ' Hidden boxes blank their columns, so values from an earlier
                                ' fill of the same row do not remain. Column 8 is kept for ivd
                                ' 8 and 9 because it has just been set to the end length.
                                If Text5.Visible = False Then
                                    DBGrid1_Col = 7
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = ""
                                End If
                                If Text6.Visible = False And ivd <> 8 And ivd <> 9 Then
                                    DBGrid1_Col = 8
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = ""
                                End If
                                ' For ivd 4 and 8, Text4 and Text5 are written and added to si
                                ' whether or not their boxes are visible, on top of anything
                                ' added above.
                                If ivd = 4 Or ivd = 8 Then
                                    DBGrid1_Col = 6
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Text4.Text
                                    si = si + Val(Text4.Text)
                                    DBGrid1_Col = 7
                                    DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Text5.Text
                                    si = si + Val(Text5.Text)
                                End If
                                DBGrid1_Col = 9
                                ' Column 9 stores ivd in Str form with its leading space.
                                DBGrid1(DBGrid1_Col, DBGrid1_row).Value = Str(ivd)
                                DBGrid1_Col = 0
                                ' Column 0 gets a trailing "*" only if it does not already end
                                ' with one, so repeated fills of the same row do not stack
                                ' markers.
                                If Microsoft.VisualBasic.Right(DBGrid1(DBGrid1_Col, DBGrid1_row).Value, 1) <> "*" Then DBGrid1(DBGrid1_Col, DBGrid1_row).Value = DBGrid1(DBGrid1_Col, DBGrid1_row).Value & "*"
                                ' Str(1350) returns " 1350", and dropping its first character
                                ' removes the sign space before "l=". dlin keeps the Str form,
                                ' which Val still reads as 1350 for the mass.
                                Text1(2).Text = Text1(2).Text & " l=" & Microsoft.VisualBasic.Right(Str(si), Len(Str(si)) - 1)
                                dlin = Str(si)
                            End If
                        Case 3
                            ' And binds tighter than Or, so this reads as (pieces mode and
                            ' Check1 clear) or P1 shown.
                            If appw1 = 7 And Check1.CheckState = 0 Or P1.Visible = True Then kol = InputBox("Введите количество стержней, шт :", "Заполнение спецификации")
                            If appw1 = 6 Then kol = InputBox("Введите количество стержней, м.п. :", "Заполнение спецификации")
                            ' With Check1 ticked in pieces mode, the count is derived from a
                            ' length and a step. CShort(length / step + 1.499999) gives 3000 /
                            ' 200 = 15 → 16.499999 → 16 bars, and 3100 / 200 = 15.5 →
                            ' 16.999999 → 17 bars.
                            If appw1 = 7 And Check1.CheckState = 1 Then
                                adr = InputBox("Введите длину участка армирования, мм :", "Заполнение спецификации")
                                If adr = "" Then GoTo 10
                                ' shag is a form-level field offered as the default answer, so
                                ' the last step entered carries over to the next double-click.
                                ' An empty answer, or one that Val reads as zero, stops before
                                ' the division and jumps to label 10.
                                shag = InputBox("Задайте шаг, мм :", "Заполнение спецификации", shag)
                                If shag = "" Then GoTo 10
                                If Val(shag) = 0 Then
                                    MsgBox("Шаг должен быть больше нуля !", MsgBoxStyle.Critical, "Ошибка")
                                    GoTo 10
                                End If
                                kol = Str(CShort(Val(adr) / Val(shag) + 1.499999))
                            End If
                            ' With P1 shown, the quantity is copied as typed even though appw1
                            ' is 0.
                            If appw1 = 7 Or P1.Visible = True Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                            ' Catalogue 2 + 122 stops after the quantity. GoTo 200 leaves the
                            ' loop, so both mass columns stay empty, and P1 is then hidden.
                            If ibut = 2 + 122 Then GoTo 200
                        Case 4
                            DBGrid2_Col = 2
                            Dim tsv As String
                            ' The mass format has as many decimals as the number in m_kolz, so
                            ' "3" builds "0.000"; the total uses its own count from m_kolz1.
                            tsv = "0." & New String("0", Val(m_kolz.Text))
                            ' In pieces or P1 mode, the per-metre value in column 2 is scaled
                            ' by the length. For example, 1350 mm and 0.888 give 1.35 * 0.888
                            ' = 1.1988, shown as 1.199 with three decimals.
                            If appw1 = 7 Or P1.Visible = True Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), tsv)
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), tsv)
                        Case 5
                            Dim tsv As String
                            tsv = "0." & New String("0", Val(m_kolz1.Text))
                            ' The total reuses DBGrid2_Col = 2 from ak = 4, so 10 bars of the
                            ' example above give 10 * 1.35 * 0.888 = 11.988 before formatting.
                            If appw1 = 7 Or P1.Visible = True Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), tsv)
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), tsv)
                    End Select
                Next ak
200:
                ' P1 is hidden after every rebar fill that gets this far, so the next
                ' double-click goes back to the units question.
                P1.Visible = False
            ' Has no units question. The kind of part is whichever of bolt, shp, sha and ga is
            ' checked, and each column step tests all four.
            Case 2 + 24
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            ' For ga the standard depends on catalogue column 1: a value above
                            ' 49 gives one standard and below 49 the other. A value of exactly
                            ' 49 matches neither and leaves the standard empty.
                            If ga.Checked = False Then
                                Text1(1).Text = "ГОСТ 24379.1-2012"
                            Else
                                DBGrid2_Col = 1
                                If Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) > 49 Then Text1(1).Text = "ГОСТ 10605-94"
                                If Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) < 49 Then Text1(1).Text = "ГОСТ ISO 4032-2014"
                            End If
                        Case 2
                            If bolt.Checked = True Then
                                dlin = ""
                                ' Only catalogue rows below 111 ask for the execution number.
                                ' The answer must be empty, "1" or "2"; anything else shows an
                                ' error and jumps to label 10, with just the standard filled.
                                If DBGrid2.CurrentCell.RowIndex < 111 Then dlin = InputBox("Какое исполнение (1 или 2) ?", "Заполнение спецификации", 1)
                                If dlin <> "" And dlin <> "1" And dlin <> "2" Then
                                    kod = MsgBox("Недопустимое значение !", MsgBoxStyle.Critical, "Заполнение спецификации")
                                    GoTo 10
                                End If
                                ' A chosen execution is inserted after column 0. For example,
                                ' columns "A", "20" and "80" with answer 2 give "Болт
                                ' A.2.M20x80" followed by a space and the Combo2 text.
                                If dlin <> "" Then dlin = "." & dlin
                                DBGrid2_Col = 0
                                Text1(2).Text = "Болт " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & dlin & ".M"
                                DBGrid2_Col = 1
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                                DBGrid2_Col = 2
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & " " & Combo2.Text
                            End If
                            If shp.Checked = True Then
                                dlin = ""
                                If DBGrid2.CurrentCell.RowIndex < 111 Then dlin = InputBox("Какое исполнение (1 или 2) ?", "Заполнение спецификации", 1)
                                If dlin <> "" And dlin <> "1" And dlin <> "2" Then
                                    kod = MsgBox("Недопустимое значение !", MsgBoxStyle.Critical, "Заполнение спецификации")
                                    GoTo 10
                                End If
                                ' For shp the execution answer is kept only when column 0
                                ' matches none of the listed values; otherwise it is replaced
                                ' by the number mapped from column 0.
                                DBGrid2_Col = 0
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "2.1" Then dlin = "3"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "2.2" Then dlin = "4"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "2.3" Then dlin = "4"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "5" Then dlin = "7"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "6.1" Then dlin = "8"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "6.2" Then dlin = "9"
                                If DBGrid2(DBGrid2_Col, DBGrid2_row).Value = "6.3" Then dlin = "10"
                                Text1(2).Text = "Шпилька " & dlin & ".M"
                                DBGrid2_Col = 1
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                                DBGrid2_Col = 2
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & " Ст3пc2"
                            End If
                            ' sha and ga names carry only the column 1 value after "M", and
                            ' dlin is emptied for them.
                            If sha.Checked = True Then
                                dlin = ""
                                Text1(2).Text = "Шайба M"
                                DBGrid2_Col = 1
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            End If
                            If ga.Checked = True Then
                                dlin = ""
                                Text1(2).Text = "Гайка M"
                                DBGrid2_Col = 1
                                Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            End If
                        Case 3
                            If bolt.Checked = True Then kol = InputBox("Введите количество болтов, шт :", "Заполнение спецификации")
                            If shp.Checked = True Then kol = InputBox("Введите количество шпилек, шт :", "Заполнение спецификации")
                            If sha.Checked = True Then kol = InputBox("Введите количество шайб, шт :", "Заполнение спецификации")
                            If ga.Checked = True Then kol = InputBox("Введите количество гаек, шт :", "Заполнение спецификации")
                            ' An empty count jumps to label 10, leaving the standard and the
                            ' name filled.
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        ' Each kind reads its unit mass from its own catalogue column, 4 to 7.
                        ' DBGrid2_Col keeps that choice for the total, which multiplies it by
                        ' the count with two decimals.
                        Case 4
                            If bolt.Checked = True Then DBGrid2_Col = 4
                            If shp.Checked = True Then DBGrid2_Col = 5
                            If ga.Checked = True Then DBGrid2_Col = 6
                            If sha.Checked = True Then DBGrid2_Col = 7
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.00")
                    End Select
                Next ak
            ' Same flow as the first angle branch, but the name joins only columns 0 and 1 and
            ' the per-metre mass is in column 2.
            Case 2 + 25
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 19771-93"
                        Case 2
                            ' mnk takes Combo2's text up to its first space, so "ABC DEF"
                            ' gives "ABC", and a text with no space is taken whole. Only that
                            ' first word goes into the bracket, followed by a fixed standard
                            ' string.
                            Dim Chr, Cat, Aqf, A, mnk As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            mnk = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Do While Mid(Combo2.Text, Len(mnk) + 1, 1) <> " " And Len(mnk) < Len(Combo2.Text)
                                    mnk = mnk & Mid(Combo2.Text, Len(mnk) + 1, 1)
                                Loop
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & mnk & " ГОСТ 11474-76"
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            Text1(2).Text = "Уголок " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 1
                            If appw1 = 7 Then dlin = InputBox("Введите длину уголка, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & " l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            DBGrid2_Col = 2
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            ' Like 2 + 25, but with three dimension columns joined by "x" and the per-metre
            ' mass in column 3.
            Case 2 + 26
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 19772-93"
                        Case 2
                            Dim Chr, Cat, Aqf, A, mnk As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            mnk = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Do While Mid(Combo2.Text, Len(mnk) + 1, 1) <> " " And Len(mnk) < Len(Combo2.Text)
                                    mnk = mnk & Mid(Combo2.Text, Len(mnk) + 1, 1)
                                Loop
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & mnk & " ГОСТ 11474-76"
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            Text1(2).Text = "Уголок " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 1
                            Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 2
                            If appw1 = 7 Then dlin = InputBox("Введите длину уголка, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & " l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество уголков, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            DBGrid2_Col = 3
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            ' Same as 2 + 26 in structure, with the channel word in the name; the mass is
            ' again in column 3.
            Case 2 + 27
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 8278-83"
                        Case 2
                            Dim Chr, Cat, Aqf, A, mnk As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            mnk = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Do While Mid(Combo2.Text, Len(mnk) + 1, 1) <> " " And Len(mnk) < Len(Combo2.Text)
                                    mnk = mnk & Mid(Combo2.Text, Len(mnk) + 1, 1)
                                Loop
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & mnk & " ГОСТ 11474-76"
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            Text1(2).Text = "Швеллер " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 1
                            Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 2
                            If appw1 = 7 Then dlin = InputBox("Введите длину швеллера, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & " l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & red & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество швеллеров, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            DBGrid2_Col = 3
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak

            ' Profiled sheet. Style 36 is Yes/No with a question icon and has no Cancel: Yes
            ' (6) asks for a length in metres and No (7) for a total area in square metres,
            ' and both answers go into kol.
            Case 2 + 28
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                            appw1 = MsgBox("Заказ в погонаже (Да) или в м2 (Нет) ?", 36, "Заполнение спецификации")
                            If appw1 = 7 Then kol = InputBox("Введите общую площадь листа, м2 :", "Заполнение спецификации")
                            If appw1 = 6 Then kol = InputBox("Введите длину листа, м :", "Заполнение спецификации")
                        Case 1
                            ' b_zakaz is reset before proflist is shown and must be True after
                            ' the wait; otherwise the handler ends without writing anything.
                            b_zakaz = False
                            If DBGrid2.CurrentCell.RowIndex <= 16 Then Text1(1).Text = "TУ 14-2-143-74"
                            ' Rows from 18 on, except row 25, open proflist. Disabling this
                            ' form and pumping DoEvents until something enables it again makes
                            ' the call wait like a modal dialog while the message loop keeps
                            ' running.
                            If DBGrid2.CurrentCell.RowIndex >= 18 And DBGrid2.CurrentCell.RowIndex <> 25 Then

                                Text1(1).Text = "ГОСТ 24045-2016"

                                b_zakaz = False
                                proflist.Show()
                                Me.Enabled = False
                                While Me.Enabled = False
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                If b_zakaz = False Then Exit Sub
                            End If
                            ' Rows 17 and 25 get their standard only here, while rows 3, 4, 7
                            ' and 13 override the one set for rows up to 16.
                            If DBGrid2.CurrentCell.RowIndex = 3 Then Text1(1).Text = "ТУ 14-101-873-2007"
                            If DBGrid2.CurrentCell.RowIndex = 4 Then Text1(1).Text = "ТУ 14-101-873-2007"
                            If DBGrid2.CurrentCell.RowIndex = 7 Then Text1(1).Text = "ТУ 14-101-873-2007"
                            If DBGrid2.CurrentCell.RowIndex = 13 Then Text1(1).Text = "ТУ 14-101-873-2007"
                            If DBGrid2.CurrentCell.RowIndex = 17 Then Text1(1).Text = "ТУ 14-101-873-2007"
                            If DBGrid2.CurrentCell.RowIndex = 25 Then Text1(1).Text = "ТУ 14-101-873-2007"
                        Case 2
                            ' Rows up to 16 take the name from column 0, except four rows
                            ' whose text is fixed here. The suffix follows the ordering mode:
                            ' ", м2" for area and ", м" for length.
                            If DBGrid2.CurrentCell.RowIndex <= 16 Then
                                DBGrid2_Col = 0

                                If DBGrid2.CurrentCell.RowIndex <> 7 And DBGrid2.CurrentCell.RowIndex <> 13 And DBGrid2.CurrentCell.RowIndex <> 3 And DBGrid2.CurrentCell.RowIndex <> 4 Then
                                    If appw1 = 7 Then Text1(2).Text = "Профиль гофрированный " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м2"
                                    If appw1 = 6 Then Text1(2).Text = "Профиль гофрированный " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & ", м"

                                Else
                                    If appw1 = 7 And DBGrid2.CurrentCell.RowIndex = 3 Then Text1(2).Text = "Профиль гофрированный 1020х30х2.0, м2"
                                    If appw1 = 6 And DBGrid2.CurrentCell.RowIndex = 3 Then Text1(2).Text = "Профиль гофрированный 1020х30х2.0, м"
                                    If appw1 = 7 And DBGrid2.CurrentCell.RowIndex = 4 Then Text1(2).Text = "Профиль гофрированный 1087х30х2.0, м2"
                                    If appw1 = 6 And DBGrid2.CurrentCell.RowIndex = 4 Then Text1(2).Text = "Профиль гофрированный 1087х30х2.0, м"
                                    If appw1 = 7 And DBGrid2.CurrentCell.RowIndex = 7 Then Text1(2).Text = "Профиль гофрированный 1087х45х1.5, м2"
                                    If appw1 = 6 And DBGrid2.CurrentCell.RowIndex = 7 Then Text1(2).Text = "Профиль гофрированный 1087х45х1.5, м"
                                    If appw1 = 7 And DBGrid2.CurrentCell.RowIndex = 13 Then Text1(2).Text = "Профиль гофрированный 1038х45х1.5, м2"
                                    If appw1 = 6 And DBGrid2.CurrentCell.RowIndex = 13 Then Text1(2).Text = "Профиль гофрированный 1038х45х1.5, м"
                                End If
                                ' dlin holds column 1 for these rows, and the area-mode mass
                                ' divides column 10 by it in metres.
                                DBGrid2_Col = 1
                                dlin = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            End If
                            ' Rows from 17 take the name from column 11. When the proflist
                            ' order was confirmed, its choices are appended: ComboBox3, two
                            ' coating letters, and for ComboBox4 and ComboBox5 with an index
                            ' below 4, the text before " -" followed by the RAL text and a
                            ' value box.
                            If DBGrid2.CurrentCell.RowIndex >= 17 Then
                                DBGrid2_Col = 11
                                Dim slov As String
                                If b_zakaz = True Then
                                    slov = " " & proflist.ComboBox3.Text
                                    If proflist.CheckBox1.Checked = True Then slov = slov + " Ц1" Else slov = slov + " Б"
                                    If proflist.CheckBox2.Checked = True Then slov = slov + "Ц1" Else slov = slov + "Б"
                                    ' Left(text, InStr(text, "-") - 2) drops the space and the
                                    ' dash, so "PE - gloss" gives "PE".
                                    If proflist.ComboBox4.SelectedIndex < 4 Then slov = slov + " " + Microsoft.VisualBasic.Left(proflist.ComboBox4.Text, InStr(proflist.ComboBox4.Text, "-") - 2) + " RAL " + proflist.TextBox5.Text Else slov = slov + " Б"
                                    If proflist.ComboBox5.SelectedIndex < 4 Then slov = slov + " " + Microsoft.VisualBasic.Left(proflist.ComboBox5.Text, InStr(proflist.ComboBox5.Text, "-") - 2) + " RAL " + proflist.TextBox8.Text Else slov = slov + " Б"
                                Else
                                    slov = ""
                                End If
                                If appw1 = 7 Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + slov + ", м2"
                                If appw1 = 6 Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + slov + ", м"
                                ' dlin takes column 13 here, but in area mode these rows use
                                ' the fixed per-row value in dlin1 instead of the column 10
                                ' division.
                                DBGrid2_Col = 13
                                dlin = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                If DBGrid2.CurrentCell.RowIndex = 17 Then dlin1 = "8.5"
                                If DBGrid2.CurrentCell.RowIndex = 18 Then dlin1 = "7.5"
                                If DBGrid2.CurrentCell.RowIndex = 19 Then dlin1 = "8.7"
                                If DBGrid2.CurrentCell.RowIndex = 20 Then dlin1 = "9.8"
                                If DBGrid2.CurrentCell.RowIndex = 21 Then dlin1 = "8.8"
                                If DBGrid2.CurrentCell.RowIndex = 22 Then dlin1 = "9.9"
                                If DBGrid2.CurrentCell.RowIndex = 23 Then dlin1 = "11.1"
                                If DBGrid2.CurrentCell.RowIndex = 24 Then dlin1 = "11.067"
                                If DBGrid2.CurrentCell.RowIndex = 25 Then dlin1 = "7.4"
                                If DBGrid2.CurrentCell.RowIndex = 26 Then dlin1 = "6.4"
                                If DBGrid2.CurrentCell.RowIndex = 27 Then dlin1 = "7.4"
                            End If
                        ' An empty answer to the prompt at ak = 0 jumps to label 10 here, so
                        ' the standard and the name are still written.
                        Case 3
                            If kol = "" Then GoTo 10
                            Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            ' Area mode divides column 10 by dlin in metres: 12.0 with 1000
                            ' gives 12.00, and with 1150 gives 10.43. Rows from 17 overwrite
                            ' this with dlin1, and length mode shows column 10 directly.
                            DBGrid2_Col = 10
                            If appw1 = 7 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / (Val(dlin) / 1000), "0.00")
                            If appw1 = 7 And DBGrid2.CurrentCell.RowIndex >= 17 Then Text1(4).Text = Format(Val(dlin1), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            ' The total applies the same figure times kol; rows from 17 and
                            ' the length mode use two decimals, the other area rows one.
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / (Val(dlin) / 1000), "0.0")
                            If appw1 = 7 And DBGrid2.CurrentCell.RowIndex >= 17 Then Text1(5).Text = Format(Val(kol) * Val(dlin1), "0.00")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                    End Select
                Next ak
            ' Square bar: same flow as the profile branches, with the name from column 0 and
            ' the per-metre mass from column 1.
            Case 2 + 29
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 2591-2006"
                        Case 2
                            Dim Chr, Cat, Aqf, A As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            red = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & Combo2.Text
                                A = "/"
                                red = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            Text1(2).Text = "Квадрат " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            If appw1 = 7 Then dlin = InputBox("Введите длину, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & "  l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & red & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество стержней, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            DBGrid2_Col = 1
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            Case 2 + 30, 2 + 45
                trub1()
            Case 2 + 31, 2 + 32
                vint()
            ' Column 5 divided by 1000 is the unit mass, so 250 gives 0.250; the total
            ' multiplies the same quotient by the count.
            Case 2 + 33
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ТУ 36-2088-85"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество заклепок, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 5
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.000")
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(kol), "0.000")
                    End Select
                Next ak
            Case 2 + 34
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ТУ 14-4-1231-83"
                        Case 2
                            DBGrid2_Col = 1
                            ' The name places column 1 before column 0, joined by "x".
                            Text1(2).Text = "Дюбель-гвоздь-" & DBGrid2(DBGrid2_Col, DBGrid2_row).Value & "x"
                            DBGrid2_Col = 0
                            Text1(2).Text = Text1(2).Text & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество дюбель-гвоздей, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 2
                            ' Column 2 divided by 1000 is shown with four decimals, while the
                            ' total keeps three.
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0000")
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(kol), "0.000")
                    End Select
                Next ak
            Case 2 + 35
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ТУ 36-2624-84"
                        Case 2
                            Text1(2).Text = "Шайба ШУ-6К"
                        Case 3
                            kol = InputBox("Введите количество шайб, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 3
                            ' The name is fixed for this catalogue; only the mass comes from
                            ' the selected row, column 3 divided by 1000.
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000, "0.0000")
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) / 1000 * Val(kol), "0.0000")
                    End Select
                Next ak

            Case 2 + 36
                ocin1()
            Case 2 + 37
                ' rel to rel7 collect the parts of the rail name. They all start empty, so
                ' options that were not chosen add nothing.
                Dim rel, rel1, rel2, rel3, rel4, rel5, rel6, rel7 As String
                rel = ""
                rel1 = ""
                rel2 = ""
                rel3 = ""
                rel4 = ""
                rel5 = ""
                rel6 = ""
                rel7 = ""

                ' Rows below 4 open Form9 to choose options. Row 2 forces Option5(1) and
                ' disables Option5(0) first; Check2 is ticked and disabled, and the wait loop
                ' blocks until this form is enabled again.
                If DBGrid2.CurrentCell.RowIndex < 4 Then

                    If DBGrid2.CurrentCell.RowIndex = 2 Then
                        Form9.Option5(1).Checked = True
                        Form9.Option5(0).Enabled = False
                    End If

                    Combo2.Refresh()
                    Check2.CheckState = System.Windows.Forms.CheckState.Checked
                    Check2.Enabled = False
                    Form9.Show()
                    Me.Enabled = False
                    While Me.Enabled = False
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    ' Each Option1 choice adds its own caption and one of two fixed suffixes;
                    ' only Option1(2) gives the ХФ suffix.
                    If Form9.Option1(0).Checked = True Then
                        rel1 = "-" + Form9.Option1(0).Text
                        rel = "-76Ф"
                    End If
                    If Form9.Option1(1).Checked = True Then
                        rel1 = "-" + Form9.Option1(1).Text
                        rel = "-76Ф"
                    End If
                    If Form9.Option1(2).Checked = True Then
                        rel1 = "-" + Form9.Option1(2).Text
                        rel = "-76ХФ"
                    End If
                    If Form9.Option1(3).Checked = True Then
                        rel1 = "-" + Form9.Option1(3).Text
                        rel = "-76Ф"
                    End If
                    ' rel2 takes the length from the numeric part of the checked caption among
                    ' Option3(0) to Option3(7); Str adds a leading space, for example " 25".
                    For ak = 0 To 7
                        If Form9.Option3(ak).Checked = True Then rel2 = Str(Val(Form9.Option3(ak).Text))
                    Next ak
                    ' Option3(8) asks for a custom length, and the prompt repeats until Val
                    ' gives 25 to 100; an empty answer reads as 0 and repeats it as well.
                    If Form9.Option3(8).Checked = True Then
DD3:
                        rel2 = InputBox("Задайте длину рельса от 25м до 100м:", "Длина рельса")
                        If Val(rel2) < 25 Or Val(rel2) > 100 Then GoTo DD3
                    End If
                    ' Option4(3) gives "-0" and suppresses rel6. Otherwise Option4(2) or
                    ' Option4(10) give "-2/" or "-3/", and Option5(13) or Option5(12) add "1"
                    ' or "2" after it.
                    If Form9.Option4(3).Checked = True Then
                        rel4 = "-0"
                    Else
                        If Form9.Option4(2).Checked = True Then rel4 = "-2/"
                        If Form9.Option4(10).Checked = True Then rel4 = "-3/"
                    End If
                    If rel4 <> "-0" And Form9.Option5(13).Checked = True Then rel6 = "1"
                    If rel4 <> "-0" And Form9.Option5(12).Checked = True Then rel6 = "2"

                End If
                ' These Form9 options are read for every rail row, including rows where the
                ' dialog was not shown in this call, but only rows below 4 put them into the
                ' name.
                If Form9.Option5(0).Checked = True Then rel3 = "-X"
                If Form9.Option5(1).Checked = True Then rel3 = "-Y"
                If Form9.Option5(6).Checked = True Then rel5 = "-A"
                If Form9.Option5(3).Checked = True Then rel5 = "-B"
                If Form9.Option5(2).Checked = True Then rel5 = "-C"
                If Form9.Option5(4).Checked = True Then rel7 = "-E"
                If Form9.Option5(5).Checked = True Then rel7 = "-P"

                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            DBGrid2_Col = 1
                            Text1(1).Text = "ГОСТ " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 2
                            DBGrid2_Col = 0
                            If DBGrid2.CurrentCell.RowIndex < 4 Then
                                ' The parts are joined in a fixed order: column 0, the Option1
                                ' text, the steel suffix, "-", the length, then X/Y, A/B/C,
                                ' E/P, the Option4 part and its number.
                                Text1(2).Text = "Рельс " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value + rel1 + rel + "-" + rel2 + rel3 + rel5 + rel7 + rel4 + rel6
                            Else
                                If DBGrid2.CurrentCell.RowIndex = 4 Then
                                    ' For row 4 the question result is stored in rel2 and
                                    ' immediately replaced by the length text, "25" for Yes
                                    ' and "12.5" otherwise; that length is also used for the
                                    ' mass.
                                    rel2 = MsgBox("Заказать рельс длиной 25 метров ?", 36, "Заполнение спецификации")
                                    If rel2 = 6 Then rel2 = "25" Else rel2 = "12.5"
                                    Text1(2).Text = "Рельс " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value + " L=" + rel2 + "м"
                                End If

                                ' Rows 5 to 9 ask about rolling accuracy: Yes gives "-В" and
                                ' No gives "-Б". These rows and all later ones are ordered in
                                ' metres.
                                If DBGrid2.CurrentCell.RowIndex > 4 And DBGrid2.CurrentCell.RowIndex <= 9 Then
                                    org = MsgBox("Обычная точность прокатки рельса ?", 36, "Заполнение спецификации")
                                    If org = 6 Then rl = "-В" Else rl = "-Б"
                                    Text1(2).Text = "Рельс " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value + rl + ", м"
                                End If
                                If DBGrid2.CurrentCell.RowIndex > 9 Then Text1(2).Text = "Рельс " + DBGrid2(DBGrid2_Col, DBGrid2_row).Value + ", м"

                            End If
                        Case 3
                            ' Rows below 5 are ordered in pieces and the rest in linear
                            ' metres; only the prompt wording changes, and both answers go
                            ' into kol.
                            If DBGrid2.CurrentCell.RowIndex < 5 Then
                                kol = InputBox("Введите количество рельсов, шт :", "Заполнение спецификации")
                            Else
                                kol = InputBox("Введите количество рельсов, м.п. :", "Заполнение спецификации")
                            End If
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 2
                            ' For piece rows the unit mass is column 2 times the length in
                            ' metres, so 65 and 25 give 1625.0 and 2 rails give 3250.0. For
                            ' metre rows column 2 is shown in general format.
                            If DBGrid2.CurrentCell.RowIndex < 5 Then
                                Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(rel2), "0.0")
                            Else
                                Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "")
                            End If
                        Case 5
                            If DBGrid2.CurrentCell.RowIndex < 5 Then
                                Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol) * Val(rel2), "0.0")
                            Else
                                Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                            End If
                    End Select
                Next ak

            Case 2 + 38
                ' euio carries the unit text from ak = 2 into ak = 3, and then the length or
                ' metre count into ak = 4 and 5.
                Dim euio As String
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            ' ivs selects which catalogue column holds the standard here and
                            ' which holds the unit mass at ak = 4.
                            If ivs = 0 Or ivs = 3 Then DBGrid2_Col = 12
                            If ivs = 1 Or ivs = 2 Or ivs = 5 Or ivs = 6 Then DBGrid2_Col = 11
                            If ivs = 4 Then DBGrid2_Col = 2
                            Text1(1).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 2
                            DBGrid2_Col = 2
                            ' Column 2 is read as the unit of measure. Only "м.п." triggers
                            ' the units question, and Cancel there jumps to label 10 with the
                            ' standard and the name filled.
                            euio = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            If euio = "м.п." Then
                                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                                If appw1 = 2 Then GoTo 10
                                ' Yes appends ", м.п." to the name; No appends ", l=", which
                                ' the length typed at ak = 3 completes.
                                If appw1 = 6 Then Text1(2).Text = Text1(2).Text & ", " & euio Else Text1(2).Text = Text1(2).Text + ", l="
                            End If
                        Case 3
                            ' For metre items euio is reused for the typed length or metre
                            ' count. For other units it is emptied, so the per-piece formulas
                            ' run at ak = 4 and 5.
                            If euio = "м.п." Then
                                If appw1 = 7 Then
                                    euio = InputBox("Введите длину закладной, мм", "Заполнение спецификации")
                                    Text1(2).Text = Text1(2).Text & euio
                                End If
                                If appw1 = 6 Then euio = InputBox("Введите погонаж закладной, м", "Заполнение спецификации")
                                If euio = "" Then GoTo 10
                            Else

                                euio = ""
                            End If
                            kol = ""
                            ' In metre mode (6) no count is asked and kol stays empty, so the
                            ' quantity column shows the metre count from euio; otherwise an
                            ' empty count jumps to label 10.
                            If appw1 <> 6 Then kol = InputBox("Введите количество закладных выбранного типа, шт :", "Заполнение спецификации")
                            If kol = "" And appw1 <> 6 Then GoTo 10
                            If kol <> "" Then
                                Text1(3).Text = kol

                            Else

                                Text1(3).Text = euio
                            End If

                        Case 4
                            If ivs = 3 Then DBGrid2_Col = 11
                            If ivs < 3 Or ivs = 5 Or ivs = 6 Then DBGrid2_Col = 9
                            If ivs = 4 Then DBGrid2_Col = 1
                            ' Per-piece items show the mass column with up to three decimals
                            ' ("0.0##" turns 2.5 into 2.5 and 1.2346 into 1.235). Pieces of a
                            ' given length scale it, so 40 and 1500 mm give 60.00.
                            If euio = "" Then
                                Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0##")

                            Else
                                If appw1 = 7 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(euio) / 1000, "0.00")
                                If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0##")
                            End If
                        Case 5
                            ' Totals are mass times count for plain pieces, mass times count
                            ' times length in metres for pieces with a length, and mass times
                            ' metres in metre mode.
                            If euio = "" Then
                                Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                            Else
                                If appw1 = 7 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol) * Val(euio) / 1000, "0.0")
                                If appw1 = 6 Then Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(euio), "0.0")
                            End If
                    End Select
                Next ak
            Case 2 + 39
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 1.431-10"
                        Case 2
                            DBGrid2_Col = 1
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 4
                            ' The unit mass is copied as text from column 4, keeping the
                            ' catalogue's own formatting, while the total goes through Val.
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak
            Case 2 + 40
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            ' The series is the last seven characters of the Frame2 caption.
                            Text1(1).Text = "Серия " & Microsoft.VisualBasic.Right(Frame2.Text, 7)
                        Case 2
                            DBGrid2_Col = 0
                            ' If the caption ends in "2" the name is copied as is. Otherwise
                            ' ".00.00" is appended to a five-character code or inserted before
                            ' the last three characters of an eight-character one, so
                            ' "12345-01" becomes "12345.00.00-01"; other lengths leave the
                            ' name empty.
                            If Microsoft.VisualBasic.Right(Frame2.Text, 1) = "2" Then

                                Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            Else
                                If Len(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) = 5 Then Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + ".00.00"
                                If Len(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) = 8 Then Text1(2).Text = Microsoft.VisualBasic.Left(DBGrid2(DBGrid2_Col, DBGrid2_row).Value, Len(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) - 3) + ".00.00" + Microsoft.VisualBasic.Right(DBGrid2(DBGrid2_Col, DBGrid2_row).Value, 3)
                            End If

                        Case 3
                            kol = InputBox("Введите количество сальников, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 3
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak

            Case 2 + 41
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 1.436.3-16"
                        Case 2
                            DBGrid2_Col = 0
                            kol = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            ' Names ending in "п" ask for the side of the narrow leaf: Yes
                            ' drops the last two characters, and No drops the last three and
                            ' adds "п" back. kol only holds this text for a moment and is
                            ' overwritten by the count at ak = 3.
                            If Microsoft.VisualBasic.Right(kol, 1) = "п" Then
                                appw1 = MsgBox("Расположение узкой створки слева (Да) или справа (Нет) ?", 36, "Заполнение спецификации")
                                If appw1 = 6 Then kol = Mid(kol, 1, Len(kol) - 2)
                                If appw1 = 7 Then kol = Mid(kol, 1, Len(kol) - 3) + "п"
                            End If
                            Text1(2).Text = kol

                        Case 3
                            kol = InputBox("Введите количество окон, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 4
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak

            Case 2 + 42
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 1.436.3-19"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество дверей, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 3
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak

            Case 2 + 44
                ' dw, ukein and edf are set at ak = 2 and read again at ak = 4, which depends
                ' on the loop order.
                Dim ukein, dw, edf As String
                ' Rows 0 to 2 end the handler with a message, and nothing is written.
                If DBGrid2.CurrentCell.RowIndex <= 2 Then
                    MsgBox("ГОСТ 8478-81 не действует на территории РФ!", MsgBoxStyle.Critical, "Заполнение спецификации")
                    Exit Sub
                End If
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            If DBGrid2.CurrentCell.RowIndex <= 2 Then Text1(1).Text = "ГОСТ 8478-81"
                            If DBGrid2.CurrentCell.RowIndex > 2 Then Text1(1).Text = "ГОСТ 23279-2012"
                        Case 2
                            If DBGrid2.CurrentCell.RowIndex = 0 Then Text1(2).Text = "5Вр1(100/100)2350, м2"
                            If DBGrid2.CurrentCell.RowIndex = 1 Then Text1(2).Text = "5Вр1(150/150)2350, м2"
                            If DBGrid2.CurrentCell.RowIndex = 2 Then Text1(2).Text = "5Вр1(200/200)2350, м2"
                            If DBGrid2.CurrentCell.RowIndex > 2 Then
                                DBGrid2_Col = 3
                                ukein = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                ' The wire diameter must read as 3 to 5; otherwise the handler
                                ' ends without writing. Columns 3 and 4 are the two spacings,
                                ' so 4, 100 and 200 give "4С(4Вр1-100/4Вр1-200), м2".
                                dw = InputBox("Введите диаметр проволоки (от 3 до 5 мм), мм :", "Заполнение спецификации")
                                If Val(dw) < 3 Or Val(dw) > 5 Then
                                    kod = MsgBox("Неправильный ввод данных !", MsgBoxStyle.Critical, "Заполнение спецификации")
                                    Exit Sub
                                End If

                                Text1(2).Text = "4С(" + Format(Val(dw), "#") + "Вр1-" + ukein + "/" + Format(Val(dw), "#") + "Вр1-"
                                DBGrid2_Col = 4
                                edf = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                                Text1(2).Text = Text1(2).Text + edf + "), м2"

                            End If
                        Case 3
                            kol = InputBox("Введите количество сетки, м2 :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            If DBGrid2.CurrentCell.RowIndex = 0 Then Text1(4).Text = "2.91"
                            If DBGrid2.CurrentCell.RowIndex = 1 Then Text1(4).Text = "1.93"
                            If DBGrid2.CurrentCell.RowIndex = 2 Then Text1(4).Text = "1.58"
                            If DBGrid2.CurrentCell.RowIndex > 2 Then
                                ' The unit mass is a per-diameter factor times (950 / s1 + 950
                                ' / s2 + 2); for d = 4, s1 = 100 and s2 = 200 this gives 0.092
                                ' * 16.25 = 1.495, shown as 1.50. A diameter such as 3.5
                                ' passes the range check but matches no line, leaving the mass
                                ' empty.
                                If Val(dw) = 3 Then Text1(4).Text = Format(0.052 * (950 / Val(ukein) + 950 / Val(edf) + 2), "0.00")
                                If Val(dw) = 4 Then Text1(4).Text = Format(0.092 * (950 / Val(ukein) + 950 / Val(edf) + 2), "0.00")
                                If Val(dw) = 5 Then Text1(4).Text = Format(0.144 * (950 / Val(ukein) + 950 / Val(edf) + 2), "0.00")
                            End If
                        Case 5
                            Dim Pos As Short
                            Dim Txt_Out As String
                            ' Format follows the current culture, so the mass may contain a
                            ' comma, and Val stops at a comma ("1,50" reads as 1). The first
                            ' comma is therefore turned into a dot before the mass is
                            ' multiplied by the area.
                            Txt_Out = Text1(4).Text
                            Pos = InStr(1, Txt_Out, ",", vbTextCompare)
                            If Pos > 0 Then
                                Txt_Out = Microsoft.VisualBasic.Left(Txt_Out, Pos - 1) & "." & Microsoft.VisualBasic.Right(Txt_Out, Len(Txt_Out) - Pos)
                            End If
                            Text1(5).Text = Format(Val(Txt_Out) * Val(kol), "0.0")
                    End Select
                Next ak
            Case 2 + 46
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 20429-84"
                        Case 2
                            Text1(2).Text = "Фольгоизол, м2"
                        Case 3
                            kol = InputBox("Введите количество фольгоизола, м2 :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        ' Only the standard, name and quantity are filled here; both mass
                        ' boxes keep the empty text they got at the start.
                        Case 4

                        Case 5
                    End Select
                Next ak
            Case 2 + 47
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 9573-2012"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + ", м3"
                        Case 3
                            kol = InputBox("Введите количество утеплителя, м3 :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4

                        Case 5
                    End Select
                Next ak

            Case 2 + 48

                ' This catalogue is reference data only: the message appears and the handler
                ' ends without writing a row.
                appw1 = MsgBox("Это просто справочные данные !", MsgBoxStyle.Information, "Заполнение спецификации")
                Exit Sub
            Case 2 + 49
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 13580-85"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество плит выбранного типа, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 5
                            ' Column 5 is multiplied by 1000; Str puts a leading space before
                            ' the result, so 1.25 gives " 1250", while the total uses Format
                            ' with no decimals.
                            Text1(4).Text = Str(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * 1000)
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol) * 1000, "0")
                    End Select
                Next ak

            Case 2 + 50

                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 13579-2018"
                        Case 2
                            DBGrid2_Col = 2
                            Text1(2).Text = "Блоки ФБС б=" + DBGrid2(DBGrid2_Col, DBGrid2_row).Value + ", м3"
                        Case 3
                            ' These blocks are ordered by volume, so both mass columns are set
                            ' empty.
                            kol = InputBox("Введите общий объем блоков выбранного типа, м3:", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            Text1(4).Text = ""
                        Case 5
                            Text1(5).Text = ""
                    End Select
                Next ak

            Case 2 + 51
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            ' The Frame2 caption picks the layout. For the named series the
                            ' standard, name and mass come from columns 8, 1 and 9; otherwise
                            ' a fixed series is used with columns 0 and 2.
                            If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
                                DBGrid2_Col = 8
                                Text1(1).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            Else
                                Text1(1).Text = "Серия 1.015.1-1.95 вып.2"
                            End If
                        Case 2
                            If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
                                DBGrid2_Col = 1
                            Else
                                DBGrid2_Col = 0
                            End If
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество балок выбранного типа, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            If Frame2.Text = "Балки фундаментные Серия 1-415.1 вып.1" Then
                                DBGrid2_Col = 9
                            Else
                                DBGrid2_Col = 2
                            End If
                            ' The unit mass is the column value times 1000 with no decimals;
                            ' ak = 5 is empty, so no total is given.
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
                            DBGrid2_Col = 0

                        Case 5
                    End Select
                Next ak
            Case 2 + 52
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 3.004.1-9"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество блоков, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 2
                            Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * 1000, "0")
                        Case 5
                            ' The total is the column value times the count times 1000, with
                            ' no decimals.
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol) * 1000, "0")
                    End Select
                Next ak

            Case 2 + 53, 2 + 54, 2 + 55, 2 + 56

                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1

                            ' The fixed text is the default, and catalogues 2 + 54 to 2 + 56
                            ' override it. The last one searches Frame2's caption, where InStr
                            ' > 1 needs the series text to start after the first character.
                            Text1(1).Text = "ЗАО 'Стройкомплекс'"
                            If ibut = 2 + 54 Then Text1(1).Text = "ГОСТ 9561-2016"
                            If ibut = 2 + 55 Then Text1(1).Text = "ГОСТ 17608-2017"
                            If ibut = 2 + 56 And InStr(Frame2.Text, "3.006.1-2") > 1 Then Text1(1).Text = "Серия 3.006.1-2/82 вып. 1-2"
                            If ibut = 2 + 56 And InStr(Frame2.Text, "3.006.1-8") > 1 Then Text1(1).Text = "Серия 3.006.1-8"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            ' For 2 + 55 the four load groups are offered one by one. The
                            ' first Yes prefixes the group letter and a dot, and No to all
                            ' four starts again at group А until one is chosen.
                            If ibut = 2 + 55 Then
11122:
                                Dim yyy As Short
                                yyy = MsgBox("Группа А - Тротуары улиц местного значения, пешеходные и садово-парковые дорожки, газоны, придомовые территории частных строений (без заезда легкового и грузового автотранспорта), эксплуатируемые кровли зданий и сооружений.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Группы эксплуатации")
                                If yyy = 6 Then
                                    Text1(2).Text = "А." + Text1(2).Text
                                Else
                                    yyy = MsgBox("Группа Б - Тротуары магистральных улиц, пешеходные площади и посадочные площадки общественного транспорта, велосипедные дорожки.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Группы эксплуатации")
                                    If yyy = 6 Then
                                        Text1(2).Text = "Б." & Text1(2).Text
                                    Else
                                        yyy = MsgBox("Группа В - Дороги с малоинтенсивным движением (внутриквартальные проезды) и площади, территории стоянок легкого автотранспорта, территории АЗС.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Группы эксплуатации")
                                        If yyy = 6 Then
                                            Text1(2).Text = "В." & Text1(2).Text
                                        Else
                                            yyy = MsgBox("Группа Г - Зоны высокой нагрузки (порты и доки).", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Группы эксплуатации")
                                            If yyy = 6 Then
                                                Text1(2).Text = "Г." & Text1(2).Text
                                            Else
                                                GoTo 11122
                                            End If
                                        End If
                                    End If

                                End If

                            End If
                        Case 3
                            kol = InputBox("Введите количество плит, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            ' The mass column depends on the catalogue, 4 or 5. The unit mass
                            ' is copied as text, and the total goes through Val with one
                            ' decimal.
                            If ibut = 2 + 53 Then DBGrid2_Col = 4
                            If ibut = 2 + 54 Then DBGrid2_Col = 5
                            If ibut = 2 + 55 Then DBGrid2_Col = 5
                            If ibut = 2 + 56 Then DBGrid2_Col = 4
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak

            Case 2 + 57
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 19804-2012"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество свай, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 3
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value

                        Case 5
                            ' The total is rounded to whole units by the "0" format.
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0")
                    End Select
                Next ak

            Case 2 + 58
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 948-2016"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество перемычек, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 4
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0")
                    End Select
                Next ak
            Case 2 + 59
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 1.225-2"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество прогонов, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 4
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        ' ak = 5 is empty, so this catalogue gets no total.
                        Case 5
                    End Select
                Next ak
            Case 2 + 60, 2 + 121
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            If ibut = 2 + 60 Then Text1(1).Text = "ГОСТ Р 54747-2011"
                            If ibut = 2 + 121 Then Text1(1).Text = "ГОСТ 78-2004"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество шпал, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            ' Both mass columns are emptied explicitly for these two
                            ' catalogues.
                            Text1(4).Text = ""
                        Case 5
                            Text1(5).Text = ""
                    End Select
                Next ak
            Case 2 + 61
                butin1()
            Case 2 + 62
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "чертеж М 223-08 АСИ ПО ОАО 'МС'"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            DBGrid2_Col = 4
                            Text1(4).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 5
                            Text1(5).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value) * Val(kol), "0.0")
                    End Select
                Next ak
            Case 2 + 63
                stupeni()
            Case 2 + 64
                cepi()
            Case 2 + 65
                shpunt()
            Case 2 + 66
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ООО'Dessa'"
                        Case 2
                            DBGrid2_Col = 0
                            ' Width and height are checked against per-row limits: row 0
                            ' allows width 600–1100 and height 1400–2350, row 1 width
                            ' 1100–1650 and height 1400–2350, row 2 both 1550–3500. An
                            ' out-of-range value clears the name and quantity and still writes
                            ' the row through label 10.
                            dlin = InputBox("Внимание! Не превышайте в заказе мах размеры проема! Введите ширину проема, мм :", "Заполнение спецификации")
                            If dlin = "" Then GoTo 10
                            If (Val(dlin) < 600 Or Val(dlin) > 1100) And DBGrid2.CurrentCell.RowIndex = 0 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            If (Val(dlin) < 1100 Or Val(dlin) > 1650) And DBGrid2.CurrentCell.RowIndex = 1 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            If (Val(dlin) < 1550 Or Val(dlin) > 3500) And DBGrid2.CurrentCell.RowIndex = 2 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            ' The height is held in kol only for the name; the count prompt at
                            ' ak = 3 overwrites it.
                            kol = InputBox("Внимание! Не превышайте в заказе мах размеры проема! Введите высоту проема, мм :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If (Val(kol) < 1400 Or Val(kol) > 2350) And DBGrid2.CurrentCell.RowIndex = 0 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            If (Val(kol) < 1400 Or Val(kol) > 2350) And DBGrid2.CurrentCell.RowIndex = 1 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            If (Val(kol) < 1550 Or Val(kol) > 3500) And DBGrid2.CurrentCell.RowIndex = 2 Then
                                kod = MsgBox("Превышено предельное значение!", MsgBoxStyle.Critical, "Заполнение спецификации")
                                Text1(2).Text = ""
                                Text1(3).Text = ""
                                GoTo 10
                            End If
                            ' Width 900 and height 2100 give the column 0 text, two spaces,
                            ' then "900x2100(h)".
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + "  " + dlin + "x" + kol + "(h)"
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol
                        Case 4
                            ' ak = 4 clears both mass boxes, so ak = 5 has nothing left to do.
                            Text1(4).Text = ""
                            Text1(5).Text = ""
                        Case 5
                    End Select
                Next ak
            Case 2 + 67
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "Серия 2.435-6"
                        Case 2
                            DBGrid2_Col = 0
                            ' The name gets ", шт." appended, and both mass columns are
                            ' cleared at ak = 4.
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value + ", шт."
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol

                        Case 4
                            Text1(4).Text = ""
                            Text1(5).Text = ""
                        Case 5
                    End Select
                Next ak

            Case 2 + 68
                dver_425()
            Case 2 + 69
            Case 2 + 70
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 11214-2003"
                        Case 2
                            ' Form7 is shown and waited for the same way as the other dialogs:
                            ' the loop returns only after this form has been enabled again.
                            Form7.Show()
                            Me.Enabled = False
                            While Me.Enabled = False
                                System.Windows.Forms.Application.DoEvents()
                            End While
                            ' The name is built from a row 0 or row 1 prefix, the
                            ' Form7.Option2 type, the first two characters of each checked
                            ' Option3 caption followed by a space, and Form7's Text1 and
                            ' Text2, plus Text3 when Check2 is ticked, joined by "-".
                            If DBGrid2.CurrentCell.RowIndex = 0 Then dlin = "ОД "
                            If DBGrid2.CurrentCell.RowIndex = 1 Then dlin = "БД "
                            If Form7.Option2(0).Checked = True Then dlin = dlin & "СП "
                            If Form7.Option2(1).Checked = True Then dlin = dlin + "Р "
                            If Form7.Option2(2).Checked = True Then dlin = dlin & "РСП "
                            For ko = 0 To 9
                                If Form7.Option3(ko).Checked = True Then dlin = dlin & Microsoft.VisualBasic.Left(Form7.Option3(ko).Text, 2) & " "
                            Next
                            If Form7.Option2(3).Checked = True Then dlin = dlin & "K "
                            If Form7.Check2.CheckState = System.Windows.Forms.CheckState.Checked Then dlin = dlin + Form7.Text1.Text + "-" + Form7.Text2.Text + "-" + Form7.Text3.Text
                            If Form7.Check2.CheckState = System.Windows.Forms.CheckState.Unchecked Then dlin = dlin + Form7.Text1.Text + "-" + Form7.Text2.Text
                            Text1(2).Text = dlin
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol

                        Case 4
                            Text1(4).Text = ""
                            Text1(5).Text = ""
                        Case 5
                    End Select
                Next ak

            Case 2 + 72
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 12506-81"
                        Case 2
                            DBGrid2_Col = 0
                            dlin = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            ' Names not starting with ПГ or СГ ask about glazing: Yes inserts
                            ' "Д" after the first two characters and No inserts "О", so
                            ' "ABxyz" becomes "ABДxyz". adr holds the MsgBox number as text
                            ' and is compared with 6 and 7 by conversion.
                            If Microsoft.VisualBasic.Left(dlin, 2) <> "ПГ" And Microsoft.VisualBasic.Left(dlin, 2) <> "СГ" Then
                                adr = MsgBox("Окно с двойным (Да) или одинарным (Нет) остеклением ?", 36, "Заполнение спецификации")
                                If adr = 6 Then dlin = Microsoft.VisualBasic.Left(dlin, 2) + "Д" + Mid(dlin, 3)
                                If adr = 7 Then dlin = Microsoft.VisualBasic.Left(dlin, 2) + "О" + Mid(dlin, 3)
                            End If
                            Text1(2).Text = dlin
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol

                        Case 4
                            Text1(4).Text = ""
                            Text1(5).Text = ""
                        Case 5
                    End Select
                Next ak

            Case 2 + 73
                appw1 = MsgBox("Единицы измерения -м.п.(Да) или шт.(Нет) ?", 35, "Заполнение спецификации")
                If appw1 = 2 Then Exit Sub
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "ГОСТ 2590-2006"
                        Case 2
                            ' dot plays the part that red plays in the other profile branches,
                            ' carrying the standard into the bracket.
                            Dim Chr, Cat, Aqf, A, dot As String
                            Chr = ""
                            Cat = ""
                            Aqf = ""
                            A = ""
                            dot = ""
                            If Combo2.Enabled = True And Frame5.Visible = True Then
                                Chr = "("
                                Cat = ")"
                                Aqf = " " & Combo2.Text
                                A = "/"
                                dot = " " & Text1(1).Text
                            End If
                            DBGrid2_Col = 0
                            Text1(2).Text = "Круг " & Chr & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            If appw1 = 7 Then dlin = InputBox("Введите длину стержня, мм :", "Заполнение спецификации")
                            If dlin = "" And appw1 = 7 Then GoTo 10
                            If appw1 = 7 And Chr = "" Then Text1(2).Text = Text1(2).Text & "  l=" & dlin
                            If appw1 = 7 And Chr <> "" Then Text1(2).Text = Text1(2).Text & dot & A & Aqf & Cat & "  l=" & dlin
                            If appw1 = 6 Then Text1(2).Text = Text1(2).Text & dot & A & Aqf & Cat & ", м"
                        Case 3
                            kol = InputBox("Введите количество стержней, шт(м.п.) :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            If appw1 = 7 Then Text1(3).Text = kol
                            If appw1 = 6 Then Text1(3).Text = Format(Val(kol), "0.0")
                        Case 4
                            ' The per-metre value is in column 1 for this catalogue; the rest
                            ' follows the angle branch.
                            DBGrid2_Col = 1
                            If appw1 = 7 Then Text1(4).Text = Format(Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                            If appw1 = 6 Then Text1(4).Text = Format(Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.00")
                        Case 5
                            If appw1 = 7 Then Text1(5).Text = Format(Val(kol) * Val(dlin) / 1000 * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If appw1 = 6 Then Text1(5).Text = Format(Val(kol) * Val(DBGrid2(DBGrid2_Col, DBGrid2_row).Value), "0.0")
                            If Combo2.Enabled = True And Frame5.Visible = True Then Text1(1).Text = ""
                    End Select
                Next ak
            Case 2 + 74
                bt1()
            Case 2 + 75
                prov()
            Case 2 + 76
                For ak = 0 To 5
                    DBGrid1_Col = ak
                    Select Case ak
                        Case 0
                        Case 1
                            Text1(1).Text = "HILTI"
                        Case 2
                            DBGrid2_Col = 0
                            Text1(2).Text = DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                            DBGrid2_Col = 1
                            ' The name joins columns 0 and 1 with a space.
                            Text1(2).Text = Text1(2).Text & " " & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                        Case 3
                            kol = InputBox("Введите количество, шт :", "Заполнение спецификации")
                            If kol = "" Then GoTo 10
                            Text1(3).Text = kol

                        Case 4
                            Text1(4).Text = ""
                        Case 5
                            ' The total mass column carries the article number from column 3,
                            ' prefixed with "арт.", and the unit mass stays empty.
                            DBGrid2_Col = 3
                            Text1(5).Text = "арт." & DBGrid2(DBGrid2_Col, DBGrid2_row).Value
                    End Select
                Next ak


            Case 2 + 77
                setkaplet()
            Case 2 + 78
                luku()
            Case 2 + 79
                butin2()
            Case 2 + 80
                zprof()

            Case 2 + 82
                ' data2_RecordSource chooses between blt1 and blt2 for this catalogue.
                If data2_RecordSource = "болт" Then
                    blt1()

                Else
                    blt2()
                End If
            Case 2 + 83
                guika()
            Case 2 + 84
                shaiba()

            Case 2 + 85
                tr_kva()
            Case 2 + 86
                tp_ok()
            Case 2 + 87
                tp_dv()
            Case 2 + 88
                butin()
            Case 2 + 89
                bumaga()
            Case 2 + 90
                cs90()
            Case 2 + 91
                gips()

            Case 2 + 92
                vmin()
            Case 2 + 93
                faner()
            Case 2 + 94
                truasb()
            Case 2 + 95
                gvl()
            Case 2 + 96
                psb()
            Case 2 + 97
                ekstru()
            Case 2 + 98
                shpil()
            Case 2 + 99
                rezin()
            Case 2 + 100
                plita_tp()
            Case 2 + 101
                ' The Frame2 caption chooses between dve_st and vor_st.
                If Frame2.Text = "Блоки дверные стальные ГОСТ 31173-2016" Then dve_st() Else vor_st()

            Case 2 + 102
                plita_psd()
            Case 2 + 103
                okno()
            Case 2 + 104
                dve()
            Case 2 + 105
                procl()
            Case 2 + 106
                kirpich1()
            Case 2 + 107
                tr_kva1()
            Case 2 + 108
                ' The record source name picks the routine; knauf1 serves four of the sources.
                If data2_RecordSource = "knauf" Then knauf()
                If data2_RecordSource = "knauf1" Or data2_RecordSource = "knauf3" Then knauf1()
                If data2_RecordSource = "knauf2" Or data2_RecordSource = "knauf4" Then knauf1()

            Case 2 + 109
                techno()
            Case 2 + 110
                gvozdi()
            Case 2 + 111
                mkr()
            Case 2 + 112
                barash()
            Case 2 + 113
                koluch()
            Case 2 + 114
                setka_kvad()
            Case 2 + 115
                shb()
            Case 2 + 116
                petl()
            Case 2 + 117
                penyka()
            Case 2 + 118
                okn_al()
            Case 2 + 119
                dve_al()
            Case 2 + 120
                shamot()
            Case 2 + 123
                dve_st_poj()

            Case 2 + 124
                sendv()
                ' When b_zakaz is False after sendv, the handler ends without writing.
                If b_zakaz = False Then Exit Sub

            Case 2 + 125
                trubospunt()
        End Select
10:

        ' Only when dsys6 is 1 can a row be appended; ooo1 runs first under the same kl
        ' condition that was checked at the start.
        If dsys6 = 1 Then
            If kl.Visible = True And DBGrid1.RowCount > 2 Then ooo1()

            row1 = 0
            ' With no current cell, the last row is made current, so the following comparison
            ' finds the last row and appends one unless sd is 1.
            If DBGrid1.CurrentCell Is Nothing Then DBGrid1.CurrentCell = DBGrid1(0, DBGrid1.RowCount - 1)
            ' A row is appended only when the current row is the last one and the P1 branch
            ' has not appended already. row1 = 1 records this for the cursor move at the end,
            ' and 2 + 124 appends two rows because its result spans two.
            If DBGrid1.RowCount - 1 = DBGrid1.CurrentCell.RowIndex And sd = 0 Then
                DBGrid1.Rows.Add()
                row1 = 1
                If ibut = 2 + 124 Then DBGrid1.Rows.Add()
            End If

        End If

        On Error GoTo 0
        For ak = 0 To 9
            ' Columns 1 to 5 of row j receive the staged texts. Every column 0 to 9 is
            ' coloured PaleTurquoise, Khaki or PeachPuff for itbt 0, 1 or 2, and itbt1 = 1
            ' overrides that with Aqua because it is applied last.
            If ak <> 0 And ak <= 5 Then DBGrid1(ak, j).Value = Text1(ak).Text
            If itbt = 0 Then DBGrid1(ak, j).Style.BackColor = Color.PaleTurquoise
            If itbt = 1 Then DBGrid1(ak, j).Style.BackColor = Color.Khaki
            If itbt = 2 Then DBGrid1(ak, j).Style.BackColor = Color.PeachPuff

            If itbt1 = 1 Then DBGrid1(ak, j).Style.BackColor = Color.Aqua

        Next ak

        If ibut = 2 + 124 Then
            ' For 2 + 124 rows whose standard contains the searched text, the name is split at
            ' its first "/" over rows j and j + 1, and the quantity of the second row is
            ' blanked.
            If InStr(DBGrid1(1, j).Value.ToString, "32603-2021") > 0 Then
                ' When no row was appended, row j + 1 may already hold other data, so a row is
                ' inserted below j unless row j + 1 already contains the RAL marker text; in
                ' that case it is overwritten.
                If j + 1 >= DBGrid1.RowCount Then DBGrid1.Rows.Add()
                If row1 <> 1 And sd <> 1 Then

                    If DBGrid1(2, j + 1).Value <> Nothing Then
                        If InStr(DBGrid1(2, j + 1).Value.ToString, "RAL") > 0 Then GoTo 122
                        DBGrid1.Rows.Insert(j + 1, 1)
122:
                    End If
                End If

                ' Right takes Len - InStr characters, which is everything after the first "/".
                ' So "A/B" puts "B" into row j + 1, and a name without "/" is copied whole.
                DBGrid1(2, j + 1).Value = Microsoft.VisualBasic.Right(DBGrid1(2, j).Value.ToString, Len(DBGrid1(2, j).Value.ToString) - InStr(DBGrid1(2, j).Value.ToString, "/"))

                ' Left with InStr characters keeps the text up to and including the "/", so
                ' row j keeps "A/"; a name without "/" leaves row j's name empty.
                DBGrid1(2, j).Value = Microsoft.VisualBasic.Left(DBGrid1(2, j).Value.ToString, InStr(DBGrid1(2, j).Value.ToString, "/"))
                DBGrid1(3, j + 1).Value = ""
            End If

        End If
        ' The second row of a 2 + 124 result gets the same colours as row j.
        If ibut = 2 + 124 Then
            For ak = 0 To 9
                If itbt = 0 Then DBGrid1(ak, j + 1).Style.BackColor = Color.PaleTurquoise
                If itbt = 1 Then DBGrid1(ak, j + 1).Style.BackColor = Color.Khaki
                If itbt = 2 Then DBGrid1(ak, j + 1).Style.BackColor = Color.PeachPuff

                If itbt1 = 1 Then DBGrid1(ak, j + 1).Style.BackColor = Color.Aqua

            Next ak

        End If


        ' With dsys5 = 5 the cursor follows a newly appended row, two rows down for 2 + 124,
        ' so the next double-click fills that row.
        If dsys5 = 5 Then
            If row1 = 1 Or sd = 1 Then
                DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, j + 1)
                If ibut = 2 + 124 Then DBGrid1.CurrentCell = DBGrid1(DBGrid1.CurrentCell.ColumnIndex, j + 2)
            End If
        End If
        ' The grid always scrolls to its last row, whichever row was filled.
        DBGrid1.FirstDisplayedScrollingRowIndex = DBGrid1.RowCount - 1

        On Error GoTo 0

    End Sub

End Class
