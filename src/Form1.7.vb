Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Redraws the part sketch for the grid's current cell. It clears Graf1 to the background
	''' colour, updates the Frame1 caption and saves the cell position into DBGrid1_Col and
	''' DBGrid1_row. Then, if the grid is bound to the specification query, it reads the row's type
	''' code and sides A, B and C and draws a profile chosen by the code. Sketch coordinates are in
	''' twips inside a box from 300 to 2625 (2325 wide) and are turned into pixels with
	''' VB6.TwipsToPixelsX/Y just before drawing.
	''' </summary>
	Private Sub DBGrid1_RowColChange()
        ' i_col and i_namecol hold the x and y of the next label or line end. They are in twips
        ' everywhere except in code 6 after the first label, where they carry pixels.
        Dim i_col, i_namecol As Integer
		
		'обрабатываем картинку, изображение осей и размеры для графика
		
		
		Graf1.Clear(Color.FromArgb(69, 143, 235)) 'чистим экран
		
		' From here any runtime error jumps to m22 and leaves the method, for example when
		' CurrentCell is Nothing. The handler
		' stays active to the end, so a later error also skips restoring DBGrid1_Col and the
		' Picture1.Image assignment.
		On Error GoTo m22
		
		'выводим номер текущей строки и процент выполнения
		If irowtext = 0 Then
            ' The caption is written only while irowtext is zero. Str puts a leading space before
            ' positive numbers, and the total is RowCount minus one. On the third row of a 10-row
            ' grid it reads "строка  3 из  9 ... " followed by the current cell's value.
            Frame1.Text = "Спецификация - строка " & Str(DBGrid1.CurrentCell.RowIndex + 1) & " из " & Str(DBGrid1.RowCount - 1) & " ... " & DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, DBGrid1.CurrentCell.RowIndex).Value
        End If
		
		' sys8 is copied into sys9 on every row change, before the position fields below are
		' updated.
		sys9 = sys8
		
		' The position is kept in form-level fields. The sketch code below moves DBGrid1_Col from
		' column to column as a read cursor and puts the saved value back before it leaves.
		DBGrid1_Col = DBGrid1.CurrentCell.ColumnIndex
        DBGrid1_row = DBGrid1.CurrentCell.RowIndex

        ' Jumps over the error exit so normal flow continues at m23. m22 is reached only through
        ' the On Error handler.
        GoTo m23
m22:
        Exit Sub
