Imports System.Web.UI.WebControls

''' <summary>
''' Home page class. Controls and shared helpers such as READ_table, sqlconnid, mynumbr and
''' SCHOOL_NAME are used here without local declarations. Most handlers hand work to other pages by
''' writing session keys and then calling Server.Transfer.
''' </summary>
Public Class LISTQSWEBVIEW
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Its InnerText is set only on the first, non-postback load, from SCHOOL_NAME plus a fixed
    ''' suffix.
    ''' </summary>
    Protected PageTitle As New System.Web.UI.HtmlControls.HtmlGenericControl

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Page_Load runs before control click handlers. Button1_Click depends on the Button1 text set
    ''' at the end of this method to tell a login click from a logout click.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置创建页面的用户代码
        If Not Page.IsPostBack Then '当连接第一次时，相关变量初始化 
            ' The setup block runs once per page visit. Postbacks keep the grids, data list and
            ' Button3 text from view state instead of querying again.
            Session("usenamw_index_true") = True '定义session初始化，用于给session定义
            FILEPATH_LEN = Len(Server.MapPath("INDEX.ASPX")) '计算文件路径长度 
            ' "INDEX.ASPX" is 10 characters long, so cutting 10 characters from the mapped path
            ' leaves its folder with the trailing separator. For example, "C:\site\INDEX.ASPX" has
            ' length 18, and Mid(…, 1, 8) gives "C:\site\".
            MY_FILEPATH = Mid(Server.MapPath("INDEX.ASPX"), 1, FILEPATH_LEN - 10) '获取网站根路径 
            ' The verification code lives in the session and is shown as the Button3 caption.
            ' Button1_Click compares TextBox3 against this session value, not against the caption.
            Session("MYCHECKNUBR_INT") = mynumbr()
            Button3.Text = Session("MYCHECKNUBR_INT") '定义验正码的数值
            ' When checknemeschool(Page) returns True, an alert is queued through MYALLMsgBox.
            If checknemeschool(Page) Then MYALLMsgBox("欢迎使用校园综合信息管理系统,你现在用的是试用版,为了更好使用,请尽快注册,否则系统不能正确运行! 软件作者:elsaro 地址:示例省示例市示例区示例学校, 联系电话:000-0000000,00000000000 ,邮箱: author@mail.example")
            PageTitle.InnerText = SCHOOL_NAME & "校园资源信息网"
            ' Request.Url.Host has no port and Request.Path has no query string, so both are
            ' missing from the stored URL.
            Session("HTTP_URL_PATH") = "http://" & Trim(Request.Url.Host) & Request.Path

            '根据连接数据库给表格绑定数据
            gridconn2()
            ' Each loader overwrites Session("my_sql"), so after this block only the query from
            ' the last loader remains there.
            gridconn3()
            gridconn4()
            gridconn5()
            gridconn6()
            gridconn7()
            gridconn8()
            wjbmgridconn()

        End If
        ' This check runs on every request, so the caption and greeting always follow the current
        ' session login state. Login and logout in Button1_Click then change them again within the
        ' same request.
        If Session("USERNAME") <> "" Then  '通过读取SESSION的值来判断当前用户是否已经取得登陆成功
            Button1.Text = "注销"
            Label4.Text = Session("USERNAME") & "欢迎您"
        Else
            Button1.Text = "登陆"
            Label4.Text = "用户登陆"  '当没有登陆成功时，SESSSION有相应的值是否保存，这里就是对SESSION变量的初始化   
        End If

    End Sub
	
	 ''' <summary>
	 ''' Binds Datagrid1 to the five newest rows of wjbm. Column order matters: ID is selected
	 ''' sixth, and Datagrid1_SelectedIndexChanged reads it from Cells(5).
	 ''' </summary>
	 Private Sub wjbmgridconn()
        Session("my_sql") = "select top 5 文件标题,文件部门,文件作者,发布日期,点击次数,ID from wjbm ORDER BY ID DESC"

        Dim mytable1 As DataTable
        ' READ_table is called outside the Try, so an exception it raises is not caught here and
        ' reaches Page_Load.
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        ' An empty result leaves the grid unbound. Any exception while checking or binding is
        ' swallowed, so the other sections of the page still load.
        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid1.DataSource = mytable1
                Datagrid1.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills DataList1 with up to four picture entries. It first reads the four newest IMGWJ IDs,
    ''' then fetches each full row separately. Each row's file content, format, length and name are
    ''' stored in numbered session keys that match the IMAGELISTn page linked from that entry.
    ''' </summary>
    Private Sub gridconn2()
        Dim mytable1, myCOL As DataTable
        Dim newrow As DataRow
        Dim mynumb1, mynumb2() As Integer, count1, count2, count4 As Integer ''记录数
        Session("my_sql") = "select top 4  id  from IMGWJ ORDER BY ID DESC"
        '将查询到的记录集绑定网格
        mytable1 = READ_table(Session("my_sql"), sqlconnid)
        ' With no IMGWJ rows, DataList1 stays unbound and no MYFILE* session keys are written.
        If mytable1.Rows.Count = 0 Then
            mytable1.Dispose()
            Exit Sub
        End If
        count1 = 0
        count2 = 0
        count4 = 0
        Dim MYJS As Integer = 0
        Dim info1 As String
        myCOL = New DataTable
        myCOL.Columns.Add("相片路径")
        myCOL.Columns.Add("相片内容")
        myCOL.Columns.Add("ID")
        myCOL.Columns.Add("文件标题")
        ' ReDim(4) gives indices 0 to 4, but only 0 to 3 are filled. A slot stays 0 when the table
        ' has fewer than four rows.
        ReDim mynumb2(4)
        count2 = 0
        For MYJS1 As Integer = 0 To 3
            ' When Rows(MYJS1) does not exist, it throws, and the catch skips that slot. count2
            ' then advances only on rows that really exist, which keeps the filled slots packed at
            ' the front.
            Try
                mynumb2(count2) = mytable1.Rows(MYJS1).Item("ID")
                count2 = count2 + 1
            Catch ex As Exception

            End Try
        Next
        mytable1.Dispose()
        count2 = 0
        ' count1 follows the loop position 1 to 4, not the number of rows found. A slot whose
        ' query returns nothing still uses up its number.
        For mynumb1 = 0 To 3
            count1 = count1 + 1
            Dim mytable2 As DataTable
            ' Slots left at 0 are still queried, as ID=0. An entry is added only if that query
            ' returns a row.
            Dim MYSQL1 As String = "select * from IMGWJ WHERE ID=" & CStr(mynumb2(mynumb1))
            mytable2 = READ_table(MYSQL1, sqlconnid)


            If mytable2.Rows.Count = 0 Then
            Else
                newrow = myCOL.NewRow()
                ' Str puts a leading space before positive numbers, which Trim removes. For count1
                ' = 2 the path is "aspfile/IMAGELIST2.ASPX".
                newrow.Item("相片路径") = "aspfile/IMAGELIST" & Trim(Str(count1)) & ".ASPX"
                info1 = mytable2.Rows(0).Item("内容题要")
                ' Keeps the first 30 characters of the summary and always appends "....". A
                ' 50-character summary is cut to 30, while a 10-character one stays whole.
                newrow.Item("相片内容") = Mid(info1, 1, 30) & "...."
                newrow.Item("ID") = mytable2.Rows(0).Item("ID")
                newrow.Item("文件标题") = mytable2.Rows(0).Item("文件标题")
                myCOL.Rows.Add(newrow)
                ' The number in each session key matches the IMAGELIST page number built from
                ' count1 above.
                Select Case count1
                    Case 1
                        Session("MYFILEDATA1") = mytable2.Rows(0).Item("文件内容")
                        Session("MYFILETYPE1") = mytable2.Rows(0).Item("文件格式")
                        Session("MYFILELEN1") = mytable2.Rows(0).Item("文件长度")
                        Session("MYFILENAME1") = mytable2.Rows(0).Item("文件名称")
                    Case 2
                        Session("MYFILEDATA2") = mytable2.Rows(0).Item("文件内容")
                        Session("MYFILETYPE2") = mytable2.Rows(0).Item("文件格式")
                        Session("MYFILELEN2") = mytable2.Rows(0).Item("文件长度")
                        Session("MYFILENAME2") = mytable2.Rows(0).Item("文件名称")
                    Case 3
                        Session("MYFILEDATA3") = mytable2.Rows(0).Item("文件内容")
                        Session("MYFILETYPE3") = mytable2.Rows(0).Item("文件格式")
                        Session("MYFILELEN3") = mytable2.Rows(0).Item("文件长度")
                        Session("MYFILENAME3") = mytable2.Rows(0).Item("文件名称")
                    Case 4
                        Session("MYFILEDATA4") = mytable2.Rows(0).Item("文件内容")
                        Session("MYFILETYPE4") = mytable2.Rows(0).Item("文件格式")
                        Session("MYFILELEN4") = mytable2.Rows(0).Item("文件长度")
                        Session("MYFILENAME4") = mytable2.Rows(0).Item("文件名称")
                End Select

            End If

        Next
        '将查询到的记录行数赋值 网格
        DataList1.DataSource = myCOL
        DataList1.DataBind()

    End Sub
    ''' <summary>
    ''' Same pattern as wjbmgridconn, for GZJTWJ into Datagrid3. Its click handler reads ID from
    ''' Cells(5).
    ''' </summary>
    Private Sub gridconn3()
        Session("my_sql") = "select top 5 文件标题,文件部门,文件作者,发布日期,点击次数,ID from GZJTWJ ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid3.DataSource = mytable1
                Datagrid3.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for DYWJ into Datagrid4.
    ''' </summary>
    Private Sub gridconn4()
        Session("my_sql") = "select top 5 文件标题,文件部门,文件作者,发布日期,点击次数,ID from DYWJ  ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid4.DataSource = mytable1
                Datagrid4.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for JWWJ into Datagrid5.
    ''' </summary>
    Private Sub gridconn5()
        Session("my_sql") = "select top 5  文件标题,文件部门,文件作者,发布日期,点击次数,ID from JWWJ  ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid5.DataSource = mytable1
                Datagrid5.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub gridconn6()
        ' Unlike the other loaders, this query has no TOP limit and selects every column, so
        ' DataGrid6 gets every HTTPUSE row.
        Session("my_sql") = "select * from HTTPUSE ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                DataGrid6.DataSource = mytable1
                DataGrid6.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The names do not line up here: gridconn7 loads JUWJ into Datagrid2, and its selection is
    ''' handled by Datagrid2_SelectedIndexChanged.
    ''' </summary>
    Private Sub gridconn7()
        Session("my_sql") = "select top 5 文件标题,文件部门,文件作者,发布日期,点击次数,ID from JUWJ  ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid2.DataSource = mytable1
                Datagrid2.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' gridconn8 loads DTGWJ into Datagrid7, which is handled by Datagrid7_SelectedIndexChanged.
    ''' </summary>
    Private Sub gridconn8()
        Session("my_sql") = "select top 5 文件标题,文件部门,文件作者,发布日期,点击次数,ID from DTGWJ  ORDER BY ID DESC"
        Dim mytable1 As DataTable
        mytable1 = READ_table(Session("my_sql"), sqlconnid)

        Try
            '将查询到的记录行数赋值 网格
            If mytable1.Rows.Count <> 0 Then
                Datagrid7.DataSource = mytable1
                Datagrid7.DataBind()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each LinkButton handler passes a heading, the full listing query and the table name through
    ''' the session before transferring. The picture section goes to IMGWJserver.ASPX, while the
    ''' document sections go to WJBMserver.ASPX.
    ''' </summary>
    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        '点击进入图片专栏
        Session("HU_JXTX") = "图片新闻信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from IMGWJ  ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "IMGWJ"
     

        ' Server.Transfer ends processing of this page, so any code placed after it would not run.
        Server.Transfer("aspfile/IMGWJserver.ASPX")
    End Sub

    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        '点击进入管理机构
        Session("HU_JXTX") = "教育教学制度汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID  from GZJTWJ  ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "GZJTWJ"
        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        '点击进入德育处
        Session("HU_JXTX") = "德育工作信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from DYWJ  ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "DYWJ"
        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub


    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton5.Click
        '点击进入教务处
        Session("HU_JXTX") = "教学工作信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from JWWJ  ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "JWWJ"
        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub

    ''' <summary>
    ''' Each grid selection handler reads the sixth cell, which matches ID's position in the loader
    ''' query. It then stores a single-row query in Session("LOCAPAGE") and the table name in
    ''' Session("MYSQLDATANAME") for the detail page.
    ''' </summary>
    Private Sub Datagrid3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid3.SelectedIndexChanged
        '点击管理机构ID然后DATAGRID连接到其他操作网页 
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid3.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from GZJTWJ WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "GZJTWJ"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")
    End Sub

    Private Sub Datagrid4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid4.SelectedIndexChanged
        '点击德育处ID然后DATAGRID连接到其他操作网页 
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid4.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from DYWJ WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "DYWJ"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")
    End Sub

    Private Sub Datagrid5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid5.SelectedIndexChanged
        '点击教务处ID然后DATAGRID连接到其他操作网页 
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid5.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from JWWJ WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "JWWJ"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")
    End Sub

    Private Sub Datagrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid1.SelectedIndexChanged
        '点击文件标题ID然后DATAGRID连接到其他操作网页 
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid1.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from WJBM WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "WJBM"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        '点击进入最新信息
        Session("HU_JXTX") = "校园新闻信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from WJBM ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "WJBM"

        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '如果没有登陆成功点击注册按钮，然后连接到注册页面进行注册 
        Server.Transfer("aspfile/USER1.ASPX")
    End Sub

   

    ''' <summary>
    ''' Logout clears every login-related session key. Login runs its checks in a fixed order:
    ''' verification code, empty fields, allowed characters, then the database lookup. Each failure
    ''' shows an alert and issues a new verification code, so a code cannot be reused after a failed
    ''' attempt.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '用户在主页面进行点击登陆或者注销操作可分二种情况，一是当用户没有登陆成功，点击的是登陆按钮，二是已经登陆成功，
        '点击的是注销，如点击二种，需要做相应的操作 
        Dim USER_Name, User_PWD As String  '定义变量用于保存用户姓名和密码
        ' Both conditions must hold for logout. Page_Load has already set the caption from the
        ' session in this same request.
        If Session("USERNAME") <> "" And Button1.Text = "注销" Then '如果点击的是注销按钮
            '将所有有关用户登陆的SESSION的值置为无效值 
            Session("USERNAME") = ""
            Session("USERID") = 0
            Session("UserCheckTF") = 0
            Session("USETF") = False
            Session("SYSTEMADMIN") = False
            Session("jwgl_log_user") = ""
            Session("jwgl_log_tf") = False
            Session("CheckEditORaddi") = False
            Session("VFPvsSQL") = False
            Button1.Text = "登陆"
            Label4.Text = "用户登陆"

        Else



            ''论坛内容必须写的是登陆的按钮
            If Trim(TextBox3.Text) <> Session("MYCHECKNUBR_INT") Then
                MYALLMsgBox("验正码不正确，请重新输入") '当验证码不正确的时候
                Session("MYCHECKNUBR_INT") = mynumbr()
                Button3.Text = Session("MYCHECKNUBR_INT")

            ElseIf TextBox1.Text = "" Or TextBox2.Text = "" Then '当用户密码和用户姓名为空的时候
                MYALLMsgBox("用户登陆帐户或者密码不能为空，请重新输入")
                Session("MYCHECKNUBR_INT") = mynumbr()
                Button3.Text = Session("MYCHECKNUBR_INT")

            Else

                Dim USER_INPUT_TF As String
                ' The allowed characters are ASCII letters, digits, underscore and *&%$#!. A space
                ' or an apostrophe, for example, fails the check.
                USER_INPUT_TF = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz*&%$#!0123456789_"
                If ValidateInput(USER_INPUT_TF, TextBox1.Text) = True Then
                    USER_Name = Trim(TextBox1.Text)
                Else
                    MYALLMsgBox("用户登陆帐户不规范，请重新输入用户姓名") '当用户帐户含有非法字符的时候
                    Session("MYCHECKNUBR_INT") = mynumbr()
                    Button3.Text = Session("MYCHECKNUBR_INT")
                    Exit Sub
                End If
                If ValidateInput(USER_INPUT_TF, TextBox2.Text) = True Then
                    User_PWD = Trim(TextBox2.Text)
                Else
                    MYALLMsgBox("用户登陆密码不规范，请重新输入用户密码") '当用户密码含有非法字符的时候
                    Session("MYCHECKNUBR_INT") = mynumbr()
                    Button3.Text = Session("MYCHECKNUBR_INT")
                    Exit Sub
                End If

                '数据库查询操作
                Dim mytable1 As DataTable

                '初始连接条 
                Try
                    ' The name and password go into the query text only after ValidateInput has
                    ' accepted both.
                    Session("my_sql") = "select * from WJUSER where 用户呢称='" & USER_Name & "' AND 用户密码='" & User_PWD & "'"
                    mytable1 = READ_table(Session("my_sql"), sqlconnid)

                    ' Only the first matching row is used. On success the verification code is not
                    ' regenerated.
                    If mytable1.Rows.Count <> 0 Then '当记录表非空的时候，表明找到用户名和密码一致的记录，保存有关信息到SESSION 
                        Session("USERNAME") = mytable1.Rows(0).Item("用户呢称")
                        Session("USETF") = mytable1.Rows(0).Item("用户权限") '获取用户权限
                        Session("SYSTEMADMIN") = mytable1.Rows(0).Item("系统管理")  '获取用户是否系统管理 
                        Session("USERID") = mytable1.Rows(0).Item("ID")
                        Session("UserCheckTF") = mytable1.Rows(0).Item("用户注册") '获取用户是否注册
                        ' Only administrators get the jwgl_log_* and VFPvsSQL flags set. Logout
                        ' resets all of them.
                        If Session("SYSTEMADMIN") = True Then  '当用户是系统管理员时
                            Session("jwgl_log_user") = Session("USERNAME")
                            Session("jwgl_log_tf") = True

                            Session("VFPvsSQL") = True
                        End If
                        Label4.Text = Session("USERNAME") & "欢迎您"

                        Button1.Text = "注销"
                        MYALLMsgBox(Session("USERNAME") & "欢迎您登陆本信息平台，本平台可提供您需要的资源信息！")
                    Else
                        MYALLMsgBox("用户帐户不正确或者密码不正确!,请重新输入。")
                        Session("MYCHECKNUBR_INT") = mynumbr()
                        Button3.Text = Session("MYCHECKNUBR_INT")
                    End If

                Catch ex As Exception
                    MYALLMsgBox(ex.Message)
                    Session("MYCHECKNUBR_INT") = mynumbr()
                    Button3.Text = Session("MYCHECKNUBR_INT")

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' The message is placed inside a single-quoted JavaScript alert call written to ltlAlert. Each
    ''' call replaces the previous text, so only the last message set during a request remains.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        '   将字符串中所有特殊符号进行转义

        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        ' Line feeds become the \n escape and carriage returns are dropped, so a CR LF pair ends
        ' up as a single \n.
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")

        ltlAlert.Text = "alert('" & message & "')"
    End Sub
    ''' <summary>
    ''' Returns False at the first character not found in validchars. Empty input skips the loop and
    ''' returns True, which is why Button1_Click checks for empty fields first.
    ''' </summary>
    Private Function ValidateInput(ByVal validchars As String, ByVal userinput As String) As Boolean

        Dim objchar As Char

        For Each objchar In userinput
            If validchars.IndexOf(objchar) < 0 Then
                Return False
            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' The selected DataList item holds a Label5 control, whose text is read and converted to an
    ''' IMGWJ ID. The single-row query and table name are then passed to LISTIMGWJ.ASPX through the
    ''' session.
    ''' </summary>
    Private Sub DataList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataList1.SelectedIndexChanged
        Dim lblDetails As Label = CType(DataList1.SelectedItem.FindControl("Label5"), Label)
        Dim book_ID As Integer = System.Convert.ToInt64(lblDetails.Text)
        Session("LOCAPAGE") = "select * from IMGWJ WHERE ID=" & CStr(book_ID)
        Session("MYSQLDATANAME") = "IMGWJ"
        Server.Transfer("aspfile/LISTIMGWJ.ASPX")
    End Sub
    ''' <summary>
    ''' Decrypts the file with DecryptFile1, splits the result at carriage returns and turns each
    ''' chunk's numeric value into one character with Chr(Val(...)). On any error it shows the
    ''' message and transfers to JWGLERR1.ASPX.
    ''' </summary>
    Private Function locSchoolName(ByVal filename As String, ByVal key As String) As String
        Dim NEWTEXT, TEXT1, info As String
        NEWTEXT = ""
        Try
            TEXT1 = ""
            info = ""

            TEXT1 = DecryptFile1(filename, key)
            Dim myi1 As Integer = 1
            For myi1 = 1 To TEXT1.Length - 1
                If Asc(Mid(TEXT1, myi1, 1)) = 13 Then
                    ' The carriage return itself is added to info after the reset, so each later
                    ' chunk starts with it before Val reads the number.
                    NEWTEXT = NEWTEXT + Chr(Val(info))
                    info = ""
                End If
                info = info + Mid(TEXT1, myi1, 1)
            Next
            ' The chunk after the last carriage return is added here, because the loop only adds a
            ' chunk when it reaches a carriage return.
            NEWTEXT = NEWTEXT + Chr(Val(info))

        Catch ex As Exception
            MYALLMsgBox(ex.Message)

            ' Server.Transfer stops this request, so the Return below is not reached after an
            ' error.
            Server.Transfer("aspfile/JWGLERR1.ASPX")

        End Try
        Return NEWTEXT
    End Function

    Private Sub Datagrid2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid2.SelectedIndexChanged
        '点击进入总务处
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid2.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from JUWJ WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "JUWJ"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")
    End Sub

    Private Sub Datagrid7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datagrid7.SelectedIndexChanged
        '点击进入党工团
        Dim WJ_ID As Long = System.Convert.ToInt64(Trim(Datagrid7.SelectedItem.Cells(5).Text))
        Session("LOCAPAGE") = "select * from DTGWJ WHERE ID=" & CStr(WJ_ID)
        Session("MYSQLDATANAME") = "DTGWJ"
        Server.Transfer("aspfile/LISTBWWJ.ASPX")

    End Sub

    ''' <summary>
    ''' Opens the full JUWJ listing with its heading, which matches the section that gridconn7
    ''' fills.
    ''' </summary>
    Private Sub Linkbutton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton7.Click
        Session("HU_JXTX") = "总务工作信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from JUWJ ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "JUWJ"
        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub

    ''' <summary>
    ''' Opens the full DTGWJ listing, which matches the section that gridconn8 fills.
    ''' </summary>
    Private Sub Linkbutton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton8.Click
        Session("HU_JXTX") = "党工团工作信息汇编"
        Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from DTGWJ ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "DTGWJ"
        Server.Transfer("aspfile/WJBMserver.ASPX")
    End Sub

    ''' <summary>
    ''' Lets the user ask for a new verification code. The session value and the caption change
    ''' together, so the check in Button1_Click always matches what is displayed.
    ''' </summary>
    Protected Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Session("MYCHECKNUBR_INT") = mynumbr()
        Button3.Text = Session("MYCHECKNUBR_INT")
    End Sub

End Class
