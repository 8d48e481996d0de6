Partial Public Class myJWGL_LOG2
    Inherits System.Web.UI.Page
    Dim MY_PISF_MEM As String
    ''' <summary>
    ''' Set to False at the start of LINQSAVE and to True only after an insert or update is
    ''' submitted; SAVE_PI_Click reads it to decide whether to leave edit mode.
    ''' </summary>
    Dim MY_SAVE_OK As Boolean

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        ' CODEGEN: 该方法调用是 ASP.NET Web 表单设计器所必需的
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing session value compares equal to False here, so a request without the login
        ' flag gets the message and Response.End stops the page before anything else runs.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' The grid is bound only on the first load; on postbacks the save and delete handlers
        ' rebind it themselves.
        If Page.IsPostBack = False Then
            MY_GRIDLOCA()
        End If
    End Sub
    Private Sub MYCONN()
        Try
            MYCONNADO()
        Catch ex As Exception
            ' Any exception from MYCONNADO sends the browser to the connection error page instead
            ' of reaching the caller.
            Response.Redirect("ADOCONNERR.ASPX")
        End Try
    End Sub

    Private Sub ADD_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADD_PI.Click
        ' True makes LINQSAVE insert a new row; only Save and Clear stay enabled until one of them
        ' ends the edit.
        Session("HU_ADDEDIT") = True
        ADD_PI.Enabled = 0
        EDIT_PI.Enabled = 0
        SAVE_PI.Enabled = 1
        CLEA_PI.Enabled = 1
        DEL_PI.Enabled = 0

    End Sub
    Private Sub EDIT_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIT_PI.Click
        ' False makes LINQSAVE update the row whose ID the grid selection stored in HU_LOAD_NAME1.
        Session("HU_ADDEDIT") = False

        ADD_PI.Enabled = 0
        EDIT_PI.Enabled = 0
        SAVE_PI.Enabled = 1
        CLEA_PI.Enabled = 1
        DEL_PI.Enabled = 0
    End Sub

    Private Sub SAVE_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_PI.Click
        LINQSAVE()
        ' When the save fails, the buttons stay in edit state so the user can correct the input
        ' and press Save again.
        If MY_SAVE_OK = False Then Exit Sub
        ADD_PI.Enabled = 1
        EDIT_PI.Enabled = 1
        SAVE_PI.Enabled = 0
        CLEA_PI.Enabled = 0
        DEL_PI.Enabled = 1
        Session("HU_ADDEDIT") = False
        MY_GRIDLOCA()
    End Sub

    Private Sub DEL_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEL_PI.Click
        Try
        ' The ID comes from the last grid selection; whether or not the delete succeeds, the
        ' buttons and grid are reset afterwards.
        Session("my_sql") = "DELETE  FROM  HTTPUSE WHERE ID=" & Session("HU_LOAD_NAME1") & ""
        If INasDEL(Session("my_sql"), sqlconnid) = True Then
            MYALLMsgBox("数据删除成功")

        Else
            MYALLMsgBox("删除不成功，请重试")
        End If
        ADD_PI.Enabled = 1
        EDIT_PI.Enabled = 1
        SAVE_PI.Enabled = 0
        CLEA_PI.Enabled = 0
        DEL_PI.Enabled = 1
        Session("HU_ADDEDIT") = False
        MY_GRIDLOCA()
        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CLEA_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEA_PI.Click
        Session("HU_ADDEDIT") = False
        ADD_PI.Enabled = 1
        EDIT_PI.Enabled = 1
        SAVE_PI.Enabled = 0
        CLEA_PI.Enabled = 0
        DEL_PI.Enabled = 1
        ' Only the label is blanked; the text boxes keep their values.
        Label1.Text = ""
    End Sub

    Private Sub LinkButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Server.Transfer("index.aspx")
    End Sub

    Private Sub MY_GRIDLOCA()
        Session("my_sql") = "SELECT * FROM HTTPUSE "
        DataGrid1.Visible = True
        Dim dt As DataTable
        dt = READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = dt
        ' Items.Count is read before DataBind, so it still holds the previous binding's row count;
        ' on the first load it is 0, and a stored index of 3 falls back to 0.
        If Session("recno") > DataGrid1.Items.Count Then
            Session("recno") = 0

        End If
        DataGrid1.SelectedIndex = Session("recno")

        DataGrid1.DataBind()
    End Sub


    Private Sub DataGrid1_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.ItemCommand
        ' For a Select command the grid raises ItemCommand before SelectedIndexChanged, so recno
        ' is already current when the text boxes are filled from Items(recno).
        Session("recno") = e.Item.DataSetIndex
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        ' Cell 3 supplies the row ID used by delete and edit, and cells 1 and 2 supply the unit
        ' name and link address. CLng fails if cell 3 is not numeric.
        Session("HU_LOAD_NAME1") = CLng(Trim(DataGrid1.SelectedItem.Cells(3).Text))
        TextBox1.Text = DataGrid1.Items(Session("recno")).Cells(1).Text
        TextBox2.Text = DataGrid1.Items(Session("recno")).Cells(2).Text

    End Sub

    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' This runs on every render; when the user cancels the browser confirm, it returns false
        ' and no Delete postback happens.
        DEL_PI.Attributes("onclick") = "return confirm('是否删除选定的记录 ?' ); "
    End Sub


    '*******************************
    '  LINQ DECLAEE
    '********************************
    Public Sub ADOSAVE()
    End Sub
    ''' <summary>
    ''' Add mode inserts a row after a duplicate name check, and edit mode reloads the selected ID
    ''' and then updates that entity. Any exception becomes an alert and leaves MY_SAVE_OK False.
    ''' </summary>
    Public Sub LINQSAVE()
        '保存数据
        MY_SAVE_OK = False

        If Session("HU_ADDEDIT") = True Then
            ' Single quotes are doubled so the name fits inside the SQL literal; any matching row
            ' blocks the insert.
            Session("my_sql") = "SELECT * FROM HTTPUSE  WHERE 友情单位='" & Replace(Trim(TextBox1.Text), "'", "''") & "'"
            Dim dt As DataTable
            dt = READ_table(Session("my_sql"), sqlconnid)
            If dt.Rows.Count >= 1 Then
                MYALLMsgBox(Trim(TextBox1.Text) & "单位已经存在")
                Exit Sub
            End If
            Try

                Using db As New linqjwgldatasql(linqsqlconnid)
                ' If this is False, only a message is shown and MY_SAVE_OK stays False.
                If db.DatabaseExists = True Then


                    Dim MYT_PERSON As New HTTPUSE
                    With MYT_PERSON
                        .友情单位 = Trim(TextBox1.Text)
                        .链接地址 = Trim(TextBox2.Text)

                    End With

                    db.HTTPUSE.InsertOnSubmit(MYT_PERSON)
                    db.SubmitChanges()
                    db.Dispose()


                    MY_SAVE_OK = True
                    MYALLMsgBox("数据新增成功")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using

            Catch ex As Exception
                MYALLMsgBox(ex.Message)
            End Try

        Else
            '============================================================
            '   原文件开始
            '=============================================================
            Dim ID As Integer
            Try
            Session("my_sql") = "SELECT * FROM HTTPUSE WHERE ID= " & Session("HU_LOAD_NAME1")
            Dim dt As DataTable
            dt = READ_table(Session("my_sql"), sqlconnid)
            ' Rows(0) throws when no row has that ID; the Catch below turns the error into an
            ' alert.
            ID = CInt(dt.Rows(0)("ID"))

                Using db As New linqjwgldatasql(linqsqlconnid)
                If db.DatabaseExists = True Then

                    ' First throws if no entity matches; the context tracks the property changes
                    ' and SubmitChanges writes them.
                    With db.HTTPUSE.Where(Function(HTTPUSE) HTTPUSE.id = ID).First
                        .友情单位 = Trim(TextBox1.Text)
                        .链接地址 = Trim(TextBox2.Text)
                    End With


                    db.SubmitChanges()

                    db.Dispose()

                    MY_SAVE_OK = True
                    MYALLMsgBox("数据编辑成功")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using

            Catch ex As Exception
                MYALLMsgBox(ex.Message)
            End Try
            '============================================================
            '   原文件结束
            '=============================================================
        End If

    End Sub
    Private Sub MYALLMsgBox(ByVal message As String)

        message = message.Replace(Convert.ToChar(13), "")   ' 去掉回车符 
        message = System.Web.HttpUtility.JavaScriptStringEncode(message) ' 转义引号、反斜杠及换行符 
        ' Each call overwrites the literal, so only the last message set during a request reaches
        ' the browser.
        ltlAlert.Text = "alert('" & message & "')"          '将消息绑定到alert上显示 
    End Sub

End Class
