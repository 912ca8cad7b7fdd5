Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps through thirteen profile sketches, one per click, using the form-level counter ivd.
    ''' The branch whose number equals ivd clears Graf2, draws an outline with Pen2, writes the
    ''' green letters with drawFont1, and shows only the boxes and captions that sketch uses. It
    ''' then moves ivd on, assigns img2 to P1.Image and leaves. Text4 and Label1, Text5 and Label2,
    ''' and Text6 and Label3 are always switched together, matching the letters A, B and C. Every
    ''' coordinate is written in twips and converted to pixels for the current screen just before
    ''' each draw.
    ''' </summary>
    Private Sub P1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles P1.Click
        ' Label positions are kept in twips. The largest value any branch stores here is 750, well
        ' inside the Short range, and x and y are simply overwritten for each letter.
        Dim x As Short
        Dim y As Short
        ' First sketch, an L made of a left upright and a base, which needs dimensions A and B.
        ' ivd comes back to 0 when the thirteenth sketch wraps the cycle. If ivd holds any value
        ' outside 0 to 12, no branch matches and a click changes nothing at all.
        If ivd = 0 Then
            ' Clearing to the fixed colour 221, 214, 162 wipes the previous outline and its
            ' letters. Every branch does this first, so one sketch is never drawn over another.
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            ' At 96 DPI there are 15 twips per pixel, so this upright runs from (200,100) to
            ' (200,700) in twips, or 13.33, 6.67 to 13.33, 46.67 in pixels. CInt rounds that to
            ' (13,7) to (13,47). Screen y grows downward, so the line runs from near the top down
            ' to the base.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ' sys8 is copied into sys9 only in this branch. The copy therefore happens once per
            ' pass through the cycle, on the click that shows the first sketch.
            sys9 = sys8
            ' Storing the next sketch's number here is what sends the next click to the next
            ' branch. Because the If below tests exactly this value, leaving out the Exit Sub
            ' would run every later branch in the same click, and only the last sketch would
            ' remain.
            ivd = 1
            ' This sketch has two dimensions, so the third box and its caption are hidden. Every
            ' branch sets all six controls explicitly, so nothing shown for the previous sketch
            ' stays visible by accident.
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = False
            ' A goes 50 twips right of the upright, near its top. (250,100) becomes about (17,7)
            ' pixels at 96 DPI, and DrawString treats this point as the top-left corner of the
            ' letter.
            x = 250
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 400
            ' B sits 50 twips below the base line at y = 700, partway along it.
            y = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            ' Assigning img2 after all the drawing is done puts the finished sketch in P1. Every
            ' branch does this as its last step before leaving.
            P1.Image = img2
            Exit Sub
        End If
        ' Second sketch, a U of two uprights joined by a base, which uses all three dimensions.
        If ivd = 1 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ' The right upright runs from the base corner at (700,700) back up to y = 100, so both
            ' sides have the same 600-twip height.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            ivd = 2
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            x = 250
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 400
            y = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            ' C is set 50 twips outside the right upright, the same offset A has from the left
            ' one.
            x = 750
            y = 100
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Third sketch, a step: down the left to mid-height at y = 400, across to x = 700, then
        ' down again to y = 700.
        If ivd = 2 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ivd = 3
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            x = 250
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 400
            y = 450
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 750
            ' C is lowered to y = 500 because the right leg only spans 400 to 700.
            y = 500
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Fourth sketch, a box 300 twips wide, open at the bottom, with a short 100-by-100
        ' diagonal leg at each lower end. The left leg drops going left; the right leg rises going
        ' right.
        If ivd = 3 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(500)))
            ivd = 4
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            x = 250
            y = 700
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            ' A sits under the left leg at y = 700, B sits left of the left wall at x = 100, and C
            ' sits above the top edge at y = 50.
            x = 100
            y = 250
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 450
            y = 50
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Fifth sketch, two short uprights 200 twips tall joined by one diagonal. The diagonal
        ' runs from the foot of the left upright to the top of the right one. Only A is asked for,
        ' so both other pairs are hidden.
        If ivd = 4 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 5
            Me.Text4.Visible = True
            Me.Text5.Visible = False
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            ' The single letter goes above the outline at (350,100), since the top of the diagonal
            ' is at y = 400.
            x = 350
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Sixth sketch: a top line, a right side going down, then a diagonal running back
        ' down-left to (300,900). y = 900 is the lowest point any sketch reaches.
        If ivd = 5 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(200)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(200)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(200)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(900)))
            ivd = 6
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            x = 350
            ' y = 0 puts A at the very top of the drawing area, above the top line at y = 200.
            y = 0
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 700
            y = 350
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 500
            y = 750
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Seventh sketch: a horizontal run 300 twips long, then a 45-degree drop of 200 across by
        ' 200 down. It uses two dimensions.
        If ivd = 6 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 7
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = False
            x = 250
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            ' B sits to the right of the bend, at about the height where the slope starts.
            x = 600
            y = 350
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Eighth sketch, a U with a top line across it. The left upright starts at y = 0 and the
        ' top line starts at x = 100, so both overshoot the corner at (200,100).
        If ivd = 7 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(0)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            ivd = 8
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = False
            ' B is drawn before A here. The two letters land at separate spots, under the base and
            ' right of the right side, so their order does not affect the picture.
            x = 400
            y = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 750
            y = 300
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Ninth sketch, a 500-by-200-twip rectangle with a gap in its bottom edge between x = 300
        ' and x = 600. It needs only A.
        If ivd = 8 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)))
            ' This bottom piece is drawn from right to left, from x = 700 to x = 600; the
            ' direction makes no difference to the line drawn.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 9
            Me.Text4.Visible = True
            Me.Text5.Visible = False
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            x = 350
            y = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Tenth sketch, an inverted V peaking at (450,300), with a small V 50 twips deep hanging
        ' under each foot.
        If ivd = 9 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(650)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(650)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(650)), CInt(VB6.TwipsToPixelsY(650)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(650)), CInt(VB6.TwipsToPixelsY(650)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 10
            Me.Text4.Visible = True
            Me.Text5.Visible = False
            Me.Text6.Visible = False

            Me.Label1.Visible = True
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            ' A goes left of the left slope at (100,300), level with the peak.
            x = 100
            y = 300
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Eleventh sketch: a 300-twip horizontal run, a 45-degree drop of 200 by 200, then
        ' straight down to y = 800. It needs all three dimensions.
        If ivd = 10 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(500)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(500)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(800)))
            ivd = 11
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            x = 250
            y = 50
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 600
            y = 250
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 700
            y = 550
            ' C sits right of the final vertical leg, partway down it.
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If

        ' Twelfth sketch, a channel with lips. It has 50-twip stubs at both outer ends and flat
        ' tops out to the walls. The left wall slopes down to a 150-twip floor and the right wall
        ' is upright.
        If ivd = 11 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            ' Each lip stub rises from y = 150 to the top line at y = 100, so it hangs just below
            ' the flat top.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(150)), CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(150)))
            ivd = 12
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            ' A goes inside the left of the channel at (150,400), B goes under the floor, and C
            ' goes right of the right wall.
            x = 150
            y = 400
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 500
            y = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 750
            y = 400
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            P1.Image = img2
            Exit Sub
        End If
        ' Thirteenth and last sketch: the same lipped channel moved 50 twips left and made
        ' symmetric. Both walls slope, and the middle falls at x = 475.
        If ivd = 12 Then
            Graf2.Clear(System.Drawing.Color.FromArgb(CType(221, Byte), CType(214, Byte), CType(162, Byte)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(150)), CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(550)), CInt(VB6.TwipsToPixelsY(700)))
            ' The right wall now rises from (550,700) to (700,100), mirroring the left wall's
            ' 150-across by 600-down slope.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(550)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(150)))
            ' Setting 0 wraps the cycle, so the next click shows the L sketch again. The ivd = 0
            ' test comes before this one, so nothing else can match in this click.
            ivd = 0
            Me.Text4.Visible = True
            Me.Text5.Visible = True
            Me.Text6.Visible = True

            Me.Label1.Visible = True
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            ' The letters reuse the twelfth sketch's positions, (150,400), (500,750) and
            ' (750,400), even though the walls here are 50 twips further left.
            x = 150
            y = 400
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 500
            y = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            x = 750
            y = 400
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(x)), CInt(VB6.TwipsToPixelsY(y)))
            ' As in every branch, the finished drawing reaches P1 only through this assignment.
            P1.Image = img2
            Exit Sub
        End If
    End Sub
End Class