m23:
        ' The sketch is drawn only when the grid has rows and the record source is exactly this
        ' query text. Any other text, even with a different order or an extra space, leaves just
        ' the cleared background. In this select list A, B, C and Тип are columns 6, 7, 8 and 9,
        ' which the reads below rely on.
        If DBGrid1.RowCount > 0 And data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por" Then
            ' All five are Strings, so cell values become text and are parsed later with Val. kk,
            ' k2 and k1 are Single scale ratios.
            Dim i_col_sto, i_kol, i_kol1, i_kol2, i_kol3 As String
            Dim kk, k2, k1 As Single
            Dim i_col_sav As Short
            ' Saves the column the user is on so it can be restored after the cursor walks columns
            ' 9 down to 6.
            i_col_sav = DBGrid1_Col
            DBGrid1_Col = 9 'определяем тип детали
            ' The type code selects the sketch. Val of an empty or non-numeric code gives 0, which
            ' falls into the code 0 branch.
            i_col_sto = Convert.ToString(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) 'тип
            'если значение невалидно не строим схемку
            DBGrid1_Col = 8
            ' i_kol3 and i_kol2 are both read from column C. i_kol3 is used only by code 8, where
            ' it is added to the printed dimensions.
            i_kol3 = Convert.ToString(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) 'сторона
            i_kol2 = Convert.ToString(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) 'сторона
            DBGrid1_Col = 7
            i_kol1 = Convert.ToString(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) 'сторона
            DBGrid1_Col = 6
            ' By column position, i_kol is side A, i_kol1 side B and i_kol2 side C.
            i_kol = Convert.ToString(DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value) 'сторона

            ' Each code requires the sides it draws from to be nonzero, which also keeps the ratio
            ' divisions below away from zero. Val of an empty cell is 0, and Val stops at a comma,
            ' so "12,5" counts as 12 while ",5" counts as 0. On a failed check the saved column is
            ' restored and nothing is drawn. Codes 10, 11 and 12 have no check.
            If Val(i_col_sto) = 1 And (Val(i_kol) = 0 Or Val(i_kol1) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 2 And (Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 3 And (Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 4 And (Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 5 And Val(i_kol) = 0 Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 6 And (Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 7 And (Val(i_kol) = 0 Or Val(i_kol1) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 8 And (Val(i_kol) = 0 Or Val(i_kol1) = 0) Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 9 And Val(i_kol) = 0 Then DBGrid1_Col = i_col_sav : Exit Sub
            If Val(i_col_sto) = 0 And Val(i_kol) = 0 Then DBGrid1_Col = i_col_sav : Exit Sub

            If Val(i_col_sto) = 1 Then 'начинаем вид Д

                ' The longer of A and B gets the full 2325-twip length, and the shorter is scaled
                ' by kk and centred. For A=100 and B=50, kk is 0.5. The vertical A line then sits
                ' at x=300+(2325-1162.5)/2=881.25, and B runs from 881.25 to 2043.75 along y=2625.
                If Val(i_kol) >= Val(i_kol1) Then
                    kk = Val(i_kol1) / Val(i_kol)
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - (kk * 2325)) / 2), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(300 + (2325 - (kk * 2325)) / 2), VB6.TwipsToPixelsY(2625))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - (kk * 2325)) / 2), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - (kk * 2325)) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625))
                    ' A's label sits 100 twips right of the vertical at its top. B's label starts
                    ' 200 twips left of the base's right end and 75 below it.
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(400 + (2325 - (kk * 2325)) / 2), VB6.TwipsToPixelsY(300)) 'x1
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(100 + (2325 - (kk * 2325)) / 2 + kk * 2325), VB6.TwipsToPixelsY(2700)) 'x2
                End If
                ' When B is strictly longer, B spans the full width and A is scaled and centred
                ' vertically. For A=50 and B=100, kk is 0.5, so A runs from y=881.25 to 2043.75
                ' and B lies along y=2043.75.
                If Val(i_kol) < Val(i_kol1) Then
                    kk = Val(i_kol) / Val(i_kol1)
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(300 + (2325 - (kk * 2325)) / 2), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY((2325 - kk * 2325) / 2 + 300 + 2325 * kk))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY((2325 - kk * 2325) / 2 + 300 + 2325 * kk), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(300 + (2325 - (kk * 2325)) / 2 + kk * 2325))
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(50 + (2325 - (kk * 2325)) / 2)) 'x1
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(100 + (2325 - (kk * 2325)) / 2 + kk * 2325), VB6.TwipsToPixelsY((2325 - kk * 2325) / 2 + kk * 2325)) 'x3
                End If
            End If
            ' Code 2 draws a base B with upright A on the left and upright C on the right, both
            ' rising from the base at y=2625.
            If Val(i_col_sto) = 2 Then 'начинаем вид Г
                If Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0 Then Exit Sub
                'получаю коэф. k1
                If Val(i_kol) >= Val(i_kol1) Or Val(i_kol2) >= Val(i_kol1) Then
                    If Val(i_kol) >= Val(i_kol2) Then
                        kk = Val(i_kol1) / Val(i_kol)
                    Else
                        kk = Val(i_kol1) / Val(i_kol2)
                    End If

                    k2 = Val(i_kol2) / Val(i_kol)
                    If k2 > 1 Then k2 = 1
                    k1 = Val(i_kol) / Val(i_kol2)
                    If k1 > 1 Then k1 = 1


                    ' When A is at least C, k1 is 1 and A spans y=300 to 2625, while C rises
                    ' 2325*k2 from the base. For A=200, B=100 and C=50: kk is 0.5 and k2 is 0.25.
                    ' A sits at x=881.25, B reaches x=2043.75 and C rises to y=2043.75.
                    If Val(i_kol) >= Val(i_kol2) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(300 + (2325 - k1 * 2325) / 2), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(300 + (2325 - k1 * 2325) / 2 + k1 * 2325))
                    ' When C is at least A, A rises 2325*k1 from the base and C takes the full
                    ' height at the right end. When A equals C, both forms are drawn and coincide.
                    If Val(i_kol2) >= Val(i_kol) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(2625 - 2325 * k1))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625))
                    If Val(i_kol2) >= Val(i_kol) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(300))
                    If Val(i_kol) >= Val(i_kol2) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625 - 2325 * k2))
                    'размеры у отверстий
                    If Val(i_kol) >= Val(i_kol2) Then i_namecol = 50 + (2325 - (k1 * 2325)) / 2
                    ' i_namecol is reused as the label's y in twips, picked by the same A-versus-C
                    ' test as the lines. The Integer local takes the Single expression rounded.
                    If Val(i_kol2) >= Val(i_kol) Then i_namecol = 2625 - 2325 * k1 - 250
                    ' A's label starts 200 twips left of the left upright. B's label is always at
                    ' x=1200, under the base.
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(400 + (2325 - kk * 2325) / 2 - 300), VB6.TwipsToPixelsY(i_namecol)) 'x1
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(2700)) 'x2
                    If Val(i_kol2) >= Val(i_kol) Then i_namecol = 50
                    If Val(i_kol) >= Val(i_kol2) Then i_namecol = 2625 - 2325 * k2 - 250
                    ' C's label starts 100 twips left of the right upright. It is at the top edge
                    ' when C is full height, or 250 twips above the top of its scaled height
                    ' otherwise.
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325 - 100), VB6.TwipsToPixelsY(i_namecol)) 'x3

                Else
                    'если все нормально
                    kk = Val(i_kol) / Val(i_kol1)
                    ' When B is strictly longest it spans 300 to 2625, and A and C are heights
                    ' scaled against it. For A=50, B=200 and C=100: kk is 0.25 and k2 is 0.5, so A
                    ' rises to y=2043.75 and C to 1462.5.
                    k2 = Val(i_kol2) / Val(i_kol1)
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625 - 2325 * kk))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625 - 2325 * k2))

                    ' Each upright's label is placed 300 twips above that upright's top. B's label
                    ' moves right as kk falls; for kk=0.25 it lands at about x=2134.
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625 - 2325 * kk - 300)) 'x1
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX((2325 - (2325 * kk)) / 2 + 100 + 1162), VB6.TwipsToPixelsY(2675)) 'x2
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(2400), VB6.TwipsToPixelsY(2625 - 2325 * k2 - 300)) 'x1
                End If
            End If
            ' Code 3 draws the same three sides around a baseline at y=1462, with 1162 twips as
            ' the full height, so A rises above the line and C hangs below it. It uses the same
            ' kk, k1 and k2 tests as code 2.
            If Val(i_col_sto) = 3 Then 'начинаем вид ГГ
                If Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0 Then Exit Sub
                'получаю коэф. k1
                If Val(i_kol) >= Val(i_kol1) Or Val(i_kol2) >= Val(i_kol1) Then
                    If Val(i_kol) >= Val(i_kol2) Then
                        kk = Val(i_kol1) / Val(i_kol)
                    Else
                        kk = Val(i_kol1) / Val(i_kol2)
                    End If

                    k2 = Val(i_kol2) / Val(i_kol)
                    If k2 > 1 Then k2 = 1
                    k1 = Val(i_kol) / Val(i_kol2)
                    If k1 > 1 Then k1 = 1


                    If Val(i_kol) >= Val(i_kol2) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(1462 - 1162 * k1))
                    ' When C is at least A, A rises 1162*k1 above the baseline, and C drops from
                    ' the baseline down to y=2625 at the right end.
                    If Val(i_kol2) >= Val(i_kol) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(1462 - 1162 * k1))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(1462))
                    If Val(i_kol2) >= Val(i_kol) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625))
                    If Val(i_kol) >= Val(i_kol2) Then Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(1462 + 1162 * k2))
                    'размеры у отверстий
                    If Val(i_kol) >= Val(i_kol2) Then i_namecol = 50 + (1462 - (k1 * 1162)) / 2
                    If Val(i_kol2) >= Val(i_kol) Then i_namecol = 1462 - 1162 * k1 - 250
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(400 + (2325 - kk * 2325) / 2 - 300), VB6.TwipsToPixelsY(i_namecol)) 'x1
                    ' B's label is fixed at (1200, 1662), which is 200 twips below the baseline.
                    i_col = 1200
                    i_namecol = 1662
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                    ' C's label starts 100 twips left of the right end, below C's bottom. It is at
                    ' y=2650 when C runs the full drop, or 100 twips below its scaled end
                    ' otherwise.
                    i_col = 300 + (2325 - kk * 2325) / 2 + kk * 2325 - 100
                    If Val(i_kol2) >= Val(i_kol) Then i_namecol = 2650
                    If Val(i_kol) >= Val(i_kol2) Then i_namecol = 1462 + 1162 * k2 + 100
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x3

                Else
                    'если все нормально
                    kk = Val(i_kol) / Val(i_kol1)
                    ' Base B spans the full width on y=1462. A rises 1162*kk above it at x=300,
                    ' and C drops 1162*k2 below it at x=2625. For A=50, B=200 and C=100, A tops
                    ' out at 1171.5 and C ends at 2043.
                    k2 = Val(i_kol2) / Val(i_kol1)
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1462 - 1162 * kk))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(1462))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(1462 + 1162 * k2))
                    i_col = 300
                    i_namecol = 1462 - 1162 * kk - 300
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                    ' B's label is centred near x=1462, 200 twips below the baseline. A's and C's
                    ' labels sit 300 above A's top and 100 below C's end.
                    i_col = 1462
                    i_namecol = 1662
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                    i_col = 2400
                    i_namecol = 1462 + 1162 * k2 + 100
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x3
                End If
            End If
            ' Code 4 draws a fixed outline whatever the sizes. Only the A, B and C text changes,
            ' at fixed spots. Its guard still requires all three to be nonzero.
            If Val(i_col_sto) = 4 Then 'Просто прямая
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(700), VB6.TwipsToPixelsY(2200), VB6.TwipsToPixelsX(500), VB6.TwipsToPixelsY(2400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(700), VB6.TwipsToPixelsY(2200), VB6.TwipsToPixelsX(700), VB6.TwipsToPixelsY(800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(700), VB6.TwipsToPixelsY(800), VB6.TwipsToPixelsX(2200), VB6.TwipsToPixelsY(800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2200), VB6.TwipsToPixelsY(800), VB6.TwipsToPixelsX(2200), VB6.TwipsToPixelsY(2200))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2200), VB6.TwipsToPixelsY(2200), VB6.TwipsToPixelsX(2400), VB6.TwipsToPixelsY(2000))
                i_col = 300
                i_namecol = 2600
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 800
                i_namecol = 1300
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                i_col = 1400
                i_namecol = 500
                Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x3
            End If
            ' Code 5 is a fixed outline with one label, A, at (1200,1200). Its guard needs only A
            ' to be nonzero.
            If Val(i_col_sto) = 5 Then 'Начинаем труба
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(400), VB6.TwipsToPixelsY(1400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1500))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1500), VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1500))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1500), VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1600))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1600), VB6.TwipsToPixelsX(2500), VB6.TwipsToPixelsY(1600))
                i_col = 1200
                i_namecol = 1200
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
            End If
            ' Code 6 builds the shape from fixed-length segments whose lengths come from how A, B
            ' and C rank against each other, not from their values. A is a top line going left
            ' from x=2300: 1200 twips if A is largest, 800 if in the middle, 400 if smallest.
            ' These tests are not exclusive, so on ties the last match sets i_col, which is A's
            ' label x.
            If Val(i_col_sto) = 6 Then 'Начинаем L Г в одном флаконе
                Graf1.Clear(Color.FromArgb(69, 143, 235))

                If Val(i_kol) >= Val(i_kol1) And Val(i_kol) >= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1100), VB6.TwipsToPixelsY(300))
                    i_col = 1100
                End If
                If Val(i_kol) >= Val(i_kol1) And Val(i_kol) <= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1500), VB6.TwipsToPixelsY(300))
                    i_col = 1500
                End If

                If Val(i_kol) <= Val(i_kol1) And Val(i_kol) >= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1500), VB6.TwipsToPixelsY(300))
                    i_col = 1500
                End If

                If Val(i_kol) <= Val(i_kol1) And Val(i_kol) <= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1900), VB6.TwipsToPixelsY(300))
                    i_col = 1900
                End If
                i_namecol = 50
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol))

                ' B hangs down from (2300,300) to y=1500, 1100 or 700 by the same ranking, and
                ' GoTo b10 keeps only the first match. From here i_col and i_namecol hold the
                ' segment end already converted to pixels, because the diagonal below draws with
                ' them directly.
                If Val(i_kol1) >= Val(i_kol) And Val(i_kol1) >= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(1500))
                    i_col = VB6.TwipsToPixelsX(2300)
                    i_namecol = VB6.TwipsToPixelsX(1500)
                GoTo b10:
                End If

                If Val(i_kol1) >= Val(i_kol) And Val(i_kol1) <= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(1100))
                    i_col = VB6.TwipsToPixelsX(2300)
                    i_namecol = VB6.TwipsToPixelsX(1100)
                GoTo b10:
                End If

                If Val(i_kol1) <= Val(i_kol) And Val(i_kol1) >= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(1100))
                    i_col = VB6.TwipsToPixelsX(2300)
                    i_namecol = VB6.TwipsToPixelsX(1100)
                GoTo b10:
                End If

                If Val(i_kol1) <= Val(i_kol) And Val(i_kol1) <= Val(i_kol2) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2300), VB6.TwipsToPixelsY(700))
                    i_col = VB6.TwipsToPixelsX(2300)
                    i_namecol = VB6.TwipsToPixelsX(700)
                GoTo b10:
                End If
