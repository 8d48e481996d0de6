Imports System.Web.UI.WebControls

''' <summary>
''' Page that shows the records of the table named in Session("MYSQLDATANAME"). It rebinds the grid
''' with the query stored in Session("my_sql"), and lets the user search, page, open, delete or
''' fetch files for checked rows.
''' </summary>
Public Class LYDAWJSERVER
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Fields are lost between requests, so connecttodata also stores this table in
    ''' Session("mydataset"). delesFILE and uploadfile read it back from there.
    ''' </summary>
    Dim my_dataset As DataTable

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '此调用是 Web 窗体设计器所必需的。
        InitializeComponent()

    End Sub


    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the flag is missing or False, the page writes the message and Response.End stops the
        ' request before any binding happens.
        If Session("usenamw_index_true") = False Then
            Me.Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Me.Response.End()
        End If
        ' The grid is bound only on the first request. On postbacks the event handlers rebind it
        ' themselves.
        If Page.IsPostBack = False Then
            connecttodata()
        End If
    End Sub

    ''' <summary>
    ''' Runs the query held in Session("my_sql") through READ_table and binds the result. Only
    ''' admins see the delete button and the edit checkbox. The table is cached in session so later
    ''' postbacks can match grid items to rows.
    ''' </summary>
    Sub connecttodata()
        my_dataset = READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = my_dataset
        DataGrid1.DataBind()
        If Session("SYSTEMADMIN") = True Then
            Me.deleselect.Enabled = True
            Me.deleselect.Visible = True
            Me.CheckBox1.Enabled = True
            Me.CheckBox1.Visible = True
        Else
            Me.deleselect.Enabled = False
            Me.deleselect.Visible = False
            Me.CheckBox1.Enabled = False
            Me.CheckBox1.Visible = False
        End If
        ' With no rows, delete is disabled even for an admin, although the button stays visible.
        If my_dataset.Rows.Count = 0 Then
            Me.deleselect.Enabled = False
        End If
        Session("mydataset") = my_dataset

    End Sub

    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs)
        ' The query is rerun from session on each page change instead of paging the cached table.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        connecttodata()
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        ' Cell 6 of the selected row is read as the record ID, and Convert.ToInt64 throws if that
        ' text is not numeric. The lookup query is left in Session("LOCAPAGE") for the next page.
        Session("LOCAPAGE") = " select * from  " & Session("MYSQLDATANAME") & "   WHERE ID=" & Convert.ToInt64(Trim(Me.DataGrid1.SelectedItem.Cells(6).Text))

        ' When checked, the user goes to addlyda.ASPX with CheckEditORaddi set to True; otherwise
        ' to LISTIMGWJ.ASPX with False. Server.Transfer ends this page's processing.
        If CheckBox1.Checked = True Then
            Session("CheckEditORaddi") = True
            Server.Transfer("addlyda.ASPX")
        Else
            Session("CheckEditORaddi") = False
            Server.Transfer("LISTIMGWJ.ASPX")
        End If

    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' Resets to the first page because the new result may have fewer pages than the current
        ' index.
        Me.DataGrid1.CurrentPageIndex = 0
        Dim strf As String = DropDownList1.SelectedValue
        ' Single quotes in the search text are doubled before they go into the LIKE pattern, so
        ' O'Neil becomes O''Neil. If no option matches, my_sql keeps its previous query, which is
        ' simply run again.
        If strf = "文件标题" Then
            Session("my_sql") = " select * from  " & Session("MYSQLDATANAME") & "   where 文件标题  LIKE '%" & Trim(TextBox1.Text).Replace("'", "''") & "%' ORDER BY ID DESC"
        ElseIf strf = "发文部门" Then
            Session("my_sql") = " select * from  " & Session("MYSQLDATANAME") & "   where 文件部门  LIKE '%" & Trim(TextBox1.Text).Replace("'", "''") & "%' ORDER BY ID DESC"
        ElseIf strf = "点击次数" Then
            Session("my_sql") = " select * from  " & Session("MYSQLDATANAME") & "    ORDER BY 点击次数 DESC"
        ElseIf strf = "现任领导" Then
            Session("my_sql") = " select * from  " & Session("MYSQLDATANAME") & "   where 是否现职=1  ORDER BY  ID  DESC"
        ElseIf strf = "往届领导" Then
            Session("my_sql") = " select * from  " & Session("MYSQLDATANAME") & "   where 是否现职=0  ORDER BY  ID  DESC"
        End If
        connecttodata()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Editing the search box runs the same search as clicking the link.
        LinkButton1_Click(Me.LinkButton1, EventArgs.Empty)
    End Sub

    Private Sub deleselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleselect.Click
        delesFILE()
    End Sub

    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' If the user cancels the confirm dialog, returning false stops the postback, so
        ' deleselect_Click never runs.
        deleselect.Attributes("onclick") = "return confirm('是否删除选定的记录'); "

    End Sub

    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are escaped first so the backslashes added by the later replacements are not
        ' doubled. Line feeds become \n and carriage returns are dropped, which keeps the alert on
        ' one script line.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub
    Private Sub delesFILE()
        ' Any error jumps to DeleErr and shows an alert. Rows already deleted in the database stay
        ' deleted.
        On Error GoTo DeleErr
        my_dataset = CType(Session("mydataset"), DataTable)
        For Each itemDataGrid As DataGridItem In DataGrid1.Items
            ' Header, footer and pager rows are skipped; the checkbox is looked up only in the
            ' other rows.
            If Not itemDataGrid.ItemType = ListItemType.Header And
             Not itemDataGrid.ItemType = ListItemType.Footer And
             Not itemDataGrid.ItemType = ListItemType.Pager Then

                Dim ifCheck As Boolean = DirectCast(itemDataGrid.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If ifCheck Then
                    ' DataSetIndex maps a grid item to its row in the cached table. For example,
                    ' on the second page of a ten-row grid the first item has index 10.
                    Dim itemID As Integer = CType(my_dataset.Rows(itemDataGrid.DataSetIndex)("ID"), Integer)
                    Dim sqlstr As String
                    sqlstr = "DELETE FROM " & Session("MYSQLDATANAME") & " where id=" & itemID
                    ' A row is only marked deleted, not removed, so the indexes of later rows stay
                    ' valid during the loop. AcceptChanges then removes the marked rows.
                    If INasDEL(sqlstr, sqlconnid) Then my_dataset.Rows(itemDataGrid.DataSetIndex).Delete()
                End If
            End If
        Next
        my_dataset.AcceptChanges()
        If my_dataset.Rows.Count <> 0 Then
            DataGrid1.DataSource = my_dataset
            DataGrid1.DataBind()
        End If
        Exit Sub
DeleErr:
        MYALLMsgBox("删除记录时出错：" & Err.Description)
    End Sub

    Private Sub uploadfile()
        ' A user with an empty user name is sent to USERLOG.ASPX before any file is read.
        If Session("USERNAME") = "" Then
            MYALLMsgBox("您未登陆注册，不能下载文件,请重新登陆。")
            Server.Transfer("USERLOG.ASPX")
        End If

        On Error GoTo DownErr
        my_dataset = CType(Session("mydataset"), DataTable)
        For Each itemDataGrid As DataGridItem In DataGrid1.Items
            If Not itemDataGrid.ItemType = ListItemType.Header And
             Not itemDataGrid.ItemType = ListItemType.Footer And
             Not itemDataGrid.ItemType = ListItemType.Pager Then
                Dim ifCheck As Boolean = DirectCast(itemDataGrid.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If ifCheck Then
                    Dim sqlstr As String
                    ' The ID is taken from cell 6, and the full row, including the file bytes, is
                    ' fetched again rather than read from the cached table.
                    sqlstr = " select * from  " & Session("MYSQLDATANAME") & "  where id=" & Convert.ToInt64(Trim(itemDataGrid.Cells(6).Text))
                    Dim my_ev_dataset As DataTable = READ_table(sqlstr, sqlconnid)
                    ' A file is passed to deliverfile only when exactly one row matches and its
                    ' stored length is not zero.
                    If my_ev_dataset.Rows.Count = 1 Then
                        Dim filelen, filename, fielexp
                        filelen = my_ev_dataset.Rows(0)("文件长度")
                        fielexp = my_ev_dataset.Rows(0)("文件格式")
                        filename = my_ev_dataset.Rows(0)("文件名称")
                        Dim filedata(filelen) As Byte
                        filedata = CType(my_ev_dataset.Rows(0)("文件内容"), Byte())
                        If filelen <> 0 Then
                            filedata = CType(my_ev_dataset.Rows(0)("文件内容"), Byte())
                            deliverfile(Page, filedata, fielexp, filelen, filename)
                        End If
                    End If
                End If
            End If
        Next
        Exit Sub
DownErr:
        MYALLMsgBox("下载文件时出错：" & Err.Description)
    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the file of each checked record to deliverfile.
        uploadfile()
    End Sub
End Class
