' Fills school-year, grade and subject lists for a logged-in session, then charts twelve
' consecutive school years of one grade's term exam figures. Page_Load rejects requests with no
' login value in session and, on first load, fills the lists before drawing the default chart,
' since the chart query reads their selections. LinkButton1_Click queries LYZJW once per year,
' passes the values to gotoimg4, stores the JPEG bytes and type in session and points Image1 at
' imageout.aspx.
Imports System.Data
Imports System.Data.sqlclient
Imports System.Drawing
Public Class typelyjw
    Inherits System.Web.UI.Page
    '//////操作处理//////////////

#Region "NET 系统自动生成的代码"
    '该调用是 ASP.NET Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: ASP.NET Web 窗体设计器要求该调用。
        InitializeComponent()
    End Sub
#End Region
    '下面自己的代码
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Response.End stops the page here, so nothing below runs without a login value.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not IsPostBack Then

            Call my_load()
            LinkButton1_Click("LinkButton1", System.EventArgs.Empty)


        End If
    End Sub

    Sub my_load()
        ' Any failing query or missing column is skipped silently, which can leave lists partly
        ' filled.
        On Error Resume Next
        Dim i, j, k As Integer

        Dim mytable1, mytable2 As DataTable
        j = Year(Now())
        i = Month(Now())
        ' From March to July the list starts one year earlier: in month 5 of year Y the first item
        ' is "(Y-1)--Y", in month 9 it is "Y--(Y+1)".
        If i > 2 And i < 8 Then
            j = Year(Now()) - 1   ' 注意相隔时间
        Else
            j = Year(Now())
        End If

        DropDownList1.Items.Clear()
        ' Items run newest first down to "1960--1961", so the default selection is the most recent
        ' school year.
        For k = j To 1960 Step -1
            DropDownList1.Items.Add(Trim(Str(k)) & "--" & Trim(Str(k + 1))) '添加项目
        Next

        Session("my_sql") = "SELECT * FROM NEJ" '取 学校信息
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        DropDownList3.Items.Clear()

        For i = 0 To mytable1.Rows.Count - 1
            DropDownList3.Items.Add(Trim(mytable1.Rows(i).Item("年级")))
        Next
        Session("my_sql") = "SELECT * FROM KIM" '取 科目名称

        mytable2 = READ_table(Session("my_sql"), sqlconnid)

        DropDownList4.Items.Clear()
        For i = 0 To mytable2.Rows.Count - 1
            DropDownList4.Items.Add(Trim(mytable2.Rows(i).Item("科目")))
        Next
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Dim RES_DATA As DataTable
        Dim dats() As Byte
        Dim x() As Double
        Dim my_title, mysql, titlename As String
        Dim z As Integer
        Dim xml_x(), xml_y() As String
        Dim myimg As System.Drawing.Image
        Dim fs As System.IO.MemoryStream
        Dim fileLen As Integer
        '//////////////////////////////////////////////////////////////////////

        my_title = ""
        mysql = ""
        titlename = ""

        ReDim x(12)

        ' my_title names the LYZJW column read below: the subject alone, or the subject with 合 or
        ' 优 appended.
        Select Case DropDownList5.SelectedValue
            Case "平均分"
                my_title = Trim(DropDownList4.SelectedValue)
            Case "合格率"
                my_title = Trim(DropDownList4.SelectedValue) & "合"
            Case "优秀率"
                my_title = Trim(DropDownList4.SelectedValue) & "优"
            Case "学生人数"
                my_title = "学生人数"
        End Select

        ReDim xml_x(12), xml_y(12)
        Dim xml_x_1, xml_y_1 As Integer
        xml_x_1 = 1
        ' Mid from position 7 takes the second year of "YYYY--YYYY": "2010--2011" gives 2011 - 12
        ' = 1999, so the loop covers "2000--2001" to "2011--2012".
        xml_y_1 = CInt(Mid(DropDownList1.SelectedValue, 7, 4)) - 12

        For z = 1 To 12
            xml_x(z) = Trim(Str(xml_y_1 + z)) & "--" & Trim(Str(xml_y_1 + z + 1))
            xml_y(z) = Str(xml_y_1 + z)
            mysql = "SELECT * FROM LYZJW" & " WHERE " & "学年度=" & "'" & xml_x(z) & "'" & " AND " & "学期=" & "'" & Replace(Trim(DropDownList2.SelectedValue), "'", "''") & "'" & "AND " & "年级=" & "'" & Replace(Trim(DropDownList3.SelectedValue), "'", "''") & "'"

            RES_DATA = READ_table(mysql, sqlconnid)
            ' Only a single matching row is used; zero or several rows leave x(z) at 0, and index
            ' 0 of both arrays stays unused.
            If RES_DATA.Rows.Count = 1 Then
                x(z) = RES_DATA.Rows(0).Item(my_title)

            End If

        Next
        titlename = DropDownList3.SelectedValue & "年级" & DropDownList2.SelectedValue & "学期  " & DropDownList4.SelectedValue & DropDownList5.SelectedValue & "  近年期末考试成绩"
        myimg = gotoimg4(5, x, xml_y, titlename)


        fs = New System.IO.MemoryStream()
        myimg.Save(fs, Imaging.ImageFormat.Jpeg)

        myimg.Dispose()
        Session("MYFILETYPE") = ""
        Session("MYFILEDATA") = ""
        Session("MYFILELEN") = ""
        Session("MYFILENAME") = ""
        Session("MYFILETYPE") = "image/pjpeg"
        fileLen = fs.Length
        ' ToArray returns a new array, replacing this buffer.
        ReDim dats(fileLen)

        dats = fs.ToArray()
        fs.Close()

        Session("MYFILEDATA") = dats
        Session("MYFILELEN") = fileLen
        Session("MYFILENAME") = "myimage.jpg"

        Image1.ImageUrl = "imageout.aspx"

    End Sub

    Private Sub RETUPAGE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RETUPAGE.Click
        ' Server.Transfer continues the same request on MYQSLIST.aspx without a browser round
        ' trip.
        Server.Transfer("MYQSLIST.aspx")
    End Sub


End Class
