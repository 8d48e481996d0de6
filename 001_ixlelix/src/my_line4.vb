' Plots the curve y = K/x on the MY_LINE form's picture box. Command1 reads K and the start x,
' then starts Timer1. Each tick steps the shared x positions by one twentieth of gjzbx_long_X and
' draws one segment, first along the negative branch and then along the positive one. Command3
' fills the seven TY boxes with K divided by the matching TX value, and Command4 does the same
' while also plotting each point. The timer depends on the K, x1, x1_1 and xxx fields that
' Command1 sets, so Command1 must run first.
Option Strict Off
Option Explicit On
Friend Class my_line4
    Inherits System.Windows.Forms.Form

    Dim K As Single
    Dim x1 As Single
    Dim x1_1 As Single
    ''' <summary>
    ''' xxx tracks how far the animation has advanced and decides which branch the timer is drawing.
    ''' </summary>
    Dim xxx As Single
    Dim y1 As Single
    Dim X2 As Single
    Dim Y2 As Single
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        If Trim(Text2.Text) = "" Then
            MsgBox("请输入数据")
            Exit Sub
        End If
        Timer1.Enabled = True
        K = Val(Text2.Text)

        x1 = Val(Trim(TextBox1.Text))
        ' A non-negative start puts the positive branch one step past it. A negative start puts it
        ' one step past zero, so K/x is never taken at x = 0.
        If Val(Trim(TextBox1.Text)) >= 0 Then
            x1_1 = 0.05 * gjzbx_long_X + Val(Trim(TextBox1.Text))
        Else
            x1_1 = 0.05 * gjzbx_long_X
        End If
        xxx = Val(Trim(TextBox1.Text))
        K = Val(Text2.Text)

    End Sub
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        ' This local x1 hides the field, so filling the table does not move the timer's drawing
        ' position.
        Dim x1 As Single
        Timer1.Enabled = False

        K = Val(Text2.Text)

        x1 = Val(TX1.Text)
        If x1 <> 0 Then TY1.Text = Str(K / x1)

        x1 = Val(TX2.Text)
        If x1 <> 0 Then TY2.Text = Str(K / x1)

        x1 = Val(TX3.Text)
        If x1 <> 0 Then TY3.Text = Str(K / x1)

        x1 = Val(TX4.Text)
        If x1 <> 0 Then TY4.Text = Str(K / x1)

        x1 = Val(TX5.Text)
        If x1 <> 0 Then TY5.Text = Str(K / x1)

        x1 = Val(TX6.Text)
        If x1 <> 0 Then TY6.Text = Str(K / x1)

        x1 = Val(TX7.Text)
        If x1 <> 0 Then TY7.Text = Str(K / x1)
    End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim x1 As Single
		Dim y1 As Single
        Timer1.Enabled = False
		
        K = Val(Text2.Text)
		
		x1 = Val(TX1.Text)
		If x1 <> 0 Then
			TY1.Text = Str(K / x1)
			' The y value is read back from the text just written, so the plotted point matches
			' the number shown.
			y1 = Val(TY1.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX2.Text)
		If x1 <> 0 Then
			TY2.Text = Str(K / x1)
			y1 = Val(TY2.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX3.Text)
		If x1 <> 0 Then
			TY3.Text = Str(K / x1)
			y1 = Val(TY3.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX4.Text)
		If x1 <> 0 Then
			TY4.Text = Str(K / x1)
			y1 = Val(TY4.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX5.Text)
		If x1 <> 0 Then
			TY5.Text = Str(K / x1)
			y1 = Val(TY5.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX6.Text)
		If x1 <> 0 Then
			TY6.Text = Str(K / x1)
			y1 = Val(TY6.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
		
		x1 = Val(TX7.Text)
		If x1 <> 0 Then
			TY7.Text = Str(K / x1)
			y1 = Val(TY7.Text)
            bmp = MYPSET_XY(x1, y1, MYPENSIZE, WWCO)
			MY_LINE.PictureBox1.Image = bmp
		End If
        untibmp()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' xxx advances before the checks. With gjzbx_long_X = 1 and a start of -8, the step is
        ' 0.05 and the negative branch runs for about 160 ticks.
        xxx = xxx + (0.05 * gjzbx_long_X)
        If xxx < 0 Then
            X2 = x1 + (0.05 * gjzbx_long_X)
            y1 = K / x1
            ' Drawing stops one step short of zero, so no segment crosses the asymptote.
            If X2 < -0.05 * gjzbx_long_X And X2 < Val(Trim(TextBox2.Text)) Then
                Y2 = K / X2
                bmp = MYLINE_XY(x1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE)
                MY_LINE.PictureBox1.Image = bmp
                x1 = X2
            End If
        End If

        If xxx > 0 Then
            ' The positive branch moves forward from x1_1, which is independent of x1.
            X2 = x1_1 + (0.05 * gjzbx_long_X)
            y1 = K / x1_1
            If X2 < Val(Trim(TextBox2.Text)) Then
                Y2 = K / X2
                bmp = MYLINE_XY(x1_1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE)
                MY_LINE.PictureBox1.Image = bmp
                x1_1 = X2
            Else
                ' The timer stops only here, when the positive branch reaches the end value in
                ' TextBox2.
                Timer1.Enabled = False
                untibmp()
            End If
        End If


    End Sub

    Private Sub my_line4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range is symmetric, from -8 to +8 axis units.
        TextBox1.Text = -8 * gjzbx_long_X
        TextBox2.Text = 8 * gjzbx_long_X
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
