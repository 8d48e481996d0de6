Public Class IMGWJSERVER
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Holds the last query result; the event handlers reload it from Session("mydataset") because
    ''' page fields do not survive a postback.
    ''' </summary>
    Dim my_dataset As DataTable

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要删除或移动下面的 Code
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' A request without the session flag set is stopped with Response.End before anything is
    ''' bound. The first load binds the grid, and postbacks leave rebinding to the event handlers.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置初始化页的用户代码
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then

            Call connecttodata()

        End If

    End Sub
    ''' <summary>
    ''' Runs whatever query is stored in Session("my_sql") and binds the result. It then stores the
    ''' table in Session("mydataset"), so delesFILE and uploadfile can map grid items back to table
    ''' rows through DataSetIndex.
    ''' </summary>
    Sub connecttodata()
        my_dataset = READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = my_dataset
        DataGrid1.DataBind()

        ' Only a system admin gets the delete button and CheckBox1; for other users neither is
        ' rendered.
        If Session("SYSTEMADMIN") = True Then
            deleselect.Enabled = True
            deleselect.Visible = True
            CheckBox1.Visible = True
        Else
            deleselect.Enabled = False
            deleselect.Visible = False
            CheckBox1.Visible = False
        End If
        ' An empty result disables deletion even for an admin.
        If my_dataset.Rows.Count = 0 Then deleselect.Enabled = False
        Session("mydataset") = my_dataset
    End Sub

    ''' <summary>
    ''' connecttodata re-runs the stored query, so the new CurrentPageIndex is applied to freshly
    ''' read data.
    ''' </summary>
    Private Sub DataGrid1_PageIndexChanged(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        ' Set CurrentPageIndex to the page the user clicked.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        ' Reload the grid.
        Call Me.connecttodata()
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        ' Cell 6 is read as the record ID. Convert.ToInt64 throws on non-numeric text, so only a
        ' number is appended to the query.
        Session("LOCAPAGE") = "select * from IMGWJ WHERE ID=" & Convert.ToInt64(Trim(DataGrid1.SelectedItem.Cells(6).Text))
        Session("MYSQLDATANAME") = "IMGWJ"
        ' A checked CheckBox1 sends the user to addbwwj.ASPX with the edit flag set. Otherwise the
        ' user goes to LISTIMGWJ.ASPX with the flag False.
        If CheckBox1.Checked Then
            Session("CheckEditORaddi") = True
            Server.Transfer("addbwwj.ASPX")
        Else
            Session("CheckEditORaddi") = False
            Server.Transfer("LISTIMGWJ.ASPX")

        End If
    End Sub

    ''' <summary>
    ''' The grid returns to page 0 because the new result may have fewer pages than the current
    ''' index.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        DataGrid1.CurrentPageIndex = 0
        Dim myselectitem As String
        myselectitem = DropDownList1.SelectedValue
        ' Single quotes are doubled so the search text stays inside the LIKE literal; for example,
        ' O'Neil becomes O''Neil. If the dropdown matches none of the three values, my_sql keeps
        ' its previous query.
        If myselectitem = "文件标题" Then
            Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from IMGWJ where 文件标题  LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' ORDER BY ID DESC"
        ElseIf myselectitem = "发文部门" Then
            Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from IMGWJ where 文件部门  LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' ORDER BY ID DESC"
        ElseIf myselectitem = "点击次数" Then
            Session("my_sql") = "select 文件标题,文件部门,文件作者,发布日期,点击次数,ID from IMGWJ  ORDER BY 点击次数 DESC"
        End If
        Call Me.connecttodata()

    End Sub

    ''' <summary>
    ''' A changed search box runs the same search as the link button.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Call LinkButton1_Click(LinkButton1, System.EventArgs.Empty)
    End Sub

    Private Sub deleselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleselect.Click
        Call delesFILE()
    End Sub
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' When confirm returns false the click is cancelled, so deleselect_Click runs only after
        ' the user agrees.
        deleselect.Attributes("onclick") = "return confirm('是否删除选定的记录'); "
    End Sub

    ''' <summary>
    ''' Escapes the message for a single-quoted JavaScript literal. Backslashes are escaped first so
    ''' the backslashes added for quotes are not doubled again; for example, it's plus a newline
    ''' becomes it\'s\n.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)

        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        'replace NewLine with \n
        message = message.Replace(Convert.ToChar(10), "\n")
        ''replace Carriage Return with nothing
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub
    ''' <summary>
    ''' Any runtime error jumps to delerr and shows the error text as an alert. Rows already deleted
    ''' before the error stay deleted in the database.
    ''' </summary>
    Private Sub delesFILE()
        On Error GoTo delerr
        my_dataset = Session("mydataset")
        Dim mydateitem As DataGridItem
        Dim deleURL As Boolean
        Dim mysqlcom As String
        Dim delete_id As Integer
        For Each mydateitem In DataGrid1.Items
            ' Only data items are used; each one's DataSetIndex points into the full session
            ' table, not the current page.
            If (mydateitem.ItemType <> ListItemType.Header) And (mydateitem.ItemType <> ListItemType.Footer) And (mydateitem.ItemType <> ListItemType.Pager) Then
                deleURL = CType(mydateitem.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If deleURL = True Then
                    delete_id = CInt(my_dataset.Rows(mydateitem.DataSetIndex).Item("ID"))
                    mysqlcom = "DELETE from IMGWJ where id=" & CStr(delete_id)
                    ' A table row is marked deleted only when INasDEL returns True, so records
                    ' that failed to delete stay in the table.
                    If INasDEL(mysqlcom, sqlconnid) Then my_dataset.Rows(mydateitem.DataSetIndex).Delete()
                End If
            End If
        Next
        my_dataset.AcceptChanges()
        ' When no rows remain, the grid is not rebound and keeps its previous rendering.
        If my_dataset.Rows.Count <> 0 Then
            DataGrid1.DataSource = my_dataset
            DataGrid1.DataBind()
        End If
        Exit Sub
delerr:
        MYALLMsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' For each checked item, re-reads the record by the ID in cell 6 and passes its bytes, format,
    ''' length and name to deliverfile. Without a USERNAME in the session, it sets an alert and
    ''' transfers to USERLOG.ASPX.
    ''' </summary>
    Private Sub uploadfile()
        If Session("USERNAME") = "" Then
            MYALLMsgBox("您未登陆注册，不能下载文件,请重新登陆。")
            Server.Transfer("USERLOG.ASPX")

        End If
        ' Any failing statement, such as a non-numeric ID in a cell, is skipped instead of ending
        ' the loop.
        On Error Resume Next
        my_dataset = Session("mydataset")
        Dim mydateitem As DataGridItem
        Dim deleURL As Boolean
        Dim mysqlcom As String
        Dim Mybytesfile() As Byte
        Dim myfilread As Integer
        Dim myfilename, mynewsfiletype As String
        Dim FILEDATA As DataTable
        For Each mydateitem In DataGrid1.Items
            If (mydateitem.ItemType <> ListItemType.Header) And (mydateitem.ItemType <> ListItemType.Footer) And (mydateitem.ItemType <> ListItemType.Pager) Then
                deleURL = CType(mydateitem.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If deleURL = True Then
                    mysqlcom = "select * from IMGWJ where id=" & Convert.ToInt64(Trim(mydateitem.Cells(6).Text))
                    FILEDATA = READ_table(mysqlcom, sqlconnid)
                    myfilread = 0
                    mynewsfiletype = ""
                    myfilename = ""
                    ' Values are filled only when the query returns exactly one row; otherwise
                    ' myfilread stays 0 and the item is skipped.
                    If FILEDATA.Rows.Count = 1 Then
                        myfilread = CInt(FILEDATA.Rows(0).Item("文件长度"))
                        mynewsfiletype = CStr(FILEDATA.Rows(0).Item("文件格式"))
                        myfilename = CStr(FILEDATA.Rows(0).Item("文件名称"))
                        ReDim Mybytesfile(myfilread)
                        Mybytesfile = CType(FILEDATA.Rows(0).Item("文件内容"), Byte())
                    End If
                    If myfilread <> 0 Then
                        Mybytesfile = CType(FILEDATA.Rows(0).Item("文件内容"), Byte())
                        Call deliverfile(Page, Mybytesfile, mynewsfiletype, myfilread, myfilename)   '下载文件
                    End If

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sends the files of the checked items.
    ''' </summary>
    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        Call uploadfile()
    End Sub
End Class
