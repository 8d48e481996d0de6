' Shows the rows of the query kept in session to logged-in users in a paged grid, with extra empty
' columns named by a comma-separated session list. my_conndata_qs builds that table and view for
' DataGrid1 on the first load and on each page change, then saves the view for the print link. The
' export link rebuilds the same table into DataGrid2 before handing that grid to DATA_UPLOW.
Imports System.IO.StringReader
Imports System.Data.SqlClient

Public Class listdataQSnewview1
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要删除或移动这个过程的任何代码。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing session entry compares equal to an empty string, so visitors with no login
        ' value are also turned away; Response.End stops the rest of the page.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Data is bound only on the first request; postbacks rebind only through the handlers
        ' below.
        If Me.Page.IsPostBack = False Then
            Call my_conndata_qs()
            Label1.Text = Session("HU_JXTX")

        End If
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub my_conndata_qs()
        On Error Resume Next
        Dim j, co_leve As Integer
        Dim my_colunm_value As String

        '''''开始手工生成

        Dim my_tab As DataTable = READ_table(Session("my_sql"), sqlconnid)

        Dim SR_KM_str As String '定义过程级变量
        Dim sub_array() As Integer
        Dim v_DataView As DataView

        Dim i_arr() As String
        Dim tempwb As String
        ' Both arrays are sized to qs_kim_coun and used from index 1; sub_array(0) stays 0 so the
        ' length of the first name works out.
        ReDim i_arr(Session("qs_kim_coun"))
        ReDim sub_array(Session("qs_kim_coun"))
        tempwb = Session("MY_hu_sql") & ","
        '当前一次过滤的字符位置p1 ,应该从1开始
        co_leve = 1
        ' Example: with list "A,BB" and count 2, tempwb is "A,BB,"; j=1 finds the comma at 2, and
        ' length 2-0-1=1 gives "A", so the start moves to 3; j=2 finds 5, and length 5-2-1=2 gives
        ' "BB". The list must hold at least qs_kim_coun names.
        For j = 1 To Session("qs_kim_coun")
            sub_array(j) = InStr(co_leve, tempwb, ",")
            my_colunm_value = Mid(tempwb, co_leve, sub_array(j) - sub_array(j - 1) - 1)
            i_arr(j) = my_colunm_value '设置考试账号为表头
            co_leve = sub_array(j) + 1 '修正当前一次过滤的字符位置P1
        Next
        co_leve = 1
        Do While co_leve <= Session("qs_kim_coun")
            SR_KM_str = i_arr(co_leve)
            ' The added columns start empty in every row; Add throws on a name the table already
            ' has, and On Error Resume Next moves on.
            my_tab.Columns.Add(SR_KM_str, Type.GetType("System.Char"))
            co_leve = co_leve + 1
        Loop


        v_DataView = New DataView()
        With v_DataView
            .Table = my_tab
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
        End With

        DataGrid1.PageSize = Session("PAGECOUN")
        DataGrid1.DataSource = v_DataView
        DataGrid1.DataBind()
        Label1.Text = Session("HU_JXTX")
        ' CurrentPageIndex is zero-based, so one is added to get the page number shown.
        Label2.Text = "第(" & (DataGrid1.CurrentPageIndex + 1) & ")页共" & DataGrid1.PageCount & "页"
        ' Linkbutton2 prints this saved view, so the printout reflects the last bind of DataGrid1.
        Session("PRINTVIEW_DATA") = v_DataView

    End Sub


    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        ' The new index is set before the rebuild so that the bind shows the chosen page.
        DataGrid1.CurrentPageIndex = e.NewPageIndex

        Call my_conndata_qs()

    End Sub

    Private Sub Linkbutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton1.Click

        Call my_conndata_qsdatagrid2()
        Call DATA_UPLOW(Me.Page, DataGrid2, Session("HU_JXTX"), "")

    End Sub
    ''' <summary>
    ''' Performs the same build as my_conndata_qs, but binds DataGrid2 without setting its page size
    ''' and saves nothing in session.
    ''' </summary>
    Private Sub my_conndata_qsdatagrid2()
        On Error Resume Next
        Dim j, co_leve As Integer
        Dim my_colunm_value As String

        '''''开始手工生成

        Dim my_tab As DataTable = READ_table(Session("my_sql"), sqlconnid)

        Dim SR_KM_str As String '定义过程级变量
        Dim sub_array() As Integer
        Dim v_DataView As DataView

        Dim i_arr() As String
        Dim tempwb As String
        ReDim i_arr(Session("qs_kim_coun"))
        ReDim sub_array(Session("qs_kim_coun"))
        tempwb = Session("MY_hu_sql") & ","
        '当前一次过滤的字符位置p1 ,应该从1开始
        co_leve = 1
        For j = 1 To Session("qs_kim_coun")
            sub_array(j) = InStr(co_leve, tempwb, ",")
            my_colunm_value = Mid(tempwb, co_leve, sub_array(j) - sub_array(j - 1) - 1)
            i_arr(j) = my_colunm_value '设置学号水为表头
            co_leve = sub_array(j) + 1 '修正当前一次过滤的字符位置P1
        Next
        co_leve = 1
        Do While co_leve <= Session("qs_kim_coun")
            SR_KM_str = i_arr(co_leve)
            my_tab.Columns.Add(SR_KM_str, Type.GetType("System.Char"))
            co_leve = co_leve + 1
        Loop


        v_DataView = New DataView()
        With v_DataView
            .Table = my_tab
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
        End With

        DataGrid2.DataSource = v_DataView
        DataGrid2.DataBind()

    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        Dim my_view As DataView
        my_view = Session("PRINTVIEW_DATA")
        Call TABDATAPRINT(Me.Page, my_view, Session("HU_JXTX"), 44, "")
    End Sub
End Class
