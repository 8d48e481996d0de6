''' <summary>
''' Form that reflects triangle ABC in the axis through P (TX4,TY4) and Q (TX8,TY8): each corner
''' moves straight to its mirror image in 50 ticks, drawn on MY_LINE.PictureBox1, with the images
''' shown in TX5..TY7. Like my_line51 it keeps the corners in x11..Y13; P and Q are kept in
''' X001..Y002, where MY_LINE leaves the ends of the last line drawn, so that line is the default
''' axis.
''' </summary>
Friend Class My_LINE52
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Part of the way covered, 0 to 1 in steps of 0.02.
	''' </summary>
	Dim MY_BILI As Single
	''' <summary>
	''' Mirror images of A, B and C.
	''' </summary>
	Dim X31, Y31, X32, Y32, X33, Y33 As Single
	''' <summary>
	''' Corners MY_BILI of the way to their images. Command6 redraws from these.
	''' </summary>
	Dim x21, y21, X22, Y22, X23, Y23 As Single

	Private Sub ReadBoxes()
		X001 = Val(TX4.Text)
		Y001 = Val(TY4.Text)
		X002 = Val(TX8.Text)
		Y002 = Val(TY8.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
	End Sub

	''' <summary>
	''' Mirror image of (PX,PY) in line PQ: the foot F = P + t(Q-P) with t = ((X-P)·(Q-P))/|Q-P|²,
	''' image = 2F - X. Example: (1,2) in the x axis (0,0)-(1,0) gives (1,-2).
	''' </summary>
	Private Sub Mirror(ByVal PX As Single, ByVal PY As Single, ByRef QX As Single, ByRef QY As Single)
		Dim t As Single = ((PX - X001) * (X002 - X001) + (PY - Y001) * (Y002 - Y001)) / ((X002 - X001) ^ 2 + (Y002 - Y001) ^ 2)
		QX = 2 * (X001 + t * (X002 - X001)) - PX
		QY = 2 * (Y001 + t * (Y002 - Y001)) - PY
	End Sub

	''' <summary>
	''' Places the corners BILI of the way from A, B, C to their images.
	''' </summary>
	Private Function MoveTo(ByVal BILI As Single) As PointF()
		x21 = x11 + (X31 - x11) * BILI
		y21 = Y11 + (Y31 - Y11) * BILI
		X22 = X12 + (X32 - X12) * BILI
		Y22 = Y12 + (Y32 - Y12) * BILI
		X23 = X13 + (X33 - X13) * BILI
		Y23 = Y13 + (Y33 - Y13) * BILI
		Dim sgnp(2) As PointF
		sgnp(0).X = x21 : sgnp(0).Y = y21 : sgnp(1).X = X22 : sgnp(1).Y = Y22
		sgnp(2).X = X23 : sgnp(2).Y = Y23
		MoveTo = sgnp
	End Function

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		ReadBoxes()
		' Two equal points give no axis (and a division by zero in Mirror).
		If X001 = X002 And Y001 = Y002 Then
			MsgBox("P、Q两点不能相同")
			Exit Sub
		End If
		Mirror(x11, Y11, X31, Y31)
		Mirror(X12, Y12, X32, Y32)
		Mirror(X13, Y13, X33, Y33)
		MY_BILI = 0
		Timer1.Enabled = True
	End Sub

	''' <summary>
	''' Draws the axis PQ and the triangle from the boxes, with a labelled point at each corner.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Timer1.Enabled = False
		ReadBoxes()
		bmp = MYLINE_XY(X001, Y001, X002, Y002, MYPENSIZE, MYPENSTYLE)
		bmp = MYPRINTSTR_XY(X001, Y001, "P", WWCO)
		bmp = MYPRINTSTR_XY(X002, Y002, "Q", WWCO)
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
	''' Redraws the last moved triangle.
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
	Private Sub My_LINE52_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		TX4.Text = X001
		TY4.Text = Y001
		TX8.Text = X002
		TY8.Text = Y002
		TX1.Text = x11
		TY1.Text = Y11
		TX2.Text = X12
		TY2.Text = Y12
		TX3.Text = X13
		TY3.Text = Y13
	End Sub

	Private Sub My_LINE52_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ReadBoxes()
	End Sub

	''' <summary>
	''' Each tick moves the corners 0.02 further and fills the triangle there; the last tick draws
	''' the image's outline with the labels A1', B1', C1'.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		If MY_BILI + 0.02 < 1 Then
			MY_BILI = MY_BILI + 0.02
			Dim bmp1 As Image = MYfillpolygon(MoveTo(MY_BILI))
			MY_LINE.PictureBox1.Image = bmp1
		Else
			Timer1.Enabled = False
			bmp = MYDRAWpolygon(MoveTo(1), MYPENSIZE, MYPENSTYLE)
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
