''' <summary>
''' Plots a vertex-form parabola from the coefficients in Text1–Text3 onto MY_LINE's picture box,
''' either as a table of points or as an animation. Timer1 traces the curve one segment per tick
''' between the x limits in TextBox1 and TextBox2, then labels it with its equation. Timer2 animates
''' a shift of the vertex by the offsets in TextBoxxx and TextBoxyy, moving it horizontally first
''' and vertically second. Each handler re-reads a, h and K from the boxes, and the fields below
''' carry the animation position from tick to tick, so Command1 or Button1 must set them before
''' their timer draws. Animation frames are clones of the shared bmp, swapped in by ShowFrame.
''' </summary>
Friend Class my_line2
	Inherits System.Windows.Forms.Form
	Dim a As Single
	''' <summary>
	''' newh and newk are the vertex currently drawn by Timer2; h1 and k1 hold the vertex of the
	''' previous frame, from which each step advances.
	''' </summary>
	Dim h, K, newh, newk, h1, k1 As Single
	''' <summary>
	''' x1 and X2 are the ends of the current segment; Timer1 keeps x1 between ticks, and the pp
	''' routines reuse these fields as loop variables.
	''' </summary>
	Dim x1, y1, X2, Y2 As Single
	''' <summary>
	''' The frame ShowFrame last installed; only this image may be disposed when it is replaced.
	''' </summary>
	Dim lastFrame As Image
	'y=a[x-h]^2+k

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Val turns a non-numeric entry into 0, so only blank boxes are rejected here.
		If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then
			MsgBox("请输入数据")
			Exit Sub
		End If
		Timer1.Enabled = True
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		' Start of the trace; Load fills TextBox1 with -8 * gjzbx_long_X by default.
		x1 = Val(Trim(TextBox1.Text))
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		x1 = h
		y1 = K
		' Vertical segment at x = h, the axis of symmetry, running between equal negative and
		' positive y limits.
		bmp = MYLINE_XY(x1, -gjzbx_long_Y * Y0 / (2 * XY_coun), x1, gjzbx_long_Y * Y0 / (2 * XY_coun), MYPENSIZE, MYPENSTYLE)
		MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		Dim x As Single
		x = Val(TX1.Text)
		' Str puts a leading space before non-negative numbers; e.g. a=2, h=1, K=3 and x=4 give
		' 2*3*3+3 = 21, shown as " 21".
		TY1.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX2.Text)
		TY2.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX3.Text)
		TY3.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX4.Text)
		TY4.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX5.Text)
		TY5.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX6.Text)
		TY6.Text = Str(a * (x - h) * (x - h) + K)
		x = Val(TX7.Text)
		TY7.Text = Str(a * (x - h) * (x - h) + K)
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		Dim x, y As Single
		x = Val(TX1.Text)
		TY1.Text = Str(a * (x - h) * (x - h) + K)
		' y is read back from the box, so the plotted point is the value shown in TY1.
		y = Val(TY1.Text)
		' Each MYPSET_XY call returns the updated bitmap, which is re-assigned to the picture box
		' after every point.
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX2.Text)
		TY2.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY2.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX3.Text)
		TY3.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY3.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX4.Text)
		TY4.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY4.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX5.Text)
		TY5.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY5.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX6.Text)
		TY6.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY6.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		x = Val(TX7.Text)
		TY7.Text = Str(a * (x - h) * (x - h) + K)
		y = Val(TY7.Text)
		bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

		' Each tick advances by 0.05 * gjzbx_long_X; with the default limits of ±8 * gjzbx_long_X
		' that is 320 segments.
		X2 = x1 + 0.05 * gjzbx_long_X
		' y1 is recomputed from x1 instead of reusing the last Y2, so the first tick also has a
		' start point.
		y1 = a * (x1 - h) * (x1 - h) + K
		' A segment is drawn only if its far end stays within the limit, so the trace may stop up
		' to one step short; an empty TextBox2 gives a limit of 0.
		If X2 <= Val(Trim(TextBox2.Text)) Then
			Y2 = a * (X2 - h) * (X2 - h) + K
			bmp = MYLINE_XY(x1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE)
			MY_LINE.PictureBox1.Image = bmp
			x1 = X2
		Else
			Timer1.Enabled = False
			Dim aa As Single
			' The label is placed one unit right of the vertex, at a height of 9 * gjzbx_long_Y.
			aa = h + 1
			Dim BB As Single
			BB = 9 * gjzbx_long_Y
			bmp = MYPRINTSTR_XY(aa, BB, "y=" & Str(a) & "[x-(" & Str(h) & ")]^2+(" & Str(K) & ")", WWCO)
			MY_LINE.PictureBox1.Image = bmp
			untibmp()
		End If
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then
			MsgBox("请输入数据")
			Exit Sub
		End If
		' Stops any Timer1 trace so the two animations do not both draw.
		Timer1.Enabled = False
		Timer2.Enabled = True
		' Forgetting the last frame keeps ShowFrame from disposing whatever image is on screen
		' when this run starts.
		lastFrame = Nothing
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		x1 = h - 5 * gjzbx_long_X
		' The animation starts with the vertex at (h, K); h1/k1 are the step bases and newh/newk
		' the drawn vertex.
		h1 = h
		k1 = K
		newh = h
		newk = K
	End Sub

	Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
		' h <= h + dx holds when the offset dx is zero or positive, so the four tests pick one
		' routine by the signs of the two offsets; the pp routines never change h or K, so exactly
		' one runs per tick.
		If (h <= h + Val(Trim(TextBoxxx.Text))) And (K <= K + Val(Trim(TextBoxyy.Text))) Then pp1()
		If (h <= h + Val(Trim(TextBoxxx.Text))) And (K > K + Val(Trim(TextBoxyy.Text))) Then pp2()
		If (h > h + Val(Trim(TextBoxxx.Text))) And (K <= K + Val(Trim(TextBoxyy.Text))) Then pp3()
		If (h > h + Val(Trim(TextBoxxx.Text))) And (K > K + Val(Trim(TextBoxyy.Text))) Then pp4()
	End Sub

	''' <summary>
	''' Moves the vertex right, then up: while newh is below h + dx each call draws one frame with
	''' the vertex stepped 0.05 * gjzbx_long_X from h1 at height K; afterwards newh is set to the
	''' exact target and newk steps up from k1. E.g. with gjzbx_long_X = 1 and dx = 0.12, newh goes
	''' h+0.05, h+0.10, h+0.15, then is set to h+0.12 when the vertical phase begins.
	''' </summary>
	Public Sub pp1()
		Dim GR As Graphics
		Dim N_PEN As Pen
		Dim n_image As Image
		Dim X1_TEMP, X2_TEMP, Y1_TEMP, Y2_TEMP As Single
		Dim Gr_N As Graphics
		Dim New_POEN As Pen
		Dim New_image As Image
		Dim NX1, NX2, NY1, NY2 As Single
		If newh < h + Val(Trim(TextBoxxx.Text)) Then
			' Not clamped, so the last horizontal frame can pass the target by less than one step.
			newh = h1 + 0.05 * gjzbx_long_X
			N_PEN = New Pen(WWCO, MYPENSIZE)
			N_PEN.DashStyle = MYPENSTYLE
			' Each frame draws on a fresh clone of bmp, so earlier positions of the moving curve
			' do not accumulate.
			n_image = bmp.Clone
			GR = Graphics.FromImage(n_image)
			' The translation is undone by subtracting the same offsets in DrawLine, so each point
			' lands at the pixel given by the mapping formulas below.
			GR.TranslateTransform(X0, Y0)
			x1 = newh - 5 * gjzbx_long_X
			' About 200 segments covering newh ± 5 * gjzbx_long_X; x1 trails X2 by one step.
			For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
				y1 = a * (x1 - newh) * (x1 - newh) + K
				Y2 = a * (X2 - newh) * (X2 - newh) + K
				' Maps a graph coordinate to pixels: x is scaled by X0 / (2 * XY_coun *
				' gjzbx_long_X) and added to X0, while y is subtracted so larger values draw
				' higher.
				X1_TEMP = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y1_TEMP = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				X2_TEMP = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y2_TEMP = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				GR.DrawLine(N_PEN, X1_TEMP - X0, Y1_TEMP - Y0, X2_TEMP - X0, Y2_TEMP - Y0)
				x1 = X2
			Next X2
			h1 = newh
			GR.Dispose()
			N_PEN.Dispose()
			' ShowFrame disposes the previous clone once this one is displayed.
			ShowFrame(n_image)
		Else
			' Sets newh to the exact target so the vertical phase draws the curve at its final
			' horizontal position.
			newh = h + Val(Trim(TextBoxxx.Text))
			If newk < K + Val(Trim(TextBoxyy.Text)) Then
				' Math.Min keeps the vertex from passing K + dy; the Double result is narrowed
				' into the Single newk.
				newk = Math.Min(k1 + 0.05 * gjzbx_long_Y, K + Val(Trim(TextBoxyy.Text)))
				New_POEN = New Pen(WWCO, MYPENSIZE)
				New_POEN.DashStyle = MYPENSTYLE
				New_image = bmp.Clone
				Gr_N = Graphics.FromImage(New_image)
				Gr_N.TranslateTransform(X0, Y0)
				x1 = newh - 5 * gjzbx_long_X
				For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
					y1 = a * (x1 - newh) * (x1 - newh) + newk
					Y2 = a * (X2 - newh) * (X2 - newh) + newk
					NX1 = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY1 = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					NX2 = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY2 = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					Gr_N.DrawLine(New_POEN, NX1 - X0, NY1 - Y0, NX2 - X0, NY2 - Y0)
					x1 = X2
				Next X2
				k1 = newk
				Gr_N.Dispose()
				New_POEN.Dispose()
				ShowFrame(New_image)
			End If
		End If
		' CSng narrows the target to Single like newk, so the clamped value compares equal and the
		' timer stops; untibmp runs once at the end of the run.
		If (newh >= h + Val(Trim(TextBoxxx.Text))) And (newk >= CSng(K + Val(Trim(TextBoxyy.Text)))) Then
			Timer2.Enabled = False
			untibmp()
		End If
	End Sub

	''' <summary>
	''' Same two phases as pp1, but the vertical phase moves the vertex down toward K + dy.
	''' </summary>
	Public Sub pp2()
		Dim GR As Graphics
		Dim N_PEN As Pen
		Dim n_image As Image
		Dim X1_TEMP, X2_TEMP, Y1_TEMP, Y2_TEMP As Single
		Dim Gr_N As Graphics
		Dim New_POEN As Pen
		Dim New_image As Image
		Dim NX1, NX2, NY1, NY2 As Single
		If newh < h + Val(Trim(TextBoxxx.Text)) Then
			newh = h1 + 0.05 * gjzbx_long_X
			N_PEN = New Pen(WWCO, MYPENSIZE)
			N_PEN.DashStyle = MYPENSTYLE
			n_image = bmp.Clone
			GR = Graphics.FromImage(n_image)
			GR.TranslateTransform(X0, Y0)
			x1 = newh - 5 * gjzbx_long_X
			For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
				y1 = a * (x1 - newh) * (x1 - newh) + K
				Y2 = a * (X2 - newh) * (X2 - newh) + K
				X1_TEMP = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y1_TEMP = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				X2_TEMP = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y2_TEMP = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				GR.DrawLine(N_PEN, X1_TEMP - X0, Y1_TEMP - Y0, X2_TEMP - X0, Y2_TEMP - Y0)
				x1 = X2
			Next X2
			h1 = newh
			GR.Dispose()
			N_PEN.Dispose()
			ShowFrame(n_image)
		Else
			newh = h + Val(Trim(TextBoxxx.Text))
			If newk > K + Val(Trim(TextBoxyy.Text)) Then
				' Math.Max stops the descent at K + dy.
				newk = Math.Max(k1 - 0.05 * gjzbx_long_Y, K + Val(Trim(TextBoxyy.Text)))
				New_POEN = New Pen(WWCO, MYPENSIZE)
				New_POEN.DashStyle = MYPENSTYLE
				New_image = bmp.Clone
				Gr_N = Graphics.FromImage(New_image)
				Gr_N.TranslateTransform(X0, Y0)
				x1 = newh - 5 * gjzbx_long_X
				For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
					y1 = a * (x1 - newh) * (x1 - newh) + newk
					Y2 = a * (X2 - newh) * (X2 - newh) + newk
					NX1 = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY1 = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					NX2 = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY2 = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					Gr_N.DrawLine(New_POEN, NX1 - X0, NY1 - Y0, NX2 - X0, NY2 - Y0)
					x1 = X2
				Next X2
				k1 = newk
				Gr_N.Dispose()
				New_POEN.Dispose()
				ShowFrame(New_image)
			End If
		End If
		' Finishes when newh has reached the target on the right and newk is at or below the lower
		' target.
		If (newh >= h + Val(Trim(TextBoxxx.Text))) And (newk <= CSng(K + Val(Trim(TextBoxyy.Text)))) Then
			Timer2.Enabled = False
			untibmp()
		End If
	End Sub

	''' <summary>
	''' Mirror of pp1 for a negative dx: the horizontal phase steps newh left from h1, then the
	''' vertical phase rises to K + dy.
	''' </summary>
	Public Sub pp3()
		Dim GR As Graphics
		Dim N_PEN As Pen
		Dim n_image As Image
		Dim X1_TEMP, X2_TEMP, Y1_TEMP, Y2_TEMP As Single
		Dim Gr_N As Graphics
		Dim New_POEN As Pen
		Dim New_image As Image
		Dim NX1, NX2, NY1, NY2 As Single
		If newh > h + Val(Trim(TextBoxxx.Text)) Then
			newh = h1 - 0.05 * gjzbx_long_X
			N_PEN = New Pen(WWCO, MYPENSIZE)
			N_PEN.DashStyle = MYPENSTYLE
			n_image = bmp.Clone
			GR = Graphics.FromImage(n_image)
			GR.TranslateTransform(X0, Y0)
			x1 = newh - 5 * gjzbx_long_X
			For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
				y1 = a * (x1 - newh) * (x1 - newh) + K
				Y2 = a * (X2 - newh) * (X2 - newh) + K
				X1_TEMP = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y1_TEMP = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				X2_TEMP = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y2_TEMP = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				GR.DrawLine(N_PEN, X1_TEMP - X0, Y1_TEMP - Y0, X2_TEMP - X0, Y2_TEMP - Y0)
				x1 = X2
			Next X2
			h1 = newh
			GR.Dispose()
			N_PEN.Dispose()
			ShowFrame(n_image)
		Else
			newh = h + Val(Trim(TextBoxxx.Text))
			If newk < K + Val(Trim(TextBoxyy.Text)) Then
				newk = Math.Min(k1 + 0.05 * gjzbx_long_Y, K + Val(Trim(TextBoxyy.Text)))
				New_POEN = New Pen(WWCO, MYPENSIZE)
				New_POEN.DashStyle = MYPENSTYLE
				New_image = bmp.Clone
				Gr_N = Graphics.FromImage(New_image)
				Gr_N.TranslateTransform(X0, Y0)
				x1 = newh - 5 * gjzbx_long_X
				For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
					y1 = a * (x1 - newh) * (x1 - newh) + newk
					Y2 = a * (X2 - newh) * (X2 - newh) + newk
					NX1 = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY1 = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					NX2 = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY2 = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					Gr_N.DrawLine(New_POEN, NX1 - X0, NY1 - Y0, NX2 - X0, NY2 - Y0)
					x1 = X2
				Next X2
				k1 = newk
				Gr_N.Dispose()
				New_POEN.Dispose()
				ShowFrame(New_image)
			End If
		End If
		If (newh <= h + Val(Trim(TextBoxxx.Text))) And (newk >= CSng(K + Val(Trim(TextBoxyy.Text)))) Then
			Timer2.Enabled = False
			untibmp()
		End If
	End Sub

	''' <summary>
	''' Handles a negative dx and a negative dy: steps left, then down, stopping at the Math.Max
	''' clamp.
	''' </summary>
	Public Sub pp4()
		Dim GR As Graphics
		Dim N_PEN As Pen
		Dim n_image As Image
		Dim X1_TEMP, X2_TEMP, Y1_TEMP, Y2_TEMP As Single
		Dim Gr_N As Graphics
		Dim New_POEN As Pen
		Dim New_image As Image
		Dim NX1, NX2, NY1, NY2 As Single
		If newh > h + Val(Trim(TextBoxxx.Text)) Then
			newh = h1 - 0.05 * gjzbx_long_X
			N_PEN = New Pen(WWCO, MYPENSIZE)
			N_PEN.DashStyle = MYPENSTYLE
			n_image = bmp.Clone
			GR = Graphics.FromImage(n_image)
			GR.TranslateTransform(X0, Y0)
			x1 = newh - 5 * gjzbx_long_X
			For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
				y1 = a * (x1 - newh) * (x1 - newh) + K
				Y2 = a * (X2 - newh) * (X2 - newh) + K
				X1_TEMP = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y1_TEMP = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				X2_TEMP = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
				Y2_TEMP = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
				GR.DrawLine(N_PEN, X1_TEMP - X0, Y1_TEMP - Y0, X2_TEMP - X0, Y2_TEMP - Y0)
				x1 = X2
			Next X2
			h1 = newh
			GR.Dispose()
			N_PEN.Dispose()
			ShowFrame(n_image)
		Else
			newh = h + Val(Trim(TextBoxxx.Text))
			If newk > K + Val(Trim(TextBoxyy.Text)) Then
				newk = Math.Max(k1 - 0.05 * gjzbx_long_Y, K + Val(Trim(TextBoxyy.Text)))
				New_POEN = New Pen(WWCO, MYPENSIZE)
				New_POEN.DashStyle = MYPENSTYLE
				New_image = bmp.Clone
				Gr_N = Graphics.FromImage(New_image)
				Gr_N.TranslateTransform(X0, Y0)
				x1 = newh - 5 * gjzbx_long_X
				For X2 = newh - 5 * gjzbx_long_X + 0.05 * gjzbx_long_X To newh + 5 * gjzbx_long_X Step 0.05 * gjzbx_long_X
					y1 = a * (x1 - newh) * (x1 - newh) + newk
					Y2 = a * (X2 - newh) * (X2 - newh) + newk
					NX1 = X0 + (x1 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY1 = Y0 - (y1 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					NX2 = X0 + (X2 / gjzbx_long_X * X0) / (2 * XY_coun)
					NY2 = Y0 - (Y2 / gjzbx_long_Y * Y0) / (2 * XY_coun)
					Gr_N.DrawLine(New_POEN, NX1 - X0, NY1 - Y0, NX2 - X0, NY2 - Y0)
					x1 = X2
				Next X2
				k1 = newk
				Gr_N.Dispose()
				New_POEN.Dispose()
				ShowFrame(New_image)
			End If
		End If
		' Both tests use <=, since the vertex approaches both targets from above.
		If (newh <= h + Val(Trim(TextBoxxx.Text))) And (newk <= CSng(K + Val(Trim(TextBoxyy.Text)))) Then
			Timer2.Enabled = False
			untibmp()
		End If
	End Sub

	''' <summary>
	''' Swaps a frame into MY_LINE's picture box and disposes the image it replaces only if that
	''' image was installed here, so bmp and images set by other handlers stay alive.
	''' </summary>
	Private Sub ShowFrame(ByVal frame As Image)
		Dim old As Image = MY_LINE.PictureBox1.Image
		MY_LINE.PictureBox1.Image = frame
		' Disposing after the swap means the picture box is not left showing a disposed image.
		If old IsNot Nothing AndAlso old Is lastFrame Then old.Dispose()
		lastFrame = frame
	End Sub

	Private Sub my_line2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Default trace limits of ±8 * gjzbx_long_X; the Single is converted to text implicitly.
		TextBox1.Text = -8 * gjzbx_long_X
		TextBox2.Text = 8 * gjzbx_long_X
	End Sub

End Class
