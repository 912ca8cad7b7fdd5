' Draws a small labelled sketch of the part in the grid's current specification row each time the
' current cell changes. The handler clears the shared Graf1 surface, may write a row caption into
' Frame1, and stores the current cell in the form fields DBGrid1_Col and DBGrid1_row. When the
' grid is bound to the specification query, it reads the Тип, C, B and A columns of that row and
' picks a drawing branch by the numeric Тип. Each branch draws with Pen1 and drawFont1 at twip
' coordinates that are converted to pixels. It ends by handing img1 to Picture1.Image, and the On
' Error label does the same.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports WMPLib
Imports System.Drawing.Imaging
Imports System.Management
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no event arguments and works only on form-level state: irowtext, sys8, sys9,
    ''' DBGrid1_Col, DBGrid1_row, Graf1 and img1.
    ''' </summary>
    Private Sub DBGrid1_RowColChange()
        ' Types 1, 2, 3, 8, 12 and 0 draw without clearing again, so they rely on this clear. The
        ' early exits below leave only this blank background.
        Graf1.Clear(Color.FromArgb(69, 143, 235))
        ' Any run-time error after this point, including a missing current cell, goes to L0. The
        ' sub then puts back the column index, reassigns Picture1.Image and leaves without drawing
        ' the rest. The clear above
        ' runs before this handler is set.
        On Error GoTo L0
        ' A zero irowtext turns on the caption. Str puts a leading space before positive numbers,
        ' and the total shown is RowCount - 1. The text after " ... " is the current cell's own
        ' value, so it changes with the column as well as the row.
        If irowtext = 0 Then
            Frame1.Text = "Спецификация - строка " & Str(DBGrid1.CurrentCell.RowIndex + 1) & " из " & Str(DBGrid1.RowCount - 1) & " ... " & DBGrid1.Item(DBGrid1.CurrentCell.ColumnIndex, DBGrid1.CurrentCell.RowIndex).Value
        End If

        sys9 = sys8
        ' The drawing block reads from these two fields. DBGrid1_row stays on the current row
        ' throughout, while DBGrid1_Col is later reused as a scratch column index.
        DBGrid1_Col = DBGrid1.CurrentCell.ColumnIndex
        DBGrid1_row = DBGrid1.CurrentCell.RowIndex
        GoTo L1
L0:
        If DBGrid1.CurrentCell IsNot Nothing Then DBGrid1_Col = DBGrid1.CurrentCell.ColumnIndex
        Picture1.Image = img1
