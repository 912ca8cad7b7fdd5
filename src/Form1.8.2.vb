' Steps the P1 picture box through a fixed cycle of thirteen line figures, one per click. The form
' field ivd holds the current step. Each click runs the branch that matches it, repaints that
' step's figure through Graf2, moves ivd on, and shows or hides Text4–Text6 and Label1–Label3 to
' match how many letter marks (A, B, C) the figure carries. All positions are written in twips and
' converted to pixels with the VB6 compatibility helpers before drawing. After step 12, ivd
' returns to 0, and step 0 is the only place that copies sys8 into sys9.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	''' <summary>
	''' The click draws the figure for the current value of ivd and then advances ivd. A value
	''' outside 0–12 matches no branch, so the click redraws nothing and leaves ivd unchanged until
	''' other code resets it.
	''' </summary>
	Private Sub P1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles P1.Click
		' cx1 and cy1 are reused scratch coordinates in twips for the top-left point of each
		' letter. Short is wide enough, since no value here goes above 900.
		Dim cx1 As Short
		Dim cy1 As Short
		' This must stay one ElseIf chain. Each branch sets ivd to the next step, so separate If
		' blocks would fall straight into the following test and run every remaining step in a
		' single click.
		If ivd = 0 Then
            ' Every branch clears to the same background first, so nothing from the previous
            ' step's figure is left behind.
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Twips become pixels through the screen DPI. At 96 DPI, 15 twips make one pixel, so
            ' 700 twips gives 46.67 and CInt rounds it to 47, while 200 twips gives 13.33 and
            ' rounds to 13. GDI+ y grows downward, so this segment runs down the left side and the
            ' next one runs along the bottom, forming an L.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ' Because this runs only in the step-0 branch, sys9 takes the value of sys8 once per
            ' full cycle, when the sequence starts or restarts.
            sys9 = sys8
            ' Advancing ivd here, inside the branch, is what makes the next click pick the
            ' following figure.
            ivd = 1
            ' The visible boxes and labels always match the letters drawn. Here A and B appear, so
            ' Text4/Text5 and Label1/Label2 are shown and the third pair is hidden. Keep the two
            ' in step when adding or editing a figure.
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = False
            ' DrawString treats the point as the top-left of the text. With (250, 100), A starts
            ' just right of the vertical line at x 200. With (400, 750), B starts 50 twips below
            ' the bottom line at y 700.
            cx1 = 250
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 400
            cy1 = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            ' Each branch ends by assigning img2 to P1.Image, after all drawing for the step is
            ' finished.
            P1.Image = img2
		ElseIf ivd = 1 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ' The third segment climbs back up the right side at x 700, which closes the L into a
            ' U that is open at the top, so a third letter C is placed beside it.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            ivd = 2
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 250
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 400
            cy1 = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 750
            cy1 = 100
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 2 Then 
            ' Step 2 joins the top-left run and the bottom-right run with a horizontal segment at
            ' y 400, which gives a stair shape.
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            ivd = 3
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 250
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 400
            cy1 = 450
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 750
            cy1 = 500
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 3 Then 
            ' Step 3 uses five joined segments: a short diagonal from the lower left, a box
            ' outline open at the bottom between x 300 and 600, and a short diagonal out to the
            ' lower right.
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(300)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(500)))
            ivd = 4
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 250
            cy1 = 700
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 100
            cy1 = 250
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 450
            cy1 = 50
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 4 Then 
            ' Two verticals joined by a diagonal from the bottom of the left one to the top of the
            ' right one.
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 5
            Text4.Visible = True
            ' This figure carries only A, so the second and third box/label pairs are hidden.
            Text5.Visible = False
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = False
            Label3.Visible = False
            cx1 = 350
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 5 Then 
            ' Step 5 is a top horizontal, a vertical down the right, and a diagonal back down-left
            ' to y 900, which is the lowest point in any figure.
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(200)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(200))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(200)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(900)))
            ivd = 6
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 350
            ' cy1 of 0 puts A at the very top edge of the drawing area.
            cy1 = 0
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 700
            cy1 = 350
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 500
            cy1 = 750
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 6 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 6 has just two segments, a horizontal and a diagonal down to the right, so only
            ' two letters and two box/label pairs are used.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(400))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 7
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = False
            cx1 = 250
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 600
            cy1 = 350
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 7 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' The left vertical starts at y 0, not 100. The top segment added below runs from x
            ' 100, so it passes the left line on the outside.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(0)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            ivd = 8
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = False
            ' B is drawn before A here. Only the coordinates decide where each letter lands, so
            ' the order of the two calls does not change the picture.
            cx1 = 400
            cy1 = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 750
            cy1 = 300
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 8 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 8 has two open sections. The bottom is drawn as two short stubs, 200–300 and
            ' then 700 back to 600, which leaves a gap between x 300 and x 600 at y 600. The top
            ' is a full horizontal at y 400 with both sides closed.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(400)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 9
            Text4.Visible = True
            Text5.Visible = False
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = False
            Label3.Visible = False
            cx1 = 350
            cy1 = 100
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 9 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 9 is a peak with its apex at (450, 300). The four short segments after it add a
            ' small V notch below each end of the base.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(300))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(200)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(650)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(650)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(600)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(600)), CInt(VB6.TwipsToPixelsX(650)), CInt(VB6.TwipsToPixelsY(650)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(650)), CInt(VB6.TwipsToPixelsY(650)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(600)))
            ivd = 10
            Text4.Visible = True
            Text5.Visible = False
            Text6.Visible = False
            Label1.Visible = True
            Label2.Visible = False
            Label3.Visible = False
            cx1 = 100
            cy1 = 300
            ' A at (100, 300) sits left of the peak's left slope, the only label in this figure.
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 10 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 10 is a horizontal, a diagonal down to the right, and a vertical dropping to y
            ' 800.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(300))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(300)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(500)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(500)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(800)))
            ivd = 11
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 250
            cy1 = 50
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 600
            cy1 = 250
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 700
            cy1 = 550
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
		ElseIf ivd = 11 Then 
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 11 uses seven segments: short stubs down at both ends of the top line, a
            ' diagonal down to a flat bottom between x 450 and 600, and a straight vertical back
            ' up at x 600.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(150)), CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(100)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(300)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(450)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(600)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(800)), CInt(VB6.TwipsToPixelsY(150)))
            ivd = 12
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 150
            cy1 = 400
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 500
            cy1 = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 750
            cy1 = 400
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            P1.Image = img2
        ElseIf ivd = 12 Then
            Graf2.Clear(Color.FromArgb(221, 214, 162))
            ' Step 12 shifts the left part of step 11 50 twips to the left. It replaces the right
            ' vertical with a diagonal from (550, 700) up to (700, 100) and extends the top line
            ' to x 900, while keeping the same three label positions.
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(150)), CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(100))) 'Линия
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(50)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(250)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(400)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(550)), CInt(VB6.TwipsToPixelsY(700)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(550)), CInt(VB6.TwipsToPixelsY(700)), CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(700)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(100)))
            Graf2.DrawLine(Pen2, CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(100)), CInt(VB6.TwipsToPixelsX(900)), CInt(VB6.TwipsToPixelsY(150)))
            ' Setting ivd back to 0 wraps the cycle, so the next click redraws the first L figure
            ' and copies sys8 into sys9 again.
            ivd = 0
            Text4.Visible = True
            Text5.Visible = True
            Text6.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            cx1 = 150
            cy1 = 400
            Graf2.DrawString("A", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 500
            cy1 = 750
            Graf2.DrawString("B", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            cx1 = 750
            cy1 = 400
            Graf2.DrawString("C", drawFont1, Brushes.Green, CInt(VB6.TwipsToPixelsX(cx1)), CInt(VB6.TwipsToPixelsY(cy1)))
            ' Like every other branch, this hands img2 to P1 only after clearing, drawing lines
            ' and placing letters, so the whole figure is finished before it is assigned.
            P1.Image = img2

        End If
	End Sub
End Class
