''' <summary>
''' Form that turns triangle ABC about point O by the angle in TX8 (degrees, counter-clockwise when
''' positive), one degree a tick, drawing each frame on MY_LINE.PictureBox1 and showing the turned
''' corners in TX5..TY7. Like my_line51 it keeps O and the corners in X00..Y13, and the angle in
''' my_jot (90 from MY_LINE's Load).
''' </summary>
Friend Class My_LINE5
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Angle turned so far, in degrees.
	''' </summary>
	Dim MY_JIAO As Single
	''' <summary>
	''' Corners turned by MY_JIAO. Command6 redraws from these.
	''' </summary>
	Dim x21, y21, X22, Y22, X23, Y23 As Single

	Private Sub ReadBoxes()
		X00 = Val(TX4.Text)
		Y00 = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		my_jot = Val(TX8.Text)
	End Sub

	''' <summary>
	''' Turns A, B and C about O by JIAO degrees: x' = x0 + (x-x0)cos - (y-y0)sin, y' = y0 +
	''' (x-x0)sin + (y-y0)cos. Example: A(0,5) about O(0,0) by 90 gives (-5,0).
	''' </summary>
	Private Function Turn(ByVal JIAO As Single) As PointF()
		Dim c As Single = Math.Cos(JIAO * Math.PI / 180)
		Dim s As Single = Math.Sin(JIAO * Math.PI / 180)
		x21 = X00 + (x11 - X00) * c - (Y11 - Y00) * s
		y21 = Y00 + (x11 - X00) * s + (Y11 - Y00) * c
		X22 = X00 + (X12 - X00) * c - (Y12 - Y00) * s
		Y22 = Y00 + (X12 - X00) * s + (Y12 - Y00) * c
		X23 = X00 + (X13 - X00) * c - (Y13 - Y00) * s
		Y23 = Y00 + (X13 - X00) * s + (Y13 - Y00) * c
		Dim sgnp(2) As PointF
		sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
		sgnp(2).X = X23 : sgnp(2).Y = Y23
		Turn = sgnp
	End Function

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		ReadBoxes()
		MY_JIAO = 0
		Timer1.Enabled = True
	End Sub

	''' <summary>
	''' Draws O and the triangle from the boxes, with a labelled point at each corner.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Timer1.Enabled = False
		ReadBoxes()
		bmp = MYPSET_XY(X00, Y00, MYPENSIZE, WWCO)
		bmp = MYPRINTSTR_XY(X00, Y00, "O", WWCO)
		Dim sgnp(2) As PointF
		sgnp(0).X = x11 : sgnp(0).Y = Y11 : sgnp(1).X = X12 : sgnp(1).Y = Y12
		sgnp(2).X = X13 : sgnp(2).Y = Y13
		bmp = MYDRAWpolygon(sgnp, MYPENSIZE, MYPENSTYLE)
		bmp = MYPRINTSTR_XY(x11, Y11, "A", WWCO)
		bmp = MYPSET_XY(X12, Y12, MYPENSIZE, WWCO)
		bmp = MYPRINTSTR_XY(X12, Y12, "B", WWCO)
		bmp = MYPSET_XY(X13, Y13, MYPENSIZE, WWCO)
		bmp = MYPRINTSTR_XY(X13, Y13, "C", WWCO)
		MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub

	''' <summary>
	''' Redraws the last turned triangle.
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
	''' Shows the boxes from the stored values; FormClosed writes them back, as in my_line51.
	''' </summary>
	Private Sub My_LINE5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		TX4.Text = X00
		TY4.Text = Y00
		TX1.Text = x11
		TY1.Text = Y11
		TX2.Text = X12
		TY2.Text = Y12
		TX3.Text = X13
		TY3.Text = Y13
		TX8.Text = my_jot
	End Sub

	Private Sub My_LINE5_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ReadBoxes()
	End Sub

	''' <summary>
	''' Each tick turns one degree further toward my_jot and fills the triangle there; the last tick
	''' turns to my_jot exactly and draws the outline with the labels A1', B1', C1'.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If Math.Abs(MY_JIAO) + 1 < Math.Abs(my_jot) Then
			MY_JIAO = MY_JIAO + Math.Sign(my_jot)
			Dim bmp1 As Image = MYfillpolygon(Turn(MY_JIAO))
			MY_LINE.PictureBox1.Image = bmp1
		Else
			Timer1.Enabled = False
			bmp = MYDRAWpolygon(Turn(my_jot), MYPENSIZE, MYPENSTYLE)
			bmp = MYPRINTSTR_XY(x21, y21, "A1'", WWCO)
			bmp = MYPSET_XY(X22, Y22, MYPENSIZE, WWCO)
			bmp = MYPRINTSTR_XY(X22, Y22, "B1'", WWCO)
			bmp = MYPSET_XY(X23, Y23, MYPENSIZE, WWCO)
			bmp = MYPRINTSTR_XY(X23, Y23, "C1'", WWCO)
			MY_LINE.PictureBox1.Image = bmp
			untibmp()
		End If
		' Rounded to one decimal for display.
		TX5.Text = System.Math.Round(x21, 1)
		TY5.Text = System.Math.Round(y21, 1)
		TX6.Text = System.Math.Round(X22, 1)
		TY6.Text = System.Math.Round(Y22, 1)
		TX7.Text = System.Math.Round(X23, 1)
		TY7.Text = System.Math.Round(Y23, 1)
	End Sub
End Class