84:     Exit Sub
' Drawing happens only when the grid has rows and data1_RecordSource matches this query text
' exactly. That query's column order makes indexes 6 to 9 mean A, B, C and Тип. Any other record
' source goes straight to the image reassignment at the end.
L1:
85:     If DBGrid1.RowCount > 0 And data1_RecordSource = "select марка, обозначение, наименование, количество, [масса ед, кг], примечание, A, B, C, Тип from спецификация order by por" Then
            ' s1 keeps the caller's column across the block. p, pp and pp1 are size ratios, never
            ' above 1, that scale the 2325-twip drawing span. x and y are Integers, so assigning a
            ' fractional twip expression to them rounds it.
            Dim s1 As Short
            Dim p As Single, pp As Single, pp1 As Single
            Dim s As String, s0 As String, s2 As String, s1k As String, s2k As String
            Dim x As Integer, y As Integer


            ' DBGrid1_Col is borrowed as the column index for reading Тип, C, B and A, and must be
            ' put back from s1. The guards restore it before Exit Sub, and the end of this block
            ' restores it after drawing. An error that jumps to L0 sets it back to the current
            ' cell's column.
            s1 = DBGrid1_Col
            ' A, B, C and Тип are the 7th to 10th fields of the query, hence indexes 6 to 9.
            DBGrid1_Col = 9
            s = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value     'Тип
            DBGrid1_Col = 8
            ' C is read twice. Type 8 overwrites s2k with A before drawing, while s2 keeps the
            ' original C for the summed labels that type prints.
            s2k = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value     'C
            s2 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value     'C
            DBGrid1_Col = 7
            s1k = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value     'B
            DBGrid1_Col = 6
            s0 = DBGrid1.Item(DBGrid1_Col, DBGrid1_row).Value     'A
            ' Val reads the leading number of each text, so a blank or non-numeric A, B or C
            ' counts as 0. Types 1, 7 and 8 need A and B; 2, 3, 4 and 6 need all three; 5, 9 and 0
            ' need A; 10 to 12 have no check. These exits leave without reassigning
            ' Picture1.Image.
            If Val(s) = 1 And (Val(s0) = 0 Or Val(s1k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 2 And (Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 3 And (Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 4 And (Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 5 And Val(s0) = 0 Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 6 And (Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 7 And (Val(s0) = 0 Or Val(s1k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 8 And (Val(s0) = 0 Or Val(s1k) = 0) Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 9 And Val(s0) = 0 Then DBGrid1_Col = s1 : Exit Sub
            If Val(s) = 0 And Val(s0) = 0 Then DBGrid1_Col = s1 : Exit Sub
            'воздуховод стыковой
            If Val(s) = 1 Then
                ' When A is at least B, A is the full 2325-twip vertical and B is a bottom line
                ' scaled by p and centred. Example: A=500, B=250 gives p=0.5 and a left edge at
                ' 300+(2325-1162.5)/2 = 881.25 twips, with the bottom line ending at 2043.75. At
                ' 96 dpi (15 twips per pixel), 2325 twips is 155 pixels.
                If Val(s0) >= Val(s1k) Then
                    p = Val(s1k) / Val(s0)
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)))
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(400 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300)))
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(100 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2700)))
                End If
                ' When A is smaller than B, the roles swap: B becomes the full-width bottom line
                ' from 300 to 2625 twips, and A is a vertical of 2325*p centred vertically.
                ' Example: A=200, B=400 gives a vertical from 881.25 to 2043.75 twips, with the
                ' bottom line drawn at y=2043.75.
                If Val(s0) < Val(s1k) Then
                    p = Val(s0) / Val(s1k)
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY((2325 - p * 2325) / 2 + 300 + 2325 * p)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY((2325 - p * 2325) / 2 + 300 + 2325 * p)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(300 + (2325 - p * 2325) / 2 + p * 2325)))
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(50 + (2325 - p * 2325) / 2)))
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(100 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY((2325 - p * 2325) / 2 + p * 2325)))
                End If
            End If
            If Val(s) = 2 Then
                If Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0 Then Exit Sub
                ' In the first case B is not the largest of the three. p scales B against the
                ' larger of A and C, and whichever of A and C is bigger is drawn full height,
                ' while the other is scaled.
                If Val(s0) >= Val(s1k) Or Val(s2k) >= Val(s1k) Then
                    'переходные
                    'если s0>s1,s2
                    If Val(s0) >= Val(s2k) Then p = Val(s1k) / Val(s0) Else p = Val(s1k) / Val(s2k)
                    ' pp = C/A and pp1 = A/C, each capped at 1. When A > C only pp is below 1,
                    ' when C > A only pp1 is, and A = C leaves both at 1. Example: A=400, B=200,
                    ' C=300 gives p=0.5, pp=0.75 and pp1=1.
                    pp = Val(s2k) / Val(s0)
                    If pp > 1 Then pp = 1
                    pp1 = Val(s0) / Val(s2k)
                    If pp1 > 1 Then pp1 = 1
                    ' This is the left edge for A, drawn full height because pp1 is 1 when A ≥ C.
                    ' The If below draws it from the bottom instead when C ≥ A. If A = C both run
                    ' and draw the same segment twice.
                    If Val(s0) >= Val(s2k) Then
                        Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300 + (2325 - pp1 * 2325) / 2)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300 + (2325 - pp1 * 2325) / 2 + pp1 * 2325)))
                    End If
                    If Val(s2k) >= Val(s0) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625 - 2325 * pp1)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)))
                    ' This is the right edge for C, drawn full height when C ≥ A. Otherwise the If
                    ' below raises it 2325*pp from the bottom; in the example that is 1743.75
                    ' twips, up to y=881.25.
                    If Val(s2k) >= Val(s0) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(300)))
                    If Val(s0) >= Val(s2k) Then
                        Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625 - 2325 * pp)))
                    End If
                    ' The A label sits 200 twips left of the left edge, near its top. The B label
                    ' has a fixed bottom-centre spot. The C label follows the top of the right
                    ' edge: in the example it lands at y = 2625-1743.75-250 = 631.25, stored as
                    ' 631.
                    If Val(s0) >= Val(s2k) Then y = 50 + (2325 - pp1 * 2325) / 2
                    If Val(s2k) >= Val(s0) Then y = 2625 - 2325 * pp1 - 250
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(400 + (2325 - p * 2325) / 2 - 300)), CInt(TwipsToPixelsY(y)))
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(1200)), CInt(TwipsToPixelsY(2700)))
                    If Val(s2k) >= Val(s0) Then y = 50
                    If Val(s0) >= Val(s2k) Then y = 2625 - 2325 * pp - 250
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325 - 100)), CInt(TwipsToPixelsY(y)))
                Else
                    ' When B is larger than both A and C, B spans the full 300–2625 width, and A
                    ' and C are verticals at the two ends scaled by A/B and C/B. Example: A=100,
                    ' B=400, C=200 gives end heights of 581.25 and 1162.5 twips.
                    p = Val(s0) / Val(s1k)
                    pp = Val(s2k) / Val(s1k)
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625 - 2325 * p)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625 - 2325 * pp)))
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625 - 2325 * p - 300)))
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(100 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2675)))
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(2400)), CInt(TwipsToPixelsY(2625 - 2325 * pp - 300)))
                End If
            End If
            ' Type 3 uses the same ratio rules as type 2 but works around a baseline at y=1462
            ' with half the height, 1162 twips. The A edge rises above the baseline and the C edge
            ' drops below it, giving an offset instead of a U.
            If Val(s) = 3 Then
                If Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0 Then Exit Sub

                If Val(s0) >= Val(s1k) Or Val(s2k) >= Val(s1k) Then
                    'если s0>s1,s2
                    If Val(s0) >= Val(s2k) Then p = Val(s1k) / Val(s0) Else p = Val(s1k) / Val(s2k)
                    pp = Val(s2k) / Val(s0)
                    If pp > 1 Then pp = 1
                    pp1 = Val(s0) / Val(s2k)
                    If pp1 > 1 Then pp1 = 1
                    ' This line and the next draw the same segment, up from the baseline by
                    ' 1162*pp1, which is the full half-height when A ≥ C. For A = C it is drawn
                    ' twice.
                    If Val(s0) >= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(1462 - 1162 * pp1)))
                    If Val(s2k) >= Val(s0) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(1462 - 1162 * pp1)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(1462)))
                    If Val(s2k) >= Val(s0) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)))
                    ' With A ≥ C the C edge drops 1162*pp below the baseline. With C ≥ A the line
                    ' above takes it down to the bottom at 2625.
                    If Val(s0) >= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(1462 + 1162 * pp)))
                    If Val(s0) >= Val(s2k) Then y = 50 + (1462 - pp1 * 1162) / 2
                    If Val(s2k) >= Val(s0) Then y = 1462 - 1162 * pp1 - 250
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(400 + (2325 - p * 2325) / 2 - 300)), CInt(TwipsToPixelsY(y)))
                    ' The B label sits at a fixed point 200 twips below the baseline, near the
                    ' centre.
                    x = 1200
                    y = 1662
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 300 + (2325 - p * 2325) / 2 + p * 2325 - 100
                    If Val(s2k) >= Val(s0) Then y = 2650
                    If Val(s0) >= Val(s2k) Then y = 1462 + 1162 * pp + 100
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                Else
                    ' When B is largest, the baseline runs the full width, A rises 1162*A/B at the
                    ' left end and C drops 1162*C/B at the right end. Example: A=200, B=400, C=100
                    ' puts the A edge top at y=881 and the C edge bottom at 1752.5.
                    p = Val(s0) / Val(s1k)
                    pp = Val(s2k) / Val(s1k)
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1462 - 1162 * p)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(1462)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(1462 + 1162 * pp)))
                    x = 300
                    y = 1462 - 1162 * p - 300
                    Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 1462
                    y = 1662
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 2400
                    y = 1462 + 1162 * pp + 100
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                End If
            End If
            ' Type 4 draws a fixed outline with short diagonal stubs at both lower ends. A, B and
            ' C appear only as text, so their sizes do not change the shape.
            If Val(s) = 4 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(700)), CInt(TwipsToPixelsY(2200)), CInt(TwipsToPixelsX(500)), CInt(TwipsToPixelsY(2400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(700)), CInt(TwipsToPixelsY(2200)), CInt(TwipsToPixelsX(700)), CInt(TwipsToPixelsY(800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(700)), CInt(TwipsToPixelsY(800)), CInt(TwipsToPixelsX(2200)), CInt(TwipsToPixelsY(800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2200)), CInt(TwipsToPixelsY(800)), CInt(TwipsToPixelsX(2200)), CInt(TwipsToPixelsY(2200)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2200)), CInt(TwipsToPixelsY(2200)), CInt(TwipsToPixelsX(2400)), CInt(TwipsToPixelsY(2000)))
                x = 300
                y = 2600
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 800
                y = 1300
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1400
                y = 500
                Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 5 is a fixed flat shape with turned ends and prints only A, matching its guard,
            ' which checks A alone.
            If Val(s) = 5 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(400)), CInt(TwipsToPixelsY(1400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1500)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1500)), CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1500)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1500)), CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1600)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1600)), CInt(TwipsToPixelsX(2500)), CInt(TwipsToPixelsY(1600)))
                x = 1200
                y = 1200
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 6 builds a path from (2300, 300) twips: a top line leftwards for A, a vertical
            ' downwards for B and a 45° diagonal for C. A and B are 1200, 800 or 400 twips long,
            ' and the diagonal 1200, 700 or 350, depending on whether that dimension ranks
            ' largest, middle or smallest.
            If Val(s) = 6 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                ' These four Ifs are independent, so on ties several can fire and the last one
                ' sets x. With A = B = C all four draw, and the A label goes to x=1900.
                If Val(s0) >= Val(s1k) And Val(s0) >= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1100)), CInt(TwipsToPixelsY(300))) : x = 1100
                If Val(s0) >= Val(s1k) And Val(s0) <= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1500)), CInt(TwipsToPixelsY(300))) : x = 1500
                If Val(s0) <= Val(s1k) And Val(s0) >= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1500)), CInt(TwipsToPixelsY(300))) : x = 1500
                If Val(s0) <= Val(s1k) And Val(s0) <= Val(s2k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1900)), CInt(TwipsToPixelsY(300))) : x = 1900
                y = 50
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                ' B's length uses an ElseIf chain, so on ties the first matching test decides.
                ' From here on x and y hold pixels, not twips, for the diagonal that follows.
                If Val(s1k) >= Val(s0) And Val(s1k) >= Val(s2k) Then
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(1500)))
                    x = CInt(TwipsToPixelsX(2300))
                    y = CInt(TwipsToPixelsX(1500))
                ElseIf Val(s1k) >= Val(s0) And Val(s1k) <= Val(s2k) Then
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(1100)))
                    x = CInt(TwipsToPixelsX(2300))
                    y = CInt(TwipsToPixelsX(1100))
                ElseIf Val(s1k) <= Val(s0) And Val(s1k) >= Val(s2k) Then
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(1100)))
                    x = CInt(TwipsToPixelsX(2300))
                    y = CInt(TwipsToPixelsX(1100))
                ElseIf Val(s1k) <= Val(s0) And Val(s1k) <= Val(s2k) Then
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2300)), CInt(TwipsToPixelsY(700)))
                    x = CInt(TwipsToPixelsX(2300))
                    y = CInt(TwipsToPixelsX(700))
                End If
