Public Class LINE7
    ''' <summary>
    ''' Both numeric arrays have indices 0 to 12 but the handlers fill only 1 to 10, so slots 0, 11
    ''' and 12 stay at 0 unless other code writes them. Being form fields, the values last between
    ''' clicks, so a later handler sees whatever an earlier click left there.
    ''' </summary>
    Dim MYDATA1(12), MYDATA2(12) As Double
    ''' <summary>
    ''' The string arrays follow the same 1-based layout. MYDATASTR2 is written only at indices 1
    ''' and 2, and elsewhere it keeps Nothing until something assigns it.
    ''' </summary>
    Dim MYDATASTR1(12), MYDATASTR2(12) As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This is the only handler that reads the second numeric series (xBox11 to xBox19 and xBox110)
    ''' and passes both series, the labels and both TILTBOX texts to gotoimg3.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Val turns the leading numeric part of the trimmed text into a Double. Empty or
        ' non-numeric text yields 0, for example "12abc" gives 12 and "abc" gives 0, so a bad
        ' entry becomes a zero point rather than an error.
        MYDATA1(1) = Val(Trim(Me.xBox1.Text))
        MYDATA1(2) = Val(Trim(Me.xBox2.Text))
        MYDATA1(3) = Val(Trim(Me.xBox3.Text))
        MYDATA1(4) = Val(Trim(Me.xBox4.Text))
        MYDATA1(5) = Val(Trim(Me.xBox5.Text))
        MYDATA1(6) = Val(Trim(Me.xBox6.Text))
        MYDATA1(7) = Val(Trim(Me.xBox7.Text))
        MYDATA1(8) = Val(Trim(Me.xBox8.Text))
        MYDATA1(9) = Val(Trim(Me.xBox9.Text))
        MYDATA1(10) = Val(Trim(Me.xBox10.Text))

        MYDATA2(1) = Val(Trim(Me.xBox11.Text))
        MYDATA2(2) = Val(Trim(Me.xBox12.Text))
        MYDATA2(3) = Val(Trim(Me.xBox13.Text))
        MYDATA2(4) = Val(Trim(Me.xBox14.Text))
        MYDATA2(5) = Val(Trim(Me.xBox15.Text))
        MYDATA2(6) = Val(Trim(Me.xBox16.Text))
        MYDATA2(7) = Val(Trim(Me.xBox17.Text))
        MYDATA2(8) = Val(Trim(Me.xBox18.Text))
        MYDATA2(9) = Val(Trim(Me.xBox19.Text))
        MYDATA2(10) = Val(Trim(Me.xBox110.Text))


        ' Label texts are trimmed but otherwise kept as typed, with no check for empty entries.
        MYDATASTR1(1) = Trim(Me.YBOX1.Text)
        MYDATASTR1(2) = Trim(Me.YBOX2.Text)
        MYDATASTR1(3) = Trim(Me.YBOX3.Text)
        MYDATASTR1(4) = Trim(Me.YBOX4.Text)
        MYDATASTR1(5) = Trim(Me.YBOX5.Text)
        MYDATASTR1(6) = Trim(Me.YBOX6.Text)
        MYDATASTR1(7) = Trim(Me.YBOX7.Text)
        MYDATASTR1(8) = Trim(Me.YBOX8.Text)
        MYDATASTR1(9) = Trim(Me.YBOX9.Text)
        MYDATASTR1(10) = Trim(Me.YBOX10.Text)

        ' The TILTBOX texts are stored without Trim, unlike the YBOX labels, so surrounding spaces
        ' reach gotoimg3 unchanged.
        MYDATASTR2(1) = Me.TILTBOX1.Text
        MYDATASTR2(2) = Me.TILTBOX2.Text
        ' gotoimg3 is called twice with identical arguments, once for the displayed image and once
        ' for bmp. Whatever work it does runs twice, and the picture box and bmp hold the results
        ' of separate calls.
        MY_LINE.PictureBox1.Image = gotoimg3(gjzbx_long_Y, MYDATA1, MYDATA2, MYDATASTR1, MYDATASTR2, CheckBox1.Checked)

        bmp = gotoimg3(gjzbx_long_Y, MYDATA1, MYDATA2, MYDATASTR1, MYDATASTR2, CheckBox1.Checked)

        ' untibmp runs last, after both the picture box and bmp hold this click's result.
        untibmp()
    End Sub

    ''' <summary>
    ''' This handler refreshes only the first numeric series and the labels, and passes the TILTBOX1
    ''' text directly instead of through MYDATASTR2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MYDATA1(1) = Val(Trim(Me.xBox1.Text))
        MYDATA1(2) = Val(Trim(Me.xBox2.Text))
        MYDATA1(3) = Val(Trim(Me.xBox3.Text))
        MYDATA1(4) = Val(Trim(Me.xBox4.Text))
        MYDATA1(5) = Val(Trim(Me.xBox5.Text))
        MYDATA1(6) = Val(Trim(Me.xBox6.Text))
        MYDATA1(7) = Val(Trim(Me.xBox7.Text))
        MYDATA1(8) = Val(Trim(Me.xBox8.Text))
        MYDATA1(9) = Val(Trim(Me.xBox9.Text))
        MYDATA1(10) = Val(Trim(Me.xBox10.Text))
        MYDATASTR1(1) = Trim(Me.YBOX1.Text)
        MYDATASTR1(2) = Trim(Me.YBOX2.Text)
        MYDATASTR1(3) = Trim(Me.YBOX3.Text)
        MYDATASTR1(4) = Trim(Me.YBOX4.Text)
        MYDATASTR1(5) = Trim(Me.YBOX5.Text)
        MYDATASTR1(6) = Trim(Me.YBOX6.Text)
        MYDATASTR1(7) = Trim(Me.YBOX7.Text)
        MYDATASTR1(8) = Trim(Me.YBOX8.Text)
        MYDATASTR1(9) = Trim(Me.YBOX9.Text)
        MYDATASTR1(10) = Trim(Me.YBOX10.Text)
        MYDATASTR2(1) = Me.TILTBOX1.Text

        Dim DA_TE(12) As String
        MYDATASTR2(2) = "1997-1998初二(2)"

        ' gotoimg2 receives neither MYDATA2 nor the checkbox state. Any MYDATA2 values left from
        ' an earlier Button2 click do not take part here.
        MY_LINE.PictureBox1.Image = gotoimg2(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text)

        bmp = gotoimg2(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text)

        untibmp()
    End Sub

    ''' <summary>
    ''' This handler reads the same inputs as Button1 but calls gotoimg21, which also receives
    ''' CheckBox1.Checked.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MYDATA1(1) = Val(Trim(Me.xBox1.Text))
        MYDATA1(2) = Val(Trim(Me.xBox2.Text))
        MYDATA1(3) = Val(Trim(Me.xBox3.Text))
        MYDATA1(4) = Val(Trim(Me.xBox4.Text))
        MYDATA1(5) = Val(Trim(Me.xBox5.Text))
        MYDATA1(6) = Val(Trim(Me.xBox6.Text))
        MYDATA1(7) = Val(Trim(Me.xBox7.Text))
        MYDATA1(8) = Val(Trim(Me.xBox8.Text))
        MYDATA1(9) = Val(Trim(Me.xBox9.Text))
        MYDATA1(10) = Val(Trim(Me.xBox10.Text))
        MYDATASTR1(1) = Trim(Me.YBOX1.Text)
        MYDATASTR1(2) = Trim(Me.YBOX2.Text)
        MYDATASTR1(3) = Trim(Me.YBOX3.Text)
        MYDATASTR1(4) = Trim(Me.YBOX4.Text)
        MYDATASTR1(5) = Trim(Me.YBOX5.Text)
        MYDATASTR1(6) = Trim(Me.YBOX6.Text)
        MYDATASTR1(7) = Trim(Me.YBOX7.Text)
        MYDATASTR1(8) = Trim(Me.YBOX8.Text)
        MYDATASTR1(9) = Trim(Me.YBOX9.Text)
        MYDATASTR1(10) = Trim(Me.YBOX10.Text)

        Dim ignore(12) As String
        MYDATASTR2(1) = Me.TILTBOX1.Text
        ' As in the other handlers, the display and bmp each come from their own call with the
        ' same arrays.
        MY_LINE.PictureBox1.Image = gotoimg21(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text, CheckBox1.Checked)

        bmp = gotoimg21(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text, CheckBox1.Checked)

        untibmp()
    End Sub

    ''' <summary>
    ''' This handler calls gotoimg31, the only builder here that is not given gjzbx_long_Y. It takes
    ''' just the first series, the labels, the TILTBOX1 text and the checkbox state.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        MYDATA1(1) = Val(Trim(Me.xBox1.Text))
        MYDATA1(2) = Val(Trim(Me.xBox2.Text))
        MYDATA1(3) = Val(Trim(Me.xBox3.Text))
        MYDATA1(4) = Val(Trim(Me.xBox4.Text))
        MYDATA1(5) = Val(Trim(Me.xBox5.Text))
        MYDATA1(6) = Val(Trim(Me.xBox6.Text))
        MYDATA1(7) = Val(Trim(Me.xBox7.Text))
        MYDATA1(8) = Val(Trim(Me.xBox8.Text))
        MYDATA1(9) = Val(Trim(Me.xBox9.Text))
        MYDATA1(10) = Val(Trim(Me.xBox10.Text))
        MYDATASTR1(1) = Trim(Me.YBOX1.Text)
        MYDATASTR1(2) = Trim(Me.YBOX2.Text)
        MYDATASTR1(3) = Trim(Me.YBOX3.Text)
        MYDATASTR1(4) = Trim(Me.YBOX4.Text)
        MYDATASTR1(5) = Trim(Me.YBOX5.Text)
        MYDATASTR1(6) = Trim(Me.YBOX6.Text)
        MYDATASTR1(7) = Trim(Me.YBOX7.Text)
        MYDATASTR1(8) = Trim(Me.YBOX8.Text)
        MYDATASTR1(9) = Trim(Me.YBOX9.Text)
        MYDATASTR1(10) = Trim(Me.YBOX10.Text)

        Dim ignore(12) As String
        MYDATASTR2(1) = Me.TILTBOX1.Text
        ' Because MYDATA1 and MYDATASTR1 are shared fields, both gotoimg31 calls see the values
        ' just read from the text boxes.
        MY_LINE.PictureBox1.Image = gotoimg31(MYDATA1, MYDATASTR1, Me.TILTBOX1.Text, CheckBox1.Checked)

        bmp = gotoimg31(MYDATA1, MYDATASTR1, Me.TILTBOX1.Text, CheckBox1.Checked)

        untibmp()
    End Sub

    ''' <summary>
    ''' This handler uses the same input reading as Button1 and calls gotoimg4 with gjzbx_long_Y,
    ''' the first series, the labels and the TILTBOX1 text. It does not pass the checkbox state.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MYDATA1(1) = Val(Trim(Me.xBox1.Text))
        MYDATA1(2) = Val(Trim(Me.xBox2.Text))
        MYDATA1(3) = Val(Trim(Me.xBox3.Text))
        MYDATA1(4) = Val(Trim(Me.xBox4.Text))
        MYDATA1(5) = Val(Trim(Me.xBox5.Text))
        MYDATA1(6) = Val(Trim(Me.xBox6.Text))
        MYDATA1(7) = Val(Trim(Me.xBox7.Text))
        MYDATA1(8) = Val(Trim(Me.xBox8.Text))
        MYDATA1(9) = Val(Trim(Me.xBox9.Text))
        MYDATA1(10) = Val(Trim(Me.xBox10.Text))
        MYDATASTR1(1) = Trim(Me.YBOX1.Text)
        MYDATASTR1(2) = Trim(Me.YBOX2.Text)
        MYDATASTR1(3) = Trim(Me.YBOX3.Text)
        MYDATASTR1(4) = Trim(Me.YBOX4.Text)
        MYDATASTR1(5) = Trim(Me.YBOX5.Text)
        MYDATASTR1(6) = Trim(Me.YBOX6.Text)
        MYDATASTR1(7) = Trim(Me.YBOX7.Text)
        MYDATASTR1(8) = Trim(Me.YBOX8.Text)
        MYDATASTR1(9) = Trim(Me.YBOX9.Text)
        MYDATASTR1(10) = Trim(Me.YBOX10.Text)

        Dim ignore(12) As String
        MYDATASTR2(1) = Me.TILTBOX1.Text
        ' The image shown in MY_LINE.PictureBox1 comes from a separate gotoimg4 call from the one
        ' assigned to bmp below.
        MY_LINE.PictureBox1.Image = gotoimg4(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text)

        bmp = gotoimg4(gjzbx_long_Y, MYDATA1, MYDATASTR1, Me.TILTBOX1.Text)

        ' untibmp is called only after bmp has been replaced, matching the order in every other
        ' handler.
        untibmp()
    End Sub


End Class
