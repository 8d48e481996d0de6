' Shows the rows from the SQL text held in session as a paged grid, headed by session text and the
' total row count. The grid is bound on first load and bound again on each page change. Button1
' passes the request to MYHULIST.aspx.
Imports System.Web.UI
Imports System.Web.UI.WebControls


Public Class LISTDATAHU1
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region


    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置初始化页的用户代码
        If Not IsPostBack Then
            MY_LOAD()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Server.Transfer("MYHULIST.aspx")
    End Sub

    Private Sub MY_LOAD()
        Dim n As Integer

        Dim myt_read As DataTable
        myt_read = READ_table(Session("MY_SQL"), sqlconnid)
        n = myt_read.Rows.Count()
        DataGrid1.PageSize = Session("PAGECOUN")
        DataGrid1.DataSource = myt_read
        DataGrid1.DataBind()
        ' n counts every row, not just the current page. Str adds a leading space, so 42 rows give
        ' "(共有  42  人)".
        Label1.Text = Session("HU_JXTX") & "(共有 " & Str(n) & "  人)"
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged

    End Sub

    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        ' The new index must be set before MY_LOAD binds again, or the grid would redraw the old
        ' page. The query is rerun on every page change.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        MY_LOAD()
    End Sub
End Class
