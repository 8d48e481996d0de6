Imports System.Data
Imports System.Data.SqlClient
Partial Class myJWGL_LOG1
    Inherits System.Web.UI.Page
    Dim MY_PISF_MEM As String

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: 该方法调用是 Web 窗体设计器所必需的
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing session entry compares equal to the empty string in VB, so a user who is not
        ' logged in and a blank user name are both stopped here.
        If Session("jwgl_log_user") = "" Then '用户未登录

            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End stops the request, so none of the loading below runs for a user who is
            ' not logged in.
            Response.End()
        End If
        ' Only the first request fills the grid and the lists; on postbacks the controls keep
        ' their state, and the click handlers call MY_GRIDLOCA again when the data changes.
        If Page.IsPostBack = False Then
            '用GRIDVIEW 显示记录
            MY_GRIDLOCA()
            MY_LOAD()
        End If
    End Sub
    ''' <summary>
    ''' Any exception from MYCONNADOvfp sends the browser to the error page instead of letting it
    ''' reach the page.
    ''' </summary>
    Sub MYCONN()
        '        调用子程序实现数据库连接

        Try
            MYCONNADOvfp()
        Catch ex As Exception
            '连接不成功，转到网页"ADOCONNERR.ASPX"
            Response.Redirect("ADOCONNERR.ASPX")
        End Try
    End Sub
    ''' <summary>
    ''' HU_ADDEDIT = True is the flag that makes linqsave take the insert branch, so Save must
    ''' follow Add with no other mode change in between.
    ''' </summary>
    Private Sub ADD_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADD_PI.Click
        '用户信息新增单击
        Session("HU_ADDEDIT") = True
        Me.ADD_PI.Enabled = False
        Me.EDIT_PI.Enabled = False
        Me.SAVE_PI.Enabled = True
        Me.CLEA_PI.Enabled = True
        Me.DEL_PI.Enabled = False
        Me.Label1.Text = ""
    End Sub

    ''' <summary>
    ''' HU_ADDEDIT = False makes linqsave update the user stored in HU_LOAD_NAME1, which is the user
    ''' picked in the grid, not the name typed in TextBox1.
    ''' </summary>
    Private Sub EDIT_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIT_PI.Click
        '用户信息编辑单击
        Session("HU_ADDEDIT") = False
        Me.Label1.Text = ""
        Me.ADD_PI.Enabled = False
        Me.EDIT_PI.Enabled = False
        Me.SAVE_PI.Enabled = True
        Me.CLEA_PI.Enabled = True
        Me.DEL_PI.Enabled = False
    End Sub

    ''' <summary>
    ''' After the save the mode flag goes back to False and the grid reloads, so the new or edited
    ''' row shows and the next Save without Add is an edit.
    ''' </summary>
    Private Sub SAVE_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_PI.Click
        linqsave()
        Me.ADD_PI.Enabled = True
        Me.EDIT_PI.Enabled = True
        Me.SAVE_PI.Enabled = False
        Me.CLEA_PI.Enabled = False
        Me.DEL_PI.Enabled = True
        Me.Label1.Text = ""
        Session("HU_ADDEDIT") = False

        MY_GRIDLOCA()
    End Sub

    ''' <summary>
    ''' The user to delete comes from HU_LOAD_NAME1, which DataGrid1_ItemCommand sets. On Error
    ''' Resume Next lets a failing statement be skipped, so the buttons are still reset and the grid
    ''' still reloads.
    ''' </summary>
    Private Sub DEL_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEL_PI.Click
        '        删除当前记录
        On Error Resume Next


        ' This account name is refused before any SQL runs.
        If Trim(Session("HU_LOAD_NAME1")) = "服务器系统操作员" Then
            MYALLMsgBox(Session("HU_LOAD_NAME1") + "用户不能删除")
            Exit Sub

        End If
        ' Single quotes are doubled so the name stays one SQL literal, e.g. O'Neil becomes
        ' 'O''Neil'.
        Session("my_sql") = "DELETE  FROM JWGL_LOG WHERE 用户名='" & Replace(CStr(Session("HU_LOAD_NAME1")), "'", "''") & "'"
        If INasDEL(Session("my_sql"), sqlconnid) = True Then
            MYALLMsgBox("数据删除成功")
        Else
            MYALLMsgBox("删除不成功，请重试")
        End If

        Me.ADD_PI.Enabled = True
        Me.EDIT_PI.Enabled = True
        Me.SAVE_PI.Enabled = False
        Me.CLEA_PI.Enabled = False
        Me.DEL_PI.Enabled = True
        Session("HU_ADDEDIT") = False
        MY_GRIDLOCA()
    End Sub

    Private Sub CLEA_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEA_PI.Click
        '清除画面显示
        Session("HU_ADDEDIT") = False
        Me.ADD_PI.Enabled = True
        Me.EDIT_PI.Enabled = True
        Me.SAVE_PI.Enabled = False
        Me.CLEA_PI.Enabled = False
        Me.DEL_PI.Enabled = True
        Me.Label1.Text = ""
    End Sub

    Private Sub LinkButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton8.Click
        '返回系统主界面
        Server.Transfer("MYMAIN.aspx")
    End Sub
    ''' <summary>
    ''' The query has no WHERE clause, so every row of JWGL_LOG is loaded. The code reads cells 1 to
    ''' 6 as 用户名, 密码, 使用权限, 年级, 班级 and 科目, in SELECT order.
    ''' </summary>
    Private Sub MY_GRIDLOCA()
        '用DATAGRID 显示数据库记录 JWGL_LOG 中关于本用户的记录
        Session("my_sql") = "SELECT 用户名,密码,使用权限,年级,班级,科目 FROM JWGL_LOG "


        Me.DataGrid1.Visible = True
        Dim DATATB As DataTable
        DATATB = READ_table(Session("my_sql"), sqlconnid)
        Me.DataGrid1.DataSource = DATATB

        ' A stored row index past the end is reset to the first row. For example, with 5 rows and
        ' recno 5 after the last row was deleted, the index becomes 0.
        If Session("recno") >= DATATB.Rows.Count Then
            Session("recno") = 0
        End If
        Me.DataGrid1.SelectedIndex = Session("recno")
        Me.DataGrid1.DataBind()

        ' If the grid has no rows, Items(recno) throws, and each line that fails is skipped, which
        ' leaves the fields as they were.
        On Error Resume Next
        Me.TextBox1.Text = Me.DataGrid1.Items(Session("recno")).Cells(1).Text
        Me.TextBox2.Text = Me.DataGrid1.Items(Session("recno")).Cells(2).Text
        ' The 使用权限 cell shows the boolean as the text "True" or "False", and that text is mapped
        ' to the radio values T and F.
        If Me.DataGrid1.Items(Session("recno")).Cells(3).Text = "True" Then
            Me.RadioButtonList1.SelectedValue = "T"
        Else
            Me.RadioButtonList1.SelectedValue = "F"
        End If

        ' Each list is set to its blank item first. Setting a value that is not in the list
        ' throws, so that line is skipped and the blank entry stays selected.
        Me.DropDownList1.SelectedValue = " "
        Me.DropDownList2.SelectedValue = " "
        Me.DropDownList3.SelectedValue = " "

        Me.DropDownList1.SelectedValue = Trim(Me.DataGrid1.Items(Session("recno")).Cells(4).Text)
        Me.DropDownList2.SelectedValue = Trim(Me.DataGrid1.Items(Session("recno")).Cells(5).Text)

        Me.DropDownList3.SelectedValue = Trim(Me.DataGrid1.Items(Session("recno")).Cells(6).Text)


    End Sub
    ''' <summary>
    ''' For a row command, ItemCommand runs before SelectedIndexChanged, so recno and the selected
    ''' user name are stored before MY_GRIDLOCA reads them.
    ''' </summary>
    Private Sub DataGrid1_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.ItemCommand
        '记录当前记录的记录号 Session("recno")
        Session("recno") = e.Item.DataSetIndex
        Session("HU_LOAD_NAME1") = Trim(Me.DataGrid1.Items(Session("recno")).Cells(1).Text)
    End Sub

    ''' <summary>
    ''' Rebinding moves the newly stored row's values into the text boxes and lists.
    ''' </summary>
    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged


        MY_GRIDLOCA()

    End Sub

    ''' <summary>
    ''' This is attached on every render. If the browser's confirm returns false, the postback is
    ''' cancelled and DEL_PI_Click never runs.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        '删除数据前提示
        Me.DEL_PI.Attributes("onclick") = "return confirm('是否删除选定的记录 ?' ); "
    End Sub
    ''' <summary>
    ''' Each list starts with a " " item, which MY_GRIDLOCA falls back to. DropDownList3 also gets
    ''' 全选 ahead of the subjects. If one row fails, for example because Trim gets a null, only that
    ''' item is skipped.
    ''' </summary>
    Private Sub MY_LOAD()
        On Error Resume Next

        Dim DATATB As DataTable
        Dim DATATB1 As DataTable
        Dim DATATB2 As DataTable
        Dim MY_i As Integer


        Session("my_sql") = "SELECT * FROM nej"
        Me.DropDownList1.Items.Clear()
        Me.DropDownList1.Items.Add(" ")
        DATATB = READ_table(Session("my_sql"), sqlconnid)

        For MY_i = 0 To DATATB.Rows.Count - 1
            Me.DropDownList1.Items.Add(Trim(DATATB.Rows(MY_i)("年级")))
        Next
        DATATB.Dispose()


        Session("my_sql") = "SELECT * FROM pbj"
        Me.DropDownList2.Items.Clear()
        Me.DropDownList2.Items.Add(" ")
        DATATB1 = READ_table(Session("my_sql"), sqlconnid)

        For MY_i = 0 To DATATB1.Rows.Count - 1
            Me.DropDownList2.Items.Add(Trim(DATATB1.Rows(MY_i)("班级")))
        Next
        DATATB1.Dispose()


        Session("my_sql") = "SELECT * FROM kim"
        Me.DropDownList3.Items.Clear()
        Me.DropDownList3.Items.Add(" ")
        Me.DropDownList3.Items.Add("全选")
        DATATB2 = READ_table(Session("my_sql"), sqlconnid)

        For MY_i = 0 To DATATB2.Rows.Count - 1
            Me.DropDownList3.Items.Add(Trim(DATATB2.Rows(MY_i)("科目")))
        Next
        DATATB2.Dispose()
    End Sub
    Sub adosave()
    End Sub
    ''' <summary>
    ''' The branch follows HU_ADDEDIT: True inserts a new row and False updates the user chosen in
    ''' the grid.
    ''' </summary>
    Sub linqsave()
        '用 linq 新增或编辑数据库记录

        Dim DATATB As DataTable

        Dim Linqdatas As linqjwgldatasql = Nothing
        Dim Linqjwgl_log As jwgl_log
        If Session("HU_ADDEDIT") = True Then     '用户信息新增
            Session("my_sql") = "SELECT * FROM JWGL_LOG WHERE 用户名='" + Trim(Me.TextBox1.Text).Replace("'", "''") + "'"
            DATATB = READ_table(Session("my_sql"), sqlconnid)
            ' The name is checked for a duplicate by its trimmed form. Exactly one existing row
            ' with that name means the insert is refused.
            If DATATB.Rows.Count = 1 Then
                MYALLMsgBox(Trim(Me.TextBox1.Text) + "用户已经存在")
            Else

                Try
                    Linqdatas = New linqjwgldatasql(linqsqlconnid)
                    ' Nothing is written unless the LINQ context can reach the database.
                    If Linqdatas.DatabaseExists() = True Then

                        Linqjwgl_log = New jwgl_log
                        With Linqjwgl_log
                            .用户名 = Trim(Me.TextBox1.Text)
                            .密码 = Trim(Me.TextBox2.Text)
                            .年级 = Trim(Me.DropDownList1.SelectedValue)
                            .班级 = Trim(Me.DropDownList2.SelectedValue)
                            .科目 = Trim(Me.DropDownList3.SelectedValue)
                            If Me.RadioButtonList1.SelectedValue = "T" Then
                                .使用权限 = True
                            Else
                                .使用权限 = False
                            End If

                        End With

                        Linqdatas.jwgl_log.InsertOnSubmit(Linqjwgl_log)
                        ' SubmitChanges writes the pending insert. Any exception from it is caught
                        ' below and shown as an alert.
                        Linqdatas.SubmitChanges()
                        Linqdatas.Dispose()
                        MYALLMsgBox("数据新增成功")
                    Else
                        MYALLMsgBox("不能打开数据库")
                        '数据库不存在
                    End If

                Catch myerr As Exception
                    MYALLMsgBox(myerr.Message)
                Finally
                    If Linqdatas IsNot Nothing Then Linqdatas.Dispose()
                End Try
            End If


        Else       '用户信息编辑

            ' The edit looks up the grid-selected name. 用户名 is never assigned in this branch, so
            ' an edit cannot rename a user.
            Session("my_sql") = "SELECT * FROM JWGL_LOG WHERE 用户名='" & Replace(CStr(Session("HU_LOAD_NAME1")), "'", "''") & "'"
            DATATB = READ_table(Session("my_sql"), sqlconnid)
            If DATATB.Rows.Count = 0 Then
                MYALLMsgBox("请先选择要编辑的用户")
                Exit Sub
            End If
            ' The ID of the first match is what the LINQ query uses to find the entity.
            Dim mynew_id As Integer = DATATB.Rows(0)("ID")

            Try
                Linqdatas = New linqjwgldatasql(linqsqlconnid)
                If Linqdatas.DatabaseExists() = True Then

                    ' First throws if no row has this id, and the Catch turns that into an alert.
                    Dim result = (From JWGL_LOG In Linqdatas.jwgl_log
                                        Where JWGL_LOG.id = mynew_id).First()   'id 主 键 只可能有一条记录
                    With result

                        .密码 = Trim(Me.TextBox2.Text)
                        .年级 = Trim(Me.DropDownList1.SelectedValue)
                        .班级 = Trim(Me.DropDownList2.SelectedValue)
                        .科目 = Trim(Me.DropDownList3.SelectedValue)
                        If Me.RadioButtonList1.SelectedValue = "T" Then
                            .使用权限 = True
                        Else
                            .使用权限 = False
                        End If
                    End With

                    Linqdatas.SubmitChanges()
                    Linqdatas.Dispose()
                    MYALLMsgBox("数据编辑成功")
                Else
                    MYALLMsgBox("不能打开数据库")

                    '数据库不存在
                End If

            Catch myerr As Exception
                MYALLMsgBox(myerr.Message)
            Finally
                If Linqdatas IsNot Nothing Then Linqdatas.Dispose()
            End Try


        End If
    End Sub
    ''' <summary>
    ''' Backslashes are escaped before quotes, otherwise the backslash added for a quote would be
    ''' doubled. For example, it's becomes it\'s inside the script.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        '把\n，\r替换为JavaScript中的换行符\n，不然的话，不管\n还算\r都会显示为回车
        message = message.Replace(Convert.ToChar(10), "\n")
        '去掉\r，一般是\n前面多余的，可要可不要
        message = message.Replace(Convert.ToChar(13), "")
        ' The alert script goes into ltlAlert, so it appears only when that literal renders in a
        ' script context.
        ltlAlert.Text = "alert('" + message + "')"
    End Sub
End Class
