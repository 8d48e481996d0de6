' Drives a drawing form: a centred bitmap held in the shared bmp is edited by mouse tools picked
' from a toolbar, shown in PictureBox1, and snapshotted by untibmp after each committed change so
' undo and redo can step through the 11-slot myuntibmp ring. The clicked toolbar item's name is
' stored in MY_TOOL_BOUT_KEY, and MouseDown, MouseMove and MouseUp branch on it: MouseDown records
' the press point, MouseMove draws previews or free strokes, and MouseUp commits shapes or records
' points. Pixel positions become logical coordinates by centring on X0, Y0, dividing by
' X0/(2·XY_coun) pixels per unit and scaling by the axis lengths, with Y pointing up.
' LOCO_TO_IMAGE_LINE marks a bitmap supplied from outside or opened from file, so that Resize
' keeps it instead of blanking it. Other menu items save, open, cut, copy and paste, and hand a
' thumbnail to another form through the clipboard.
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Friend Class MY_LINE
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Pixel position of the last left press. It is also the anchor for text and paste, the start
    ''' of each pencil segment, and one corner of the selection rectangle.
    ''' </summary>
    Dim MOUS_X1 As Single 'MOUS_X1 鼠标按下坐标 X1轴
    Dim MOUS_Y1 As Single 'MOUS_Y1 鼠标按下坐标 Y1轴
    ''' <summary>
    ''' Latest pointer position in pixels, updated on every move and on release. It is the far
    ''' corner or end point for the circle, line, size line and selection.
    ''' </summary>
    Dim MOUS_X2 As Single
    Dim MOUS_Y2 As Single
    ''' <summary>
    ''' True while Text1 holds text not yet drawn. The next left press, or leaving Text1, prints it
    ''' at MOUS_X1, MOUS_Y1 and clears the flag.
    ''' </summary>
    Dim MY_ADD_CHER As Boolean 'MY_ADD_CHER 选画图 True 添加字 False 关闭
    Dim MY_picture_release As Boolean 'MY_picture_release 双击放开画圆图 false 关闭

    ''' <summary>
    ''' Name of the toolbar item last clicked, such as "ak2". The mouse handlers compare against
    ''' these names; the empty string set on Load matches none, so the mouse draws nothing until a
    ''' tool is chosen.
    ''' </summary>
    Dim MY_TOOL_BOUT_KEY As String  'MY_TOOL_BOUT_KEY 图象工具条开关 其它为False
    Dim MY_TOOL_BOUT_KEY_1 As String  'MY_TOOL_BOUT_KEY_1 双击图象工具条开关 其它为False
    ''' <summary>
    ''' Number of polygon points stored in MYPOINTF, from 0 up to a cap of 20. It is reset when the
    ''' multi-point or triangle tool is chosen.
    ''' </summary>
    Dim MY_POINTF_COUN As Integer  'MY_POINTF_COUN 找过多点个数，用于多边形
    Dim MY_FONT_NAME As String  'MY_FONT_NAME 字体名称
    Dim MY_FONT_SIZE As Short   'MY_FONT_SIZE 字体大小
    ''' <summary>
    ''' Counts the A, B, C, O points taken by the multi-point and triangle tools, from 0 to 4; every
    ''' toolbar click resets it to 0.
    ''' </summary>
    Dim MY_picu_coun As Short   'MY_picu_coun 表示画图的个数


    ''' <summary>
    ''' Arc radius in logical units, re-read from Text7 on every timer tick, so an edit made during
    ''' the animation takes effect at once.
    ''' </summary>
    Dim R1 As Single  'R1 画弧的原始距离
    Dim R2 As Single  'R2 画弧的原始距离
    Dim R3 As Single  'R3 画弧的原始距离
    ''' <summary>
    ''' Total angle the arc animation sweeps, in radians: 2π for a full circle, otherwise the JABC
    ''' result converted from degrees.
    ''' </summary>
    Dim JOT As Single  'JOT 画弧的原始距离
    ''' <summary>
    ''' Angle in radians of the current arc point around (x11, Y11). It starts at the direction of B
    ''' and decreases on each tick.
    ''' </summary>
    Dim JOT11 As Single  'JOT 画弧的原始密度
    Dim JOT12 As Single
    Dim JOT13 As Single
    ''' <summary>
    ''' Angle swept so far; the timer stops once it exceeds JOT.
    ''' </summary>
    Dim JOT1 As Single


    ''' <summary>
    ''' Previous arc point in logical units, which is the start of the next segment the timer draws.
    ''' </summary>
    Dim x21_1 As Single 'x21_1 源图x1
    Dim y21_1 As Single 'y21_1 源图x1
    ''' <summary>
    ''' Arc point computed on the current tick.
    ''' </summary>
    Dim x21 As Single
    Dim y21 As Single


    Dim X22 As Single
    Dim Y22 As Single
    Dim X23 As Single
    Dim Y23 As Single
    ''' <summary>
    ''' Captured when the form instance is created. MouseUp restores it, ending the SizeAll cursor
    ''' the eraser sets while dragging.
    ''' </summary>
    Dim mycur As Cursor = Cursor


    ''' <summary>
    ''' Clicking the form outside the picture hides the text entry box without printing its text;
    ''' MY_ADD_CHER keeps whatever value it had.
    ''' </summary>
    Private Sub MY_LINE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
        Text1.Visible = False
    End Sub
    ''' <summary>
    ''' Clears the shared flag so that a later Load of this form creates a blank bitmap instead of
    ''' adopting bmp as it stands.
    ''' </summary>
    Private Sub MY_LINE_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        LOCO_TO_IMAGE_LINE = False

    End Sub

    ''' <summary>
    ''' Resets the undo ring, builds or adopts the bitmap, and sets drawing defaults. The default
    ''' points are A(0,5), B(4,−2), C(−3,3) and O(0,0) in logical units, so the arc tool works
    ''' before any point is picked.
    ''' </summary>
    Private Sub MY_LINE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim MYW As Integer
        Dim MYH As Integer
        ' obimageint1 to obimageint3 index the undo ring. All eleven slots are emptied, so undo
        ' has nothing to restore until untibmp records a state.
        obimageint1 = 0
        obimageint2 = 0
        obimageint3 = 0
        For n As Integer = 0 To 10
            myuntibmp(n) = Nothing
        Next
        MY_ADD_CHER = False
        MY_picture_release = False
        ' The box's background becomes the colour used to clear new bitmaps and cut regions.
        MYBMPBACKCOLO = PictureBox1.BackColor
        MYW = PictureBox1.Size.Width
        MYH = PictureBox1.Size.Height
        ' When the flag is set, bmp already holds a picture prepared before this form opened, and
        ' the box is sized to that picture instead.
        If LOCO_TO_IMAGE_LINE = False Then
            ' The size PictureBox1 has after the form's scaling (720 as designed; Mono scales the
            ' form to its own font), so the picture is not stretched away from the mouse.
            bmp = New Bitmap(MYW, MYH)
            ' Logical origin at the bitmap's centre; a 720 by 720 bitmap puts it at (360, 360).
            X0 = bmp.Width / 2
            Y0 = bmp.Height / 2
            Dim g = System.Drawing.Graphics.FromImage(bmp)
            g.Clear(MYBMPBACKCOLO)
            copybmp = bmp
            untibmp()
        Else
            ' Setting the box size fires Resize, which sees the flag still set and only recentres,
            ' so the supplied bitmap survives.
            PictureBox1.Height = bmp.Height
            PictureBox1.Width = bmp.Width
            X0 = bmp.Width / 2
            Y0 = bmp.Height / 2
            copybmp = bmp
            untibmp()
            Dim g As System.Drawing.Graphics
            g = System.Drawing.Graphics.FromImage(bmp)
            PictureBox1.Image = bmp
        End If
        ' Default drawing colour, also shown as the colour swatch's background further down.
        WWCO = System.Drawing.Color.MidnightBlue
        ' Units per axis step for X and Y. Val reads a leading number and gives 0 for text that
        ' has none.
        gjzbx_long_X = Val(ToolStripTextBox6.Text)
        gjzbx_long_Y = Val(ToolStripTextBox7.Text)
        MY_FONT_SIZE = 12
        IMAGEWITDHBOX.Text = PictureBox1.Width
        IMAGEHIGEBOX.Text = PictureBox1.Height
        MY_TOOL_BOUT_KEY = ""
        X00 = 0
        Y00 = 0
        x11 = 0
        Y11 = 5
        X12 = 4
        Y12 = -2
        X13 = -3
        Y13 = 3
        my_jot = 90
        MY_picu_coun = 0

        IMAGECOLOBOX.BackColor = WWCO
        CommonDialog1Font.ShowColor = True
        CommonDialog1Font.ScriptsOnly = True
        ' The flag is cleared only at the end, after the box has been sized, so later resizes from
        ' the size boxes again produce fresh blank bitmaps.
        LOCO_TO_IMAGE_LINE = False
    End Sub

    Private Sub Picture1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        MY_picture_release = True

    End Sub

    ''' <summary>
    ''' Each keystroke marks the text as pending and grows the box: the width is 100 plus 30 per
    ''' character after trimming, and the height is 25 plus the font size. For example, "abc" gives
    ''' a width of 190.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        MY_ADD_CHER = True
        Text1.Width = (100 + (Len((Trim(Text1.Text))) * 30))
        Text1.Height = (25 + MYFONT.Size)
        Text1.Font = MYFONT
    End Sub

    ''' <summary>
    ''' When focus leaves Text1, the text is drawn at the last press point and snapshotted for undo.
    ''' </summary>
    Private Sub Text1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text1.Validating
        bmp = MYPRINTSTR(MOUS_X1, MOUS_Y1, Trim(Text1.Text), WWCO)
        PictureBox1.Image = bmp
        MY_ADD_CHER = False
        untibmp()
    End Sub

    ''' <summary>
    ''' Draws one step of the animated arc around A(x11, Y11). Each tick computes the point at
    ''' radius R1 and angle JOT11, draws a segment from the previous point with a pen 2 wider than
    ''' the chosen size, then moves the angle by 0.12·atan(1) = 0.03π radians (5.4°). A full turn
    ''' therefore takes about 67 segments (2π / 0.03π ≈ 66.7).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        R1 = Val(Trim(Text7.Text))
        If JOT1 <= JOT Then
            x21 = x11 + R1 * Cos(JOT11)
            y21 = Y11 + R1 * Sin(JOT11)
            ' With CheckBox2 set, the sweep is a full turn, but segments are drawn only where the
            ' swept angle lies in [0, θ] or [π/2, π/2+θ], with θ being JABC's degrees converted to
            ' radians. VB's And binds tighter than Or, so the second range forms one condition.
            If CheckBox2.Checked = True Then

                If JOT1 <= JABC(X12, Y12, x11, Y11, X13, Y13) * (4 * Math.Atan(1) / 180) Or _
                    JOT1 >= 2 * Math.Atan(1) And JOT1 <= 2 * Math.Atan(1) + JABC(X12, Y12, x11, Y11, X13, Y13) * (4 * Math.Atan(1) / 180) _
                    Then
                    bmp = MYLINE_XY(x21, y21, x21_1, y21_1, MYPENSIZE + 2, MYPENSTYLE)
                    PictureBox1.Image = bmp

                End If
            Else
                bmp = MYLINE_XY(x21, y21, x21_1, y21_1, MYPENSIZE + 2, MYPENSTYLE)
                PictureBox1.Image = bmp

            End If

            ' The angle decreases while the swept total increases, so the arc runs toward
            ' decreasing angle, starting from B's direction.
            JOT11 = JOT11 - 0.12 * Math.Atan(1)
            JOT1 = JOT1 + 0.12 * Math.Atan(1)
            ' The new point becomes the start of the next segment.
            x21_1 = x21
            y21_1 = y21

        Else
            ' Once the sweep exceeds JOT, the timer switches itself off; choosing the arc tool
            ' again restarts it.
            Timer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' One handler serves the toolbar's drawing items. It records the clicked item's name as the
    ''' current tool, unchecks every item, checks only the clicked one, and resets the point counter
    ''' and the pending-text flag. Tools that act at once (clear, fill, polygon, axes, arc) run
    ''' here; the others only select a mode for the mouse handlers.
    ''' </summary>
    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ak15.Click, ak14.Click, ak13.Click, ak12.Click, ak11.Click, ak10.Click, ak9.Click, ak8.Click, ak6.Click, ak5.Click, ak4.Click, ak3.Click, ak2.Click, ak1.Click, ak16.Click
        Dim xx As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim DRAWPOINTS() As PointF
        Dim DRAWPOINTS1() As PointF
        MY_TOOL_BOUT_KEY = xx.Name
        ak1.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak2.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak3.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak4.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak5.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak6.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak8.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak9.CheckState = System.Windows.Forms.CheckState.Unchecked

        ak10.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak11.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak12.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak13.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak14.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak15.CheckState = System.Windows.Forms.CheckState.Unchecked
        ak16.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' Any tool change abandons a half-entered A, B, C, O sequence and drops pending text
        ' without drawing it.
        MY_picu_coun = 0
        MY_ADD_CHER = False

        Select Case xx.Name

            Case "ak1" '画圆
                ak1.CheckState = System.Windows.Forms.CheckState.Checked
            Case "ak2" '直线
                ak2.CheckState = System.Windows.Forms.CheckState.Checked

            Case "ak3" '画多点
                ak3.CheckState = System.Windows.Forms.CheckState.Checked
                ' Starting multi-point entry forgets earlier points, and the current image is
                ' snapshotted.
                MY_POINTF_COUN = 0
                untibmp()
            Case "ak4" '擦除
                ak4.CheckState = System.Windows.Forms.CheckState.Checked
                untibmp()
            Case "ak5" '清除
                ak5.CheckState = System.Windows.Forms.CheckState.Checked
                ' The cleared result replaces bmp and is snapshotted, so the clear can be undone.
                bmp = MYBMPCLECAALL()
                PictureBox1.Image = bmp
                untibmp()
            Case "ak6" '加文字
                ak6.CheckState = System.Windows.Forms.CheckState.Checked
            Case "ak7"

            Case "ak8"
                ak8.CheckState = System.Windows.Forms.CheckState.Checked
                MY_picu_coun = 0
                MY_POINTF_COUN = 0
            Case "ak9"
                ak9.CheckState = System.Windows.Forms.CheckState.Checked
            Case "ak10"
                ak10.CheckState = System.Windows.Forms.CheckState.Checked
                ' At least two stored points are needed. With fewer, a message box asks for
                ' between 2 and 20 points, and nothing is drawn.
                If MY_POINTF_COUN <= 1 Then
                    MsgBox("请选2个以上20个以下点的坐标")
                    Exit Sub
                End If
                ' Only the first MY_POINTF_COUN entries of MYPOINTF are copied, in logical units,
                ' into an array of exactly that size; three clicks give indices 0 to 2.
                ReDim DRAWPOINTS(MY_POINTF_COUN - 1)
                For mm As Integer = 0 To MY_POINTF_COUN - 1
                    DRAWPOINTS(mm).X = MYPOINTF(mm).X
                    DRAWPOINTS(mm).Y = MYPOINTF(mm).Y
                Next mm
                bmp = MYfillpolygon(DRAWPOINTS)
                PictureBox1.Image = bmp
                untibmp()

            Case "ak11" '选坐标轴
                ak11.CheckState = System.Windows.Forms.CheckState.Checked
                Dim BIT1 As Image
                ' The axes are built from the pen size, the pen style, the XY_coun step count,
                ' CheckBox5 and CheckBox4. The result becomes bmp as well as the shown image.
                BIT1 = gotoimg51(MYPENSIZE, MYPENSTYLE, XY_coun, CheckBox5.Checked, CheckBox4.Checked)
                PictureBox1.Image = BIT1
                bmp = BIT1
                untibmp()

            Case "ak12" '画弧
                ak12.CheckState = System.Windows.Forms.CheckState.Checked
                MY_picu_coun = 0
                ' All angle state is reset so that a second arc does not continue from the
                ' previous one's sweep.
                JOT = 0
                JOT11 = 0
                JOT12 = 0
                JOT13 = 0
                JOT1 = 0
                R1 = Val(Trim(Text7.Text))
                ' A checked CheckBox2 sweeps a full turn, 8·atan(1) = 2π. Otherwise the sweep is
                ' JABC's result times π/180, so that result is taken as degrees.
                If CheckBox2.Checked = True Then
                    JOT = 8 * Math.Atan(1)
                Else
                    JOT = JABC(X12, Y12, x11, Y11, X13, Y13) * (4 * Math.Atan(1) / 180)
                End If
                ' Finds the direction of B from A in the range 0 to 2π by quadrant. For example,
                ' B−A = (−1, −1) gives atan(1) = π/4, plus π, which is 5π/4. For (1, 0) both of
                ' the first two tests hold and the second one wins, giving 2π, the same direction
                ' as 0.
                If X12 - x11 <> 0 Then
                    If X12 - x11 > 0 And Y12 - Y11 >= 0 Then JOT11 = Math.Atan((Y12 - Y11) / (X12 - x11))
                    If X12 - x11 > 0 And Y12 - Y11 <= 0 Then JOT11 = 8 * Math.Atan(1) + Math.Atan((Y12 - Y11) / (X12 - x11))
                    If X12 - x11 < 0 And Y12 - Y11 >= 0 Then JOT11 = (4 * Math.Atan(1)) + Math.Atan((Y12 - Y11) / (X12 - x11))
                    If X12 - x11 < 0 And Y12 - Y11 <= 0 Then JOT11 = (4 * Math.Atan(1)) + Math.Atan((Y12 - Y11) / (X12 - x11))
                Else
                    ' A vertical direction gives π/2 upward and 3π/2 downward; A and B at the same
                    ' spot gives 0.
                    If X12 - x11 = 0 And Y12 - Y11 > 0 Then JOT11 = 2 * Math.Atan(1)
                    If X12 - x11 = 0 And Y12 - Y11 < 0 Then JOT11 = 6 * Math.Atan(1)
                    If X12 - x11 = 0 And Y12 - Y11 = 0 Then JOT11 = 0
                End If
                ' First arc point, at radius R1 along B's direction; the timer draws from here.
                x21_1 = x11 + R1 * Cos(JOT11)
                y21_1 = Y11 + R1 * Sin(JOT11)
                Timer1.Enabled = True
            Case "ak13"
                ak13.CheckState = System.Windows.Forms.CheckState.Checked
                If MY_POINTF_COUN <= 1 Then
                    MsgBox("请选2个以上20个以下点的坐标")
                    Exit Sub
                End If
                ReDim DRAWPOINTS1(MY_POINTF_COUN - 1)
                For mm As Integer = 0 To MY_POINTF_COUN - 1
                    DRAWPOINTS1(mm).X = MYPOINTF(mm).X
                    DRAWPOINTS1(mm).Y = MYPOINTF(mm).Y
                Next mm
                ' CheckBox1 chooses a filled polygon over an outline, the same switch the circle
                ' tool uses.
                If CheckBox1.Checked <> True Then
                    bmp = MYDRAWpolygon(DRAWPOINTS1, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = bmp
                Else
                    bmp = MYfillpolygon(DRAWPOINTS1)
                    PictureBox1.Image = bmp
                End If
                untibmp()
            Case "ak14"
                ak14.CheckState = System.Windows.Forms.CheckState.Checked
            Case "ak15"
                ak15.CheckState = System.Windows.Forms.CheckState.Checked
                Dim BIT1 As Image
                ' Built from the pen size, the pen style and XY_coun only; as with ak11, the
                ' result replaces bmp.
                BIT1 = gotoimg510(MYPENSIZE, MYPENSTYLE, XY_coun)
                PictureBox1.Image = BIT1
                bmp = BIT1
                untibmp()
            Case "ak16"
                ak16.CheckState = System.Windows.Forms.CheckState.Checked
                untibmp()

        End Select
    End Sub

    ''' <summary>
    ''' Style codes 5 and 2 are handed to every drawing helper through MYPENSTYLE. The two menu
    ''' items are kept mutually checked.
    ''' </summary>
    Private Sub 实线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 实线ToolStripMenuItem.Click
        MYPENSTYLE = 5
        实线ToolStripMenuItem.Checked = True
        虚线ToolStripMenuItem.Checked = False

    End Sub

    Private Sub 虚线ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 虚线ToolStripMenuItem.Click
        MYPENSTYLE = 2
        实线ToolStripMenuItem.Checked = False
        虚线ToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Pen width runs from 1 to 5. Each item checks itself and unchecks the other four; the eraser
    ''' adds 4 to this value and the arc adds 2.
    ''' </summary>
    Private Sub 线粗1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线粗1ToolStripMenuItem.Click
        线粗1ToolStripMenuItem.Checked = True
        线粗2ToolStripMenuItem.Checked = False
        线粗3ToolStripMenuItem.Checked = False
        线粗4ToolStripMenuItem.Checked = False
        线粗5ToolStripMenuItem.Checked = False
        MYPENSIZE = 1
    End Sub

    Private Sub 线粗2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线粗2ToolStripMenuItem.Click
        线粗1ToolStripMenuItem.Checked = False
        线粗2ToolStripMenuItem.Checked = True
        线粗3ToolStripMenuItem.Checked = False
        线粗4ToolStripMenuItem.Checked = False
        线粗5ToolStripMenuItem.Checked = False
        MYPENSIZE = 2
    End Sub

    Private Sub 线粗3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线粗3ToolStripMenuItem.Click
        线粗1ToolStripMenuItem.Checked = False
        线粗2ToolStripMenuItem.Checked = False
        线粗3ToolStripMenuItem.Checked = True
        线粗4ToolStripMenuItem.Checked = False
        线粗5ToolStripMenuItem.Checked = False
        MYPENSIZE = 3
    End Sub

    Private Sub 线粗4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线粗4ToolStripMenuItem.Click
        线粗1ToolStripMenuItem.Checked = False
        线粗2ToolStripMenuItem.Checked = False
        线粗3ToolStripMenuItem.Checked = False
        线粗4ToolStripMenuItem.Checked = True
        线粗5ToolStripMenuItem.Checked = False
        MYPENSIZE = 4
    End Sub

    Private Sub 线粗5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 线粗5ToolStripMenuItem.Click
        线粗1ToolStripMenuItem.Checked = False
        线粗2ToolStripMenuItem.Checked = False
        线粗3ToolStripMenuItem.Checked = False
        线粗4ToolStripMenuItem.Checked = False
        线粗5ToolStripMenuItem.Checked = True
        MYPENSIZE = 5
    End Sub


    ''' <summary>
    ''' The right button opens the context menu. The left button first prints any pending text, then
    ''' records the press point and acts for the circle and text tools.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(e.X, e.Y)
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Pending text is printed at the previous press point before MOUS_X1 and MOUS_Y1 are
            ' overwritten below. Reversing the order would place the text at the new click.
            If (MY_ADD_CHER = True) Then
                bmp = MYPRINTSTR(MOUS_X1, MOUS_Y1, Trim(Text1.Text), WWCO)
                PictureBox1.Image = bmp
                MY_ADD_CHER = False
                untibmp()
            End If
            Dim X1 As Single = e.X
            Dim Y1 As Single = e.Y
            MOUS_X1 = X1
            MOUS_Y1 = Y1
            Select Case MY_TOOL_BOUT_KEY
                Case "AQQPICT13"
                    Selectx1 = X1
                    Selecty1 = Y1
                Case "ak1"
                    ' The circle tool marks the press point at once with a dot in the chosen
                    ' colour.
                    bmp = MYPSET(MOUS_X1, MOUS_Y1, MYPENSIZE, WWCO)
                    PictureBox1.Image = bmp
                Case "ak6"
                    ' The text box is placed over the click, offset by the picture box's own Left
                    ' and Top, and cleared. Typing sets MY_ADD_CHER again through TextChanged.
                    MY_ADD_CHER = True
                    Text1.Left = (X1 + PictureBox1.Left)
                    Text1.Top = (Y1 + PictureBox1.Top)
                    Text1.Text = ""
                    Text1.Visible = True
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Every move, pressed or not, shows the pointer in logical units. At 720 pixels wide (X0 =
    ''' 360), with XY_coun = 3 and an X axis length of 1, one unit is 360/6 = 60 pixels, so e.X =
    ''' 480 shows 2. Y is measured upward from Y0, so e.Y = 240 also shows 2.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim X1 As Single = e.X
        Dim Y1 As Single = e.Y
        MOUS_X2 = X1
        MOUS_Y2 = Y1
        XTEXTBOX.Text = Math.Round((-(X0 - e.X) / (X0 / (2 * XY_coun)) * (gjzbx_long_X)), 1)
        YTEXTBOX.Text = Math.Round(((Y0 - e.Y) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y)), 1)
        Dim gh As Graphics
        Dim BIT3 As Image
        Dim MY_EN1 As Pen
        Dim BITTIMAGE_CIRCE As Image
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Select Case MY_TOOL_BOUT_KEY
                Case "ak14"
                    ' The selection is previewed on a clone, so bmp keeps no trace of the dotted
                    ' rectangle.
                    BIT3 = bmp.Clone()
                    MY_EN1 = New Pen(Brushes.Black, 1)
                    MY_EN1.DashStyle = Drawing2D.DashStyle.Dot
                    gh = Graphics.FromImage(BIT3)
                    ' Points are stored relative to the centre, and the transform adds X0, Y0 back
                    ' when drawing. Cut and copy undo this offset themselves.
                    gh.TranslateTransform(X0, Y0)


                    ' Five points trace the rectangle and return to the start, closing it: the
                    ' press corner, down to the current Y, across to the current X, up, and back.
                    SCLECTmypoints(0).X = MOUS_X1 - X0
                    SCLECTmypoints(0).Y = MOUS_Y1 - Y0
                    SCLECTmypoints(1).X = MOUS_X1 - X0
                    SCLECTmypoints(1).Y = MOUS_Y2 - Y0
                    SCLECTmypoints(2).X = MOUS_X2 - X0
                    SCLECTmypoints(2).Y = MOUS_Y2 - Y0
                    SCLECTmypoints(3).X = MOUS_X2 - X0
                    SCLECTmypoints(3).Y = MOUS_Y1 - Y0
                    SCLECTmypoints(4).X = MOUS_X1 - X0
                    SCLECTmypoints(4).Y = MOUS_Y1 - Y0
                    gh.DrawLines(MY_EN1, SCLECTmypoints)
                    MY_EN1.DashStyle = MYPENSTYLE
                    PictureBox1.Image = BIT3
                Case "ak1" '画圆
                    MOUS_X2 = X1
                    MOUS_Y2 = Y1
                    ' bmp is not reassigned here, only on MouseUp, so the circle preview never
                    ' becomes part of the picture by itself.
                    If CheckBox1.Checked <> True Then
                        BITTIMAGE_CIRCE = MYCIRCLE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                        PictureBox1.Image = BITTIMAGE_CIRCE
                    Else
                        Dim BITTIMAGE As Image
                        BITTIMAGE = FILLCIRCLE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                        PictureBox1.Image = BITTIMAGE
                    End If

                Case "ak2" '直线
                    Dim BIT_LINEXX As Image
                    MOUS_X2 = X1
                    MOUS_Y2 = Y1
                    BIT_LINEXX = MYLINE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = BIT_LINEXX
                    ' The endpoints are also kept in logical units in X001 to Y002, rounded to one
                    ' decimal, using the same conversion as the readout above.
                    X001 = Math.Round(-(X0 - MOUS_X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                    Y001 = Math.Round((Y0 - MOUS_Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                    X002 = Math.Round(-(X0 - MOUS_X2) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                    Y002 = Math.Round((Y0 - MOUS_Y2) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)

                Case "ak9" '画尺寸线
                    Dim BIT2 As Image
                    MOUS_X2 = X1
                    MOUS_Y2 = Y1
                    BIT2 = MYLINE_SIZE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = BIT2
                Case "ak4" '擦除
                    Me.Cursor = Cursors.SizeAll
                    ' The eraser writes straight into bmp on every move, with a size 4 larger than
                    ' the pen; the stroke is snapshotted once on release.
                    bmp = MYBMPCLECA(X1, Y1, MYPENSIZE + 4)
                    PictureBox1.Image = bmp
                Case "ak16" '画笔
                    MOUS_X2 = X1
                    MOUS_Y2 = Y1
                    ' Freehand drawing: each move draws a segment from the last point, then makes
                    ' the current point the next start, so the segments join.
                    bmp = MYLINE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = bmp
                    MOUS_X1 = X1
                    MOUS_Y1 = Y1
            End Select
        End If
        ' Without pending text, the box is hidden; while text is pending, it stays visible.
        If MY_ADD_CHER <> True Then
            MOUS_X2 = X1
            MOUS_Y2 = Y1
            Text1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Release commits the dragged shape to bmp and records points. Only the circle, line and erase
    ''' tools and the triangle's fourth click snapshot for undo here.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp

        Dim X1 As Single = e.X
        Dim Y1 As Single = e.Y
        MOUS_X2 = X1
        MOUS_Y2 = Y1
        ' Restores the cursor saved at form creation, ending the eraser's SizeAll cursor.
        Cursor = mycur
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            Select Case MY_TOOL_BOUT_KEY
                Case "ak1" '画圆
                    If CheckBox1.Checked <> True Then
                        bmp = MYCIRCLE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                        PictureBox1.Image = bmp
                    Else
                        bmp = FILLCIRCLE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                        PictureBox1.Image = bmp
                    End If

                    untibmp()
                Case "ak2" '直线

                    bmp = MYLINE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = bmp
                    untibmp()
                Case "ak4" '擦除
                    untibmp()
                Case "ak9" '画尺寸线

                    bmp = MYLINE_SIZE(MOUS_X1, MOUS_Y1, MOUS_X2, MOUS_Y2, MYPENSIZE, MYPENSTYLE)
                    PictureBox1.Image = bmp

                Case "ak3"  '多点选择
                    ' CheckBox3 marks each picked point with a dot one size larger than the pen.
                    If CheckBox3.Checked Then
                        bmp = MYPSET(MOUS_X2, MOUS_Y2, MYPENSIZE + 1, WWCO)
                        PictureBox1.Image = bmp
                    End If
                    ' The point is stored while the count is at most 20, but the count stops at
                    ' 20. The 21st and later clicks therefore keep overwriting slot 20, which the
                    ' polygon tools never read, since they use slots 0 to count−1.
                    If MY_POINTF_COUN <= 20 Then


                        MYPOINTF(MY_POINTF_COUN).X = Math.Round(-(X0 - MOUS_X2) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                        MYPOINTF(MY_POINTF_COUN).Y = Math.Round((Y0 - MOUS_Y2) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)

                        If MY_POINTF_COUN < 20 Then MY_POINTF_COUN = MY_POINTF_COUN + 1
                    End If

                    ' The first four clicks also become A, B, C and O for the arc tool. After the
                    ' fourth, the count stays at 4 and further clicks only add polygon points.
                    Select Case MY_picu_coun
                        Case 0
                            x11 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y11 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 1
                        Case 1
                            X12 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y12 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 2
                            ' Text7 receives the A-to-B distance, which serves as the arc radius;
                            ' A(0,0) and B(3,4) give 5.
                            Text7.Text = Math.Round(Sqrt(Abs(X12 - x11) * Abs(X12 - x11) + Abs(Y12 - Y11) * Abs(Y12 - Y11)), 1)
                        Case 2
                            X13 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y13 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 3
                        Case 3
                            X00 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y00 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 4
                    End Select
                Case "ak8"
                    Select Case MY_picu_coun
                        Case 0
                            x11 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y11 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 1
                            ' Each of the triangle's clicks adds a dot and a letter label half a
                            ' pixel off the point. Each helper's result replaces bmp before the
                            ' next helper is called.
                            bmp = MYPSET(X1, Y1, MYPENSIZE, WWCO)
                            PictureBox1.Image = bmp
                            bmp = MYPRINTSTR(X1 + 0.5, Y1 + 0.5, "A", WWCO)
                            PictureBox1.Image = bmp
                        Case 1
                            X12 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y12 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 2
                            bmp = MYPSET(X1, Y1, MYPENSIZE, WWCO)
                            PictureBox1.Image = bmp
                            bmp = MYPRINTSTR(X1 + 0.5, Y1 + 0.5, "B", WWCO)
                            PictureBox1.Image = bmp
                            Text7.Text = Math.Round(Sqrt(Abs(X12 - x11) * Abs(X12 - x11) + Abs(Y12 - Y11) * Abs(Y12 - Y11)), 1)

                        Case 2
                            X13 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y13 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 3
                            bmp = MYPSET(X1, Y1, MYPENSIZE, WWCO)
                            PictureBox1.Image = bmp

                            bmp = MYPRINTSTR(X1 + 0.5, Y1 + 0.5, "C", WWCO)

                            PictureBox1.Image = bmp
                        Case 3
                            X00 = Math.Round(-(X0 - X1) / (X0 / (2 * XY_coun)) * (gjzbx_long_X), 1)
                            Y00 = Math.Round((Y0 - Y1) / (Y0 / (2 * XY_coun)) * (gjzbx_long_Y), 1)
                            MY_picu_coun = 4
                            bmp = MYPSET(X1, Y1, MYPENSIZE, WWCO)
                            PictureBox1.Image = bmp
                            bmp = MYPRINTSTR(X1 + 0.5, Y1 + 0.5, "O", WWCO)
                            PictureBox1.Image = bmp
                            ' The fourth click draws sides AB, BC and CA from the logical
                            ' coordinates, restarts the count so the next click begins a new
                            ' triangle, and snapshots the result.
                            bmp = MYLINE_XY(x11, Y11, X12, Y12, MYPENSIZE, MYPENSTYLE)
                            PictureBox1.Image = bmp
                            bmp = MYLINE_XY(X12, Y12, X13, Y13, MYPENSIZE, MYPENSTYLE)
                            PictureBox1.Image = bmp
                            bmp = MYLINE_XY(X13, Y13, x11, Y11, MYPENSIZE, MYPENSTYLE)
                            PictureBox1.Image = bmp
                            MY_picu_coun = 0
                            untibmp()
                    End Select
            End Select
        End If


    End Sub


    ''' <summary>
    ''' The dialog's result is not checked, so a cancelled dialog still sets MYFONT to the dialog's
    ''' current font, which the text box then uses.
    ''' </summary>
    Private Sub 字体ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 字体ToolStripMenuItem.Click
        CommonDialog1Font.ShowDialog()
        MYFONT = CommonDialog1Font.Font
    End Sub


    ''' <summary>
    ''' This fires whenever the box size changes, including from Load, the size boxes and Open.
    ''' Unless a loaded file is being shown or the box has no area (a size box holding 0 or text),
    ''' it replaces bmp with a blank bitmap of the new size, discarding the drawing; otherwise it
    ''' only recentres. The check boxes follow the box edge 70 px to the right, in rows 52 to 172,
    ''' 30 px apart.
    ''' </summary>
    Private Sub PictureBox1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Resize
        Dim dx As Point
        Dim dy As Point
        Dim dx1 As Point
        Dim dy1 As Point
        Dim dy2 As Point

        If LOCO_TO_IMAGE_LINE = False And PictureBox1.Size.Width > 0 And PictureBox1.Size.Height > 0 Then
            bmp = New Bitmap(PictureBox1.Size.Width, PictureBox1.Size.Height)
            X0 = bmp.Width / 2
            Y0 = bmp.Height / 2
            Dim g = System.Drawing.Graphics.FromImage(bmp)
            g.Clear(MYBMPBACKCOLO)
        Else
            X0 = PictureBox1.Size.Width / 2
            Y0 = PictureBox1.Size.Height / 2
        End If
        ' All five check boxes move here; Open and New image move only the first three.
        dx.X = PictureBox1.Size.Width + 70
        dx.Y = 52
        dy.X = PictureBox1.Size.Width + 70
        dy.Y = 82
        dx1.X = PictureBox1.Size.Width + 70
        dx1.Y = 112
        dy1.X = PictureBox1.Size.Width + 70
        dy1.Y = 142
        dy2.X = PictureBox1.Size.Width + 70
        dy2.Y = 172
        CheckBox1.Location = dx
        CheckBox2.Location = dy
        CheckBox3.Location = dx1
        CheckBox4.Location = dy1
        CheckBox5.Location = dy2

    End Sub

    ''' <summary>
    ''' Both axis lengths are re-read whichever box changed. Text that Val cannot parse gives 0,
    ''' which turns every logical coordinate shown or stored on that axis into 0.
    ''' </summary>
    Private Sub ToolStripTextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox6.TextChanged
        gjzbx_long_X = Val(ToolStripTextBox6.Text)
        gjzbx_long_Y = Val(ToolStripTextBox7.Text)
    End Sub

    Private Sub ToolStripTextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox7.TextChanged
        gjzbx_long_X = Val(ToolStripTextBox6.Text)
        gjzbx_long_Y = Val(ToolStripTextBox7.Text)
    End Sub

    ''' <summary>
    ''' The colour is taken even if the dialog was cancelled, and the swatch shows it.
    ''' </summary>
    Private Sub IMAGECOLOBOX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMAGECOLOBOX.Click
        CommonDialog1Color.ShowDialog()
        WWCO = CommonDialog1Color.Color
        IMAGECOLOBOX.BackColor = WWCO
    End Sub

    ''' <summary>
    ''' Each of these menu items only calls Show on another form.
    ''' </summary>
    Private Sub Ax2bxc0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ax2bxc0ToolStripMenuItem.Click
        My_LINE1.Show()
    End Sub

    Private Sub Axh2k0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Axh2k0ToolStripMenuItem.Click
        My_LINE2.Show()
    End Sub

    Private Sub Axx1xx20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Axx1xx20ToolStripMenuItem.Click
        My_LINE21.Show()
    End Sub

    Private Sub 双曲线ykxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 双曲线ykxToolStripMenuItem.Click
        My_LINE4.Show()
    End Sub

    Private Sub 直ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 直ToolStripMenuItem.Click
        My_LINE3.Show()
    End Sub

    Private Sub 旋转ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 旋转ToolStripMenuItem.Click
        My_LINE5.Show()
    End Sub

    Private Sub 平移ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 平移ToolStripMenuItem.Click
        My_LINE51.Show()
    End Sub

    Private Sub 轴对称ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 轴对称ToolStripMenuItem.Click
        My_LINE52.Show()
    End Sub

    Private Sub 三角形外接内切圆ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 三角形外接内切圆ToolStripMenuItem.Click
        My_LINE61.Show()
    End Sub

    Private Sub 相似ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 相似ToolStripMenuItem.Click
        My_LINE53.Show()
    End Sub

    ''' <summary>
    ''' Saving clears LOCO_TO_IMAGE_LINE, so a later resize replaces bmp with a blank bitmap of the
    ''' new size.
    ''' </summary>
    Private Sub 图象保存文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 图象保存文件ToolStripMenuItem.Click
        LOCO_TO_IMAGE_LINE = False
        If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' An empty file name shows a message and stops without saving.
            If CommonDialog1Save.FileName = "" Then
                MsgBox("请输入文件名")
                CommonDialog1Save.Dispose()
                Exit Sub
            End If
            ' The format follows the filter the user chose, not the file name's extension.
            bmp.Save(CommonDialog1Save.FileName, GetImageFormat)
        End If
        CommonDialog1Save.Dispose()
    End Sub

    ''' <summary>
    ''' Maps the save dialog's filter position to a format: 1 is BMP, 2 is JPEG, 3 is GIF, and
    ''' anything else is TIFF.
    ''' </summary>
    Private Function GetImageFormat() As System.Drawing.Imaging.ImageFormat
        Select Case CommonDialog1Save.FilterIndex
            Case 1
                Return System.Drawing.Imaging.ImageFormat.Bmp
            Case 2
                Return System.Drawing.Imaging.ImageFormat.Jpeg
            Case 3
                Return System.Drawing.Imaging.ImageFormat.Gif
            Case Else
                Return System.Drawing.Imaging.ImageFormat.Tiff
        End Select
    End Function

    ''' <summary>
    ''' Opens a picture file as the new bmp, sizes the box to it and recentres the logical origin.
    ''' </summary>
    Private Sub 打开ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开ToolStripMenuItem.Click
        Dim a1 As Point
        Dim a2 As Point
        Dim a3 As Point
        If CommonDialog1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Set before the box is resized, so the Resize it fires keeps the loaded bitmap
            ' instead of blanking it. The flag stays set until New image, Save, closing, or the
            ' next Load.
            LOCO_TO_IMAGE_LINE = True
            ' The image is copied and the file's own image disposed, so the file is not kept locked.
            Using opened As Image = Image.FromFile(CommonDialog1Open.FileName, False)
                bmp = New Bitmap(opened)
            End Using
            PictureBox1.Height = bmp.Height
            PictureBox1.Width = bmp.Width
            PictureBox1.Image = bmp
            X0 = bmp.Width / 2
            Y0 = bmp.Height / 2
            IMAGEWITDHBOX.Text = PictureBox1.Width
            IMAGEHIGEBOX.Text = PictureBox1.Height
            ' Only CheckBox1 to CheckBox3 are moved here; the Resize fired by the size change
            ' above already placed all five at the same offsets.
            a1.X = PictureBox1.Size.Width + 70
            a1.Y = 52
            a2.X = PictureBox1.Size.Width + 70
            a2.Y = 82
            a3.X = PictureBox1.Size.Width + 70
            a3.Y = 112
            CheckBox1.Location = a1
            CheckBox2.Location = a2
            CheckBox3.Location = a3
        End If
        CommonDialog1Open.Dispose()
    End Sub

    Private Sub 直方图ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 直方图ToolStripMenuItem.Click
        LINE7.Show()
    End Sub

    ''' <summary>
    ''' Both size boxes are applied together. Val gives 0 for non-numeric text, and Resize handles
    ''' the resulting zero-area box.
    ''' </summary>
    Private Sub IMAGEHIGEBOX_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMAGEHIGEBOX.Validated
        PictureBox1.Width = Val(IMAGEWITDHBOX.Text)
        PictureBox1.Height = Val(IMAGEHIGEBOX.Text)
        PictureBox1.Refresh()
    End Sub

    Private Sub IMAGEWITDHBOX_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMAGEWITDHBOX.Validated
        PictureBox1.Width = Val(IMAGEWITDHBOX.Text)
        PictureBox1.Height = Val(IMAGEHIGEBOX.Text)
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Copies the selected region to copybmp and the clipboard, then clears that region in bmp to
    ''' the background colour and snapshots.
    ''' </summary>
    Private Sub 剪切ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 剪切ToolStripMenuItem.Click

        Dim gh As Graphics
        Dim BIT2 As Bitmap
        Dim gh1 As Graphics
        Dim PPP1 As New RectangleF

        ' The region is rebuilt in pixels by adding X0 and Y0 to the centre-relative selection.
        ' Its origin is the selection's upper-left corner, whichever way it was dragged.
        PPP1.X = Math.Min(SCLECTmypoints(0).X, SCLECTmypoints(3).X) + X0
        PPP1.Y = Math.Min(SCLECTmypoints(0).Y, SCLECTmypoints(1).Y) + Y0

        ' Example: with X0 = Y0 = 360, a drag from (100, 80) to (40, 20) stores point 0 as (−260,
        ' −280), point 3 as (−320, −280) and point 1 as (−260, −340). This gives a region at (40,
        ' 20), 60 by 60.
        PPP1.Width = Math.Abs(SCLECTmypoints(3).X - SCLECTmypoints(0).X)
        PPP1.Height = Math.Abs(SCLECTmypoints(1).Y - SCLECTmypoints(0).Y)

        ' A zero-width or zero-height selection, including one never made, does nothing.
        If (PPP1.Width > 0) And (PPP1.Height > 0) Then
            copybmp = New Bitmap(CInt(PPP1.Width), CInt(PPP1.Height))
            gh = Graphics.FromImage(copybmp)
            gh.DrawImage(bmp, 0, 0, PPP1, GraphicsUnit.Pixel)
            Clipboard.SetImage(copybmp)
            gh1 = Graphics.FromImage(bmp)

            ' Clipping to the region makes Clear blank only the selected pixels, not the whole
            ' bitmap.
            gh1.SetClip(PPP1)
            BIT2 = New Bitmap(CInt(PPP1.Width), CInt(PPP1.Height))
            gh = Graphics.FromImage(BIT2)
            gh.DrawImage(bmp, 0, 0, PPP1, GraphicsUnit.Pixel)
            gh1.Clear(MYBMPBACKCOLO)
            PictureBox1.Image = bmp
            untibmp()
            撤消ToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same region as cut and copies it to copybmp and the clipboard without changing bmp.
    ''' </summary>
    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click

        Dim gh As Graphics
        Dim x11 As New RectangleF

        x11.X = Math.Min(SCLECTmypoints(0).X, SCLECTmypoints(3).X) + X0
        x11.Y = Math.Min(SCLECTmypoints(0).Y, SCLECTmypoints(1).Y) + Y0

        x11.Width = Math.Abs(SCLECTmypoints(3).X - SCLECTmypoints(0).X)
        x11.Height = Math.Abs(SCLECTmypoints(1).Y - SCLECTmypoints(0).Y)

        copybmp = New Bitmap(CInt(x11.Width), CInt(x11.Height))
        gh = Graphics.FromImage(copybmp)
        gh.DrawImage(bmp, 0, 0, x11, GraphicsUnit.Pixel)

        Clipboard.SetImage(copybmp)

        撤消ToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws clipboard content into bmp with its top-left corner at the last press point, then
    ''' snapshots.
    ''' </summary>
    Private Sub 粘贴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click

        Dim g As Graphics
        Dim gh As Graphics
        Dim rt As System.Windows.Forms.RichTextBox

        If Clipboard.ContainsImage Then
            g = Graphics.FromImage(bmp)
            ' Mono's clipboard gives no image back; the one cut or copied here is drawn then.
            g.DrawImage(If(Clipboard.GetImage, copybmp), MOUS_X1, MOUS_Y1)
            PictureBox1.Image = bmp
            撤消ToolStripMenuItem.Enabled = True
            untibmp()

        Else
            ' Non-image clipboard data is pasted into a hidden RichTextBox and turned into an
            ' image by rtfgoimage_set from RtfUnicode's result. On Error Resume Next skips any
            ' statement that fails, and the rest still runs.
            On Error Resume Next
            rt = New System.Windows.Forms.RichTextBox
            rt.Paste()
            rt.SelectAll()
            gh = Graphics.FromImage(bmp)
            gh.DrawImage(rtfgoimage_set(RtfUnicode(rt)), MOUS_X1, MOUS_Y1)
            rt.Dispose()

            PictureBox1.Image = bmp
            撤消ToolStripMenuItem.Enabled = True
            untibmp()

        End If
        复制ToolStripMenuItem.Enabled = False
        剪切ToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Undo steps backward through the 11-slot ring myuntibmp. obimageint2 names the slot to
    ''' restore, and restoring slot k sets obimageint2 to k−1 and obimageint3 to k+1, both wrapping
    ''' between 0 and 10. For example, with obimageint2 = 3, undo shows slot 3, the next undo shows
    ''' slot 2, and redo shows slot 4.
    ''' </summary>
    Private Sub 撤消ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 撤消ToolStripMenuItem.Click
        恢复ToolStripMenuItem.Enabled = True
        Select Case obimageint2
            Case 0
                ' A copy is taken so that drawing on bmp afterwards cannot change the stored
                ' state. An empty slot leaves bmp as it is and disables undo.
                If myuntibmp(0) IsNot Nothing Then
                    bmp = myuntibmp(0).Clone()
                    obimageint2 = 10
                    obimageint3 = 1
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 1
                If myuntibmp(1) IsNot Nothing Then
                    bmp = myuntibmp(1).Clone()
                    obimageint2 = 0
                    obimageint3 = 2
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 2
                If myuntibmp(2) IsNot Nothing Then
                    bmp = myuntibmp(2).Clone()
                    obimageint2 = 1
                    obimageint3 = 3
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 3
                If myuntibmp(3) IsNot Nothing Then
                    bmp = myuntibmp(3).Clone()

                    obimageint2 = 2
                    obimageint3 = 4
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 4
                If myuntibmp(4) IsNot Nothing Then
                    bmp = myuntibmp(4).Clone()

                    obimageint2 = 3
                    obimageint3 = 5
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 5
                If myuntibmp(5) IsNot Nothing Then
                    bmp = myuntibmp(5).Clone()

                    obimageint2 = 4
                    obimageint3 = 6
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 6
                If myuntibmp(6) IsNot Nothing Then
                    bmp = myuntibmp(6).Clone()
                    obimageint2 = 5
                    obimageint3 = 7
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 7
                If myuntibmp(7) IsNot Nothing Then
                    bmp = myuntibmp(7).Clone()
                    obimageint2 = 6
                    obimageint3 = 8
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 8
                If myuntibmp(8) IsNot Nothing Then
                    bmp = myuntibmp(8).Clone()
                    obimageint2 = 7
                    obimageint3 = 9
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 9
                If myuntibmp(9) IsNot Nothing Then
                    bmp = myuntibmp(9).Clone()
                    obimageint2 = 8
                    obimageint3 = 10
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
            Case 10
                If myuntibmp(10) IsNot Nothing Then
                    bmp = myuntibmp(10).Clone()
                    obimageint2 = 9
                    obimageint3 = 0
                    撤消ToolStripMenuItem.Enabled = True
                Else
                    撤消ToolStripMenuItem.Enabled = False
                End If
        End Select
        ' The box is refreshed even when nothing was restored.
        PictureBox1.Image = bmp
    End Sub

    ''' <summary>
    ''' When a main-menu item is clicked, cut and copy are enabled only if the selection has width
    ''' along both its top and bottom edges. Paste is enabled when the clipboard holds an image or
    ''' any other format.
    ''' </summary>
    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
        If Math.Abs(SCLECTmypoints(3).X - SCLECTmypoints(0).X) = 0 Or Math.Abs(SCLECTmypoints(2).X - SCLECTmypoints(1).X) = 0 Then
            复制ToolStripMenuItem.Enabled = False
            剪切ToolStripMenuItem.Enabled = False
        Else
            剪切ToolStripMenuItem.Enabled = True
            复制ToolStripMenuItem.Enabled = True
        End If

        If Clipboard.ContainsImage Then
            粘贴ToolStripMenuItem.Enabled = True
        ElseIf (If(Clipboard.GetDataObject()?.GetFormats().Length, 0) = 0) Then
            粘贴ToolStripMenuItem.Enabled = False
        Else
            粘贴ToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Scales bmp to a thumbnail, puts it on the clipboard and pastes it into the rich text box of
    ''' the form named by MY_Boolean_NAME, then closes this form. The longer side becomes 200 pixels
    ''' for the first two targets and 500 for the rest; an unmatched name only closes the form.
    ''' </summary>
    Private Sub 图象保存题库ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 图象保存题库ToolStripMenuItem.Click
        Dim L1 As Integer
        Dim W1 As Integer
        Dim b1 As Image
        Dim b2 As Image = Nothing
        Dim b4 As Image
        Dim b5 As Image
        Dim b6 As Image
        Dim b7 As Image
        Dim b8 As Image
        Dim b8_ As Image
        L1 = bmp.Height
        W1 = bmp.Width
        ' An IntPtr of zero is passed as the thumbnail callback data, along with no abort
        ' callback.
        Dim FN As System.IntPtr = Nothing
        Select Case MY_Boolean_NAME
            Case "MY_WORD_TQ" '图片中图片
                ' Keeps the aspect ratio: a bitmap 600 wide and 800 high gives L1 = 200 and W1 =
                ' Int(600·200/800) = 150.
                If L1 >= W1 Then
                    W1 = Int((W1 * 200) / L1)
                    L1 = 200
                Else
                    L1 = Int((L1 * 200) / W1)
                    W1 = 200
                End If
                b1 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)
                Clipboard.SetImage(b1)
                ' MY_word chooses which of MY_TQ's two boxes receives the picture.
                If MY_word = True Then
                    MY_TQ.MY_LYSH.Paste()
                Else
                    MY_TQ.MY_TAOW.Paste()
                End If

            Case "MY_WORD_JX" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 200) / L1)
                    L1 = 200
                Else
                    L1 = Int((L1 * 200) / W1)
                    W1 = 200
                End If

                b8 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)


                Clipboard.SetImage(b8)
                MY_JX.MY_LYSH.Paste()

            Case "MY_WORD_TQ_LIST11" '图片中图片
                ' The same fit at 500: a bitmap 800 wide and 600 high gives W1 = 500 and L1 =
                ' Int(600·500/800) = 375.
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b8_ = bmp.GetThumbnailImage(W1, L1, Nothing, FN)

                Clipboard.SetImage(b8_)
                MY_TQ_LIST11.RTextTQ.Paste()
            Case "MY_WORD_TQ_LIST111" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b2 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)

                Clipboard.SetImage(b2)
                MY_TQ_LIST111.RTextTQ.Paste()
            Case "MY_WORD_TQ_LIST112" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b5 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)

                Clipboard.SetImage(b5)
                MY_TQ_LIST112.RTextTQ.Paste()
            Case "MY_WORD_TQ_LIST12" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b4 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)

                Clipboard.SetImage(b4)
                MY_TQ_LIST12.RTextTQ.Paste()
            Case "MY_WORD_TQ_LIST121" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b6 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)


                Clipboard.SetImage(b6)
                MY_TQ_LIST121.RTextTQ.Paste()
            Case "MY_WORD_XGSW" '图片中图片
                If L1 >= W1 Then
                    W1 = Int((W1 * 500) / L1)
                    L1 = 500
                Else
                    L1 = Int((L1 * 500) / W1)
                    W1 = 500
                End If

                b7 = bmp.GetThumbnailImage(W1, L1, Nothing, FN)

                ' This target only leaves the thumbnail on the clipboard; nothing here pastes it.
                Clipboard.SetImage(b7)

        End Select
        ' The form closes whatever the target, which also clears LOCO_TO_IMAGE_LINE through
        ' FormClosed.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Starts a blank picture at the box's current size and clears the loaded-file flag, so later
    ''' resizes blank the picture as well.
    ''' </summary>
    Private Sub 新图象ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新图象ToolStripMenuItem.Click
        LOCO_TO_IMAGE_LINE = False
        ' A box of no area keeps the bitmap it has, which is cleared below.
        If PictureBox1.Size.Width > 0 And PictureBox1.Size.Height > 0 Then bmp = New Bitmap(PictureBox1.Size.Width, PictureBox1.Size.Height)
        X0 = bmp.Width / 2
        Y0 = bmp.Height / 2
        Dim g = System.Drawing.Graphics.FromImage(bmp)
        g.Clear(MYBMPBACKCOLO)
        ' The origin is set again from the box size. This matches the bitmap unless the box has no
        ' area and the old bitmap was kept.
        X0 = PictureBox1.Size.Width / 2
        Y0 = PictureBox1.Size.Height / 2
        Dim a1 As Point
        Dim a2 As Point
        Dim a3 As Point
        a1.X = PictureBox1.Size.Width + 70
        a1.Y = 52
        a2.X = PictureBox1.Size.Width + 70
        a2.Y = 82
        a3.X = PictureBox1.Size.Width + 70
        a3.Y = 112

        CheckBox1.Location = a1
        CheckBox2.Location = a2
        CheckBox3.Location = a3
        PictureBox1.Image = bmp
    End Sub

    ''' <summary>
    ''' Turns the chosen grid count into XY_coun, so that half the width spans 2·XY_coun units in
    ''' every pixel-to-unit conversion. A value of 10 is treated as 9, then divided by 1.6 and
    ''' rounded up: 5 gives 4, 8 gives 5 and 10 gives 6.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Dim m As Integer
        m = Int(Trim(ToolStripComboBox1.Text))
        If m = 10 Then m = 9
        XY_coun = Math.Ceiling(m / 1.6)
    End Sub

    ''' <summary>
    ''' Redo uses obimageint3 as the slot to restore and updates both indices exactly as undo does
    ''' for the same slot. After undoing slot k, redo therefore restores slot k+1. An empty slot
    ''' leaves bmp unchanged and disables redo.
    ''' </summary>
    Private Sub 恢复ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 恢复ToolStripMenuItem.Click
        撤消ToolStripMenuItem.Enabled = True
        Select Case obimageint3
            Case 0
                If myuntibmp(0) IsNot Nothing Then
                    bmp = myuntibmp(0).Clone()
                    obimageint2 = 10
                    obimageint3 = 1
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 1
                If myuntibmp(1) IsNot Nothing Then
                    bmp = myuntibmp(1).Clone()
                    obimageint2 = 0
                    obimageint3 = 2
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 2
                If myuntibmp(2) IsNot Nothing Then
                    bmp = myuntibmp(2).Clone()
                    obimageint2 = 1
                    obimageint3 = 3
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 3
                If myuntibmp(3) IsNot Nothing Then
                    bmp = myuntibmp(3).Clone()
                    obimageint2 = 2
                    obimageint3 = 4
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 4
                If myuntibmp(4) IsNot Nothing Then
                    bmp = myuntibmp(4).Clone()
                    obimageint2 = 3
                    obimageint3 = 5
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 5
                If myuntibmp(5) IsNot Nothing Then
                    bmp = myuntibmp(5).Clone()
                    obimageint2 = 4
                    obimageint3 = 6
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 6
                If myuntibmp(6) IsNot Nothing Then
                    bmp = myuntibmp(6).Clone()
                    obimageint2 = 5
                    obimageint3 = 7
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 7
                If myuntibmp(7) IsNot Nothing Then
                    bmp = myuntibmp(7).Clone()
                    obimageint2 = 6
                    obimageint3 = 8
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 8
                If myuntibmp(8) IsNot Nothing Then
                    bmp = myuntibmp(8).Clone()
                    obimageint2 = 7
                    obimageint3 = 9
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 9
                If myuntibmp(9) IsNot Nothing Then
                    bmp = myuntibmp(9).Clone()
                    obimageint2 = 8
                    obimageint3 = 10
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
            Case 10
                If myuntibmp(10) IsNot Nothing Then
                    bmp = myuntibmp(10).Clone()
                    obimageint2 = 9
                    obimageint3 = 0
                    恢复ToolStripMenuItem.Enabled = True
                Else
                    恢复ToolStripMenuItem.Enabled = False
                End If
        End Select
        PictureBox1.Image = bmp
    End Sub

    ''' <summary>
    ''' Context-menu cut, copy and paste run the main-menu handlers.
    ''' </summary>
    Private Sub 剪切ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 剪切ToolStripMenuItem5.Click
        剪切ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 复制ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem5.Click
        复制ToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 粘贴ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem5.Click
        粘贴ToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the same enabling rules as MenuStrip1_ItemClicked to the context-menu items as the
    ''' menu opens.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Math.Abs(SCLECTmypoints(3).X - SCLECTmypoints(0).X) = 0 Or Math.Abs(SCLECTmypoints(2).X - SCLECTmypoints(1).X) = 0 Then
            复制ToolStripMenuItem5.Enabled = False
            剪切ToolStripMenuItem5.Enabled = False
        Else
            复制ToolStripMenuItem5.Enabled = True
            剪切ToolStripMenuItem5.Enabled = True
        End If

        If Clipboard.ContainsImage Then
            粘贴ToolStripMenuItem5.Enabled = True
        ElseIf (If(Clipboard.GetDataObject()?.GetFormats().Length, 0) = 0) Then
            粘贴ToolStripMenuItem5.Enabled = False
        Else
            粘贴ToolStripMenuItem5.Enabled = True
        End If
    End Sub

End Class
