' Code-behind for a page that lists records from table THXXJL, filtered by school year, term and
' category, and lets users delete, export or print them. Page_Load stops any request whose session
' lacks the login flag. On the first request, MY_LOAD fills the year list and stores the filter
' query in Session("my_sql"). connecttodata runs that stored query, binds the grid and caches the
' result in Session("mydataset"). DELEfile later reads that cached table to map checked grid rows
' back to record IDs, so the cache must match what the grid shows.
Imports System.Web.UI.WebControls
Partial Class serverthxx
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Holds the table last read by connecttodata; it is also what Session("mydataset") is set to.
    ''' </summary>
    Private my_dataset As DataTable

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: 该方法调用是 ASP.NET Web 窗体设计器所必需的
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A missing session value compares equal to False in VB, so a session that never set this
        ' flag also ends the response here.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Only the first request rebuilds the year list; postbacks keep the user's selection
        ' through view state.
        If Page.IsPostBack = False Then
            ''--------------------------------所有用户均可运行此页--------------------------------------------
            MY_LOAD()
        End If
    End Sub

    ''' <summary>
    ''' Trims the value and doubles each single quote so it stays inside a quoted SQL literal, e.g.
    ''' "O'Neil " becomes "O''Neil".
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Trim(value).Replace("'", "''")
    End Function

    Private Sub MY_LOAD()
        Dim year_I, month_I, mybeginyear As Integer
        mybeginyear = System.DateTime.Now.Year

        month_I = System.DateTime.Now.Month
        '上面得到我们当前的年,
        If month_I > 2 And month_I < 8 Then
            mybeginyear = System.DateTime.Now.Year - 1
        Else
            mybeginyear = System.DateTime.Now.Year
        End If
        Dropdownlist4.Items.Clear()
        ' The list counts down to 1960, so the newest school year is first and is the default
        ' selection.
        For year_I = mybeginyear To 1960 Step -1
            Dropdownlist4.Items.Add(Trim(Str(year_I)) & "--" & Trim(Str(year_I + 1)))
        Next
        ' ID is selected so DELEfile can read it from the cached table; the query is kept in
        ' session so paging can rerun it.
        Session("my_sql") = " select 姓名,获奖名称,学年度,学期,类别,奖级,奖项,颁奖单位,颁奖时间,ID from THXXJL  WHERE 学年度='" + SqlText(Dropdownlist4.SelectedValue) + "'  AND 学期='" + SqlText(DropDownList3.SelectedValue) + "' AND 类别='" + SqlText(DropDownList1.SelectedValue) + "'"
        Call connecttodata()
    End Sub

    Sub connecttodata()
        my_dataset = READ_table(Session("my_sql"), sqlconnid)

        DataGrid1.DataSource = my_dataset
        DataGrid1.DataBind()
        ' Admin status only sets visibility; the row-count check below overrides Enabled, so
        ' non-admins may get an enabled button that stays hidden.
        If Session("SYSTEMADMIN") = True Then
            DELEDATA.Enabled = True
            DELEDATA.Visible = True

        Else
            DELEDATA.Enabled = False
            DELEDATA.Visible = False
        End If

        ' An empty result disables both delete and export (Linkbutton2).
        If my_dataset.Rows.Count = 0 Then
            DELEDATA.Enabled = False
            Linkbutton2.Enabled = False

        Else
            DELEDATA.Enabled = True
            Linkbutton2.Enabled = True
        End If
        Session("mydataset") = my_dataset

    End Sub


    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs)
        ' Rerunning the stored query keeps the same filter on the new page and refreshes the
        ' cached table.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        Call connecttodata()
    End Sub


    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' The new filter may have fewer pages than the current index, so paging restarts at the
        ' first page.
        DataGrid1.CurrentPageIndex = 0
        Session("my_sql") = " select 姓名,获奖名称,学年度,学期,类别,奖级,奖项,颁奖单位,颁奖时间,ID from THXXJL  WHERE 学年度='" + SqlText(Dropdownlist4.SelectedValue) + "'  AND 学期='" + SqlText(DropDownList3.SelectedValue) + "' AND 类别='" + SqlText(DropDownList1.SelectedValue) + "'"
        Call connecttodata()
    End Sub
    Private Sub MYALLMsgBox(ByVal message As String)
        '弹出提示对话框
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")

        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinkButton1_Click(LinkButton1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Returning false from confirm cancels the postback, so DELEDATA_Click runs only after the
    ''' user agrees.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        '必须放于最后
        DELEDATA.Attributes("onclick") = "return confirm('是否删除选定的文件'); "

    End Sub
    Private Sub DELEDATA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELEDATA.Click
        Call DELEfile()
    End Sub
    Private Sub DELEfile()
        ' Errors do not stop the loop; Err is checked only around the ID lookup.
        On Error Resume Next
        Dim myDelItem As Integer
        Dim DELSQL As String
        Dim my_dataset As DataTable
        Dim my_items As DataGridItem
        Dim my_blnChecked As Boolean

        my_dataset = Session("mydataset")
        For Each my_items In DataGrid1.Items
            If my_items.ItemType = ListItemType.Header Or my_items.ItemType = ListItemType.Footer Or my_items.ItemType = ListItemType.Pager Then
                GoTo 100
            End If
            ' The selection checkbox is looked up in the first cell of each row.
            my_blnChecked = CType(my_items.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
            If my_blnChecked Then
                '同时删除两个表的同一条记录
                Err.Clear()
                ' DataSetIndex is the row's position in the whole bound table, not within the
                ' current page, so it indexes the cached full table.
                myDelItem = my_dataset.Rows(my_items.DataSetIndex).Item("ID")
                If Err.Number <> 0 Then
                    MYALLMsgBox(Err.Description)
                    Exit For
                End If
                DELSQL = "DELETE FROM THXXJL where id=" & (myDelItem)
                ' Delete only marks the row, so the indexes of later rows stay valid for the rest
                ' of the loop; the row is marked only when INasDEL reports success.
                If INasDEL(DELSQL, sqlconnid) Then my_dataset.Rows(my_items.DataSetIndex).Delete()
            End If

100:    Next
        ' Rows.Count still includes rows marked deleted, so this returns only when the cached
        ' table was empty.
        If my_dataset.Rows.Count = 0 Then Exit Sub
        ' AcceptChanges removes the marked rows before the grid is rebound.
        my_dataset.AcceptChanges()
        DataGrid1.DataSource = my_dataset
        DataGrid1.DataBind()
    End Sub
    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click

        Dim my_dataset As DataTable
        ' The export query is kept apart from the one paging reuses.
        Dim my_sql As String = " select 学年度,学期,姓名,获奖名称,奖级,奖项,颁奖单位,颁奖时间,类别 from THXXJL  WHERE 学年度='" + SqlText(Dropdownlist4.SelectedValue) + "'  AND 学期='" + SqlText(DropDownList3.SelectedValue) + "' AND 类别='" + SqlText(DropDownList1.SelectedValue) + "'"

        ' The data is read again rather than taken from the cache, because the export uses its own
        ' column order and leaves out ID.
        my_dataset = READ_table(my_sql, sqlconnid)
        objdataexcel(Me.Page, my_dataset)
    End Sub

    Private Sub Linkbutton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton3.Click
        DataGrid1.CurrentPageIndex = 0
        Dim my_sql As String = " select 学年度,学期,姓名,获奖名称,奖级,奖项,颁奖单位,颁奖时间,类别 from THXXJL  WHERE 学年度='" + SqlText(Dropdownlist4.SelectedValue) + "'  AND 学期='" + SqlText(DropDownList3.SelectedValue) + "' AND 类别='" + SqlText(DropDownList1.SelectedValue) + "'"
        ' The title is built from the three filter values and is kept in session.
        Session("HU_JXTX") = Trim(Dropdownlist4.SelectedValue) + "学年度" + (Trim(DropDownList3.SelectedValue)) + (Trim(DropDownList1.SelectedValue)) + "统计表"
        Try
            Dim my_dataset As DataTable

            my_dataset = READ_table(my_sql, sqlconnid)
            Dim mydataview As New DataView
            mydataview.Table = my_dataset

            TABDATAPRINT(Me.Page, mydataview, Session("HU_JXTX"), 35, "")
        Catch ex As Exception
            ' Failures in reading or printing are shown to the user as a browser alert.
            MYALLMsgBox(ex.Message)
        End Try
    End Sub
End Class