b10:

                'Теперь углы
                If Val(i_kol2) >= Val(i_kol) And Val(i_kol2) >= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, i_col, i_namecol, i_col - CInt(VB6.TwipsToPixelsX(1200 * Math.Cos(0.785))), i_namecol + CInt(VB6.TwipsToPixelsY(1200 * Math.Cos(0.785))))
                    i_col = i_col - CInt(VB6.TwipsToPixelsX(1200 * Math.Cos(0.785)))
                    i_namecol = i_namecol + CInt(VB6.TwipsToPixelsY(1200 * Math.Cos(0.785)))
                GoTo b11:
                End If

                If Val(i_kol2) >= Val(i_kol) And Val(i_kol2) <= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, i_col, i_namecol, i_col - CInt(VB6.TwipsToPixelsX(700 * Math.Cos(0.785))), i_namecol + CInt(VB6.TwipsToPixelsY(700 * Math.Cos(0.785))))
                    i_col = i_col - CInt(VB6.TwipsToPixelsX(700 * Math.Cos(0.785)))
                    i_namecol = i_namecol + CInt(VB6.TwipsToPixelsY(700 * Math.Cos(0.785)))
                GoTo b11:
                End If

                If Val(i_kol2) <= Val(i_kol) And Val(i_kol2) >= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, i_col, i_namecol, i_col - CInt(VB6.TwipsToPixelsX(700 * Math.Cos(0.785))), i_namecol + CInt(VB6.TwipsToPixelsY(700 * Math.Cos(0.785))))
                    i_col = i_col - CInt(VB6.TwipsToPixelsX(700 * Math.Cos(0.785)))
                    i_namecol = i_namecol + CInt(VB6.TwipsToPixelsY(700 * Math.Cos(0.785)))
                GoTo b11:
                End If

                If Val(i_kol2) <= Val(i_kol) And Val(i_kol2) <= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, i_col, i_namecol, i_col - CInt(VB6.TwipsToPixelsX(350 * Math.Cos(0.785))), i_namecol + CInt(VB6.TwipsToPixelsY(350 * Math.Cos(0.785))))
                    i_col = i_col - CInt(VB6.TwipsToPixelsX(350 * Math.Cos(0.785)))
                    i_namecol = i_namecol + CInt(VB6.TwipsToPixelsY(350 * Math.Cos(0.785)))
                GoTo b11:
                End If