67:
                ' Cos(0.785) is about 0.7071, so a 1200-twip diagonal moves about 848.5 twips down
                ' and 848.5 to the left. The end point stays in x and y, in pixels, for the C
                ' label.
                If Val(s2k) >= Val(s0) And Val(s2k) >= Val(s1k) Then
                    Graf1.DrawLine(Pen1, x, y, x - CInt(TwipsToPixelsX(1200 * Math.Cos(0.785))), y + CInt(TwipsToPixelsY(1200 * Math.Cos(0.785))))
                    x = x - CInt(TwipsToPixelsX(1200 * Math.Cos(0.785)))
                    y = y + CInt(TwipsToPixelsY(1200 * Math.Cos(0.785)))
                ElseIf Val(s2k) >= Val(s0) And Val(s2k) <= Val(s1k) Then
                    Graf1.DrawLine(Pen1, x, y, x - CInt(TwipsToPixelsX(700 * Math.Cos(0.785))), y + CInt(TwipsToPixelsY(700 * Math.Cos(0.785))))
                    x = x - CInt(TwipsToPixelsX(700 * Math.Cos(0.785)))
                    y = y + CInt(TwipsToPixelsY(700 * Math.Cos(0.785)))
                ElseIf Val(s2k) <= Val(s0) And Val(s2k) >= Val(s1k) Then
                    Graf1.DrawLine(Pen1, x, y, x - CInt(TwipsToPixelsX(700 * Math.Cos(0.785))), y + CInt(TwipsToPixelsY(700 * Math.Cos(0.785))))
                    x = x - CInt(TwipsToPixelsX(700 * Math.Cos(0.785)))
                    y = y + CInt(TwipsToPixelsY(700 * Math.Cos(0.785)))
                ElseIf Val(s2k) <= Val(s0) And Val(s2k) <= Val(s1k) Then
                    Graf1.DrawLine(Pen1, x, y, x - CInt(TwipsToPixelsX(350 * Math.Cos(0.785))), y + CInt(TwipsToPixelsY(350 * Math.Cos(0.785))))
                    x = x - CInt(TwipsToPixelsX(350 * Math.Cos(0.785)))
                    y = y + CInt(TwipsToPixelsY(350 * Math.Cos(0.785)))
                End If
