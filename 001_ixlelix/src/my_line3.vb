''' <summary>
''' Works with the line y = K*x + b, where K and b come from Text2 and Text3. Command1 starts
''' Timer1, whose ticks draw the line in short segments onto MY_LINE.PictureBox1 from TextBox1's x
''' up to TextBox2's x. Command3 fills TY1 to TY7 from TX1 to TX7, and Command4 does the same while
''' marking each point; both stop the timer first. K, b and x1 carry state from the click into the
''' ticks.
''' </summary>
Friend Class my_line3
    ' Line3.frm
    '----------------------------------------------------------------------

    Private b As Single, K As Single
    Private x1 As Single, y1 As Single, X2 As Single, Y2 As Single
    '----------------------------------------------------------------------


    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        ' Only K and b are checked for blanks; Val reads just the leading numeric part of each
        ' text.
        If Trim(Text2.Text) = "" Or Trim(Text3.Text) = "" Then MsgBox("请输入数据") : Exit Sub
        Timer1.Enabled = True
        K = Val(Text2.Text) : b = Val(Text3.Text)
        ' x1 is the left end of the next segment, and each tick moves it forward.
        x1 = Val(Trim(TextBox1.Text))
    End Sub

    '从表中取X值求Y值,并显示
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Timer1.Enabled = False
        K = Val(Text2.Text) : b = Val(Text3.Text)
        Dim temp As Single
        ' Str puts a leading space before non-negative results.
        temp = Val(TX1.Text) : TY1.Text = Str(K * temp + b)
        temp = Val(TX2.Text) : TY2.Text = Str(K * temp + b)
        temp = Val(TX3.Text) : TY3.Text = Str(K * temp + b)
        temp = Val(TX4.Text) : TY4.Text = Str(K * temp + b)
        temp = Val(TX5.Text) : TY5.Text = Str(K * temp + b)
        temp = Val(TX6.Text) : TY6.Text = Str(K * temp + b)
        temp = Val(TX7.Text) : TY7.Text = Str(K * temp + b)

    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        Timer1.Enabled = False
        K = Val(Text2.Text) : b = Val(Text3.Text)
        Dim x As Single, y As Single
        '从表中取X值求Y值,并显示
        x = Val(TX1.Text) : TY1.Text = Str(K * x + b) : y = Val(TY1.Text)
        ' y is read back from the TY text, so the marked point uses the value as Str formatted it.
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX2.Text) : TY2.Text = Str(K * x + b) : y = Val(TY2.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX3.Text) : TY3.Text = Str(K * x + b) : y = Val(TY3.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX4.Text) : TY4.Text = Str(K * x + b) : y = Val(TY4.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX5.Text) : TY5.Text = Str(K * x + b) : y = Val(TY5.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX6.Text) : TY6.Text = Str(K * x + b) : y = Val(TY6.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        x = Val(TX7.Text) : TY7.Text = Str(K * x + b) : y = Val(TY7.Text)
        bmp = MYPSET_XY(x, y, MYPENSIZE, WWCO) : MY_LINE.PictureBox1.Image = bmp

        untibmp()

    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' With gjzbx_long_X = 10, each step is 0.5, so the default range of -80 to 80 takes 320
        ' segments.
        X2 = x1 + 0.05 * gjzbx_long_X : y1 = K * x1 + b
        ' A segment that would reach or pass the end value is not drawn, so the line can stop up
        ' to one step short.
        If X2 < Val(Trim(TextBox2.Text)) Then

            Y2 = K * X2 + b
            bmp = MYLINE_XY(x1, y1, X2, Y2, MYPENSIZE, MYPENSTYLE) : MY_LINE.PictureBox1.Image = bmp
            ' The next segment starts where this one ended.
            x1 = X2
        Else
            Timer1.Enabled = False
            untibmp()
        End If
    End Sub

    Private Sub my_line3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = -8 * gjzbx_long_X : TextBox2.Text = 8 * gjzbx_long_X
    End Sub
End Class