b11:
                ' C's label goes 200 twips, converted to pixels, to the right of the diagonal's
                ' end. This DrawString takes pixel coordinates directly, unlike the others.
                i_col = i_col + VB6.TwipsToPixelsX(200)
                Graf1.DrawString(i_kol2, drawFont1, Brushes.White, i_col, i_namecol) 'x3


                ' B's label is fixed at (1700,600), whatever B's length.
                i_col = 1700
                i_namecol = 600
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2

            End If
            ' Code 7 draws two arms from (1462,1462): a line to the left and a diagonal down and
            ' to the right. If A is at least B, the left arm reaches x=300 and the diagonal ends
            ' at (1800,1800). If A is at most B, the left arm ends at x=800 and the diagonal
            ' reaches (2100,2100). Equal values draw both pairs.
            If Val(i_col_sto) = 7 Then 'Начинаем швелер
                Graf1.Clear(Color.FromArgb(69, 143, 235))

                If Val(i_kol) >= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1462), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1462))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1462), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(1800))
                    i_col = 1000
                    i_namecol = 1000
                    Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1

                End If

                If Val(i_kol) <= Val(i_kol1) Then
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1462), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(800), VB6.TwipsToPixelsY(1462))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1462), VB6.TwipsToPixelsY(1462), VB6.TwipsToPixelsX(2100), VB6.TwipsToPixelsY(2100))
                    i_col = 2100
                    i_namecol = 2100
                End If
                ' B's label is offset 500 twips left and 200 down from i_col and i_namecol. When A
                ' is no greater than B these hold the diagonal end, giving (1600,2300). When A is
                ' greater, they still hold A's label spot (1000,1000), giving (500,1200).
                i_col = i_col - 500
                i_namecol = i_namecol + 200
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x3

            End If
            ' Code 8 makes C equal to A, so both uprights have the same height. i_kol3 is added to
            ' the printed B and C dimensions.
            If Val(i_col_sto) = 8 Then 'начинаем таврик
                i_kol2 = i_kol
                If Val(i_kol) = 0 Or Val(i_kol1) = 0 Or Val(i_kol2) = 0 Then Exit Sub
                'получаю коэф. k1
                If Val(i_kol) >= Val(i_kol1) Or Val(i_kol2) >= Val(i_kol1) Then
                    If Val(i_kol) >= Val(i_kol2) Then
                        kk = Val(i_kol1) / Val(i_kol)
                    Else
                        kk = Val(i_kol1) / Val(i_kol2)
                    End If

                    k2 = Val(i_kol2) / Val(i_kol)
                    If k2 > 1 Then k2 = 1
                    k1 = Val(i_kol) / Val(i_kol2)
                    If k1 > 1 Then k1 = 1



                    ' The left upright overruns the top corner by 150 twips, and the top line
                    ' overruns the left corner by 150. For A=100 and B=50, the uprights sit at
                    ' x=881.25 and 2043.75, the left line starts at y=150 and the top line starts
                    ' at x=731.25.
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(150 + (2325 - k1 * 2325) / 2), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(300 + (2325 - k1 * 2325) / 2 + k1 * 2325)) 'Высота полки

                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(150 + (2325 - kk * 2325) / 2), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(300))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300 + (2325 - kk * 2325) / 2 + kk * 2325), VB6.TwipsToPixelsY(300))
                    i_col = 1200
                    i_namecol = 2700
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                    ' Plain B goes under the base, and the sum of B and i_kol3 goes above the top
                    ' line at y=80, with Str's leading space.
                    Graf1.DrawString(Str(Val(i_kol1) + Val(i_kol3)), drawFont1, Brushes.White, VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(80)) 'х2 912 с выносом размера
                    ' The C/B ratio decides where C's label and the C plus i_kol3 label go. At
                    ' most 2 puts them just inside the uprights. Above 2 moves C's label 400 twips
                    ' further right and the sum 500 twips further left. For A=100 and B=50 the
                    ' ratio is exactly 2, so C's label lands at x=1693.75, y=1362.5.
                    If Val(i_kol2) / Val(i_kol1) <= 2 Then i_col = 300 + (2325 - kk * 2325) / 2 + kk * 2325 - 350
                    If Val(i_kol2) / Val(i_kol1) <= 2 Then i_namecol = 2625 - 2325 * k1 * 0.5 - 100
                    If Val(i_kol2) / Val(i_kol1) > 2 Then i_col = 750 + (2325 - kk * 2325) / 2 + kk * 2325 - 350
                    If Val(i_kol2) / Val(i_kol1) > 2 Then i_namecol = 2625 - 2325 * k1 * 0.5 - 100
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'Высота которая dy2*
                    If Val(i_kol2) / Val(i_kol1) <= 2 Then i_col = 300 + (2325 - (kk * 2325)) / 2 + 100
                    If Val(i_kol2) / Val(i_kol1) > 2 Then i_col = 300 + (2325 - (kk * 2325)) / 2 - 400
                    i_namecol = 2625 - 2325 * k1 * 0.5 - 100
                    Graf1.DrawString(Str(Val(i_kol2) + Val(i_kol3)), drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'Высота 912 с выносом f1x от полки
                Else
                    'если все нормально
                    kk = Val(i_kol) / Val(i_kol1)
                    ' When B is longer than A, B spans the full width and the equal A and C
                    ' heights are scaled by it. The left line runs 150 twips past the top and the
                    ' top line starts at x=150. For A=50 and B=100, kk and k2 are 0.5, so the top
                    ' lies at y=1462.5.
                    k2 = Val(i_kol2) / Val(i_kol1)
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625 - 2325 * kk - 150))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(150), VB6.TwipsToPixelsY(2625 - 2325 * kk), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625 - 2325 * kk))
                    Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625), VB6.TwipsToPixelsX(2625), VB6.TwipsToPixelsY(2625 - 2325 * k2))

                    i_col = 1400
                    i_namecol = 2675
                    Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                    ' The B plus i_kol3 sum sits 250 twips above the top line at x=1400. C's label
                    ' and its sum share the uprights' mid-height, at x=2000 and x=400.
                    i_col = 1400 'выносной х2 1572
                    i_namecol = 2625 - 2325 * k2 - 250
                    Graf1.DrawString(Str(Val(i_kol1) + Val(i_kol3)), drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol))
                    i_col = 2000
                    i_namecol = 2625 - 2325 * k2 * 0.5 - 100
                    Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x3
                    i_col = 400 'выносной х3
                    i_namecol = 2625 - 2325 * k2 * 0.5 - 100
                    Graf1.DrawString(Str(Val(i_kol2) + Val(i_kol3)), drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol))
                End If

            End If
            ' Code 9 is a fixed outline with only A's label, at (1300,1000).
            If Val(i_col_sto) = 9 Then 'Притин лодочка
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1600))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1600), VB6.TwipsToPixelsX(400), VB6.TwipsToPixelsY(1600))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1600), VB6.TwipsToPixelsX(2500), VB6.TwipsToPixelsY(1600))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(1400), VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1400), VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(1600))
                i_col = 1300
                i_namecol = 1000
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
            End If

            ' Code 10 is a fixed outline with A's label at (2000,1000). It has no guard, so an
            ' empty A simply prints no text.
            If Val(i_col_sto) = 10 Then 'Начинаем ВЕДЕРКО
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(550), VB6.TwipsToPixelsY(1700), VB6.TwipsToPixelsX(1450), VB6.TwipsToPixelsY(800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1450), VB6.TwipsToPixelsY(800), VB6.TwipsToPixelsX(2350), VB6.TwipsToPixelsY(1700))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(550), VB6.TwipsToPixelsY(1700), VB6.TwipsToPixelsX(650), VB6.TwipsToPixelsY(1800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(650), VB6.TwipsToPixelsY(1800), VB6.TwipsToPixelsX(700), VB6.TwipsToPixelsY(1750))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2350), VB6.TwipsToPixelsY(1700), VB6.TwipsToPixelsX(2250), VB6.TwipsToPixelsY(1800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2250), VB6.TwipsToPixelsY(1800), VB6.TwipsToPixelsX(2200), VB6.TwipsToPixelsY(1750))
                i_col = 2000
                i_namecol = 1000
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
            End If
            ' Code 11 is a fixed outline with A, B and C at fixed spots, drawn even when they are
            ' empty.
            If Val(i_col_sto) = 11 Then 'Начинаем ШПЛИНТ
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(600), VB6.TwipsToPixelsY(800), VB6.TwipsToPixelsX(1300), VB6.TwipsToPixelsY(800))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1300), VB6.TwipsToPixelsY(800), VB6.TwipsToPixelsX(2000), VB6.TwipsToPixelsY(1500))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2000), VB6.TwipsToPixelsY(1500), VB6.TwipsToPixelsX(2000), VB6.TwipsToPixelsY(2200))
                i_col = 600
                i_namecol = 500
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1800
                i_namecol = 1000
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
                i_col = 2100
                i_namecol = 2000
                Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x2
            End If
            ' Code 12 has no second Clear and relies on the one at the top. The "100" and "75"
            ' labels are constant text, and only A, B and C come from the row.
            If Val(i_col_sto) = 12 Then 'Начинаем Ф
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(400), VB6.TwipsToPixelsY(400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(900), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(900), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(2400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(2400), VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(2400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(2400), VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1700), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1700), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1700), VB6.TwipsToPixelsY(400))
                i_col = 500
                i_namecol = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 300
                i_namecol = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1700
                i_namecol = 50
                Graf1.DrawString("75", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 500
                i_namecol = 1600
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1300
                i_namecol = 2600
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1950
                i_namecol = 1800
                Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
            End If
            ' Code 0 is also what Val gives for an empty or non-numeric type. It draws a fixed
            ' outline with constant labels plus A, B and C, and its guard needs A to be nonzero.
            If Val(i_col_sto) = 0 Then 'Начинаем П
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(400), VB6.TwipsToPixelsY(400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(400), VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(300), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(900), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(900), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(2400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1200), VB6.TwipsToPixelsY(2400), VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(2400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(1800), VB6.TwipsToPixelsY(2400), VB6.TwipsToPixelsX(2100), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2100), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2700), VB6.TwipsToPixelsY(300))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2700), VB6.TwipsToPixelsY(300), VB6.TwipsToPixelsX(2700), VB6.TwipsToPixelsY(400))
                Graf1.DrawLine(Pen1, VB6.TwipsToPixelsX(2700), VB6.TwipsToPixelsY(400), VB6.TwipsToPixelsX(2600), VB6.TwipsToPixelsY(400))
                i_col = 500
                i_namecol = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 300
                i_namecol = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 2550
                i_namecol = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 2200
                i_namecol = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 300
                i_namecol = 1600
                Graf1.DrawString(i_kol, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1300
                i_namecol = 2600
                Graf1.DrawString(i_kol1, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
                i_col = 1950
                i_namecol = 1800
                Graf1.DrawString(i_kol2, drawFont1, Brushes.White, VB6.TwipsToPixelsX(i_col), VB6.TwipsToPixelsY(i_namecol)) 'x1
            End If

            ' Restores the user's column after the branches above. The guard exits restore it
            ' themselves before leaving.
            DBGrid1_Col = i_col_sav
        End If


        ' Runs on every path that reaches the end, including when the query test failed. The error
        ' exit and the guard exits skip it.
        Picture1.Image = img1
	End Sub
End Class