68:
                ' The 200-twip shift is converted before it is added. The C label is then drawn
                ' directly at these pixel coordinates with no further conversion.
                x = x + TwipsToPixelsX(200)
                Graf1.DrawString(s2k, drawFont1, Brushes.White, x, y)

                ' The B label uses a fixed twip position whatever length B's vertical got.
                x = 1700
                y = 600
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 7 draws two segments from the centre (1462, 1462): a horizontal to the left and
            ' a diagonal down-right. When A ≥ B the horizontal is long (to 300) and the diagonal
            ' short (to 1800). When A ≤ B the horizontal is short and the diagonal long (to 2100).
            ' With A = B both pairs are drawn.
            If Val(s) = 7 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                If Val(s0) >= Val(s1k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1462)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1462))) : Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1462)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(1800)))
                x = 1000
                y = 1000
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                If Val(s0) <= Val(s1k) Then Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1462)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(800)), CInt(TwipsToPixelsY(1462))) : Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1462)), CInt(TwipsToPixelsY(1462)), CInt(TwipsToPixelsX(2100)), CInt(TwipsToPixelsY(2100))) : x = 2100 : y = 2100
                ' The B label is offset from x and y. If A > B they are still 1000, 1000 from the
                ' A label, so B goes to (500, 1200). Otherwise they are 2100, 2100, and B goes to
                ' (1600, 2300).
                x = x - 500
                y = y + 200
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 8 draws a closed frame of A by B whose top and left lines cross and stick out
            ' 150 twips at the top-left corner. It prints B, A, B+C and A+C, with C taken from s2.
            If Val(s) = 8 Then
                ' Because s2k is forced to A, pp and pp1 both come out as 1, and the branch test
                ' reduces to A ≥ B.
                s2k = s0
                If Val(s0) = 0 Or Val(s1k) = 0 Or Val(s2k) = 0 Then Exit Sub
                If Val(s0) >= Val(s1k) Or Val(s2k) >= Val(s1k) Then
                    'если s0>s1,s2
                    If Val(s0) >= Val(s2k) Then p = Val(s1k) / Val(s0) Else p = Val(s1k) / Val(s2k)
                    pp = Val(s2k) / Val(s0)
                    If pp > 1 Then pp = 1
                    pp1 = Val(s0) / Val(s2k)
                    If pp1 > 1 Then pp1 = 1
                    ' The left edge starts 150 twips above the top edge, and the top edge starts
                    ' 150 twips left of the left edge, so both overshoot at that corner.
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(150 + (2325 - pp1 * 2325) / 2)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300 + (2325 - pp1 * 2325) / 2 + pp1 * 2325)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(150 + (2325 - p * 2325) / 2)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(300)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300 + (2325 - p * 2325) / 2 + p * 2325)), CInt(TwipsToPixelsY(300)))
                    x = 1200
                    y = 2700
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 1200
                    y = 80
                    ' Str gives a leading space for positive sums. Example: A=400, B=200, C=50
                    ' prints " 250" at the top and " 450" beside the left edge.
                    Graf1.DrawString(Str(Val(s1k) + Val(s2)), drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    ' When A/B exceeds 2, the A label moves 450 twips right and the A+C label 500
                    ' twips left. In the example A/B is exactly 2, so the ≤ 2 positions apply: A
                    ' at x=1693.75 (stored 1694), y=1362.5 (stored 1362), and A+C at x=981.
                    If Val(s2k) / Val(s1k) <= 2 Then x = 300 + (2325 - p * 2325) / 2 + p * 2325 - 350
                    y = 2625 - 2325 * pp * 0.5 - 100
                    If Val(s2k) / Val(s1k) > 2 Then x = 750 + (2325 - p * 2325) / 2 + p * 2325 - 350
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    If Val(s2k) / Val(s1k) <= 2 Then x = 300 + (2325 - p * 2325) / 2 + 100
                    If Val(s2k) / Val(s1k) > 2 Then x = 300 + (2325 - p * 2325) / 2 - 400
                    y = 2625 - 2325 * pp * 0.5 - 100
                    Graf1.DrawString(Str(Val(s2k) + Val(s2)), drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                Else
                    ' When A is smaller than B, the frame spans the full width and is 2325*A/B
                    ' tall, with the same 150-twip overshoots. pp equals p here because s2k is A.
                    p = Val(s0) / Val(s1k)
                    pp = Val(s2k) / Val(s1k)
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625 - 2325 * p - 150)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(150)), CInt(TwipsToPixelsY(2625 - 2325 * p)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625 - 2325 * p)))
                    Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625)), CInt(TwipsToPixelsX(2625)), CInt(TwipsToPixelsY(2625 - 2325 * pp)))
                    x = 1400
                    y = 2675
                    Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 1400
                    y = 2625 - 2325 * pp - 250
                    Graf1.DrawString(Str(Val(s1k) + Val(s2)), drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 2000
                    y = 2625 - 2325 * pp * 0.5 - 100
                    Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                    x = 400
                    y = 2625 - 2325 * pp * 0.5 - 100
                    Graf1.DrawString(Str(Val(s2k) + Val(s2)), drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                End If
            End If
            ' Type 9 is a fixed outline with short returns at its bottom ends, labelled with A
            ' only.
            If Val(s) = 9 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1600)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1600)), CInt(TwipsToPixelsX(400)), CInt(TwipsToPixelsY(1600)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1600)), CInt(TwipsToPixelsX(2500)), CInt(TwipsToPixelsY(1600)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(1400)), CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1400)), CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(1600)))
                x = 1300
                y = 1000
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 10 is a fixed peaked outline with folded ends, labelled with A. The zero-value
            ' guard covers no type above 9, so it draws whatever A holds.
            If Val(s) = 10 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(550)), CInt(TwipsToPixelsY(1700)), CInt(TwipsToPixelsX(1450)), CInt(TwipsToPixelsY(800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1450)), CInt(TwipsToPixelsY(800)), CInt(TwipsToPixelsX(2350)), CInt(TwipsToPixelsY(1700)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(550)), CInt(TwipsToPixelsY(1700)), CInt(TwipsToPixelsX(650)), CInt(TwipsToPixelsY(1800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(650)), CInt(TwipsToPixelsY(1800)), CInt(TwipsToPixelsX(700)), CInt(TwipsToPixelsY(1750)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2350)), CInt(TwipsToPixelsY(1700)), CInt(TwipsToPixelsX(2250)), CInt(TwipsToPixelsY(1800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2250)), CInt(TwipsToPixelsY(1800)), CInt(TwipsToPixelsX(2200)), CInt(TwipsToPixelsY(1750)))
                x = 2000
                y = 1000
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 11 is a fixed three-segment bend made of a horizontal, a 45° slope and a
            ' vertical, with A, B and C placed beside their segments.
            If Val(s) = 11 Then
                Graf1.Clear(Color.FromArgb(69, 143, 235))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(600)), CInt(TwipsToPixelsY(800)), CInt(TwipsToPixelsX(1300)), CInt(TwipsToPixelsY(800)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1300)), CInt(TwipsToPixelsY(800)), CInt(TwipsToPixelsX(2000)), CInt(TwipsToPixelsY(1500)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2000)), CInt(TwipsToPixelsY(1500)), CInt(TwipsToPixelsX(2000)), CInt(TwipsToPixelsY(2200)))
                x = 600
                y = 500
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1800
                y = 1000
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 2100
                y = 2000
                Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 12 does not clear again and relies on the clear at the top. It draws a fixed
            ' profile, with literal "100" and "75" labels printed next to the row's A, B and C.
            If Val(s) = 12 Then
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(400)), CInt(TwipsToPixelsY(400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(900)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(900)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1200)), CInt(TwipsToPixelsY(2400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1200)), CInt(TwipsToPixelsY(2400)), CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(2400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(2400)), CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1700)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1700)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1700)), CInt(TwipsToPixelsY(400)))
                x = 500
                y = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 300
                y = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1700
                y = 50
                Graf1.DrawString("75", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 500
                y = 1600
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1300
                y = 2600
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1950
                y = 1800
                Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' Type 0 is reached for any Тип that Val reads as 0. It is a symmetric fixed profile
            ' with two "100" and two "75" literals, and like type 12 it does not clear again.
            If Val(s) = 0 Then
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(400)), CInt(TwipsToPixelsY(400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(400)), CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(300)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(900)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(900)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(1200)), CInt(TwipsToPixelsY(2400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1200)), CInt(TwipsToPixelsY(2400)), CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(2400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(1800)), CInt(TwipsToPixelsY(2400)), CInt(TwipsToPixelsX(2100)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2100)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2700)), CInt(TwipsToPixelsY(300)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2700)), CInt(TwipsToPixelsY(300)), CInt(TwipsToPixelsX(2700)), CInt(TwipsToPixelsY(400)))
                Graf1.DrawLine(Pen1, CInt(TwipsToPixelsX(2700)), CInt(TwipsToPixelsY(400)), CInt(TwipsToPixelsX(2600)), CInt(TwipsToPixelsY(400)))
                x = 500
                y = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 300
                y = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 2550
                y = 500
                Graf1.DrawString("75", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 2200
                y = 50
                Graf1.DrawString("100", drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 300
                y = 1600
                Graf1.DrawString(s0, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1300
                y = 2600
                Graf1.DrawString(s1k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
                x = 1950
                y = 1800
                Graf1.DrawString(s2k, drawFont1, Brushes.White, CInt(TwipsToPixelsX(x)), CInt(TwipsToPixelsY(y)))
            End If
            ' The column saved in s1 is restored after every branch. Тип values with no branch
            ' also pass here, drawing nothing beyond the cleared background.
            DBGrid1_Col = s1
        End If
        ' This runs after drawing and also when the query or row-count test fails, so img1 is set
        ' on Picture1 again on every normal pass through L1.
        Picture1.Image = img1
    End Sub


End Class
