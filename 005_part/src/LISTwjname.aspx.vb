' Shows one stored file's details and serves its bytes for download, but only for sessions flagged
' as signed in. On first load, LOCA reads the record selected by Session("LOCAPAGE"), fills the
' labels and adds one to its click count. Clicking the download link calls LOCAFILE, which reads
' the same record again and hands its bytes to deliverfile. Both readers act only when exactly one
' row comes back.
Imports System.Data.SqlClient
Public Class LISTwjname
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法调用。请不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置初始化页的用户代码
        ' A missing session value also counts as False, so pages opened without signing in
        ' through INDEX.ASPX stop here.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' LOCA runs only on the first request, so the postback from the download link does not
        ' count a second hit.
        If Page.IsPostBack = False Then
            Call LOCA()
        End If

    End Sub
    Private Sub LOCA()
        ' Any statement that raises an error is skipped, and execution carries on with the next
        ' one.
        On Error Resume Next
        Dim tempidid As Integer
        Dim SQL3 As String
        Dim SONGTABLE As DataTable = READ_table(Session("LOCAPAGE"), sqlconnid)
        If SONGTABLE.Rows.Count = 1 Then
            Label7.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("文件标题")))
            Label8.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("文件作者")))
            ' A record whose stored length is zero gets a disabled download link, which matches
            ' LOCAFILE sending nothing for it.
            If SONGTABLE.Rows(0)("文件长度") = 0 Then
                LinkButton1.Enabled = False
            End If
            Label9.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("年级")))
            Label10.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("科目")))
            Label11.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("文件格式")))
            TextBox1.Text = Convert.ToString(SONGTABLE.Rows(0)("内容题要"))
            Label16.Text = Server.HtmlEncode(Convert.ToString(SONGTABLE.Rows(0)("发布日期")))
            tempidid = SONGTABLE.Rows(0)("id")
            ' The count rises by one in the database itself; a missing or -1 count is written as 1.
            SQL3 = "update " & Session("MYSQLDATANAME") & "  set 点击次数=case when coalesce(点击次数,-1)=-1 then 1 else 点击次数+1 end where id=" & tempidid
            INasDEL(SQL3, sqlconnid)
        End If
    End Sub
    Private Sub LOCAFILE()
        Dim contentSQL As Byte()
        Dim filelongth As Integer = 0
        Dim filetype As String
        filetype = ""
        Dim filename As String
        filename = ""
        On Error Resume Next

        Dim SongTABLE As DataTable = READ_table(Session("LOCAPAGE"), sqlconnid)
        If SongTABLE.Rows.Count = 1 Then
            filelongth = SongTABLE.Rows(0)("文件长度")
            filetype = SongTABLE.Rows(0)("文件格式")
            filename = SongTABLE.Rows(0)("文件名称")
            ReDim contentSQL(filelongth)
            contentSQL = SongTABLE.Rows(0)("文件内容")
        End If
        ' filelongth stays 0 when the row count is not 1, so nothing is sent then or for empty
        ' files; otherwise the length is passed to deliverfile with the bytes.
        If filelongth <> 0 Then
            contentSQL = SongTABLE.Rows(0)("文件内容")
            deliverfile(Page, contentSQL, filetype, filelongth, filename)
        End If

    End Sub


    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Call LOCAFILE()

    End Sub

End Class
