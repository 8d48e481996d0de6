' Animates a translation of triangle ABC along the direction from vertex A to a target point O,
' using coordinates typed into text boxes and drawing onto PictureBox1 of MY_LINE. Each start
' button reads the boxes into shared coordinates (X00/Y00 for O, x11..Y13 for A, B, C), copies the
' vertices into the previous-position fields and enables one timer. Timer1 moves the filled
' triangle, while Timer2, Timer3 and Timer4 trace the path of A, B or C alone. Every tick moves x
' 0.03 toward O and derives y from the slope K of line AO, so each vertex stays on its own line
' parallel to AO; the result then becomes the previous position. When A passes O the timer turns
' itself off and draws the labelled end figure; Command4 draws the starting figure, Command6
' redraws the last computed triangle, and Load and FormClosed move the coordinates between the
' shared values and the boxes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class my_line51
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Slope of line AO, recomputed at the start of every tick.
	''' </summary>
	Dim K As Single
	''' <summary>
	''' Vertex positions reached on the previous tick, which the next tick steps from; each start
	''' button resets them to the typed vertices. Timer1, Timer3 and Timer4 all read and advance
	''' these same fields.
	''' </summary>
	Dim  x21_1, y21_1, x22_1, y22_1, x23_1, y23_1 As Single
	''' <summary>
	''' Positions computed on the current tick; Command6 draws them, and they stay 0 until a timer
	''' has run.
	''' </summary>
	Dim  x21, y21, X22, Y22, X23, Y23 As Single
	
	''' <summary>
	''' Starts the filled-triangle animation. Every vertex restarts from the typed position because
	''' the previous-position fields are overwritten here, even if an earlier run stopped midway.
	''' Val turns an empty or non-numeric box into 0.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		x21_1 = x11
		y21_1 = Y11
		x22_1 = X12
		y22_1 = Y12
		x23_1 = X13
		y23_1 = Y13
		Timer1.Enabled = True
	End Sub
	
	''' <summary>
	''' Only A is read and reset, since Timer2 moves A alone; B and C keep whatever shared values
	''' they already had.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		x21_1 = x11
		y21_1 = Y11
		Timer2.Enabled = True
	End Sub
	
	''' <summary>
	''' Same setup as Command1 but drives Timer3, which moves all three vertices yet traces only B's
	''' path.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		x21_1 = x11
		y21_1 = Y11
		x22_1 = X12
		y22_1 = Y12
		x23_1 = X13
		y23_1 = Y13
		Timer3.Enabled = True
	End Sub
	
	''' <summary>
	''' Draws the starting figure: the target O as a point with its label, then triangle ABC as an
	''' outline with vertex labels. Timer1 is stopped first so a running animation does not replace
	''' the picture between these calls.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Timer1.Enabled = False
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		' Each drawing call returns the updated image, which is assigned to the picture box
		' straight away so every step becomes visible.
		bmp = MYPSET_XY(X00, Y00, MYPENSIZE, WWCO)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X00, Y00, "O", WWCO)
        MY_LINE.PictureBox1.Image = bmp
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		
		
		' Three points in the order A, B, C make up the outline.
		Dim sgnp(2) As PointF
		sgnp(0).X = x11 : sgnp(0).Y = Y11 : sgnp(1).X = X12 : sgnp(1).Y = Y12
		
		sgnp(2).X = X13 : sgnp(2).Y = Y13
		bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(x11, Y11, "A", WWCO)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPSET_XY(X12, Y12, MYPENSIZE, WWCO)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X12, Y12, "B", WWCO)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPSET_XY(X13, Y13, MYPENSIZE, WWCO)
        MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X13, Y13, "C", WWCO)
        MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub
	
	''' <summary>
	''' Same setup as Command1 but drives Timer4, which traces C's path.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		x21_1 = x11
		y21_1 = Y11
		x22_1 = X12
		y22_1 = Y12
		x23_1 = X13
		y23_1 = Y13
		Timer4.Enabled = True
	End Sub
	
	''' <summary>
	''' Redraws the triangle at the positions from the most recent tick; before any tick those
	''' fields are still 0, so all three points fall on the origin.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		
		Dim sgnp(2) As PointF
		sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
		sgnp(2).X = X23 : sgnp(2).Y = Y23
		bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
        MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub
	
	''' <summary>
	''' Fills the boxes from the shared coordinates so the form shows the values left by the last
	''' visit; FormClosed writes them back.
	''' </summary>
	Private Sub my_line51_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		TX4.Text = X00
		TY4.Text = Y00
		TX1.Text = x11
		TY1.Text = Y11
		TX2.Text = X12
		TY2.Text = Y12
		TX3.Text = X13
		TY3.Text = Y13
		Dim intf As Single
		intf = 16 '字号16
	End Sub
	
	''' <summary>
	''' Writes the box contents back to the shared coordinates so they survive closing and appear
	''' again on the next Load.
	''' </summary>
	Private Sub my_line51_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
	End Sub
	
	''' <summary>
	''' One animation step for the filled triangle. Example: A=(0,0), O=(3,6) gives K=2; the first
	''' tick moves A to (0.03, 0.06) and B=(1,0) to (1.03, 0.06), so the whole triangle slides by
	''' the same vector each tick. Because x always moves 0.03, a steeper line moves the figure
	''' farther per tick.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		' Guards against division by zero when A and O share an x; K then keeps its earlier value,
		' and the vertical branch below does not use it.
		If x11 - X00 <> 0 Then
			K = (Y11 - Y00) / (x11 - X00)
		End If
		
		' O lies right of A, so x grows. y is computed from each vertex's starting point (x11,
		' X12, X13), so it depends only on how far x has moved in total.
		If X00 > x11 Then
			x21 = x21_1 + 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 + 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 + 0.03
			Y23 = K * (X23 - X13) + Y13
			
			' The step continues while A has not passed O's x; in the example, A passes x=3 after
			' about 100 ticks.
			If x21 <= X00 Then
				Dim sgnp(2) As PointF
				sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
				sgnp(2).X = X23 : sgnp(2).Y = Y23
                ' The filled triangle is drawn at the new position, which then becomes the
                ' starting point of the next tick.
                Dim bmp1 As Image = MYfillpolygon(sgnp)
                MY_LINE.PictureBox1.Image = bmp1
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				Timer1.Enabled = False
				
				Dim sgnp(2) As PointF
				sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
				sgnp(2).X = X23 : sgnp(2).Y = Y23
				bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(x21, y21, "A1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPSET_XY(X22, Y22, MYPENSIZE, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPSET_XY(X23, Y23, MYPENSIZE, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X23, Y23, "C1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		' Mirror of the branch above for O left of A: x shrinks by 0.03 per tick and the stop test
		' is reversed.
		If X00 < x11 Then
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 - 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 - 0.03
			Y23 = K * (X23 - X13) + Y13
			
			If x21 >= X00 Then
				Dim sgnp(2) As PointF
				sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
				sgnp(2).X = X23 : sgnp(2).Y = Y23
                Dim bmp2 As Image = MYfillpolygon(sgnp)
                MY_LINE.PictureBox1.Image = bmp2
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				Timer1.Enabled = False
				Dim sgnp(2) As PointF
				sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
				sgnp(2).X = X23 : sgnp(2).Y = Y23
				bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(x21, y21, "A1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPSET_XY(X22, Y22, MYPENSIZE, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPSET_XY(X23, Y23, MYPENSIZE, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X23, Y23, "C1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		' A and O share an x, so there is no finite slope. Each vertex keeps its starting x, and y
		' alone moves 0.03 toward O. If A and O coincide, the first step already falls below Y00
		' and the animation stops at once.
		If x11 = X00 Then
			x21 = x11
			X22 = X12
			X23 = X13
			' O has the smaller or equal y here, so y decreases each tick.
			If Y11 >= Y00 Then
				y21 = y21_1 - 0.03
				Y22 = y22_1 - 0.03
				Y23 = y23_1 - 0.03
				If y21 >= Y00 Then
					Dim sgnp(2) As PointF
					sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
					sgnp(2).X = X23 : sgnp(2).Y = Y23
                    Dim bmp3 As Image = MYfillpolygon(sgnp)
                    MY_LINE.PictureBox1.Image = bmp3
					x21_1 = x21
                    y21_1 = y21
                    x22_1 = X22
                    y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer1.Enabled = False
					Dim sgnp(2) As PointF
					sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
					sgnp(2).X = X23 : sgnp(2).Y = Y23
					bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(x21, y21, "A1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPSET_XY(X22, Y22, MYPENSIZE, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPSET_XY(X23, Y23, MYPENSIZE, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X23, Y23, "C1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			Else
				y21 = y21_1 + 0.03
				Y22 = y22_1 + 0.03
				Y23 = y23_1 + 0.03
				If y21 <= Y00 Then
					Dim sgnp(2) As PointF
					sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
					sgnp(2).X = X23 : sgnp(2).Y = Y23
                    Dim bmp4 As Image = MYfillpolygon(sgnp)
                    MY_LINE.PictureBox1.Image = bmp4
					x21_1 = x21
					y21_1 = y21
					x22_1 = X22
					y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer1.Enabled = False
					Dim sgnp(2) As PointF
					sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
					sgnp(2).X = X23 : sgnp(2).Y = Y23
					bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(x21, y21, "A1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPSET_XY(X22, Y22, MYPENSIZE, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPSET_XY(X23, Y23, MYPENSIZE, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X23, Y23, "C1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			End If
		End If
		
		' Shows the current vertices rounded to one decimal, so 0.06 appears as 0.1.
		TX5.Text = System.Math.Round(x21, 1)
		TY5.Text = System.Math.Round(y21, 1)
		TX6.Text = System.Math.Round(X22, 1)
		TY6.Text = System.Math.Round(Y22, 1)
		TX7.Text = System.Math.Round(X23, 1)
		TY7.Text = System.Math.Round(Y23, 1)
	End Sub
	
	''' <summary>
	''' Moves all three vertices as Timer1 does but draws only B's path. Each tick adds a segment
	''' from B's previous position to its new one, plus a dot, leaving a trail instead of the
	''' triangle.
	''' </summary>
	Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
		If x11 - X00 <> 0 Then
			K = (Y11 - Y00) / (x11 - X00)
		End If
		
		If X00 > x11 Then
			x21 = x21_1 + 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 + 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 + 0.03
			Y23 = K * (X23 - X13) + Y13
			
			If x21 <= X00 Then
				' Segment from the new point back to the previous one, drawn before the
				' previous-position fields are overwritten below.
				bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp1 As Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp1
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				' Ends the trace with a larger dot and the label B1' at B's last position.
				Timer3.Enabled = False
				bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		If X00 < x11 Then
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 - 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 - 0.03
			Y23 = K * (X23 - X13) + Y13
			
			If x21 >= X00 Then
				bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp2 As Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp2
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				Timer3.Enabled = False
				bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		' Vertical case: x is held at the starting values and only y steps toward Y00; the stop is
		' still decided by A's y.
		If x11 = X00 Then
			x21 = x11
			X22 = X12
			X23 = X13
			If Y11 >= Y00 Then
				y21 = y21_1 - 0.03
				Y22 = y22_1 - 0.03
				Y23 = y23_1 - 0.03
				If y21 >= Y00 Then
					bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp3 As Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp3
					x21_1 = x21
					y21_1 = y21
					x22_1 = X22
					y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer3.Enabled = False
					bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
				End If
				untibmp()
			Else
				y21 = y21_1 + 0.03
				Y22 = y22_1 + 0.03
				Y23 = y23_1 + 0.03
				If y21 <= Y00 Then
					bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp4 As Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp4
					x21_1 = x21
					y21_1 = y21
					x22_1 = X22
					y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer3.Enabled = False
					bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			End If
		End If
		' Only B's boxes are updated, since this timer traces B alone.
		TX6.Text = System.Math.Round(X22, 1)
		TY6.Text = System.Math.Round(Y22, 1)
	End Sub
	
	''' <summary>
	''' Moves only A along line AO, drawing a segment and a dot each tick, and stops after A passes
	''' O with the label A' at the end point. With A=(0,0), O=(3,6) and K=2, each segment is about
	''' 0.067 long.
	''' </summary>
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
		If x11 - X00 <> 0 Then
			K = (Y11 - Y00) / (x11 - X00)
		End If
		
		If X00 > x11 Then
			x21 = x21_1 + 0.03
			y21 = K * (x21 - x11) + Y11
			
			If x21 <= X00 Then
				bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp1 As Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp1
				x21_1 = x21
				y21_1 = y21
			Else
				Timer2.Enabled = False
				bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(x21, y21, "A'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		If X00 < x11 Then
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			
			If x21 >= X00 Then
				bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp2 As Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp2
				x21_1 = x21
				y21_1 = y21
			Else
				Timer2.Enabled = False
				bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(x21, y21, "A'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		
		
		If x11 = X00 Then
			
			' Vertical line: x is pinned to A's starting value, so only y changes.
			x21 = x11
			If Y11 >= Y00 Then
				y21 = y21_1 - 0.03
				If y21 >= Y00 Then
					bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp3 As Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp3
					x21_1 = x21
					y21_1 = y21
				Else
					Timer2.Enabled = False
					bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(x21, y21, "A'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			Else
				y21 = y21_1 + 0.03
				If y21 <= Y00 Then
					bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp4 As Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp4
					x21_1 = x21
					y21_1 = y21
				Else
					Timer2.Enabled = False
					bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(x21, y21, "A'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			End If
		End If
		
		' Only A's position is shown, since nothing else moves.
		TX5.Text = System.Math.Round(x21, 1)
		TY5.Text = System.Math.Round(y21, 1)
	End Sub
	
	''' <summary>
	''' Moves all three vertices like Timer1 and traces C's path, ending with the label C'. The stop
	''' test still watches A, so C's trail ends when A passes O, wherever C is at that moment.
	''' </summary>
	Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
		If x11 - X00 <> 0 Then
			K = (Y11 - Y00) / (x11 - X00)
		End If
		
		If X00 > x11 Then
			x21 = x21_1 + 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 + 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 + 0.03
			Y23 = K * (X23 - X13) + Y13
			
			If x21 <= X00 Then
				bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp1 As Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp1
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				Timer4.Enabled = False
				bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X23, Y23, "C'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		If X00 < x11 Then
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			
			X22 = x22_1 - 0.03
			Y22 = K * (X22 - X12) + Y12
			
			
			X23 = x23_1 - 0.03
			Y23 = K * (X23 - X13) + Y13
			
			If x21 >= X00 Then
				bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                MY_LINE.PictureBox1.Image = bmp
				Dim bmp2 As Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp2
				x21_1 = x21
				y21_1 = y21
				x22_1 = X22
				y22_1 = Y22
				x23_1 = X23
				y23_1 = Y23
			Else
				Timer4.Enabled = False
				bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                MY_LINE.PictureBox1.Image = bmp
				bmp = MYPRINTSTR_XY(X23, Y23, "C'", WWCO)
                MY_LINE.PictureBox1.Image = bmp
				untibmp()
			End If
		End If
		
		' Vertical case for C's trace: x stays at the starting values and y steps toward Y00, with
		' A's y deciding when to stop.
		If x11 = X00 Then
			x21 = x11
			X22 = X12
			X23 = X13
			If Y11 >= Y00 Then
				y21 = y21_1 - 0.03
				Y22 = y22_1 - 0.03
				Y23 = y23_1 - 0.03
				If y21 >= Y00 Then
					bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp3 As Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp3
					x21_1 = x21
					y21_1 = y21
					x22_1 = X22
					y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer4.Enabled = False
					bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X23, Y23, "C'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			Else
				y21 = y21_1 + 0.03
				Y22 = y22_1 + 0.03
				Y23 = y23_1 + 0.03
				If y21 <= Y00 Then
					bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                    MY_LINE.PictureBox1.Image = bmp
					Dim bmp4 As Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp4
					x21_1 = x21
					y21_1 = y21
					x22_1 = X22
					y22_1 = Y22
					x23_1 = X23
					y23_1 = Y23
				Else
					Timer4.Enabled = False
					bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					bmp = MYPRINTSTR_XY(X23, Y23, "C'", WWCO)
                    MY_LINE.PictureBox1.Image = bmp
					untibmp()
				End If
			End If
		End If
		' Only C's boxes change, since this timer traces C alone.
		TX7.Text = System.Math.Round(X23, 1)
		TY7.Text = System.Math.Round(Y23, 1)
	End Sub
End Class
