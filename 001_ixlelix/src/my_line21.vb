' Plots the curve y = a(x-h)(x-K) onto the picture box of the My_line form. The coefficients and
' the current point are kept in fields shared by the click handlers and the timer. Command1 sets
' the starting x and enables Timer1. Each tick then draws one segment and moves x forward. The
' other buttons draw a vertical line at the midpoint of the roots, fill in y values for seven x
' fields, or plot those seven points.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Partial Friend Class my_line21
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Coefficients of y = a(x-h)(x-K); the curve crosses zero at x = h and x = K.
	''' </summary>
	Dim a As Single, h As Single, K As Single
	
	''' <summary>
	''' Start of the segment the next tick draws; x1 advances by one step per tick.
	''' </summary>
	Dim x1 As Single, y1 As Single
	Dim X2 As Single, Y2 As Single

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		If Trim(Text1.Text) = "" Or Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then
			MsgBox("请输入数据")
			Exit Sub
		End If
		Timer1.Enabled = True
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		
		' Starting x; Load fills TextBox1 with -8 * gjzbx_long_X.
		x1 = Val(Trim(TextBox1.Text))
		 
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		' The midpoint of the roots is the axis of symmetry; with h=1 and K=5, x1=3 and y1=-4a.
		x1 = (h + K) / 2
		y1 = a * (x1 - h) * (x1 - K)
		' Draws a vertical segment at x1, centred on y = 0.
		bmp = MYLINE_XY(x1, -gjzbx_long_Y * Y0 / (2 * XY_coun), x1, gjzbx_long_Y * Y0 / (2 * XY_coun), MYPENSIZE, MYPENSTYLE)
		
		My_line.PictureBox1.Image = bmp
		untibmp()
		
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim xx1 As Single
		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		xx1 = Val(TX1.Text)
		' With a=1, h=1, K=5 and TX1 = 0, TY1 shows 5.
		TY1.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX2.Text)
		TY2.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX3.Text)
		TY3.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX4.Text)
		TY4.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX5.Text)
		TY5.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX6.Text)
		TY6.Text = Str(a * (xx1 - h) * (xx1 - K))
		xx1 = Val(TX7.Text)
		TY7.Text = Str(a * (xx1 - h) * (xx1 - K))
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim xx1 As Single, yy1 As Single

		Timer1.Enabled = False
		a = Val(Text1.Text)
		h = Val(Text2.Text)
		K = Val(Text3.Text)
		xx1 = Val(Me.TX1.Text)
		TY1.Text = Str(a * (xx1 - h) * (xx1 - K))
		' yy1 is read back from the box, so the plotted point matches the displayed value.
		yy1 = Val(TY1.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX2.Text)
		TY2.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY2.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX3.Text)
		TY3.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY3.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX4.Text)
		TY4.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY4.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX5.Text)
		TY5.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY5.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX6.Text)
		TY6.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY6.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		
		xx1 = Val(TX7.Text)
		TY7.Text = Str(a * (xx1 - h) * (xx1 - K))
		yy1 = Val(TY7.Text)
		bmp = MYPSET_XY(xx1, yy1, MYPENSIZE, WWCO)
		My_line.PictureBox1.Image = bmp
		untibmp()

	End Sub
	 
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' The step is 0.05 * gjzbx_long_X, so going from -8 to 8 times that width takes 320 ticks.
		X2 = x1 + 0.05 * gjzbx_long_X
		y1 = a * (x1 - h) * (x1 - K)
        If (X2 <= Val(Trim(TextBox2.Text))) Then
            Y2 = a * (X2 - h) * (X2 - K)
            
            bmp = MYLINE_XY(x1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE)
            
            My_line.PictureBox1.Image = bmp
            
            x1 = X2
        Else
            ' Past the end x from TextBox2, the timer stops itself.
            Timer1.Enabled = False
            untibmp()
        End If
		
		
	End Sub
	
	Private Sub my_line21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Under Option Strict Off, the Single is converted to text implicitly.
		TextBox1.Text = -8 * gjzbx_long_X
		TextBox2.Text = 8 * gjzbx_long_X
	End Sub
End Class
