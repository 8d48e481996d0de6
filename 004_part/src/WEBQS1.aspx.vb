Imports System.Data.OleDb
Imports System.Data
Imports System.Web.UI.WebControls
Public Class WEBQS1
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents DataGrid1 As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Shadows ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

#Region " Web Form Designer Generated Code "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要将修改放在此放置于此处的代码中
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In VB an unset session value compares equal to "", so a missing login also fails this
        ' check, and Response.End stops the request before anything below runs.
        If Session("jwgl_log_user") = "" Then Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页") : Response.End()
        If Not Page.IsPostBack Then
            Label1.Text = Session("HU_JXTX")
            ' Session("qseditid") holds the grid row in edit mode across postbacks, and on first
            ' load it starts at the first row.
            Session("qseditid") = 0
            Call connecttodata()
        End If
    End Sub

    ''' <summary>
    ''' Every handler changes the edit row or page and then calls this to rebuild the grid from
    ''' scratch. It re-runs the query saved in Session("my_sql") on each call. The six identifying
    ''' columns are marked read-only so that only the score columns are editable.
    ''' </summary>
    Sub connecttodata()
        Dim mytable As DataTable
        ' A failing step, such as a missing column name or a failed read, is skipped silently
        ' instead of ending the page.
        On Error Resume Next
        mytable = READ_table(Session("my_sql"), sqlconnid)
        mytable.Columns.Item("姓名").ReadOnly = True
        mytable.Columns.Item("学号").ReadOnly = True
        mytable.Columns.Item("班别").ReadOnly = True
        mytable.Columns.Item("学年度").ReadOnly = True
        mytable.Columns.Item("学期").ReadOnly = True
        mytable.Columns.Item("考试类型").ReadOnly = True
        DataGrid1.PageSize = Session("PAGECOUN")
        DataGrid1.DataSource = mytable
        ' EditItemIndex counts rows within the current page, not the whole table.
        DataGrid1.EditItemIndex = Session("qseditid")
        DataGrid1.DataBind()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Server.Transfer hands the request to MYQS.aspx on the server, so the browser's URL does
        ' not change.
        Server.Transfer("MYQS.aspx")
    End Sub

    Private Sub DataGrid1_EditCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.EditCommand
        Session("qseditid") = e.Item.ItemIndex
        Call connecttodata()
    End Sub

    Private Sub DataGrid1_UpdateCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.UpdateCommand
        On Error Resume Next
        Dim newtext, mytype, myumtext As String
        Dim tb As TextBox
        Dim qsnum, fzcj As Double
        Dim qsumname, xuehao, banbie, xuenian, xueqi As String
        ' Mono's DataGrid ignores the DataColumns' ReadOnly and edits every generated column: take the key cells' values from their TextBoxes.
        For i As Integer = 2 To 7
            If e.Item.Cells(i).Controls.Count > 0 Then e.Item.Cells(i).Text = CType(e.Item.Cells(i).Controls(0), TextBox).Text
        Next
        ' Cell 1 holds the score, and its first control is the edit TextBox.
        tb = CType(e.Item.Cells(1).Controls(0), TextBox)
        ' A non-numeric score leaves the database untouched and skips the rebind.
        If Not Double.TryParse(tb.Text, fzcj) Then Exit Sub
        ' Cells 2 to 7 are read in the same order as the read-only columns: 姓名, 学号, 班别, 学年度, 学期,
        ' 考试类型.
        qsumname = Trim(e.Item.Cells(2).Text)
        xuehao = Trim(e.Item.Cells(3).Text)
        banbie = Trim(e.Item.Cells(4).Text)
        xuenian = Trim(e.Item.Cells(5).Text)
        mytype = Trim(e.Item.Cells(6).Text)
        newtext = Trim(e.Item.Cells(7).Text)
        ' The score column name comes from Session("kim"). Quotes in the key values are doubled,
        ' and the score is concatenated as a number. All six key fields must match for a row to be
        ' updated.
        myumtext = "update QS set " & Session("kim") & "=" & fzcj & " WHERE 学号='" & Replace(xuehao, "'", "''") & "'AND 姓名='" & Replace(qsumname, "'", "''") & "' AND 学年度='" & Replace(xuenian, "'", "''") & "'AND 班别='" & Replace(banbie, "'", "''") & "' AND 学期='" & Replace(mytype, "'", "''") & "' AND 考试类型='" & Replace(newtext, "'", "''") & "'"
        INasDEL(myumtext, sqlconnid)
        ' After saving, editing moves to the next row so scores can be entered one after another.
        ' For example, with 10 rows on the page, index 8 moves to 9, but index 9 stays at 9.
        If Session("qseditid") < DataGrid1.Items.Count - 1 Then Session("qseditid") = Session("qseditid") + 1
        Call connecttodata()
    End Sub

    Private Sub DataGrid1_CancelCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.CancelCommand
        ' Cancel puts the same row back in edit mode instead of leaving edit mode.
        Session("qseditid") = e.Item.ItemIndex
        Call connecttodata()
    End Sub
    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        ' A new page always starts editing at its first row, because the old index belonged to the
        ' previous page.
        Session("qseditid") = 0
        Call connecttodata()
    End Sub

    Private Sub DataGrid1_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.DataGridItemEventArgs) Handles DataGrid1.ItemDataBound
    End Sub

End Class
