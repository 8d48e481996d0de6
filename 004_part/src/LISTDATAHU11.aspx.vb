''' <summary>
''' Provides a student-record lookup page that fills grade and class drop-downs, lists the matching
''' students and shows one student's details. It first checks that the session holds a logged-in
''' user. The grade and class drop-downs are filled from the NEJ and PBJ tables. MY_LOCAHU lists the
''' matching students from HU in ListBox1, and load_hu_namedata shows the selected student's fields
''' in the text boxes and lists. Methods pass state through session keys: nejl and pbjl hold the
''' grade and class choices, MY_PISF_no and HU_LOAD_NAME hold the chosen student's number and name,
''' and my_sql carries each query to READ_table. Selecting a student must set MY_PISF_no and
''' HU_LOAD_NAME before load_hu_namedata runs. The three history link buttons reuse those keys to
''' fill DataGrid1 through MY_GRIDLOCA.
''' </summary>
Public Class listdatahu11
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    ''' <summary>
    ''' Designer-declared controls: HUTEXT1–HUTEXT16, HUList1–HUList5 and hubList1 show the selected
    ''' student's fields, ListBox1 lists the students of the chosen class, and Label28 with
    ''' DataGrid1 show the history tables.
    ''' </summary>
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents LinkButton7 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton6 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents Linkbutton4 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents Linkbutton3 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents Label27 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT14 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label26 As System.Web.UI.WebControls.Label
    Protected WithEvents Label25 As System.Web.UI.WebControls.Label
    Protected WithEvents Label24 As System.Web.UI.WebControls.Label
    Protected WithEvents HUList2 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents Label23 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT13 As System.Web.UI.WebControls.TextBox
    Protected WithEvents HUTEXT12 As System.Web.UI.WebControls.TextBox
    Protected WithEvents HUList5 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents HUList4 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents Label22 As System.Web.UI.WebControls.Label
    Protected WithEvents Label21 As System.Web.UI.WebControls.Label
    Protected WithEvents Label20 As System.Web.UI.WebControls.Label
    Protected WithEvents Label19 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT11 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label18 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT9 As System.Web.UI.WebControls.TextBox
    Protected WithEvents HUTEXT10 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label17 As System.Web.UI.WebControls.Label
    Protected WithEvents Label16 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT8 As System.Web.UI.WebControls.TextBox
    Protected WithEvents HUList3 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents Label15 As System.Web.UI.WebControls.Label
    Protected WithEvents Label14 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT7 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label13 As System.Web.UI.WebControls.Label
    Protected WithEvents Label12 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT5 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label11 As System.Web.UI.WebControls.Label
    Protected WithEvents Label10 As System.Web.UI.WebControls.Label
    Protected WithEvents Label9 As System.Web.UI.WebControls.Label
    Protected WithEvents Label8 As System.Web.UI.WebControls.Label
    Protected WithEvents hutext15 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label7 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT4 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label6 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT2 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label5 As System.Web.UI.WebControls.Label
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT3 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label3 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT6 As System.Web.UI.WebControls.TextBox
    Protected WithEvents HUTEXT1 As System.Web.UI.WebControls.TextBox
    Protected WithEvents DropDownList1 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList2 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents ListBox1 As System.Web.UI.WebControls.ListBox
    Protected WithEvents Label2 As System.Web.UI.WebControls.Label
    Protected WithEvents HUTEXT16 As System.Web.UI.WebControls.TextBox
    Protected WithEvents hubList1 As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents HUList1 As System.Web.UI.WebControls.DropDownList
    Protected WithEvents HUImage1 As System.Web.UI.WebControls.Image
    Protected WithEvents LinkButton1 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton2 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton5 As System.Web.UI.WebControls.LinkButton
    Protected WithEvents DataGrid1 As System.Web.UI.WebControls.DataGrid
    Protected WithEvents Label28 As System.Web.UI.WebControls.Label
    Protected WithEvents CheckBox1 As System.Web.UI.WebControls.CheckBox
    Protected WithEvents Form1 As System.Web.UI.HtmlControls.HtmlForm

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' A missing or empty jwgl_log_user session value writes a message and ends the response before
    ''' any data is read. The lists are built only on the first request; postbacks keep them through
    ''' view state and react in the event handlers.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session.Item("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then

            Call my_load()
        End If
    End Sub
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL string literal, e.g. O'Neil
    ''' becomes O''Neil. Every query in this page passes user or session values through it.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function
    ''' <summary>
    ''' Clears the detail boxes, copies the current drop-down choices into session, and rebuilds
    ''' ListBox1 from the HU rows of the chosen class whose 学籍变动 is empty, 入 or 复. With On Error
    ''' Resume Next, a failing step is skipped silently and the next one runs.
    ''' </summary>
    Private Sub MY_LOCAHU()
        On Error Resume Next
        Me.HUTEXT1.Text = ""
        Me.HUTEXT2.Text = ""
        Me.HUTEXT3.Text = ""
        Me.HUTEXT4.Text = ""
        Me.HUTEXT5.Text = ""
        Me.HUTEXT6.Text = ""
        Me.HUTEXT7.Text = ""
        Me.HUTEXT8.Text = ""
        Me.HUTEXT9.Text = ""
        Me.HUTEXT10.Text = ""
        Me.HUTEXT11.Text = ""
        Me.HUTEXT12.Text = ""
        Me.HUTEXT13.Text = ""
        Me.HUTEXT14.Text = ""
        Me.hutext15.Text = ""
        Me.HUTEXT16.Text = ""
        Session.Item("nejl") = Me.DropDownList1.SelectedValue
        Session.Item("pbjl") = Me.DropDownList2.SelectedValue
        ' The choice 全级 makes the class filter the grade value alone; the Else branch joins grade
        ' and class text, so grade "2021" with class "01" filters on "202101".
        If Session.Item("pbjl") = "全级" Then
            Dim DB_BJ As String
            DB_BJ = Session.Item("nejl")
            Dim myhu As DataTable
            Session.Item("my_sql") = "SELECT * FROM HU where 班别='" & SqlText(DB_BJ) & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
            myhu = READ_table(Session.Item("my_sql"), sqlconnid)
            Me.ListBox1.Items.Clear()
            Dim ix1 As Integer
            Dim ix_j As Integer
            Dim t_text As String

            ' Each item is the student number left-padded with asterisks to ten characters, then
            ' two spaces and the name, so number 12345 becomes "*****12345  " followed by the
            ' name. ListBox1_SelectedIndexChanged parses this exact layout. A number of ten or
            ' more characters gets no asterisks.
            For ix1 = 0 To myhu.Rows.Count - 1
                t_text = ""
                For ix_j = 1 To 10 - Len(Trim(myhu.Rows(ix1).Item("学号")))
                    t_text = t_text + "*"
                Next
                Me.ListBox1.Items.Add(t_text & Trim(myhu.Rows(ix1).Item("学号")) + "  " & Trim(myhu.Rows(ix1).Item("姓名")))
            Next
            ' The last student in the list is preselected. With no students, load_hu_namedata
            ' still runs and queries with whatever MY_PISF_no and HU_LOAD_NAME the session already
            ' holds.
            If Me.ListBox1.Items.Count >= 1 Then
                Me.ListBox1.Items(Me.ListBox1.Items.Count - 1).Selected = True
                ' load_hu_namedata finds the student from the session keys MY_PISF_no and
                ' HU_LOAD_NAME, so they are set from the preselected item first.
                Call ListBox1_SelectedIndexChanged(Me.ListBox1, System.EventArgs.Empty)
            Else
                Call load_hu_namedata()
            End If
        Else
            ' Same listing as above, but the class filter is the grade and class text
            ' concatenated.
            Dim DB_BJ As String
            DB_BJ = Session.Item("nejl") & Session.Item("pbjl")
            Dim myhu As DataTable
            Session.Item("my_sql") = "SELECT * FROM HU where 班别='" & SqlText(DB_BJ) & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
            myhu = READ_table(Session.Item("my_sql"), sqlconnid)
            Me.ListBox1.Items.Clear()
            Dim ix1 As Integer
            Dim ix_j As Integer
            Dim t_text As String

            For ix1 = 0 To myhu.Rows.Count - 1
                t_text = ""
                For ix_j = 1 To 10 - Len(Trim(myhu.Rows(ix1).Item("学号")))
                    t_text = t_text + "*"
                Next
                Me.ListBox1.Items.Add(t_text & Trim(myhu.Rows(ix1).Item("学号")) + "  " & Trim(myhu.Rows(ix1).Item("姓名")))
            Next
            ' Setting Selected from code raises no SelectedIndexChanged event, so the handler is
            ' called directly to set the student keys from the preselected item.
            If Me.ListBox1.Items.Count >= 1 Then
                Me.ListBox1.Items(Me.ListBox1.Items.Count - 1).Selected = True
                Call ListBox1_SelectedIndexChanged(Me.ListBox1, System.EventArgs.Empty)
            Else
                Call load_hu_namedata()
            End If
        End If
    End Sub
    Private Sub Page_Unload(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Unload

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call MY_LOCAHU()
    End Sub

    ''' <summary>
    ''' Changing the class rebuilds the student list and reloads the details for the new last
    ''' student.
    ''' </summary>
    Private Sub DropDownList2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList2.SelectedIndexChanged
        Call MY_LOCAHU()
    End Sub

    ''' <summary>
    ''' Characters 13 onward of the item are taken as the name, skipping the ten-character padded
    ''' number and two spaces. The first ten characters, with asterisks dropped, give the number.
    ''' For example, "*****12345  Li" yields name "Li" and number "12345".
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Session.Item("HU_LOAD_NAME") = Mid(Trim(Me.ListBox1.SelectedValue), 13, Len(Trim(Me.ListBox1.SelectedValue)) - 12)
        Dim my_no As String
        Dim ni As Integer
        Dim no_static As String
        my_no = Mid(Trim(Me.ListBox1.SelectedValue), 1, 10)
        no_static = ""
        For ni = 1 To 10
            If Mid(my_no, ni, 1) <> "*" Then
                no_static = no_static + Mid(my_no, ni, 1)
            End If
        Next
        Session.Item("MY_PISF_no") = no_static
        Call load_hu_namedata()

    End Sub
    ''' <summary>
    ''' Clears the boxes, re-reads the drop-down choices, and queries HU for the student matching
    ''' number, class, status and name. The fields are filled only when exactly one row matches. On
    ''' Error Resume Next makes a failing line, such as a value absent from a drop-down's items, be
    ''' skipped while the rest continue.
    ''' </summary>
    Private Sub load_hu_namedata()
        On Error Resume Next

        Me.HUTEXT1.Text = ""
        Me.HUTEXT2.Text = ""
        Me.HUTEXT3.Text = ""
        Me.HUTEXT4.Text = ""
        Me.HUTEXT5.Text = ""
        Me.HUTEXT6.Text = ""
        Me.HUTEXT7.Text = ""
        Me.HUTEXT8.Text = ""
        Me.HUTEXT9.Text = ""
        Me.HUTEXT10.Text = ""
        Me.HUTEXT11.Text = ""
        Me.HUTEXT12.Text = ""
        Me.HUTEXT13.Text = ""
        Me.HUTEXT14.Text = ""
        Me.hutext15.Text = ""
        Me.HUTEXT16.Text = ""



        Session.Item("nejl") = Me.DropDownList1.SelectedValue
        Session.Item("pbjl") = Me.DropDownList2.SelectedValue

        Dim myhu As DataTable
        ' The class filter follows the same rule as MY_LOCAHU: the grade alone for 全级, otherwise
        ' grade plus class.
        Session.Item("my_sql") = "SELECT * FROM HU where 学号='" & SqlText(Session.Item("MY_PISF_no")) & "' AND 班别='" & SqlText(IIf(Session.Item("pbjl") = "全级", Session.Item("nejl"), Session.Item("nejl") + Session.Item("pbjl"))) & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') AND 姓名='" & SqlText(Trim(Session.Item("HU_LOAD_NAME"))) & "'"


        myhu = READ_table(Session.Item("my_sql"), sqlconnid)


        ' Zero or several matches leave every box empty and reset the photo session keys to zero
        ' or empty values.
        If myhu.Rows.Count = 1 Then

            Me.HUTEXT1.Text = myhu.Rows(0).Item("学号")
            Me.HUTEXT2.Text = myhu.Rows(0).Item("统编号")
            Me.HUTEXT3.Text = myhu.Rows(0).Item("姓名")
            Me.HUTEXT4.Text = myhu.Rows(0).Item("出生")
            ' Age is the current year minus the first four characters of 出生, ignoring month and
            ' day, so it can be one more than the true age.
            Me.HUTEXT5.Text = Date.Now.Year - CInt(Mid(Trim(myhu.Rows(0).Item("出生")), 1, 4))
            Me.HUTEXT6.Text = myhu.Rows(0).Item("籍贯")
            Me.HUTEXT7.Text = myhu.Rows(0).Item("入学时间")
            Me.HUTEXT8.Text = myhu.Rows(0).Item("家长姓名")
            Me.HUTEXT9.Text = myhu.Rows(0).Item("家庭地址")
            Me.HUTEXT10.Text = myhu.Rows(0).Item("电话")
            Me.HUTEXT11.Text = myhu.Rows(0).Item("家庭详址")
            Me.HUTEXT12.Text = myhu.Rows(0).Item("变动时间")
            Me.HUTEXT13.Text = myhu.Rows(0).Item("变动去向")
            Me.HUTEXT14.Text = myhu.Rows(0).Item("政治面貌")
            Me.hutext15.Text = myhu.Rows(0).Item("班别")
            Me.HUTEXT16.Text = myhu.Rows(0).Item("民族")
            Me.HUList1.SelectedValue = Trim(myhu.Rows(0).Item("入学方式"))
            Me.HUList2.SelectedValue = Trim(myhu.Rows(0).Item("户口所在地"))
            Me.HUList3.SelectedValue = Trim(myhu.Rows(0).Item("家长职业"))
            Me.HUList4.SelectedValue = Trim(myhu.Rows(0).Item("学籍变动"))
            Me.HUList5.SelectedValue = Trim(myhu.Rows(0).Item("变动原因"))
            Me.hubList1.SelectedValue = Trim(myhu.Rows(0).Item("性别"))

            ' The photo bytes, format, length and name are kept in session keys; the image below
            ' is pointed at imageout.aspx.
            Session.Item("MYFILEDATA") = myhu.Rows(0).Item("相片")
            Session.Item("MYFILETYPE") = myhu.Rows(0).Item("相片格式")
            Session.Item("MYFILELEN") = myhu.Rows(0).Item("相片长度")
            Session.Item("MYFILENAME") = myhu.Rows(0).Item("相片名称")

        Else
            Session.Item("MYFILEDATA") = 0
            Session.Item("MYFILETYPE") = ""
            Session.Item("MYFILELEN") = 0
            Session.Item("MYFILENAME") = ""
        End If

        ' The image URL is set on every load, whether or not a student matched.
        Me.HUImage1.ImageUrl = "imageout.aspx"

        Me.Label1.Text = Session.Item("HU_LOAD_NAME") & "   学籍查询数据表"
        ' The history grid belongs to the previously shown student, so it is hidden until a link
        ' button is used again.
        Me.Label28.Visible = False
        Me.DataGrid1.Visible = False

    End Sub
    ''' <summary>
    ''' Server.Transfer runs myhulist.aspx on the server within the same request, keeping the
    ''' session and leaving the browser's address unchanged.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("myhulist.aspx")
    End Sub
    ''' <summary>
    ''' Fills the grade list from NEJ column 年级 and the class list from PBJ column 班级. It then
    ''' restores the earlier choices from nejl and pbjl and builds the student list. The selections
    ''' are restored only after both lists are filled, because SelectedValue picks among existing
    ''' items.
    ''' </summary>
    Private Sub my_load()

        Dim my_KC As DataTable
        Session.Item("my_sql") = "SELECT * FROM NEJ"
        Me.DropDownList1.Items.Clear()

        Dim ix As Integer
        my_KC = READ_table(Session.Item("my_sql"), sqlconnid)
        For ix = 0 To my_KC.Rows.Count - 1
            Me.DropDownList1.Items.Add(Trim(my_KC.Rows(ix).Item("年级")))
        Next
        my_KC.Dispose()
        Session.Item("my_sql") = "SELECT * FROM PBJ"
        Me.DropDownList2.Items.Clear()

        Dim ix1 As Integer
        my_KC = READ_table(Session.Item("my_sql"), sqlconnid)
        For ix1 = 0 To my_KC.Rows.Count - 1
            Me.DropDownList2.Items.Add(Trim(my_KC.Rows(ix1).Item("班级")))
        Next
        my_KC.Dispose()
        Me.DropDownList1.SelectedValue = Session.Item("nejl")
        Me.DropDownList2.SelectedValue = Session.Item("pbjl")

        Call MY_LOCAHU()
        Return

    End Sub

    ''' <summary>
    ''' Builds the column list from the fixed columns plus one column per subject row in KIM;
    ''' subjects A and B give "学年度,学期,考试类型,班别,班主任,学号,姓名,A,B". Subject names go into the SQL as
    ''' column names without quoting. Rows are sorted newest school year first, then term ascending.
    ''' </summary>
    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Dim MY_KCD As DataTable
        Dim my_text As String
        Dim i_ssx As Integer
        Session.Item("my_sql") = "SELECT * FROM KIM"
        MY_KCD = READ_table(Session.Item("my_sql"), sqlconnid)

        my_text = "学年度,学期,考试类型,班别,班主任,学号,姓名"
        For i_ssx = 0 To MY_KCD.Rows.Count - 1
            my_text = my_text & "," & Trim(MY_KCD.Rows(i_ssx).Item("科目"))
        Next

        ' With CheckBox1 checked, history is matched by name alone, so records from any student
        ' number with that name are included. Unchecked, both number and name must match.
        If Me.CheckBox1.Checked = True Then
            Session.Item("my_sql") = "SELECT  " & my_text & " FROM QS WHERE 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session.Item("my_sql") = "SELECT  " & my_text & " FROM QS WHERE 学号='" & SqlText(Session.Item("MY_PISF_no")) & "' AND 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If

        Me.Label28.Text = Session.Item("HU_LOAD_NAME") + "学生历年考试成绩表"
        Call MY_GRIDLOCA()
    End Sub

    ''' <summary>
    ''' Loads reward and penalty records from JLSF, using the same CheckBox1 matching rule and
    ''' ordering as the score history.
    ''' </summary>
    Private Sub LinkButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton6.Click
        If Me.CheckBox1.Checked = True Then
            Session.Item("my_sql") = "SELECT 学年度,学期,姓名,班别,记录,日期,奖罚 FROM JLSF WHERE 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session.Item("my_sql") = "SELECT 学年度,学期,姓名,班别,记录,日期,奖罚 FROM JLSF WHERE 学号='" & SqlText(Session.Item("MY_PISF_no")) & "' AND 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If
        Me.Label28.Text = Session.Item("HU_LOAD_NAME") + "学生历年获奖处分情况表"
        Call MY_GRIDLOCA()
    End Sub

    ''' <summary>
    ''' Loads conduct scores, attendance counts and teacher remarks from HU_PI, using the same
    ''' CheckBox1 matching rule and ordering.
    ''' </summary>
    Private Sub LinkButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton7.Click
        If Me.CheckBox1.Checked = True Then
            Session.Item("my_sql") = "SELECT 学年度,学期,姓名,班别,德育量化,请假,旷课,迟到,早退,班任评语,班主任 FROM HU_PI WHERE 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        Else
            Session.Item("my_sql") = "SELECT 学年度,学期,姓名,班别,德育量化,请假,旷课,迟到,早退,班任评语,班主任 FROM HU_PI WHERE 学号='" & SqlText(Session.Item("MY_PISF_no")) & "' AND 姓名='" & SqlText(Session.Item("HU_LOAD_NAME")) & "' order by 学年度 DESC ,学期 ASC"
        End If
        Me.Label28.Text = Session.Item("HU_LOAD_NAME") + "学生历年德育及评语表"
        Call MY_GRIDLOCA()
    End Sub
    ''' <summary>
    ''' Runs whatever query the caller left in my_sql, so callers must set it first. It then shows
    ''' Label28 and DataGrid1, which load_hu_namedata hides.
    ''' </summary>
    Private Sub MY_GRIDLOCA()
        Me.Label28.Visible = True
        Me.DataGrid1.Visible = True
        Dim my_KC As DataTable
        my_KC = READ_table(Session.Item("my_sql"), sqlconnid)
        Me.DataGrid1.DataSource = my_KC
        Me.DataGrid1.DataBind()
    End Sub

    ''' <summary>
    ''' Changing the grade rebuilds the student list and details with the new grade and the current
    ''' class choice.
    ''' </summary>
    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        Call MY_LOCAHU()
    End Sub

End Class
