''' <summary>
''' Shared state and helpers of the forms: data access (web service or local SQL Server), RTF
''' snippets for the editors, and the drawing functions of MY_LINE and its helper forms. The
''' licence, crypto, text-file and chart helpers come from the web part's Module1.
''' </summary>
Public Module Module1
    '数据: SQL, 连接串, 题库名称与科目, WEB服务或本机SQL
    Public my_sql As String
    Public SQLDATACONNSTRING As String
    Public LINQTOSQLDATACONNSTRING As String
    Public MY_KIM_CONS As String
    Public MY_KIM_CONS_NAME As String
    Public WEBSERVERorSQLSERVER As Boolean
    Public WEBSERVERorSQLSERVER_SCE As Boolean
    Public httpsqpip As String
    Public MY_MAIN_school As String
    Public MY_MAIN_CAPTION As String
    Public MYusecheckbool As Boolean
    Public adonej, adokm, adotq, adots, accesnej, accestq, acceskm As DataTable
    '窗体之间的选择状态
    Public mynej, kim As String
    Public kim_id As Integer
    Public MY_BOOT, MY_addiw As Boolean
    Public ID_STR_NAME, ID_STR_loca, ID_STR As String
    Public my_zhja_ja, my_daya As String
    Public MY_word As Boolean
    Public MY_Boolean_NAME, MY_Boolean_NAME_LIST As String
    Public MY_DATA1_ID, MY_DATA3_ID, MYLOCAJXTQID, LOCA_TQ_INTEGER, My_ti_LX As Integer
    '画图: 图象, 撤消环, 颜色, 字体, 线粗(1-5), 线型(DashStyle, 5 实线), 中心点与坐标(轴单位)
    Public LOCO_TO_IMAGE_LINE As Boolean
    Public bmp, copybmp As Image
    Public myuntibmp(10) As Image
    Public obimageint1, obimageint2, obimageint3 As Integer
    Public WWCO, MYBMPBACKCOLO As Color
    Public MYFONT As Font = New Font("宋体", 12)
    Public MYPENSIZE As Integer = 1
    Public MYPENSTYLE As Integer = 5
    Public X0, Y0, X00, Y00, x11, Y11, X12, Y12, X13, Y13 As Single
    Public X001, Y001, X002, Y002, X002A, Y002A, Selectx1, Selecty1 As Single
    Public gjzbx_long_X, gjzbx_long_Y, my_jot As Single
    Public XY_coun As Integer = 5
    Public SCLECTmypoints(4) As PointF
    Public MYPOINTF(20) As PointF

    ''' <summary>
    ''' Runs a call on the question-bank web service at httpsqpip; on failure says why and returns
    ''' failed.
    ''' </summary>
    Private Function MYWEB(Of T)(ByVal webcall As Func(Of Websqltq.Service1, T), ByVal failed As T) As T
        Try
            Dim service As New Websqltq.Service1
            service.Url = "http://" & httpsqpip & "/sqltqService.asmx"
            Return webcall(service)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return failed
        End Try
    End Function

    Public Function READTABLE(ByVal OBJLOCASTR As String, ByVal OBJSQLCONN As String) As DataTable
        Return If(WEBSERVERorSQLSERVER, MYWEB(Function(s) s.READ_table(MY_KIM_CONS_NAME, OBJLOCASTR), New DataTable("mylindata")), READ_table(OBJLOCASTR, OBJSQLCONN))
    End Function

    Public Function INSERTTABLE(ByVal OBJLOCASTR As String, ByVal OBJSQLCONN As String) As Boolean
        Return If(WEBSERVERorSQLSERVER, MYWEB(Function(s) s.INSERTTABLE(MY_KIM_CONS_NAME, OBJLOCASTR), False), INasDEL(OBJLOCASTR, OBJSQLCONN))
    End Function

    Public Function DELETABLE(ByVal OBJLOCASTR As String, ByVal OBJSQLCONN As String) As Boolean
        Return If(WEBSERVERorSQLSERVER, MYWEB(Function(s) s.DELETABLE(MY_KIM_CONS_NAME, OBJLOCASTR), False), INasDEL(OBJLOCASTR, OBJSQLCONN))
    End Function

    ''' <summary>
    ''' Inserts (myadddata) or updates by ID the TQ rows held in NEWJXROW.
    ''' </summary>
    Public Function TQDATATABL(ByVal NEWJXROW As DataTable, ByVal dataname As String, ByVal OBJSQLCONN As String, ByVal myadddata As Boolean) As Boolean
        Return If(WEBSERVERorSQLSERVER, MYWEB(Function(s) s.TQDATATABL(NEWJXROW, dataname, myadddata), False), LINQDATATABL(Of TQ)(NEWJXROW, OBJSQLCONN, myadddata))
    End Function

    Public Function JXDATATABL(ByVal NEWJXROW As DataTable, ByVal dataname As String, ByVal OBJSQLCONN As String, ByVal myadddata As Boolean) As Boolean
        Return If(WEBSERVERorSQLSERVER, MYWEB(Function(s) s.JXDATATABL(NEWJXROW, dataname, myadddata), False), LINQDATATABL(Of JX)(NEWJXROW, OBJSQLCONN, myadddata))
    End Function

    ''' <summary>
    ''' Local mode of TQDATATABL/JXDATATABL: each row becomes an entity of JXTQDataLinqsql (a
    ''' DBNull column stays Nothing); new rows are inserted, others updated by their ID.
    ''' </summary>
    Private Function LINQDATATABL(Of T As {Class, New})(ByVal NEWJXROW As DataTable, ByVal OBJSQLCONN As String, ByVal myadddata As Boolean) As Boolean
        Try
            Dim db As New JXTQDataLinqsql(OBJSQLCONN)
            For Each row As DataRow In NEWJXROW.Rows
                Dim item As New T
                For Each col As DataColumn In NEWJXROW.Columns
                    If Not IsDBNull(row(col)) Then GetType(T).GetProperty(col.ColumnName, Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).SetValue(item, row(col), Nothing)
                Next
                If myadddata Then db.GetTable(Of T).InsertOnSubmit(item) Else db.GetTable(Of T).Attach(item, True)
            Next
            db.SubmitChanges()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the web service at url answers.
    ''' </summary>
    Public Function myinteintconn(ByVal url As String) As Boolean
        Try
            Net.WebRequest.Create(url).GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 公式: a formula template (y=ax²+bx+c) to edit in place; no equation editor here.
    ''' </summary>
    Public Function MYRTF_ABCXY() As String
        Return "{\rtf1\ansi{\i y}={\i a}{\i x}{\super 2}+{\i b}{\i x}+{\i c}}"
    End Function

    ''' <summary>
    ''' 画图: a marker "（图）" where a drawing goes; no Word drawing object here.
    ''' </summary>
    Public Function MYRTF_WORDPIT() As String
        Return "{\rtf1\ansi\u65288?\u22270?\u65289?}"
    End Function

    ''' <summary>
    ''' RTF table of rows × cols bordered cells; column width 1-5 cm, row height 0.5-2.5 cm.
    ''' </summary>
    Public Function RICHinsertTable(ByVal rows As Integer, ByVal cols As Integer, ByVal colwidth As Integer, ByVal rowheight As Integer) As String
        Dim row As String = "\trowd\trgaph108\trrh" & rowheight * 284
        For c As Integer = 1 To cols
            row = row & "\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx" & c * colwidth * 567
        Next
        row = row & "\pard\intbl"
        For c As Integer = 1 To cols
            row = row & "\cell"
        Next
        RICHinsertTable = "{\rtf1\ansi"
        For r As Integer = 1 To rows
            RICHinsertTable = RICHinsertTable & row & "\row"
        Next
        RICHinsertTable = RICHinsertTable & "\pard}"
    End Function

    ''' <summary>
    ''' The box's RTF with each character above U+00FF written as \uN?: Mono's RichTextBox writes it as \' and its hex
    ''' code without leading zeros (three digits up to U+0FFF, four above), which RTF readers (Mono's own too) take as
    ''' one byte and letters. Only escapes whose character is in the box's text are taken, four digits before three, so
    ''' a two-digit escape followed by letters stays, and so does the letter after a three-digit one (\'3C0a is πa).
    ''' </summary>
    Public Function RtfUnicode(ByVal box As RichTextBox) As String
        Return System.Text.RegularExpressions.Regex.Replace(box.Rtf, "\\'([0-9A-Fa-f]{3,4})", Function(m As System.Text.RegularExpressions.Match)
            For n As Integer = m.Groups(1).Length To 3 Step -1
                Dim c As Integer = Convert.ToInt32(m.Groups(1).Value.Substring(0, n), 16)
                If c > 255 AndAlso box.Text.Contains(ChrW(c)) Then Return "\u" & c & "?" & m.Groups(1).Value.Substring(n)
            Next
            Return m.Value
        End Function)
    End Function

    ''' <summary>
    ''' The text of an RTF fragment drawn in its first font and colour on a transparent image.
    ''' </summary>
    Public Function rtfgoimage_set(ByVal rtf As String) As Image
        Dim box As New RichTextBox
        box.Rtf = rtf
        box.Select(0, 0)
        Dim size As SizeF = Graphics.FromImage(New Bitmap(1, 1)).MeasureString(box.Text, box.SelectionFont)
        rtfgoimage_set = New Bitmap(CInt(Math.Ceiling(size.Width)), CInt(Math.Ceiling(size.Height)))
        Graphics.FromImage(rtfgoimage_set).DrawString(box.Text, box.SelectionFont, New SolidBrush(box.SelectionColor), 0, 0)
        box.Dispose()
    End Function

    ''' <summary>
    ''' Keeps a copy of bmp in the undo ring myuntibmp at the redo cursor, leaving undo on the
    ''' slot before it and an empty slot after it.
    ''' </summary>
    Public Sub untibmp()
        obimageint1 = obimageint3
        myuntibmp(obimageint1) = bmp.Clone()
        obimageint2 = (obimageint1 + 10) Mod 11
        obimageint3 = (obimageint1 + 1) Mod 11
        myuntibmp(obimageint3) = Nothing
    End Sub

    ' The drawing functions draw on a copy of bmp (or of the image given) and return it: the
    ' caller keeps it in bmp, or only shows it while the mouse moves or a figure animates.
    ' Pixel arguments are PictureBox1 coordinates; the _XY ones are axis units around (X0, Y0).
    Private Function MYPEN(ByVal size As Integer, ByVal style As Integer) As Pen
        MYPEN = New Pen(WWCO, size)
        MYPEN.DashStyle = style
    End Function

    Private Function PX(ByVal x As Single) As Single
        Return X0 + x / gjzbx_long_X * X0 / (2 * XY_coun)
    End Function

    Private Function PY(ByVal y As Single) As Single
        Return Y0 - y / gjzbx_long_Y * Y0 / (2 * XY_coun)
    End Function

    Private Function PXY(ByVal points() As PointF) As PointF()
        Return points.Select(Function(p) New PointF(PX(p.X), PY(p.Y))).ToArray()
    End Function

    Public Function MYPSET(ByVal x As Single, ByVal y As Single, ByVal size As Integer, ByVal color As Color, Optional ByVal img As Image = Nothing) As Image
        MYPSET = If(img, bmp).Clone()
        Graphics.FromImage(MYPSET).FillEllipse(New SolidBrush(color), x - size - 1, y - size - 1, 2 * size + 2, 2 * size + 2)
    End Function

    Public Function MYLINE(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer, Optional ByVal img As Image = Nothing) As Image
        MYLINE = If(img, bmp).Clone()
        Graphics.FromImage(MYLINE).DrawLine(MYPEN(size, style), x1, y1, x2, y2)
    End Function

    ''' <summary>
    ''' Dimension line: arrows at both ends and the length in axis units at the middle.
    ''' </summary>
    Public Function MYLINE_SIZE(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer) As Image
        Dim pen As Pen = MYPEN(size, style)
        MYLINE_SIZE = bmp.Clone()
        Dim g As Graphics = Graphics.FromImage(MYLINE_SIZE)
        pen.CustomStartCap = New Drawing2D.AdjustableArrowCap(4, 4)
        pen.CustomEndCap = New Drawing2D.AdjustableArrowCap(4, 4)
        g.DrawLine(pen, x1, y1, x2, y2)
        Dim length As Double = Math.Sqrt(((x2 - x1) / (X0 / (2 * XY_coun)) * gjzbx_long_X) ^ 2 + ((y2 - y1) / (Y0 / (2 * XY_coun)) * gjzbx_long_Y) ^ 2)
        g.DrawString(CStr(Math.Round(length, 1)), MYFONT, New SolidBrush(WWCO), (x1 + x2) / 2, (y1 + y2) / 2)
    End Function

    ''' <summary>
    ''' Circle around (x1, y1) through (x2, y2).
    ''' </summary>
    Public Function MYCIRCLE(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer) As Image
        Dim r As Single = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
        MYCIRCLE = bmp.Clone()
        Graphics.FromImage(MYCIRCLE).DrawEllipse(MYPEN(size, style), x1 - r, y1 - r, 2 * r, 2 * r)
    End Function

    Public Function FILLCIRCLE(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer) As Image
        Dim r As Single = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
        FILLCIRCLE = bmp.Clone()
        Graphics.FromImage(FILLCIRCLE).FillEllipse(New SolidBrush(WWCO), x1 - r, y1 - r, 2 * r, 2 * r)
    End Function

    Public Function MYPRINTSTR(ByVal x As Single, ByVal y As Single, ByVal text As String, ByVal color As Color) As Image
        MYPRINTSTR = bmp.Clone()
        Graphics.FromImage(MYPRINTSTR).DrawString(text, MYFONT, New SolidBrush(color), x, y)
    End Function

    ''' <summary>
    ''' Eraser: a square of the background colour around (x, y).
    ''' </summary>
    Public Function MYBMPCLECA(ByVal x As Single, ByVal y As Single, ByVal size As Integer) As Image
        MYBMPCLECA = bmp.Clone()
        Graphics.FromImage(MYBMPCLECA).FillRectangle(New SolidBrush(MYBMPBACKCOLO), x - size, y - size, 2 * size, 2 * size)
    End Function

    Public Function MYBMPCLECAALL() As Image
        MYBMPCLECAALL = bmp.Clone()
        Graphics.FromImage(MYBMPCLECAALL).Clear(MYBMPBACKCOLO)
    End Function

    Public Function MYPSET_XY(ByVal x As Single, ByVal y As Single, ByVal size As Integer, ByVal color As Color) As Image
        Return MYPSET(PX(x), PY(y), size, color)
    End Function

    Public Function MYPSET_XY_IMAGE(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal size As Integer, ByVal color As Color) As Image
        Return MYPSET(PX(x), PY(y), size, color, img)
    End Function

    Public Function MYLINE_XY(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer) As Image
        Return MYLINE(PX(x1), PY(y1), PX(x2), PY(y2), size, style)
    End Function

    Public Function MYLINE_XY_IMAGE(ByVal img As Image, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal size As Integer, ByVal style As Integer) As Image
        Return MYLINE(PX(x1), PY(y1), PX(x2), PY(y2), size, style, img)
    End Function

    Public Function MYPRINTSTR_XY(ByVal x As Single, ByVal y As Single, ByVal text As String, ByVal color As Color) As Image
        Return MYPRINTSTR(PX(x), PY(y), text, color)
    End Function

    Public Function MYDRAWpolygon(ByVal points() As PointF, ByVal size As Integer, ByVal style As Integer) As Image
        MYDRAWpolygon = bmp.Clone()
        Graphics.FromImage(MYDRAWpolygon).DrawPolygon(MYPEN(size, style), PXY(points))
    End Function

    Public Function MYfillpolygon(ByVal points() As PointF) As Image
        MYfillpolygon = bmp.Clone()
        Graphics.FromImage(MYfillpolygon).FillPolygon(New SolidBrush(WWCO), PXY(points))
    End Function

    ''' <summary>
    ''' Angle AOB in degrees (0-180, one decimal) at the vertex O = (xo, yo).
    ''' </summary>
    Public Function JABC(ByVal xa As Single, ByVal ya As Single, ByVal xo As Single, ByVal yo As Single, ByVal xb As Single, ByVal yb As Single) As Single
        Dim angle As Double = Math.Abs(Math.Atan2(ya - yo, xa - xo) - Math.Atan2(yb - yo, xb - xo)) * 180 / Math.PI
        Return Math.Round(If(angle > 180, 360 - angle, angle), 1)
    End Function

    ''' <summary>
    ''' 坐标: x and y axes through (X0, Y0) with a tick per unit (2 × coun each side), the unit
    ''' values (showunit) and the grid of gotoimg510 underneath (showgrid).
    ''' </summary>
    Public Function gotoimg51(ByVal size As Integer, ByVal style As Integer, ByVal coun As Integer, ByVal showunit As Boolean, ByVal showgrid As Boolean) As Image
        Dim pen As Pen = MYPEN(size, style)
        Dim font As New Font("宋体", 8)
        Dim brush As New SolidBrush(WWCO)
        gotoimg51 = If(showgrid, gotoimg510(1, 2, coun), bmp).Clone()
        Dim g As Graphics = Graphics.FromImage(gotoimg51)
        For i As Integer = -2 * coun To 2 * coun
            g.DrawLine(pen, X0 + i * X0 / (2 * coun), Y0 - 3, X0 + i * X0 / (2 * coun), Y0 + 3)
            g.DrawLine(pen, X0 - 3, Y0 + i * Y0 / (2 * coun), X0 + 3, Y0 + i * Y0 / (2 * coun))
            If showunit And i <> 0 And Math.Abs(i) < 2 * coun Then
                g.DrawString(CStr(i * gjzbx_long_X), font, brush, X0 + i * X0 / (2 * coun) - 6, Y0 + 4)
                g.DrawString(CStr(-i * gjzbx_long_Y), font, brush, X0 + 5, Y0 + i * Y0 / (2 * coun) - 6)
            End If
        Next
        pen.CustomEndCap = New Drawing2D.AdjustableArrowCap(4, 4)
        g.DrawLine(pen, 0, Y0, 2 * X0, Y0)
        g.DrawLine(pen, X0, 2 * Y0, X0, 0)
        g.DrawString("x", MYFONT, brush, 2 * X0 - 20, Y0 + 4)
        g.DrawString("y", MYFONT, brush, X0 + 8, 0)
        g.DrawString("O", MYFONT, brush, X0 - 20, Y0 + 2)
    End Function

    ''' <summary>
    ''' 方格: square grid, a line per axis unit (2 × coun each side of the centre).
    ''' </summary>
    Public Function gotoimg510(ByVal size As Integer, ByVal style As Integer, ByVal coun As Integer) As Image
        Dim pen As Pen = MYPEN(size, style)
        gotoimg510 = bmp.Clone()
        Dim g As Graphics = Graphics.FromImage(gotoimg510)
        For i As Integer = -2 * coun To 2 * coun
            g.DrawLine(pen, X0 + i * X0 / (2 * coun), 0, X0 + i * X0 / (2 * coun), 2 * Y0)
            g.DrawLine(pen, 0, Y0 + i * Y0 / (2 * coun), 2 * X0, Y0 + i * Y0 / (2 * coun))
        Next
    End Function
End Module
