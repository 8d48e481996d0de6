''' <summary>
''' Draws and animates triangle geometry for three points A, B, C entered in the TX1..TY3 boxes:
''' circumcenter and circumcircle, incenter and incircle, angle bisectors, perpendicular bisectors
''' of the sides, and the triangle itself, all on the picture box of the MY_LINE form. Each button
''' handler reads the boxes into the shared coordinates x11..Y13, computes a center or a line start,
''' leaves its state in the class fields, and enables one of five timers. Each timer tick then draws
''' one step from that state and disables the timer once its range is covered. Drawing goes through
''' the shared bmp image, and several paths finish with untibmp. YIWANDY tells Timer1 which kind of
''' button started it, while Load and FormClosed copy the coordinates between the shared variables
''' and the boxes.
''' </summary>
Friend Class my_line61
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Radius of the circle being traced: the distance from the center X00,Y00 to A for the
	''' circumcircle, or to the foot of the perpendicular on side AB for the incircle.
	''' </summary>
	Dim R1 As Single 
	Dim R2 As Single 
	Dim R3 As Single 
	''' <summary>
	''' Total angle a sweep covers, set to 2π before a timer starts.
	''' </summary>
	Dim JOT As Single 
	''' <summary>
	''' Current polar angle, in radians, of the moving point around X00,Y00. Each tick lowers it by
	''' π/100, so the circle is traced with decreasing angle.
	''' </summary>
	Dim JOT11 As Single 
	Dim JOT12 As Single 
	Dim JOT13 As Single 
	''' <summary>
	''' Angle swept so far. It starts at 0 and grows by π/100 per tick, and the sweep stops once it
	''' exceeds JOT, after about 201 ticks.
	''' </summary>
	Dim JOT1 As Single 
	''' <summary>
	''' Previous point on the circle. Timer1 draws a chord from it to the new point x21,y21, then
	''' moves it forward.
	''' </summary>
	Dim x21_1 As Single 
	Dim y21_1 As Single 
	Dim x21 As Single 
	Dim y21 As Single 
	Dim X22 As Single 
	Dim Y22 As Single 
	Dim X23 As Single 
	Dim Y23 As Single 
	
	''' <summary>
	''' State of the growing perpendicular-bisector animation: LIKN_X0,Y0 is the side's midpoint,
	''' LIKN_X1,Y1 the end drawn on the last tick, and LIKN_X2,Y2 the new end.
	''' </summary>
	Dim LIKN_X0 As Single 
	Dim LIKN_Y0 As Single 
	Dim LIKN_X1 As Single 
	Dim LIKN_Y1 As Single 
	Dim LIKN_X2 As Single 
	Dim LIKN_Y2 As Single 
	
	''' <summary>
	''' Set True by the circumcircle and side-bisector buttons and False by the angle-bisector and
	''' incircle buttons. Timer1_Tick calls untibmp at the end of its sweep only when this is False.
	''' </summary>
	Dim YIWANDY As Boolean 
	
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		' Shows or hides the three angle boxes and Label10 together. Timer5_Tick also reads this
		' box to choose how each frame is built.
		If Check1.Checked = True Then
			Text1.Visible = True
			Text2.Visible = True
			Text3.Visible = True
			Label10.Visible = True
		Else
			Text1.Visible = False
			Text2.Visible = False
			Text3.Visible = False
			Label10.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' Finds the circumcenter where the perpendicular bisectors of AB and AC cross, marks it O, and
	''' starts Timer1 to trace the circle through A. For A=(0,0), B=(2,2), C=(4,-2), the bisectors
	''' have slopes KA=-1 and KB=2 through the midpoints (1,1) and (2,-1). That gives the center
	''' (7/3,-1/3), at distance 5√2/3 from all three points.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		YIWANDY = True
		
		' Single division by zero yields Infinity or NaN, not an error, so On Error Resume Next
		' does not catch it. Only the zero-slope and collinearity tests below avoid those values.
		On Error Resume Next
		
		Dim KA, KB, K2, K3 As Single 
		Dim X0, Y0, XA, YA, XB, YB As Single 
		Dim NBXS As Boolean 
		
		NBXS = False
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))
		
		' Three equal x or three equal y values put the points on one vertical or horizontal line,
		' where no circle exists. Other collinear inputs are caught by the cross-product test
		' below.
		If (x11 = X12 And x11 = X13) Then
			MsgBox("不能画图")
			Return
		End If
		If (Y11 = Y12 And Y11 = Y13) Then
			MsgBox("不能画图")
			Return
		End If
		
		' XA,YA is the midpoint of AB and XB,YB the midpoint of AC; the center lies on the
		' perpendicular through each.
		XA = (x11 + X12) / 2
		YA = (Y11 + Y12) / 2
		XB = (x11 + X13) / 2
		YB = (Y11 + Y13) / 2
		' KA becomes the bisector slope of AB, the negative reciprocal of the side's slope. A
		' horizontal side has a vertical bisector with no finite slope, so NBXS is set and KA
		' stays 0. A vertical side has a horizontal bisector, so it gets slope 0 and the
		' midpoint's y. KB for AC follows the same rules.
		If X12 - x11 <> 0 Then
			K3 = (Y12 - Y11) / (X12 - x11)
			If K3 <> 0 Then
				KA = -1 / K3
			Else
				NBXS = True
			End If
		Else
			KA = 0
			Y0 = YA
		End If
		If X13 - x11 <> 0 Then
			K2 = (Y13 - Y11) / (X13 - x11)
			If K2 <> 0 Then
				KB = -1 / K2
			Else
				NBXS = True
			End If
		Else
			KB = 0
			Y0 = YB
		End If
		
		' General case, where both bisectors have finite nonzero slopes. Equal cross products of
		' AB and AC mean collinear points, where KA equals KB and the formula below would divide
		' by zero. Solving KA*(x-XA)+YA = KB*(x-XB)+YB for x gives X0.
		If KA <> 0 And KB <> 0 Then
			If (X12 - x11) * (Y13 - Y11) = (X13 - x11) * (Y12 - Y11) Then
				MsgBox("不能画图")
				Return
			End If
			X0 = (KA * XA - KB * XB + YB - YA) / (KA - KB)
			Y0 = KA * (X0 - XA) + YA
		End If
		
		' These blocks override the general result when a side is horizontal or vertical, and a
		' later block overwrites an earlier one. For A=(0,0), B=(4,0), C=(0,2), NBXS is True and
		' KA=KB=0. The AB block sets (2, YB=1), and the x11=X13 block keeps (2,1), the midpoint of
		' hypotenuse BC.
		If Y11 = Y12 Then
			X0 = XA
			If NBXS = False Then
				Y0 = KB * (X0 - XB) + YB
			Else
				Y0 = YB
			End If
		End If
		If Y11 = Y13 Then
			X0 = XB
			If NBXS = False Then
				Y0 = KA * (X0 - 10) + YA
			Else
				Y0 = YA
			End If
		End If
		
		If x11 = X12 Then
			Y0 = YA
			If NBXS = False Then
				X0 = (Y0 - YB) / KB + XB
			Else
				X0 = XB
			End If
		End If
		If x11 = X13 Then
			Y0 = YB
			If NBXS = False Then
				X0 = (Y0 - YA) / KA + XA
			Else
				X0 = XA
			End If
		End If
		' These two blocks run last. When AB or AC is horizontal and the other side's bisector has
		' a slope, the center's y is taken from that sloped line. For A=(0,0), B=(2,2), C=(4,0),
		' the block at x=XB=2 gives y=-1*(2-1)+1=0, so the center is (2,0), at distance 2 from
		' each point.
		If Y11 = Y12 And KB <> 0 Then
			X0 = XA
			Y0 = KB * (X0 - XB) + YB
		End If
		
		If Y11 = Y13 And KA <> 0 Then
			X0 = XB
			Y0 = KA * (X0 - XA) + YA
		End If
		
		' The JOT counters are cleared so every sweep started here begins at zero swept angle.
		X00 = X0
		Y00 = Y0
		JOT = 0
		JOT11 = 0
		JOT12 = 0
		JOT13 = 0
		JOT1 = 0
		R1 = CSng(System.Math.Sqrt(System.Math.Abs(x11 - X00) * System.Math.Abs(x11 - X00) + System.Math.Abs(Y11 - Y00) * System.Math.Abs(Y11 - Y00)))
		' 360 degrees converted to radians, with π written as 4*Atan(1), so JOT is 2π.
		JOT = CSng(360 * (4 * System.Math.Atan(1) / 180))
		' JOT11 becomes A's polar angle around the center, from Atan of the slope plus a quadrant
		' offset: none for x>0,y>0, 2π for x>0,y<0, π for x<0. With x>0 and y exactly 0, both of
		' the first two tests pass and the second gives 2π. A point straight above or below the
		' center gets π/2 or 3π/2.
		If (x11 - X00) <> 0 Then
			If (x11 - X00) > 0 And (Y11 - Y00) >= 0 Then
				JOT11 = CSng(System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) > 0 And (Y11 - Y00) <= 0 Then
				JOT11 = CSng(8 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) < 0 And (Y11 - Y00) >= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) < 0 And (Y11 - Y00) <= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
		Else
			If (x11 - X00) = 0 And (Y11 - Y00) > 0 Then
				JOT11 = CSng(2 * System.Math.Atan(1))
			End If
			If (x11 - X00) = 0 And (Y11 - Y00) < 0 Then
				JOT11 = CSng(6 * System.Math.Atan(1))
			End If
			If (x11 - X00) = 0 And (Y11 - Y00) = 0 Then
				JOT11 = 0
			End If
		End If
		
		' Turning R1 and JOT11 back into a point gives A again, up to Single rounding, so the
		' first chord Timer1 draws starts at A.
		x21_1 = CSng(X00 + R1 * System.Math.Cos(JOT11))
		y21_1 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
		
		bmp = MYPSET_XY(X00, Y00, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X00, Y00, "O", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Timer1.Enabled = True
		' TX4,TY4 show the center, and FormClosed reads them back into X00,Y00.
		TX4.Text = CStr(X00)
		TY4.Text = CStr(Y00)

	End Sub
	
	''' <summary>
	''' Computes the circumcenter as Command1 does, but without its cross-product test. It then
	''' draws lines from B and C to A and starts Timer5, which moves a point around the circle while
	''' showing the lines from that point and from the center to B and C.
	''' </summary>
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
		Dim NBXS As Boolean 
		' Sets the caption Command11 shows while Timer5 is running, since that button toggles
		' pause and resume.
		Command11.Text = "暂停"
		YIWANDY = True
		
		On Error Resume Next
		
		Dim KA, KB, K2, K3 As Single 
		Dim X0, Y0, XA, YA, XB, YB As Single 
		
		NBXS = False
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))
		
		If (x11 = X12 And x11 = X13) Then
			MsgBox("不能画图")
			Return
		End If
		If (Y11 = Y12 And Y11 = Y13) Then
			MsgBox("不能画图")
			Return
		End If
		
		XA = (x11 + X12) / 2
		YA = (Y11 + Y12) / 2
		XB = (x11 + X13) / 2
		YB = (Y11 + Y13) / 2
		If X12 - x11 <> 0 Then
			K3 = (Y12 - Y11) / (X12 - x11)
			If K3 <> 0 Then
				KA = -1 / K3
			Else
				NBXS = True
			End If
		Else
			KA = 0
			Y0 = YA
		End If
		If X13 - x11 <> 0 Then
			K2 = (Y13 - Y11) / (X13 - x11)
			If K2 <> 0 Then
				KB = -1 / K2
			Else
				NBXS = True
			End If
		Else
			KB = 0
			Y0 = YB
		End If
		
		If KA <> 0 And KB <> 0 Then
			X0 = (KA * XA - KB * XB + YB - YA) / (KA - KB)
			Y0 = KA * (X0 - XA) + YA
		End If
		
		If Y11 = Y12 Then
			X0 = XA
			If NBXS = False Then
				Y0 = KB * (X0 - XB) + YB
			Else
				Y0 = YB
			End If
		End If
		If Y11 = Y13 Then
			X0 = XB
			If NBXS = False Then
				Y0 = KA * (X0 - 10) + YA
			Else
				Y0 = YA
			End If
		End If
		
		If x11 = X12 Then
			Y0 = YA
			If NBXS = False Then
				X0 = (Y0 - YB) / KB + XB
			Else
				X0 = XB
			End If
		End If
		If x11 = X13 Then
			Y0 = YB
			If NBXS = False Then
				X0 = (Y0 - YA) / KA + XA
			Else
				X0 = XA
			End If
		End If
		If Y11 = Y12 And KB <> 0 Then
			X0 = XA
			Y0 = KB * (X0 - XB) + YB
		End If
		
		If Y11 = Y13 And KA <> 0 Then
			X0 = XB
			Y0 = KA * (X0 - XA) + YA
		End If
		
		X00 = X0
		Y00 = Y0
		JOT = 0
		JOT11 = 0
		JOT12 = 0
		JOT13 = 0
		JOT1 = 0
		R1 = CSng(System.Math.Sqrt(System.Math.Abs(x11 - X00) * System.Math.Abs(x11 - X00) + System.Math.Abs(Y11 - Y00) * System.Math.Abs(Y11 - Y00)))
		JOT = CSng(360 * (4 * System.Math.Atan(1) / 180))
		If (x11 - X00) <> 0 Then
			If (x11 - X00) > 0 And (Y11 - Y00) >= 0 Then
				JOT11 = CSng(System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) > 0 And (Y11 - Y00) <= 0 Then
				JOT11 = CSng(8 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) < 0 And (Y11 - Y00) >= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
			If (x11 - X00) < 0 And (Y11 - Y00) <= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((Y11 - Y00) / (x11 - X00)))
			End If
		Else
			If (x11 - X00) = 0 And (Y11 - Y00) > 0 Then
				JOT11 = CSng(2 * System.Math.Atan(1))
			End If
			If (x11 - X00) = 0 And (Y11 - Y00) < 0 Then
				JOT11 = CSng(6 * System.Math.Atan(1))
			End If
			If (x11 - X00) = 0 And (Y11 - Y00) = 0 Then
				JOT11 = 0
			End If
		End If
		
		x21_1 = CSng(X00 + R1 * System.Math.Cos(JOT11))
		y21_1 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
		
		bmp = MYPSET_XY(X00, Y00, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X00, Y00, "O", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		' x21_1,y21_1 equals A here, so these are the lines BA and CA, the first position of the
		' angle Timer5 moves.
		bmp = MYLINE_XY(X12, Y12, x21_1, y21_1, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYLINE_XY(X13, Y13, x21_1, y21_1, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Timer5.Enabled = True
		TX4.Text = CStr(X00)
		TY4.Text = CStr(Y00)
		' JABC is called with the center in the middle argument, between C and B; Command11
		' refreshes Label10 with the same call.
		Label10.Text = CStr(JABC(X13, Y13, X00, Y00, X12, Y12))
		
	End Sub
	
	''' <summary>
	''' Pauses or resumes the Timer5 animation and swaps the caption. It uses the X00,Y00 that
	''' Command10 left.
	''' </summary>
	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
		Label10.Text = CStr(JABC(X13, Y13, X00, Y00, X12, Y12))
		If Me.Timer5.Enabled = False Then
			Me.Timer5.Enabled = True
			Me.Command11.Text = "暂停"
		Else
			If Me.Timer5.Enabled = True Then
				Me.Timer5.Enabled = False
				Me.Command11.Text = "继续"
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sets up the animated perpendicular bisector of AB through its midpoint, starting where the
	''' bisector meets x=-10. Timer2 then extends it in 0.5 steps of x until x passes 10. For
	''' A=(0,0), B=(2,2), the slope is -1 through (1,1), so the line starts at (-10,12).
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		YIWANDY = True
		
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		
		LIKN_X0 = 0
		LIKN_Y0 = 0
		LIKN_X1 = 0
		LIKN_Y1 = 0
		LIKN_X2 = 0
		LIKN_Y2 = 0
		
		LIKN_X0 = (x11 + X12) / 2
		LIKN_Y0 = (Y11 + Y12) / 2
		
		LIKN_X2 = -10
		' A horizontal side (Q=0) has a vertical bisector, so the start moves to the midpoint's x
		' and keeps y=0 from the reset above. A vertical side has a horizontal bisector at the
		' midpoint's y.
		If X12 - x11 <> 0 Then
			Dim Q As Single
			Q = (Y12 - Y11) / (X12 - x11)
			If Q <> 0 Then
				Dim KLC_ As Single
				KLC_ = -1 / Q
				LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
			Else
				LIKN_X2 = LIKN_X0
			End If
		Else
			LIKN_Y2 = LIKN_Y0
		End If
		
		' The previous end starts equal to the start, so the first tick's segment begins here.
		LIKN_Y1 = LIKN_Y2
		LIKN_X1 = LIKN_X2
		
		Timer2.Enabled = True

	End Sub
	
	''' <summary>
	''' Same setup as Command2 for side AC; Timer3 does the drawing.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		
		YIWANDY = True
		
		LIKN_X0 = 0
		LIKN_Y0 = 0
		LIKN_X1 = 0
		LIKN_Y1 = 0
		LIKN_X2 = 0
		LIKN_Y2 = 0
		
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		LIKN_X0 = (x11 + X13) / 2
		LIKN_Y0 = (Y11 + Y13) / 2

		LIKN_X2 = -10
		If X13 - x11 <> 0 Then
			Dim Q As Single
			Q = (Y13 - Y11) / (X13 - x11)
			If Q <> 0 Then
				Dim KLC_ As Single
				KLC_ = -1 / Q
				LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
			Else
				LIKN_X2 = LIKN_X0
			End If
		Else
			LIKN_Y2 = LIKN_Y0
		End If

		LIKN_Y1 = LIKN_Y2
		LIKN_X1 = LIKN_X2

		Timer3.Enabled = True

	End Sub
	
	''' <summary>
	''' Stops any Timer1 sweep and fills Text1, Text2 and Text3 from JABC, with vertex A, B and C in
	''' the middle argument. It then marks and labels the three points and draws the triangle as a
	''' closed polygon.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click

		Timer1.Enabled = False

		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		Text1.Text = CStr(JABC(X12, Y12, x11, Y11, X13, Y13))
		Text2.Text = CStr(JABC(x11, Y11, X12, Y12, X13, Y13))
		Text3.Text = CStr(JABC(X12, Y12, X13, Y13, x11, Y11))

		bmp = MYPSET_XY(x11, Y11, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(x11, Y11, "A", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp

		bmp = MYPSET_XY(X12, Y12, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X12, Y12, "B", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp

		bmp = MYPSET_XY(X13, Y13, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X13, Y13, "C", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp

		' Vertices are listed in A, B, C order for MYDRAWpolygon.
		Dim pp(2) As System.Drawing.PointF
		pp(0).X = x11
		pp(0).Y = Y11
		pp(1).X = X12
		pp(1).Y = Y12
		pp(2).X = X13
		pp(2).Y = Y13
		bmp = MYDRAWpolygon(pp, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
	End Sub
	
	''' <summary>
	''' Same setup as Command2 for side BC; Timer4 does the drawing.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		YIWANDY = True
		
		LIKN_X0 = 0
		LIKN_Y0 = 0
		LIKN_X1 = 0
		LIKN_Y1 = 0
		LIKN_X2 = 0
		LIKN_Y2 = 0

		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		LIKN_X0 = (X13 + X12) / 2
		LIKN_Y0 = (Y13 + Y12) / 2
		
		LIKN_X2 = -10
		If X12 - X13 <> 0 Then
			Dim Q As Single
			Q = (Y12 - Y13) / (X12 - X13)
			If Q <> 0 Then
				Dim KLC_ As Single
				KLC_ = -1 / Q
				LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
			Else
				LIKN_X2 = LIKN_X0
			End If
		Else
			LIKN_Y2 = LIKN_Y0
		End If

		LIKN_Y1 = LIKN_Y2
		LIKN_X1 = LIKN_X2

		Timer4.Enabled = True
	End Sub
	
	''' <summary>
	''' Draws the angle bisector from the incenter to A. VB gives bisector directions at A and at B,
	''' whose tangents become the slopes K1 and K2 of lines through A and through B. Their crossing
	''' is the incenter. Unlike Command7 to Command9, this handler has no test for three equal x or
	''' y values.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		YIWANDY = False
		On Error Resume Next
		
		Dim PI As Single
		Dim K1, K2, K3 As Single
		Dim X0, Y0, X, Y, XB As Single
		Dim NBXS As Boolean
		
		PI = 4.0# * System.Math.Atan(1)
		NBXS = False
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		K2 = VB(X12, Y12, x11, Y11, X13, Y13)
		K3 = VB(x11, Y11, X12, Y12, X13, Y13)
		X0 = x11
		Y0 = Y11
		X = X12
		Y = Y12
		
		' When VB returns exactly π/2, its tangent can't be used as a slope, so NBXS sends that
		' case to the blocks below.
		If K2 <> (PI / 2) Then
			K1 = CSng(System.Math.Tan(K2))
		Else
			NBXS = True
			X0 = X
		End If
		If K3 <> (PI / 2) Then
			K2 = CSng(System.Math.Tan(K3))
		Else
			NBXS = True
			X0 = XB
			K2 = 0
		End If

		' Crosses y=K1(x-x11)+Y11 with y=K2(x-X12)+Y12, with X0,Y0 holding A and X,Y holding B
		' before the solve. For A=(0,0), B=(4,0), C=(0,4), K1=tan(π/4)=1 and K2≈-0.414. That gives
		' about (1.17,1.17), at distance 4-2√2 from both legs.
		If (K1 - K2) <> 0 Then
			X0 = (K1 * X0 - K2 * X + Y - Y0) / (K1 - K2)
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K1 <> 0 And NBXS = True Then
			X0 = X
			Y0 = K1 * (X0 - x11) + Y11
		End If
		
		If K2 <> 0 And NBXS = True Then
			X0 = x11
			Y0 = K2 * (X0 - X) + Y
		End If

		' Only the segment from the incenter to A is drawn; this handler leaves X00,Y00 unchanged.
		bmp = MYLINE_XY(X0, Y0, x11, Y11, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
	End Sub
	
	''' <summary>
	''' Computes the incenter as Command6 does after rejecting three equal x or y values, stores it
	''' in X00,Y00, and draws the bisector segment from it to B.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		YIWANDY = False
		On Error Resume Next

		Dim PI As Single
		Dim K1, K2, K3 As Single
		Dim X0, Y0, X, Y, XB As Single
		Dim NBXS As Boolean

		PI = 4.0# * System.Math.Atan(1)
		NBXS = False
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		K2 = VB(X12, Y12, x11, Y11, X13, Y13)
		K3 = VB(x11, Y11, X12, Y12, X13, Y13)

		If (x11 = X12 And x11 = X13) Then
			MsgBox("不能画图")
			Return
		End If
		If (Y11 = Y12 And Y11 = Y13) Then
			MsgBox("不能画图")
			Return
		End If

		X0 = x11
		Y0 = Y11
		X = X12
		Y = Y12

		If K2 <> (PI / 2) Then
			K1 = CSng(System.Math.Tan(K2))
		Else
			NBXS = True
			X0 = X
		End If
		If K3 <> (PI / 2) Then
			K2 = CSng(System.Math.Tan(K3))
		Else
			NBXS = True
			X0 = XB
		End If

		If (K1 - K2) <> 0 Then
			X0 = (K1 * X0 - K2 * X + Y - Y0) / (K1 - K2)
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K1 <> 0 And NBXS = True Then
			X0 = X
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K2 <> 0 And NBXS = True Then
			X0 = x11
			Y0 = K2 * (X0 - X) + Y
		End If

		X00 = X0
		Y00 = Y0
		bmp = MYLINE_XY(X0, Y0, X12, Y12, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp

		Call untibmp()
	End Sub
	
	''' <summary>
	''' Same as Command7, drawing the segment from the incenter to C.
	''' </summary>
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		YIWANDY = False
		On Error Resume Next

		Dim PI As Single
		Dim K1, K2, K3 As Single
		Dim X0, Y0, X, Y, XB As Single
		Dim NBXS As Boolean

		PI = 4.0# * System.Math.Atan(1)
		NBXS = False
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		K2 = VB(X12, Y12, x11, Y11, X13, Y13)
		K3 = VB(x11, Y11, X12, Y12, X13, Y13)

		If (x11 = X12 And x11 = X13) Then
			MsgBox("不能画图")
			Return
		End If
		If (Y11 = Y12 And Y11 = Y13) Then
			MsgBox("不能画图")
			Return
		End If

		X0 = x11
		Y0 = Y11
		X = X12
		Y = Y12

		If K2 <> (PI / 2) Then
			K1 = CSng(System.Math.Tan(K2))
		Else
			NBXS = True
			X0 = X
		End If
		If K3 <> (PI / 2) Then
			K2 = CSng(System.Math.Tan(K3))
		Else
			NBXS = True
			X0 = XB
		End If

		If (K1 - K2) <> 0 Then
			X0 = (K1 * X0 - K2 * X + Y - Y0) / (K1 - K2)
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K1 <> 0 And NBXS = True Then
			X0 = X
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K2 <> 0 And NBXS = True Then
			X0 = x11
			Y0 = K2 * (X0 - X) + Y
		End If

		X00 = X0
		Y00 = Y0
		bmp = MYLINE_XY(X0, Y0, X13, Y13, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
	End Sub
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click

		YIWANDY = False
		On Error Resume Next

		Dim PI As Single
		Dim K1, K2, K3 As Single
		Dim X0, Y0, X, Y, XB As Single
		Dim NBXS As Boolean
		Dim KA, KB As Single
		Dim XNX, YNX, XA, YA, XB2, YB2 As Single
		
		PI = 4.0# * System.Math.Atan(1)
		NBXS = False

		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))

		K2 = VB(X12, Y12, x11, Y11, X13, Y13)
		K3 = VB(x11, Y11, X12, Y12, X13, Y13)

		If (x11 = X12 And x11 = X13) Then
			MsgBox("不能画图")
			Return
		End If
		If (Y11 = Y12 And Y11 = Y13) Then
			MsgBox("不能画图")
			Return
		End If

		X0 = x11
		Y0 = Y11
		X = X12
		Y = Y12

		If K2 <> (PI / 2) Then
			K1 = CSng(System.Math.Tan(K2))
		Else
			NBXS = True
			X0 = X
		End If
		If K3 <> (PI / 2) Then
			K2 = CSng(System.Math.Tan(K3))
		Else
			NBXS = True
			X0 = XB
			K2 = 0
		End If

		If (K1 - K2) <> 0 Then
			X0 = (K1 * X0 - K2 * X + Y - Y0) / (K1 - K2)
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K1 <> 0 And NBXS = True Then
			X0 = X
			Y0 = K1 * (X0 - x11) + Y11
		End If

		If K2 <> 0 And NBXS = True Then
			X0 = x11
			Y0 = K2 * (X0 - X) + Y
		End If

		X00 = X0
		Y00 = Y0

		XA = x11
		YA = Y11
		
		XNX = X00
		YNX = Y00
		
		' Foot of the perpendicular: KA is AB's slope and KB the perpendicular slope, and the
		' lines through A and through the incenter are crossed as in Command1. A horizontal AB
		' puts the foot at A's y below or above the incenter, and a vertical AB puts it at A's x.
		' For A=(0,0), B=(4,0), C=(0,4), the foot is about (1.17,0).
		If (X12 - x11) <> 0 Then
			KA = (Y12 - Y11) / (X12 - x11)
			If (KA <> 0) Then
				KB = CSng(-1 / KA)
				If ((KA - KB) <> 0) Then
					X0 = (KA * XA - KB * XNX + YNX - YA) / (KA - KB)
					Y0 = KA * (X0 - XA) + YA
				End If
			Else
				X0 = XNX
				Y0 = YA
			End If
		Else
			X0 = XA
			Y0 = YNX
		End If
		
		XB2 = X0
		YB2 = Y0
		
		JOT = 0
		JOT11 = 0
		JOT12 = 0
		JOT13 = 0
		JOT1 = 0
		
		' Radius and start angle follow the same steps as Command1, with the foot XB2,YB2 in place
		' of A.
		R1 = CSng(System.Math.Sqrt(System.Math.Abs(XB2 - X00) * System.Math.Abs(XB2 - X00) + System.Math.Abs(YB2 - Y00) * System.Math.Abs(YB2 - Y00)))
		JOT = CSng(360 * (4 * System.Math.Atan(1) / 180))
		If (XB2 - X00) <> 0 Then
			If (XB2 - X00) > 0 And (YB2 - Y00) >= 0 Then
				JOT11 = CSng(System.Math.Atan((YB2 - Y00) / (XB2 - X00)))
			End If
			If (XB2 - X00) > 0 And (YB2 - Y00) <= 0 Then
				JOT11 = CSng(8 * System.Math.Atan(1) + System.Math.Atan((YB2 - Y00) / (XB2 - X00)))
			End If
			If (XB2 - X00) < 0 And (YB2 - Y00) >= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((YB2 - Y00) / (XB2 - X00)))
			End If
			If (XB2 - X00) < 0 And (YB2 - Y00) <= 0 Then
				JOT11 = CSng(4 * System.Math.Atan(1) + System.Math.Atan((YB2 - Y00) / (XB2 - X00)))
			End If
		Else
			If (XB2 - X00) = 0 And (YB2 - Y00) > 0 Then
				JOT11 = CSng(2 * System.Math.Atan(1))
			End If
			If (XB2 - X00) = 0 And (YB2 - Y00) < 0 Then
				JOT11 = CSng(6 * System.Math.Atan(1))
			End If
			If (XB2 - X00) = 0 And (YB2 - Y00) = 0 Then
				JOT11 = 0
			End If
		End If
		
		x21_1 = CSng(X00 + R1 * System.Math.Cos(JOT11))
		y21_1 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
		
		bmp = MYPSET_XY(X00, Y00, MYPENSIZE + 1, WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		bmp = MYPRINTSTR_XY(X00, Y00, "I", WWCO)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
		Timer1.Enabled = True
		' The incenter is shown in TX5,TY5.
		TX5.Text = CStr(X00)
		TY5.Text = CStr(Y00)

	End Sub
	
	''' <summary>
	''' Fills the input boxes from the shared coordinates and shows the three angles of the stored
	''' triangle. TX4,TY4 end up showing 0, because A_ is never assigned and a Single starts at 0.
	''' </summary>
	Private Sub my_line61_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		TX4.Text = CStr(X00)
		TY4.Text = CStr(Y00)
		TX1.Text = CStr(x11)
		TY1.Text = CStr(Y11)
		TX2.Text = CStr(X12)
		TY2.Text = CStr(Y12)
		TX3.Text = CStr(X13)
		TY3.Text = CStr(Y13)
		Dim A_ As Single
		TX4.Text = CStr(A_)
		TY4.Text = CStr(A_)

		Text1.Text = CStr(JABC(X12, Y12, x11, Y11, X13, Y13))
		Text2.Text = CStr(JABC(x11, Y11, X12, Y12, X13, Y13))
		Text3.Text = CStr(JABC(X12, Y12, X13, Y13, x11, Y11))
	End Sub
	
	''' <summary>
	''' Copies the input boxes and TX4,TY4 back into the shared coordinates, so the next Load shows
	''' the same triangle and center.
	''' </summary>
	Private Sub my_line61_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		X00 = CSng(Val(TX4.Text))
		Y00 = CSng(Val(TY4.Text))
		x11 = CSng(Val(TX1.Text))
		Y11 = CSng(Val(TY1.Text))
		X12 = CSng(Val(TX2.Text))
		Y12 = CSng(Val(TY2.Text))
		X13 = CSng(Val(TX3.Text))
		Y13 = CSng(Val(TY3.Text))
		Dim A_ As Single
		A_ = CSng(Val(TX5.Text))
		A_ = CSng(Val(TY5.Text))
	End Sub

	''' <summary>
	''' One step of the circle trace started by Command1 or Command9. It computes the point at angle
	''' JOT11, adds to bmp a chord from the previous point, shows a line to the center and a dot at
	''' the point, then steps the angle by π/100.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Const STOTIME As Boolean = True
		
		Const ENDTIME As Boolean = False
		' Both cases run the same step; only ENDTIME, taken when YIWANDY is False, calls untibmp
		' when the sweep ends.
		Select Case YIWANDY
			Case ENDTIME
				If JOT1 <= JOT Then
					x21 = CSng(X00 + R1 * System.Math.Cos(JOT11))
					y21 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
					
					bmp = MYLINE_XY(x21, y21, x21_1, y21_1, MYPENSIZE, MYPENSTYLE)
					My.Forms.MY_LINE.PictureBox1.Image = bmp
					
					Dim BMP_ As System.Drawing.Image
					' The image with the line to the center and the dot goes only to the picture
					' box, while bmp keeps the chord result for the next tick.
					BMP_ = MYLINE_XY_IMAGE(bmp, x21, y21, X00, Y00, 1, 4)
					My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY_IMAGE(BMP_, x21, y21, MYPENSIZE + 1, WWCO)
					
					JOT11 = CSng(JOT11 - 0.04 * System.Math.Atan(1))
					JOT1 = CSng(JOT1 + 0.04 * System.Math.Atan(1))
					x21_1 = x21
					y21_1 = y21
				Else
					Timer1.Enabled = False
					Call untibmp()
				End If
				
			Case STOTIME
				If JOT1 <= JOT Then
					
					x21 = CSng(X00 + R1 * System.Math.Cos(JOT11))
					y21 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
					
					bmp = MYLINE_XY(x21, y21, x21_1, y21_1, MYPENSIZE, MYPENSTYLE)
					My.Forms.MY_LINE.PictureBox1.Image = bmp
					Dim BMP_ As System.Drawing.Image

					BMP_ = MYLINE_XY_IMAGE(bmp, x21, y21, X00, Y00, 1, 4)

					My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY_IMAGE(BMP_, x21, y21, MYPENSIZE + 1, WWCO)
					
					JOT11 = CSng(JOT11 - 0.04 * System.Math.Atan(1))
					JOT1 = CSng(JOT1 + 0.04 * System.Math.Atan(1))
					x21_1 = x21
					y21_1 = y21
				Else
					Timer1.Enabled = False
				End If

		End Select
	End Sub
	
	''' <summary>
	''' Extends the perpendicular bisector of AC by one segment per tick, only in the STOTIME case,
	''' since the ENDTIME case is empty. x grows by 0.5 along slope -1/Q through the midpoint until
	''' LIKN_X2 exceeds 10. The points are reread from the boxes on every tick, so edits made during
	''' the run change the midpoint and slope.
	''' </summary>
	Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
		
		Const STOTIME As Short = 1
		
		Const ENDTIME As Short = 0
		
		Select Case YIWANDY
			Case ENDTIME
			Case STOTIME
				x11 = CSng(Val(TX1.Text))
				Y11 = CSng(Val(TY1.Text))
				X13 = CSng(Val(TX3.Text))
				Y13 = CSng(Val(TY3.Text))
				LIKN_X0 = (x11 + X13) / 2
				LIKN_Y0 = (Y11 + Y13) / 2
				If LIKN_X2 <= 10 Then
					If X13 - x11 <> 0 Then
						Dim Q As Single
						Q = (Y13 - Y11) / (X13 - x11)
						If Q <> 0 Then
							Dim KLC_ As Single
							LIKN_X2 = CSng(LIKN_X1 + 0.5)
							KLC_ = -1 / Q
							LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
						Else
							' For a vertical bisector, x stays at the midpoint and y grows by 0.5
							' until it exceeds 10.
							If LIKN_Y2 <= 10 Then
								LIKN_X2 = LIKN_X0
								LIKN_Y2 = CSng(LIKN_Y1 + 0.5)
							Else
								Timer3.Enabled = False
							End If
						End If
					Else
						' A vertical side gives a horizontal bisector, so y stays at the
						' midpoint's y.
						LIKN_X2 = CSng(LIKN_X1 + 0.5)
						LIKN_Y2 = LIKN_Y0
					End If

					' Each segment runs from the previous end to the new one, and the new end then
					' becomes the previous. From (-10,12) on slope -1, the first segment ends at
					' (-9.5,11.5), and 41 steps bring x to 10.5, which ends the run.
					bmp = MYLINE_XY(LIKN_X2, LIKN_Y2, LIKN_X1, LIKN_Y1, 1, 4)
					My.Forms.MY_LINE.PictureBox1.Image = bmp
					LIKN_Y1 = LIKN_Y2
					LIKN_X1 = LIKN_X2
				Else
					Timer3.Enabled = False
					Call untibmp()
				End If
		End Select
	End Sub
	
	''' <summary>
	''' Same step as Timer3 for side AB, started by Command2.
	''' </summary>
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
		Const STOTIME As Short = 1
		
		Const ENDTIME As Short = 0
		Select Case YIWANDY
			Case ENDTIME
			Case STOTIME
				x11 = CSng(Val(TX1.Text))
				Y11 = CSng(Val(TY1.Text))
				X12 = CSng(Val(TX2.Text))
				Y12 = CSng(Val(TY2.Text))
				
				LIKN_X0 = (x11 + X12) / 2
				LIKN_Y0 = (Y11 + Y12) / 2
				
				If LIKN_X2 <= 10 Then
					If X12 - x11 <> 0 Then
						Dim Q As Single
						Q = (Y12 - Y11) / (X12 - x11)
						If Q <> 0 Then
							Dim KLC_ As Single
							LIKN_X2 = CSng(LIKN_X1 + 0.5)
							KLC_ = -1 / Q
							LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
						Else
							If LIKN_Y2 <= 10 Then
								LIKN_X2 = LIKN_X0
								LIKN_Y2 = CSng(LIKN_Y1 + 0.5)
							Else
								Timer2.Enabled = False
							End If
						End If
					Else
						LIKN_X2 = CSng(LIKN_X1 + 0.5)
						LIKN_Y2 = LIKN_Y0
					End If
					
					bmp = MYLINE_XY(LIKN_X2, LIKN_Y2, LIKN_X1, LIKN_Y1, 1, 4)
					My.Forms.MY_LINE.PictureBox1.Image = bmp
					LIKN_Y1 = LIKN_Y2
					LIKN_X1 = LIKN_X2
				Else
					
					Timer2.Enabled = False
					Call untibmp()
				End If

		End Select
	End Sub

	''' <summary>
	''' Same step as Timer3 for side BC, started by Command5.
	''' </summary>
	Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
		
		Const STOTIME As Short = 1
		
		Const ENDTIME As Short = 0
		Select Case YIWANDY
			Case ENDTIME
			Case STOTIME

				X12 = CSng(Val(TX2.Text))
				Y12 = CSng(Val(TY2.Text))
				X13 = CSng(Val(TX3.Text))
				Y13 = CSng(Val(TY3.Text))
				
				LIKN_X0 = (X13 + X12) / 2
				LIKN_Y0 = (Y13 + Y12) / 2
				
				If LIKN_X2 <= 10 Then
					If X12 - X13 <> 0 Then
						Dim Q As Single
						Q = (Y12 - Y13) / (X12 - X13)
						If Q <> 0 Then
							Dim KLC_ As Single
							LIKN_X2 = CSng(LIKN_X1 + 0.5)
							KLC_ = -1 / Q
							LIKN_Y2 = KLC_ * (LIKN_X2 - LIKN_X0) + LIKN_Y0
						Else
							If LIKN_Y2 <= 10 Then
								LIKN_X2 = LIKN_X0
								LIKN_Y2 = CSng(LIKN_Y1 + 0.5)
							Else
								Timer4.Enabled = False
							End If
						End If
					Else
						LIKN_X2 = CSng(LIKN_X1 + 0.5)
						LIKN_Y2 = LIKN_Y0
					End If
					
					bmp = MYLINE_XY(LIKN_X2, LIKN_Y2, LIKN_X1, LIKN_Y1, 1, 4)
					My.Forms.MY_LINE.PictureBox1.Image = bmp
					LIKN_Y1 = LIKN_Y2
					LIKN_X1 = LIKN_X2
				Else
					Call untibmp()
					Timer4.Enabled = False
				End If

		End Select
	End Sub
	
	''' <summary>
	''' Returns an angle, in radians, whose tangent is the slope of the bisector at the middle point
	''' B between the rays to A and C; its callers apply Tan. It averages the Atan angles of BA and
	''' BC, using π/2 for a vertical line. π is added to the sum when the two angles differ in sign,
	''' and π/2 to the result depending on which side of B in x A and C lie. Later blocks overwrite
	''' earlier ones.
	''' </summary>
	Function VB(ByVal XA As Single, ByVal YA As Single, ByVal XB As Single, ByVal YB As Single, ByVal XC As Single, ByVal YC As Single) As Single
		
		Dim PI, KAB, KAC, KBC As Single

		PI = 4.0# * System.Math.Atan(1)
		If XA - XB <> 0 Then
			KAB = CSng(System.Math.Atan((YA - YB) / (XA - XB)))
		Else
			KAB = PI / 2
		End If

		If XA - XC <> 0 Then
			KAC = CSng(System.Math.Atan((YA - YC) / (XA - XC)))
		Else
			KAC = PI / 2
		End If

		If XB - XC <> 0 Then
			KBC = CSng(System.Math.Atan((YB - YC) / (XB - XC)))
		Else
			KBC = PI / 2
		End If


		' For B=(0,0), A=(2,2), C=(2,-2), KAB=π/4 and KBC=-π/4 with both points right of B. The
		' second block then gives π/2+(π/4+π-π/4)/2=π, whose tangent 0 is the horizontal bisector.
		If (KAB >= 0 And KBC >= 0) Then
			If XA > XB Then
				If XC > XB Then
					VB = (KAB + KBC) / 2
				Else
					VB = PI / 2 + (KAB + KBC) / 2
				End If
			End If
			If XA < XB Then
				If XC < XB Then
					VB = (KAB + KBC) / 2
				Else
					VB = PI / 2 + (KAB + KBC) / 2
				End If
			End If
		End If

		If (KAB >= 0 And KBC <= 0) Then
			If XA > XB Then
				If XC < XB Then
					VB = (KAB + PI + KBC) / 2
				End If
				If XC > XB Then
					VB = PI / 2 + (KAB + PI + KBC) / 2
				End If
			End If
			If XA < XB Then
				If XC < XB Then
					VB = PI / 2 + (KAB + PI + KBC) / 2
				End If
				If XC > XB Then
					VB = (KAB + PI + KBC) / 2
				End If
			End If

		End If
		
		If KAB <= 0 And KBC >= 0 Then
			If XA < XB Then
				If XC < XB Then
					VB = PI / 2 + (KAB + PI + KBC) / 2
				End If
				If XC > XB Then
					VB = (KAB + PI + KBC) / 2
				End If
			End If
			If XA > XB Then
				If XC < XB Then
					VB = (KAB + PI + KBC) / 2
				End If
				If XC > XB Then
					VB = PI / 2 + (KAB + PI + KBC) / 2
				End If
			End If


		End If
		
		If KAB <= 0 And KBC <= 0 Then
			If XA < XB Then
				If XC < XB Then
					VB = (KAB + KBC) / 2
				End If
				If XC > XB Then
					VB = PI / 2 + (KAB + KBC) / 2
				End If
			End If
			If XA > XB Then
				If XC < XB Then
					VB = PI / 2 + (KAB + KBC) / 2
				End If
				If XC > XB Then
					VB = (KAB + KBC) / 2
				End If
			End If


		End If
		
		' When BA or BC is vertical, its π/2 angle is dropped and the result is ±π/4 plus half the
		' other angle. For B=(0,0), A=(4,0), C=(0,4), the XC=XB block gives π/4+0/2=π/4, slope 1.
		If (XA = XB) Then
			If YA > YB Then
				If XC > XB Then
					VB = PI / 4 + KBC / 2
				End If
				If XC < XB Then
					VB = -PI / 4 + KBC / 2
				End If
			End If
			If YA < YB Then
				If XC > XB Then
					VB = -PI / 4 + KBC / 2
				End If
				If XC < XB Then
					VB = PI / 4 + KBC / 2
				End If
			End If
		End If
		
		If (XC = XB) Then
			If YC > YB Then
				If XA > XB Then
					VB = PI / 4 + KAB / 2
				End If
				If XA < XB Then
					VB = -PI / 4 + KAB / 2
				End If
			End If
			If YC < YB Then
				If XA > XB Then
					VB = -PI / 4 + KAB / 2
				End If
				If XA < XB Then
					VB = PI / 4 + KAB / 2
				End If
			End If
		End If
	End Function

	''' <summary>
	''' One frame of the animation from Command10. The point moves around the circumcircle by π/100
	''' per tick, as in Timer1. Each frame draws dash-dot-dot lines from the point to B and C and
	''' from B and C to the center onto a new image for the picture box. This handler assigns bmp
	''' only when the sweep ends.
	''' </summary>
	Private Sub Timer5_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer5.Tick

		If JOT1 <= JOT Then
			
			x21 = CSng(X00 + R1 * System.Math.Cos(JOT11))
			y21 = CSng(Y00 + R1 * System.Math.Sin(JOT11))
			
			' When checked, the frame starts from MYPRINTSTR_XY, given JABC of C, the moving point
			' and B as text at the point; otherwise it starts from a clone of bmp.
			If Check1.Checked = True Then
				
				Dim graphics_ As System.Drawing.Graphics
				Dim pens_ As System.Drawing.Pen
				Dim Bmp_4 As System.Drawing.Image
				Dim XX, YY, X_X, Y_Y, XB, YB, XD, YD As Single
				' Each point gets the same conversion: scaled by X0/(2*XY_coun*gjzbx_long_X) and
				' offset by X0, with y scaled the same way but negated and offset by Y0.
				XX = X0 + (x21) / gjzbx_long_X * X0 / (2 * XY_coun)
				X_X = X0 + (X12) / gjzbx_long_X * X0 / (2 * XY_coun)
				XB = X0 + (X13) / gjzbx_long_X * X0 / (2 * XY_coun)
				YY = Y0 - (y21) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				Y_Y = Y0 - (Y12) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				YB = Y0 - (Y13) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				XD = X0 + (X00) / gjzbx_long_X * X0 / (2 * XY_coun)
				YD = Y0 - (Y00) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				pens_ = New Pen(WWCO, 1)
				pens_.DashStyle = Drawing2D.DashStyle.DashDotDot
				Bmp_4 = MYPRINTSTR_XY(x21, y21, CStr(JABC(X13, Y13, x21, y21, X12, Y12)), WWCO)
				graphics_ = System.Drawing.Graphics.FromImage(Bmp_4)

				' The translation by X0,Y0 and the subtraction of X0,Y0 from each endpoint cancel,
				' so the lines land at the positions computed above.
				graphics_.TranslateTransform(X0, Y0)

				graphics_.DrawLine(pens_, XX - X0, YY - Y0, X_X - X0, Y_Y - Y0)
				graphics_.DrawLine(pens_, XX - X0, YY - Y0, XB - X0, YB - Y0)
				graphics_.DrawLine(pens_, X_X - X0, Y_Y - Y0, XD - X0, YD - Y0)
				graphics_.DrawLine(pens_, XB - X0, YB - Y0, XD - X0, YD - Y0)

				My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY_IMAGE(Bmp_4, x21, y21, MYPENSIZE + 1, WWCO)
				graphics_.Dispose()
				pens_.Dispose()
				
			Else
				
				Dim graphics_ As System.Drawing.Graphics
				Dim pens_ As System.Drawing.Pen
				Dim Bmp_4 As System.Drawing.Image
				
				Dim XX, YY, X_X, Y_Y, XB, YB, XD, YD As Single
				XX = X0 + (x21) / gjzbx_long_X * X0 / (2 * XY_coun)
				X_X = X0 + (X12) / gjzbx_long_X * X0 / (2 * XY_coun)
				XB = X0 + (X13) / gjzbx_long_X * X0 / (2 * XY_coun)
				YY = Y0 - (y21) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				Y_Y = Y0 - (Y12) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				YB = Y0 - (Y13) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				XD = X0 + (X00) / gjzbx_long_X * X0 / (2 * XY_coun)
				YD = Y0 - (Y00) / gjzbx_long_Y * Y0 / (2 * XY_coun)
				
				pens_ = New Pen(WWCO, 1)
				pens_.DashStyle = Drawing2D.DashStyle.DashDotDot
				
				Bmp_4 = bmp.Clone
				graphics_ = System.Drawing.Graphics.FromImage(Bmp_4)
				
				graphics_.TranslateTransform(X0, Y0)
				
				graphics_.DrawLine(pens_, XX - X0, YY - Y0, X_X - X0, Y_Y - Y0)
				graphics_.DrawLine(pens_, XX - X0, YY - Y0, XB - X0, YB - Y0)
				graphics_.DrawLine(pens_, X_X - X0, Y_Y - Y0, XD - X0, YD - Y0)
				graphics_.DrawLine(pens_, XB - X0, YB - Y0, XD - X0, YD - Y0)
				
				My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY_IMAGE(Bmp_4, x21, y21, MYPENSIZE + 1, WWCO)
				graphics_.Dispose()
				pens_.Dispose()
			End If

			' Same angle step as Timer1, but no chord is drawn, so the path of the circle is not
			' added here.
			JOT11 = CSng(JOT11 - 0.04 * System.Math.Atan(1))
			JOT1 = CSng(JOT1 + 0.04 * System.Math.Atan(1))
			x21_1 = x21
			y21_1 = y21
		Else
			' When the sweep ends, the four dashed lines for the final point and the dot are
			' written into bmp itself before the timer stops.
			Dim Bmp__1 As System.Drawing.Image
			Bmp__1 = MYLINE_XY_IMAGE(bmp, x21, y21, X12, Y12, 1, 4)
			Bmp__1 = MYLINE_XY_IMAGE(Bmp__1, x21, y21, X13, Y13, 1, 4)
			Bmp__1 = MYLINE_XY_IMAGE(Bmp__1, X12, Y12, X00, Y00, 1, 4)
			Bmp__1 = MYLINE_XY_IMAGE(Bmp__1, X13, Y13, X00, Y00, 1, 4)
			bmp = MYPSET_XY_IMAGE(Bmp__1, x21, y21, MYPENSIZE + 1, WWCO)
			My.Forms.MY_LINE.PictureBox1.Image = bmp
			Call untibmp()
			Timer5.Enabled = False
		End If
	End Sub
End Class
