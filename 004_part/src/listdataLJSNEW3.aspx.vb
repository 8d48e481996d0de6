Imports System.Drawing
Imports System.Web.UI.WebControls

Partial Class listdataLJSNEW3
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '对象设计器所必需的。
        InitializeComponent()
    End Sub

#End Region

#Region " 管理事件 "

    ''' <summary>
    ''' Runs on every request, postbacks included. If either session value is empty, the message is
    ''' written and Response.End stops the request, so the profile is never loaded. Only the first,
    ''' non-postback request fills the form; later postbacks keep the control values the page
    ''' already holds.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        '在此处放置初始化页的用户代码

        '判断是否非法用户
        If Session("HU_LOAD_NAME") = "" Or Session("MY_PISF_no") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Me.Page.IsPostBack = False Then
            load_hu_namedata()
        End If
    End Sub

    Private Sub Page_Unload(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Unload

    End Sub

#End Region

#Region " 管理函数 "

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function sql_text(ByVal my_value As Object) As String
        Return Replace(CStr(my_value), "'", "''")
    End Function

    Private Sub load_hu_namedata()
        ' With this in effect, any line that throws is skipped and the next one runs. For example,
        ' a DBNull column or a SelectedValue not among the list items leaves that one control as
        ' it was, and the rest of the form still fills.
        On Error Resume Next
        Dim my_rs As DataTable

        ' Cleared first so that, when no single matching row is found, the form shows blanks
        ' instead of values from before.
        HUTEXT1.Text = ""
        HUTEXT2.Text = ""
        HUTEXT3.Text = ""
        HUTEXT4.Text = ""
        HUTEXT5.Text = ""

        HUTEXT6.Text = ""
        HUTEXT7.Text = ""
        HUTEXT8.Text = ""
        HUTEXT9.Text = ""
        HUTEXT10.Text = ""

        HUTEXT11.Text = ""
        HUTEXT12.Text = ""
        HUTEXT13.Text = ""
        HUTEXT14.Text = ""
        hutext15.Text = ""

        HUTEXT16.Text = ""

        ' The query is kept in Session("my_sql"), the same slot the grid buttons and MY_GRIDLOCA
        ' use. MY_PISF_DADE_YAE is appended without quotes, so it is read as a numeric literal.
        Session("my_sql") = "SELECT * FROM LJS WHERE 学号='" & sql_text(Session("MY_PISF_no")) & "' AND 姓名='" & sql_text(Trim(Session("HU_LOAD_NAME"))) & "' AND 届别=" & Session("MY_PISF_DADE_YAE")

        my_rs = Module1.READ_table(Session("my_sql"), sqlconnid)

        ' The form is filled only when exactly one row matches. Zero or several rows take the Else
        ' branch.
        If my_rs.Rows.Count = 1 Then
            HUTEXT1.Text = my_rs.Rows(0).Item("学号")
            HUTEXT2.Text = my_rs.Rows(0).Item("统编号")
            HUTEXT3.Text = my_rs.Rows(0).Item("姓名")
            HUTEXT4.Text = my_rs.Rows(0).Item("出生")
            ' Str puts a leading space before non-negative numbers, so an age of 18 shows as "
            ' 18".
            HUTEXT5.Text = Str(my_rs.Rows(0).Item("年龄"))

            HUTEXT6.Text = my_rs.Rows(0).Item("籍贯")
            HUTEXT7.Text = my_rs.Rows(0).Item("入学时间")
            HUTEXT8.Text = my_rs.Rows(0).Item("家长姓名")
            HUTEXT9.Text = my_rs.Rows(0).Item("家庭地址")
            HUTEXT10.Text = my_rs.Rows(0).Item("电话")

            HUTEXT11.Text = my_rs.Rows(0).Item("家庭详址")
            HUTEXT12.Text = Trim(my_rs.Rows(0).Item("毕业去向"))
            HUTEXT13.Text = my_rs.Rows(0).Item("去向地方")
            HUTEXT14.Text = my_rs.Rows(0).Item("政治面貌")
            hutext15.Text = my_rs.Rows(0).Item("班别")

            HUTEXT16.Text = my_rs.Rows(0).Item("民族")

            HUList1.SelectedValue = Trim(my_rs.Rows(0).Item("入学方式"))
            HUList2.SelectedValue = Trim(my_rs.Rows(0).Item("户口所在地"))
            HUList3.SelectedValue = Trim(my_rs.Rows(0).Item("家长职业"))

            Textbox1.Text = Trim(my_rs.Rows(0).Item("毕业类别"))
            Textbox2.Text = my_rs.Rows(0).Item("届别")
            hubList1.SelectedValue = Trim(my_rs.Rows(0).Item("性别"))

            ' The photo values go into Session rather than onto the page. The Else branch resets
            ' them so that photo values from an earlier lookup are not left in the session.
            Session("MYFILEDATA") = my_rs.Rows(0).Item("相片")
            Session("MYFILETYPE") = my_rs.Rows(0).Item("相片格式")
            Session("MYFILELEN") = my_rs.Rows(0).Item("相片长度")
            Session("MYFILENAME") = my_rs.Rows(0).Item("相片名称")

        Else
            Session("MYFILEDATA") = 0
            Session("MYFILETYPE") = ""
            Session("MYFILELEN") = 0
            Session("MYFILENAME") = ""
        End If

        HUImage1.ImageUrl = "imageout.aspx"

        Label1.Text = Session("HU_LOAD_NAME") & "毕业生学籍查询表"
        ' The caption and grid stay hidden until one of the link buttons fills them.
        Label28.Visible = False
        DataGrid1.Visible = False
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LinkButton1.Click
        Response.Redirect("../index.aspx")
    End Sub

    Private Sub my_load()
    End Sub

    ''' <summary>
    ''' Builds the column list from seven fixed columns plus one per row of KIM. For example, two
    ''' subject rows "语文" and "数学" give "学年度,…,姓名,语文,数学". An empty KIM leaves only the fixed seven.
    ''' </summary>
    Private Sub LinkButton5_Click(sender As Object, e As EventArgs) Handles LinkButton5.Click
        Dim my_columns As String
        Dim i As Integer
        Dim my_Rs As DataTable

        Session("my_sql") = "SELECT * FROM KIM"
        my_Rs = Module1.READ_table(Session("my_sql"), sqlconnid)

        my_columns = "学年度,学期,考试类型,班别,班主任,学号,姓名"

        For i = 0 To my_Rs.Rows.Count - 1
            my_columns = my_columns & "," & Trim(my_Rs.Rows(i).Item("科目"))
        Next

        ' When checked, rows are matched by name alone, so results under any student number with
        ' the same name are included. When unchecked, the number must match too.
        If CheckBox1.Checked = True Then
            Session("my_sql") = "SELECT  " & my_columns & "  FROM LJS_QS WHERE 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session("my_sql") = "SELECT  " & my_columns & "  FROM LJS_QS WHERE 学号='" & sql_text(Session("MY_PISF_no")) & "' AND 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If

        Label28.Text = Session("HU_LOAD_NAME") + "学生历年考试成绩表"

        MY_GRIDLOCA()

    End Sub

    ''' <summary>
    ''' Same pattern as LinkButton5, but with a fixed column list taken from JLSF.
    ''' </summary>
    Private Sub LinkButton6_Click(sender As Object, e As EventArgs) Handles LinkButton6.Click
        If CheckBox1.Checked = True Then
            Session("my_sql") = "SELECT 学年度,学期,姓名,班别,记录,日期,奖罚 FROM JLSF WHERE 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session("my_sql") = "SELECT 学年度,学期,姓名,班别,记录,日期,奖罚 FROM JLSF WHERE 学号='" & sql_text(Session("MY_PISF_no")) & "' AND 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If

        Label28.Text = Session("HU_LOAD_NAME") + "学生历年获奖处分情况表"

        MY_GRIDLOCA()

    End Sub

    ''' <summary>
    ''' Same pattern again, with a fixed column list taken from HU_PI.
    ''' </summary>
    Private Sub LinkButton7_Click(sender As Object, e As EventArgs) Handles LinkButton7.Click
        If CheckBox1.Checked = True Then
            Session("my_sql") = "SELECT 学年度,学期,姓名,班别,德育量化,请假,旷课,迟到,早退,班任评语,班主任 FROM HU_PI WHERE 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session("my_sql") = "SELECT 学年度,学期,姓名,班别,德育量化,请假,旷课,迟到,早退,班任评语,班主任 FROM HU_PI WHERE 学号='" & sql_text(Session("MY_PISF_no")) & "' AND 姓名='" & sql_text(Session("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If

        Label28.Text = Session("HU_LOAD_NAME") + "学生历年德育及评语表"

        MY_GRIDLOCA()

    End Sub

    ''' <summary>
    ''' Runs whatever query is in Session("my_sql"), so each caller must set it first. It shows the
    ''' caption and grid, then binds the returned table.
    ''' </summary>
    Private Sub MY_GRIDLOCA()

        Label28.Visible = True
        DataGrid1.Visible = True

        Dim my_Rs = Module1.READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = my_Rs
        DataGrid1.DataBind()

    End Sub

#End Region

End Class
