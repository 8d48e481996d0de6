' A form that works with the quadratic y = a·x² + b·x + c, whose coefficients come from Text1,
' Text2 and Text3. Command1 reads the coefficients and the start x from TextBox1, then turns on
' Timer1; each tick draws one short segment and moves x1 right until it passes TextBox2's value.
' Command2 stops the timer and draws the axis of symmetry, Command3 fills the seven-row value
' table, and Command4 fills the table and plots each row. The fields a, b, c and x1 carry state
' from the buttons to the timer.
Option Strict Off
Option Explicit On
Friend Class my_line1
	Inherits System.Windows.Forms.Form
	Dim a, b, c As Single
	Dim x1, y1, X2, Y2 As Single
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		''点击“画图”按钮,描绘抛物线
		If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then
			Call MsgBox("请输入数据")
			Exit Sub
		End If
		Timer1.Enabled = True
		a = Val(Text1.Text)
		b = Val(Text2.Text)
		c = Val(Text3.Text)
		' x1 is the left end of the curve. Val gives 0 for text that isn't numeric.
		x1 = Val(Trim(TextBox1.Text))
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		'画对称轴
		Timer1.Enabled = False
		If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then
			Call MsgBox("请输入数据")
			Exit Sub
		End If
		a = Val(Text1.Text)
		b = Val(Text2.Text)
		c = Val(Text3.Text)
		' The vertex formula below divides by 2·a, so a must be nonzero.
		If a = 0 Then
			Call MsgBox("二次项系数不能为0")
			Exit Sub
		End If
		' With a=1, b=-4, c=3 the axis is at x1 = 4/2 = 2, and y1 = 4 - 8 + 3 = -1.
		x1 = -b / (2 * a)
		y1 = a * x1 * x1 + b * x1 + c
		' A vertical segment at x = x1, with end y-values that are equal and opposite.
		bmp = MYLINE_XY(x1, (-gjzbx_long_Y * Y0) / (2 * XY_coun), x1, (gjzbx_long_Y * Y0) / (2 * XY_coun), MYPENSIZE, MYPENSTYLE)
		MY_LINE.PictureBox1.Image = bmp
		Untibmp()
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		''点击“计算Y值”按建，计算表内Y的值
		Timer1.Enabled = False
		a = Val(Text1.Text)
		b = Val(Text2.Text)
		c = Val(Text3.Text)
		Dim X As Single
		X = Val(TX1.Text)
		' Str puts a leading space before non-negative results, for example " 3".
		TY1.Text = Str(a * X * X + b * X + c)
		X = Val(TX2.Text)
		TY2.Text = Str(a * X * X + b * X + c)
		X = Val(TX3.Text)
		TY3.Text = Str(a * X * X + b * X + c)
		X = Val(TX4.Text)
		TY4.Text = Str(a * X * X + b * X + c)
		X = Val(TX5.Text)
		TY5.Text = Str(a * X * X + b * X + c)
		X = Val(TX6.Text)
		TY6.Text = Str(a * X * X + b * X + c)
		X = Val(TX7.Text)
		TY7.Text = Str(a * X * X + b * X + c)
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		''点击“描点”按建，计算表内Y的值并描点
		Timer1.Enabled = False
		a = Val(Text1.Text)
		b = Val(Text2.Text)
		c = Val(Text3.Text)
		Dim X, y As Single
		X = Val(TX1.Text)
		TY1.Text = Str(a * X * X + b * X + c)
		' y is read back from the text just written, so the plotted point matches the value shown
		' in the table.
		y = Val(TY1.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX2.Text)
		TY2.Text = Str(a * X * X + b * X + c)
		y = Val(TY2.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX3.Text)
		TY3.Text = Str(a * X * X + b * X + c)
		y = Val(TY3.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX4.Text)
		TY4.Text = Str(a * X * X + b * X + c)
		y = Val(TY4.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX5.Text)
		TY5.Text = Str(a * X * X + b * X + c)
		y = Val(TY5.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX6.Text)
		TY6.Text = Str(a * X * X + b * X + c)
		y = Val(TY6.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		X = Val(TX7.Text)
		TY7.Text = Str(a * X * X + b * X + c)
		y = Val(TY7.Text)
		bmp = MYPSET_XY(X, y, MYPENSIZE, WWCO)
		MY_LINE.PictureBox1.Image = bmp
		untibmp()
	End Sub

	Private Sub my_line1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		' The default range is ±8 steps of gjzbx_long_X. Option Strict Off lets the number go
		' straight into the Text property.
		TextBox1.Text = -8 * gjzbx_long_X
		TextBox2.Text = 8 * gjzbx_long_X
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Each tick moves 0.05·gjzbx_long_X. From -8 to 8 steps that is 320 segments.
		X2 = x1 + 0.05 * gjzbx_long_X
		' y1 is recomputed from the current x1 on every tick, because Command2 and the previous
		' tick both change x1.
		y1 = a * x1 * x1 + b * x1 + c
		If X2 <= Val(Trim(TextBox2.Text)) Then
			Y2 = a * X2 * X2 + b * X2 + c
			bmp = MYLINE_XY(x1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE)
			MY_LINE.PictureBox1.Image = bmp
			x1 = X2
		Else
			' Drawing stops once the next x would pass the right limit, so the final piece short
			' of that limit is not drawn.
			Timer1.Enabled = False
			untibmp()
		End If
	End Sub
End Class
