Imports System.Web
Imports System.Web.SessionState
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Data.OleDb
Imports System.Data.Common

Partial Public Class wjnameserver
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Holds the table bound in connecttodata. Page fields are rebuilt on every request, so the
    ''' same table is also kept in Session("mydataset"), and DELEfile and uploadfile reload it from
    ''' there.
    ''' </summary>
    Dim my_dataset As DataTable

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '在此处放置初始化页的用户代码
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Requests without the Session("usenamw_index_true") flag get only a message, and Response.End
    ''' stops the page there. On the first request only, it shows Session("HU_JXTX") and binds the
    ''' grid from the stored query. Postbacks rely on view state and on the handlers below to
    ''' rebind.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面

        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then

            Label1.Text = Session("HU_JXTX")
            connecttodata()
        End If
    End Sub

    Sub connecttodata()
        ' Module1.READ_table runs whatever query is held in Session("my_sql"), so
        ' LinkButton1_Click must store a query before calling here. The paging handler reruns the
        ' same query, so the current filter is kept.
        my_dataset = Module1.READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = my_dataset
        DataGrid1.DataBind()

        ' Only a system administrator sees the delete button and CheckBox1, which routes a
        ' selected row to the edit page instead of the list page.
        If Session("SYSTEMADMIN") = True Then
            DELEDATA.Enabled = True
            DELEDATA.Visible = True
            CheckBox1.Visible = True
        Else
            DELEDATA.Enabled = False
            DELEDATA.Visible = False
            CheckBox1.Visible = False

        End If
        ' An empty result disables delete even for administrators, though the button stays
        ' visible.
        If my_dataset.Rows.Count = 0 Then
            DELEDATA.Enabled = False

        End If
        ' Caching the bound table lets DELEfile map a grid row's DataSetIndex back to its ID on a
        ' later postback.
        Session("mydataset") = my_dataset
    End Sub

    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        ' The new page index must be set before rebinding, or the grid shows the old page.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        ' 显示数据网格数据列表，重新绑定 
        connecttodata()
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        If Session("USERNAME") = "" Then
            MYALLMsgBox("您未登陆注册，不能下载文件,请重新登陆。")
        Else
            ' The row's ID is read from cell 7, and Convert.ToInt64 throws if that cell's text is
            ' not a number. The finished query is left in Session("LOCAPAGE") for the page reached
            ' by Server.Transfer.
            Session("LOCAPAGE") = " select * from  " & Session("MYSQLDATANAME") & "   WHERE ID=" & Convert.ToInt64(Trim(DataGrid1.SelectedItem.Cells(7).Text))

            ' Session("CheckEditORaddi") is True when control goes to addwjname.ASPX and False
            ' when it goes to LISTWJNAME.ASPX.
            If CheckBox1.Checked = True Then
                Session("CheckEditORaddi") = True
                Server.Transfer("addwjname.ASPX")
            Else
                Session("CheckEditORaddi") = False
                Server.Transfer("LISTWJNAME.ASPX")
            End If
        End If
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click

        Dim mystr As String

        ' Paging restarts at the first page, because a new result may have fewer pages than the
        ' current index.
        DataGrid1.CurrentPageIndex = 0
        mystr = DropDownList3.SelectedValue


        ' Each case selects the same seven columns and always filters on document type
        ' Session("LOCATYPE"). User text has its single quotes doubled, so a title typed as a'b
        ' becomes LIKE '%a''b%'. A choice with no matching case leaves the previous
        ' Session("my_sql") unchanged, so the old search runs again.
        Select Case mystr
            Case "年级"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 年级='" & _
                Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "'AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "科目"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 科目='" & _
                Replace(Trim(DropDownList2.SelectedValue), "'", "''") & "' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "标题"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件标题 " & _
                " LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"

            Case "年级与科目"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 年级='" & _
                Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "'AND 科目='" & Replace(Trim(DropDownList2.SelectedValue), "'", "''") & "' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "年级与标题"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件标题 " & _
                " LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' " & " AND 年级='" & Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "'AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "科目与标题"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件标题 " & _
                " LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%'" & " AND 科目='" & Replace(Trim(DropDownList2.SelectedValue), "'", "''") & "' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "年级与科目与标题"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件标题 " & _
                " LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' " & " AND 年级='" & Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "'AND 科目='" & Replace(Trim(DropDownList2.SelectedValue), "'", "''") & "' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            Case "作者姓名"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件作者 " & _
                " LIKE '%" & Replace(Trim(TextBox1.Text), "'", "''") & "%' AND 文件类型='" & Session("LOCATYPE") & "'  ORDER BY ID DESC"
            ' This is the only case with no filter beyond type, and it sorts by click count
            ' instead of newest ID.
            Case "点击次数"
                Session("my_sql") = " select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from  " & Session("MYSQLDATANAME") & "   where 文件类型='" & Session("LOCATYPE") & "'  ORDER BY 点击次数 DESC"

        End Select

        connecttodata()
    End Sub

    '显示提示信息
    Private Sub MYALLMsgBox(ByVal message As String)
        '将特殊符号
        message = message.Replace("\", "\\")
        ' Backslashes are escaped first, so the backslashes added here are not doubled again. For
        ' example, it's becomes alert('it\'s'), and a line feed becomes \n inside the script
        ' literal.
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Changing the search text runs the same search as clicking the link.
        LinkButton1_Click(LinkButton1, EventArgs.Empty)
    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' When the confirm dialog returns false, the click is cancelled, so DELEDATA_Click runs
        ' only after the user agrees.
        DELEDATA.Attributes("onclick") = "return confirm('是否删除选定的文件'); "
    End Sub

    Private Sub DELEDATA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELEDATA.Click
        DELEfile()
    End Sub
    Private Sub DELEfile()
        ' From here on, a statement that raises an error is skipped and execution continues with
        ' the next one.
        On Error Resume Next
        my_dataset = Session("mydataset")
        Dim mysqlstr As String
        Dim mybook As Boolean
        Dim myitems As DataGridItem
        Dim my_id As Integer

        For Each myitems In DataGrid1.Items
            '该项是数据行项
            If (Not (myitems.ItemType = ListItemType.Header) _
            And Not (myitems.ItemType = ListItemType.Footer) _
            And Not (myitems.ItemType = ListItemType.Pager)) Then

                mybook = CType(myitems.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If mybook = True Then
                    ' DataSetIndex is the item's position in the bound data source, here the
                    ' cached table, so this reads the ID of the row shown in this grid item.
                    my_id = my_dataset.Rows(myitems.DataSetIndex)("ID")
                    mysqlstr = "DELETE FROM " & Session("MYSQLDATANAME") & " where id=" & my_id
                    '这是添加行到表后自动删除行必须的，不然会出现排列顺序出错现象。
                    If INasDEL(mysqlstr, sqlconnid) Then my_dataset.Rows(myitems.DataSetIndex).Delete()

                End If
            End If
        Next

        ' AcceptChanges then drops the marked rows. The grid is rebound only when some rows
        ' remain.
        my_dataset.AcceptChanges()
        If Not my_dataset.Rows.Count = 0 Then
            DataGrid1.DataSource = my_dataset
            DataGrid1.DataBind()

        End If

    End Sub


    Private Sub uploadfile()

        ' Without a username, the alert text is set and Server.Transfer moves to USERLOG.ASPX,
        ' which ends this request before the loop runs.
        If Session("USERNAME") = "" Then
            MYALLMsgBox("您未登陆注册，不能下载文件,请重新登陆。")
            Server.Transfer("USERLOG.ASPX")
        End If

        On Error Resume Next

        my_dataset = Session("mydataset")
        Dim mysqlstr As String
        Dim mybook As Boolean
        Dim myitems As DataGridItem
        Dim oConn As SqlClient.SqlConnection
        Dim binaryData() As Byte
        Dim Counter As Integer

        Dim fName, File_Type As String
        Dim oCmd As SqlClient.SqlCommand
        Dim oRead As SqlClient.SqlDataReader


        For Each myitems In DataGrid1.Items
            '该项是数据行项
            If (Not (myitems.ItemType = ListItemType.Header) _
            And Not (myitems.ItemType = ListItemType.Footer) _
            And Not (myitems.ItemType = ListItemType.Pager)) Then


                mybook = CType(myitems.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If mybook = True Then

                    ' Each checked row's ID from cell 7 selects the full record, including its
                    ' stored content.
                    mysqlstr = " select * from  " & Session("MYSQLDATANAME") & "   where id=" & CLng(Trim(myitems.Cells(7).Text))

                    oConn = New SqlClient.SqlConnection(sqlconnid)
                    oCmd = New SqlClient.SqlCommand(mysqlstr, oConn)
                    oCmd.CommandType = CommandType.Text
                    Counter = 0
                    File_Type = ""
                    fName = ""

                    oConn.Open()
                    oRead = oCmd.ExecuteReader()
                    ' Length, format and name are taken from the first matching row only.
                    If oRead.Read() Then
                        Counter = oRead("文件长度")
                        File_Type = oRead("文件格式")
                        fName = oRead("文件名称")


                        Dim fs(Counter) As Byte
                        binaryData = fs

                        binaryData = oRead("文件内容")
                    End If

                    ' A Counter of zero, from either no row or a stored length of 0, skips
                    ' delivery. Otherwise the content, type, length and name are handed to
                    ' deliverfile along with this page.
                    If Not Counter = 0 Then
                        binaryData = oRead("文件内容")
                        Call deliverfile(Page, binaryData, File_Type, Counter, fName)
                    End If
                    oRead.Close()
                    oConn.Close()


                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This link triggers the per-row delivery in uploadfile for every checked grid item.
    ''' </summary>
    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        Call uploadfile()
    End Sub
End Class
