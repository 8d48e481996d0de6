' Animates the scaling of a triangle ABC about the origin: each vertex (x, y) moves in a straight
' line toward (X002A·x, Y002A·y), with the factors read from TX4/TY4 and the vertices from
' TX1–TY3. Each button reads the text boxes into shared globals and enables a timer. Each tick
' steps a vertex 0.03 in x, or 0.03 in y when its path is vertical, draws it through the MY*
' helpers onto PictureBox1 of the MY_LINE form, and shows the rounded position in TX5–TY7. Timer1
' moves all three vertices together, while Timer2, Timer3 and Timer4 each move one vertex and
' leave a line trail.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class my_line53
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Slope of the path from a vertex's original point to its target. It is shared by all four
	''' timers and recomputed for each vertex just before that vertex's block. When the path is
	''' vertical it keeps its previous value, but the vertical branch never reads it.
	''' </summary>
	Dim K As Single
	''' <summary>
	''' Last committed position of each moving vertex A, B and C. The start buttons seed these with
	''' the original points, and each tick steps from them. They stop changing once a vertex has
	''' passed its target.
	''' </summary>
	Dim x21_1 As Single
	Dim y21_1 As Single
	Dim x22_1 As Single
	Dim y22_1 As Single
	Dim x23_1 As Single
	Dim y23_1 As Single
	
	''' <summary>
	''' Current position of each vertex, recomputed every tick from the *_1 values. These are what
	''' the dots, labels, polygons and TX5–TY7 show, and what Command6 redraws.
	''' </summary>
	Dim x21 As Single
	Dim y21 As Single
	Dim X22 As Single
	Dim Y22 As Single
	Dim X23 As Single
	Dim Y23 As Single
	
	''' <summary>
	''' Target of the single-vertex animation. Timer2, Timer3 and Timer4 all read this one pair, so
	''' starting a second single-vertex run before the first stops changes the target the first one
	''' compares against.
	''' </summary>
	Dim XX00 As Single
	Dim YY00 As Single
	''' <summary>
	''' Per-vertex targets for Timer1, kept apart so that A, B and C can move at the same time
	''' without overwriting one another.
	''' </summary>
	Dim XX001 As Single
	Dim YY001 As Single
	Dim XX002 As Single
	Dim YY002 As Single
	Dim XX003 As Single
	Dim YY003 As Single
	
	''' <summary>
	''' Set by Timer1 when A, B or C in turn reaches its target. Timer1 stops only when all three
	''' are True.
	''' </summary>
	Dim R1_OBJTF As Boolean
	Dim R2_OBJTF As Boolean
	Dim R3_OBJTF As Boolean
	
	
	''' <summary>
	''' Starts the joint animation. It reads the factors and all three vertices, computes each
	''' target, seeds the previous positions with the original points, clears the arrival flags and
	''' enables Timer1. For example, A = (2, 1) with factors 3 and 2 gets the target (6, 2).
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		X002A = Val(TX4.Text)
		Y002A = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		
		'''''''''''''''''''''''X=X002A*x11'''''''''''''''
		x21 = X002A * x11
		y21 = Y002A * Y11
		
		' x21..Y23 and XX001..YY003 receive the same scaled values. The first Timer1 tick
		' overwrites x21..Y23 from the seeds, while XX001..YY003 stay fixed as the stopping
		' points.
		XX001 = X002A * x11
		YY001 = Y002A * Y11
		
		'''''''''''''''''''''''X=X002A*X12'''''''''''''''
		XX002 = X002A * X12
		YY002 = Y002A * Y12
		
		X22 = X002A * X12
		Y22 = Y002A * Y12
		
		'''''''''''''''''''X=X002A*X13''''''''''''''''''
		X23 = X002A * X13
		Y23 = Y002A * Y13
		
		XX003 = X002A * X13
		YY003 = Y002A * Y13
		
		' The motion starts at the unscaled points, so the seeds are the original coordinates
		' rather than the targets.
		x21_1 = x11
		y21_1 = Y11
		
		x22_1 = X12
		y22_1 = Y12
		x23_1 = X13
		y23_1 = Y13
		
		' These flags must be cleared before Timer1 runs. Otherwise a vertex flagged by an earlier
		' run would already count as arrived, and the timer would stop as soon as any one vertex
		' arrived.
		R1_OBJTF = False
		R2_OBJTF = False
		R3_OBJTF = False
		
		Timer1.Enabled = True
	End Sub
	''' <summary>
	''' Starts moving vertex A alone with Timer2. Only A's boxes and the factors are read, and A's
	''' target goes into the shared XX00/YY00.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		X002A = Val(TX4.Text)
		Y002A = Val(TY4.Text)
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		
		XX00 = X002A * x11
		YY00 = Y002A * Y11
		x21_1 = x11
		y21_1 = Y11
		Timer2.Enabled = True
	End Sub
	''' <summary>
	''' Starts moving vertex B alone with Timer3, putting B's target into the shared XX00/YY00.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		X002A = Val(TX4.Text)
		Y002A = Val(TY4.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		XX00 = X002A * X12
		YY00 = Y002A * Y12
		x22_1 = X12
		y22_1 = Y12
		Timer3.Enabled = True
	End Sub
	''' <summary>
	''' Draws the original triangle. Each vertex gets a dot one size larger than MYPENSIZE and a
	''' label A, B or C, then the outline is drawn with MYPENSIZE and MYPENSTYLE. The scale factors
	''' are not read here.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		
		' The result of each drawing call is assigned to PictureBox1.Image before the next call is
		' made.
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
		' The points are listed in the order A, B, C.
		Dim PP(2) As PointF
		PP(0).X = x11
		PP(0).Y = Y11
		PP(1).X = X12
		PP(1).Y = Y12
		PP(2).X = X13
		PP(2).Y = Y13
		bmp = MYDRAWpolygon(PP, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
	End Sub
	''' <summary>
	''' Starts moving vertex C alone with Timer4, putting C's target into the shared XX00/YY00.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		
		X002A = Val(TX4.Text)
		Y002A = Val(TY4.Text)
		
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
		
		XX00 = X002A * X13
		YY00 = Y002A * Y13
		x23_1 = X13
		y23_1 = Y13
		Timer4.Enabled = True
	End Sub
	''' <summary>
	''' Redraws the outline through the current x21..Y23 without starting a timer. After an
	''' animation these are where the vertices stopped. After Command1 and before its first tick
	''' they are the exact scaled triangle. Before any run, the fields are still zero, so all three
	''' points sit at the origin.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		'''''''''''''''最后'''''''''''''''''''''''
		Dim PP(2) As PointF
		PP(0).X = x21
		PP(0).Y = y21
		PP(1).X = X22
		PP(1).Y = Y22
		PP(2).X = X23
		PP(2).Y = Y23
		bmp = MYDRAWpolygon(PP, MYPENSIZE, MYPENSTYLE)
		My.Forms.MY_LINE.PictureBox1.Image = bmp
		Call untibmp()
	End Sub
	
	''' <summary>
	''' Timer1 is disabled first, and the boxes are then filled from the shared globals. Those
	''' globals hold what FormClosed saved last time, so the inputs survive closing and reopening
	''' the form. With Option Strict Off, the numbers are converted to text implicitly.
	''' </summary>
	Private Sub my_line53_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Timer1.Enabled = False
		TX4.Text = X002A
		TY4.Text = Y002A
		TX1.Text = x11
		TY1.Text = Y11
		TX2.Text = X12
		TY2.Text = Y12
		TX3.Text = X13
		TY3.Text = Y13
	End Sub
	
	''' <summary>
	''' Writes the edited boxes back to the globals. Val reads only a leading number and gives 0 for
	''' non-numeric text, so a box with invalid text reappears as 0 on the next open.
	''' </summary>
	Private Sub my_line53_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		X002A = Val(TX4.Text)
		Y002A = Val(TY4.Text)
		
		x11 = Val(TX1.Text)
		Y11 = Val(TY1.Text)
		X12 = Val(TX2.Text)
		Y12 = Val(TY2.Text)
		X13 = Val(TX3.Text)
		Y13 = Val(TY3.Text)
	End Sub
	''' <summary>
	''' Moves all three vertices one step per tick. Each vertex falls into one of three cases: the
	''' target has a larger x (x grows by 0.03), a smaller x (x shrinks by 0.03), or the same x (y
	''' moves by 0.03). For A = (2, 1) heading to (6, 2), the first tick gives (2.03, 1.0075), and
	''' about 134 ticks pass x = 6.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		'''''''''''''''''''''''''第一个三角形的变换原三角形''''''''''''''''''''''
		If (x11 - XX001) <> 0 Then
			K = (Y11 - YY001) / (x11 - XX001)
		End If
		' This is the point-slope form through the original point. The step is fixed at 0.03 in x,
		' so the step in y is K·0.03, which is 0.0075 when K = 0.25.
		If XX001 > x11 Then
			x21 = x21_1 + 0.03
			y21 = K * (x21 - x11) + Y11
			' While the vertex is still short of the target, the dot is plotted and the step is
			' committed. Past the target, the overshot point (up to 0.03 beyond in x, e.g. x ≈
			' 6.02 for a target of 6) is plotted, labelled A1 and flagged. x21_1 is not advanced
			' after that, so each later tick recomputes and redraws the same final point and label
			' until B and C also arrive.
			If x21 <= XX001 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                x21_1 = x21
                y21_1 = y21
            Else
                bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R1_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then ''三个变量都为 True 时表示三角形缩放完成，停止计时器
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
        End If
		' Mirror of the previous case for a target with a smaller x: the step is subtracted and
		' the comparisons flip.
		If XX001 < x11 Then
			x21 = x21_1 - 0.03
			y21 = K * (x21 - x11) + Y11
			If x21 >= XX001 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                x21_1 = x21
                y21_1 = y21
            Else
                bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R1_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
        End If
        ' Vertical path. This happens whenever x11 is 0, since the target x is then 0 for any
        ' factor, or when X002A is 1. x is held and y steps by 0.03 toward YY001. If the y values
        ' are also equal, y21 drops below YY001 at once and A arrives on the first tick.
        If x11 = XX001 Then
            x21 = x11
            If Y11 >= YY001 Then
                y21 = y21_1 - 0.03
                If y21 >= YY001 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    x21_1 = x21
                    y21_1 = y21
                Else
                    bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R1_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            Else
                y21 = y21_1 + 0.03
                If y21 <= YY001 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    x21_1 = x21
                    y21_1 = y21
                Else
                    bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R1_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            End If
        End If
        ' Same three cases for vertex B, with its own target, seeds and label B1. K is recomputed
        ' here from B's points.
        If (X12 - XX002) <> 0 Then
            K = (Y12 - YY002) / (X12 - XX002)
        End If
        If XX002 > X12 Then
            X22 = x22_1 + 0.03
            Y22 = K * (X22 - X12) + Y12
            If X22 <= XX002 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                x22_1 = X22
                y22_1 = Y22
            Else
                bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R2_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
        End If
		If XX002 < X12 Then
			X22 = x22_1 - 0.03
			Y22 = K * (X22 - X12) + Y12
			If X22 >= XX002 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                x22_1 = X22
                y22_1 = Y22
            Else
                bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R2_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
		End If
		If X12 = XX002 Then
			X22 = X12
			If Y12 >= YY002 Then
				Y22 = y22_1 - 0.03
				If Y22 >= YY002 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    x22_1 = X22
                    y22_1 = Y22
                Else
                    bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R2_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            Else
                Y22 = y22_1 + 0.03
                If Y22 <= YY002 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    x22_1 = X22
                    y22_1 = Y22
                Else
                    bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R2_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            End If
        End If
        ' Same three cases for vertex C, with label C1 and K recomputed from C's points.
        If (X13 - XX003) <> 0 Then
            K = (Y13 - YY003) / (X13 - XX003)
        End If
        If XX003 > X13 Then
            X23 = x23_1 + 0.03
            Y23 = K * (X23 - X13) + Y13
            If X23 <= XX003 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                x23_1 = X23
                y23_1 = Y23
            Else
                bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R3_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
        End If
		If XX003 < X13 Then
			X23 = x23_1 - 0.03
			Y23 = K * (X23 - X13) + Y13
			If X23 >= XX003 Then
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                x23_1 = X23
                y23_1 = Y23
            Else
                bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                R3_OBJTF = True
                If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                    Timer1.Enabled = False
                    Call untibmp()
                End If
            End If
		End If
		If X13 = XX003 Then
			X23 = X13
			If Y13 >= YY003 Then
				Y23 = y23_1 - 0.03
				If Y23 >= YY003 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    x23_1 = X23
                    y23_1 = Y23
                Else
                    bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R3_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            Else
                Y23 = y23_1 + 0.03
                If Y23 <= YY003 Then
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    x23_1 = X23
                    y23_1 = Y23
                Else
                    bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    R3_OBJTF = True
                    If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
                        Timer1.Enabled = False
                        Call untibmp()
                    End If
                End If
            End If
		End If
		
		' While any vertex is still moving, the triangle through the current points is drawn
		' filled on each tick. Once all three have arrived, only the outline is drawn.
		If R1_OBJTF And R2_OBJTF And R3_OBJTF Then
			Dim PP(2) As PointF
			PP(0).X = x21
			PP(0).Y = y21
			
			PP(1).X = X22
			PP(1).Y = Y22
			
			PP(2).X = X23
			PP(2).Y = Y23
			bmp = MYDRAWpolygon(PP, MYPENSIZE, MYPENSTYLE)
			My.Forms.MY_LINE.PictureBox1.Image = bmp
		Else
			Dim PP(2) As PointF
			PP(0).X = x21
			PP(0).Y = y21
			
			PP(1).X = X22
			PP(1).Y = Y22
			
			PP(2).X = X23
			PP(2).Y = Y23
			Dim pct As System.Drawing.Image = MYfillpolygon(PP)
            My.Forms.MY_LINE.PictureBox1.Image = pct
        End If
		' untibmp is called on every tick here, in addition to the call made when the last vertex
		' arrives.
		Call untibmp()
		' The display is rounded to one decimal, while the Single fields keep full precision for
		' the next step.
		TX5.Text = System.Math.Round(x21, 1)
		TY5.Text = System.Math.Round(y21, 1)
		
		TX6.Text = System.Math.Round(X22, 1)
		TY6.Text = System.Math.Round(Y22, 1)
		
		TX7.Text = System.Math.Round(X23, 1)
		TY7.Text = System.Math.Round(Y23, 1)
	End Sub
	''' <summary>
	''' Moves vertex B alone toward XX00/YY00, using the same cases and step as Timer1. Each step
	''' also draws a segment from the previous position to the new one, leaving a trail behind the
	''' dot. The timer turns itself off on the first tick past the target, so the final point and
	''' label B1 are drawn only once.
	''' </summary>
	Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
		If (X12 - XX00) <> 0 Then
			K = (Y12 - YY00) / (X12 - XX00)
		End If
		If XX00 > X12 Then
			X22 = x22_1 + 0.03
			Y22 = K * (X22 - X12) + Y12
			If X22 <= XX00 Then
				' The segment has to be drawn before x22_1/y22_1 are overwritten, because it runs
				' from the old position to the new one.
				bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                x22_1 = X22
                y22_1 = Y22
            Else
                bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Timer3.Enabled = False
                Call untibmp()
            End If
        End If
        If XX00 < X12 Then
            X22 = x22_1 - 0.03
            Y22 = K * (X22 - X12) + Y12
            If X22 >= XX00 Then
                bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                x22_1 = X22
                y22_1 = Y22
            Else
                bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Timer3.Enabled = False
                Call untibmp()
            End If
        End If
        ' Vertical case, reached when X12 equals XX00, for example X12 = 0 or X002A = 1. y moves
        ' by 0.03 toward YY00 while x stays fixed.
        If X12 = XX00 Then
            X22 = X12
            If Y12 >= YY00 Then
                Y22 = y22_1 - 0.03
                If Y22 >= YY00 Then
                    bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    x22_1 = X22
                    y22_1 = Y22
                Else
                    bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Timer3.Enabled = False
                    Call untibmp()
                End If
            Else
                Y22 = y22_1 + 0.03
                If Y22 <= YY00 Then
                    bmp = MYLINE_XY(X22, Y22, x22_1, y22_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    x22_1 = X22
                    y22_1 = Y22
                Else
                    bmp = MYPSET_XY(X22, Y22, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X22, Y22, "B1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Timer3.Enabled = False
                    Call untibmp()
                End If
            End If
		End If
		' The boxes update on every tick, including the last one, so they end up showing the
		' overshot point rounded to one decimal.
		TX6.Text = System.Math.Round(X22, 1)
		TY6.Text = System.Math.Round(Y22, 1)
	End Sub
	''' <summary>
	''' The same routine as Timer3_Tick, applied to vertex A with label A1. Here untibmp is called
	''' before the timer is disabled, the reverse of the order in Timer3 and Timer4.
	''' </summary>
	Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        If (x11 - XX00) <> 0 Then
            K = (Y11 - YY00) / (x11 - XX00)
        End If
        If XX00 > x11 Then
            x21 = x21_1 + 0.03
            y21 = K * (x21 - x11) + Y11
            If x21 <= XX00 Then
                ' The trail segment joins the previous position to the new one, so it must be
                ' drawn before the seeds are updated.
                bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                x21_1 = x21
                y21_1 = y21
            Else
                bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Call untibmp()
                Timer2.Enabled = False
            End If
        End If
        If XX00 < x11 Then
            x21 = x21_1 - 0.03
            y21 = K * (x21 - x11) + Y11
            If x21 >= XX00 Then
                bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                x21_1 = x21
                y21_1 = y21
            Else
                bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Call untibmp()
                Timer2.Enabled = False
            End If
        End If
        ' Vertical case, reached when x11 equals XX00, for example x11 = 0 or X002A = 1.
        If x11 = XX00 Then
            x21 = x11
            If Y11 >= YY00 Then
                y21 = y21_1 - 0.03
                If y21 >= YY00 Then
                    bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    x21_1 = x21
                    y21_1 = y21
                Else
                    bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Call untibmp()
                    Timer2.Enabled = False
                End If
            Else
                y21 = y21_1 + 0.03
                If y21 <= YY00 Then
                    bmp = MYLINE_XY(x21, y21, x21_1, y21_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    x21_1 = x21
                    y21_1 = y21
                Else
                    bmp = MYPSET_XY(x21, y21, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(x21, y21, "A1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Call untibmp()
                    Timer2.Enabled = False
                End If
            End If
        End If
		' Shown on every tick, so the final values are those of the first point past the target.
		TX5.Text = System.Math.Round(x21, 1)
		TY5.Text = System.Math.Round(y21, 1)
        End Sub
    ''' <summary>
    ''' The same routine as Timer3_Tick, applied to vertex C with label C1. It is started by
    ''' Command5 and reads the shared XX00/YY00 target.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
        If (X13 - XX00) <> 0 Then
            K = (Y13 - YY00) / (X13 - XX00)
        End If
        If XX00 > X13 Then
            X23 = x23_1 + 0.03
            Y23 = K * (X23 - X13) + Y13
            If X23 <= XX00 Then
                ' The segment runs from the old position to the new one before the seeds move
                ' forward, leaving a continuous trail from C toward its target.
                bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                x23_1 = X23
                y23_1 = Y23
            Else
                bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Timer4.Enabled = False
                Call untibmp()
            End If
        End If
        If XX00 < X13 Then
            X23 = x23_1 - 0.03
            Y23 = K * (X23 - X13) + Y13
            If X23 >= XX00 Then
                bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                x23_1 = X23
                y23_1 = Y23
            Else
                bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                My.Forms.MY_LINE.PictureBox1.Image = bmp
                Timer4.Enabled = False
                Call untibmp()
            End If
        End If
        ' Vertical case, reached when X13 equals XX00, for example X13 = 0 or X002A = 1.
        If X13 = XX00 Then
            X23 = X13
            If Y13 >= YY00 Then
                Y23 = y23_1 - 0.03
                If Y23 >= YY00 Then
                    bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    x23_1 = X23
                    y23_1 = Y23
                Else
                    bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Timer4.Enabled = False
                    Call untibmp()
                End If
            Else
                Y23 = y23_1 + 0.03
                If Y23 <= YY00 Then
                    bmp = MYLINE_XY(X23, Y23, x23_1, y23_1, 1, 4)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    My.Forms.MY_LINE.PictureBox1.Image = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    x23_1 = X23
                    y23_1 = Y23
                Else
                    bmp = MYPSET_XY(X23, Y23, MYPENSIZE + 1, WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    bmp = MYPRINTSTR_XY(X23, Y23, "C1", WWCO)
                    My.Forms.MY_LINE.PictureBox1.Image = bmp
                    Timer4.Enabled = False
                    Call untibmp()
                End If
            End If
		End If
		' C's position is shown rounded to one decimal on every tick, including the last.
		TX7.Text = System.Math.Round(X23, 1)
		TY7.Text = System.Math.Round(Y23, 1)
	End Sub
End Class
