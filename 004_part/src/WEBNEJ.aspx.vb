' A page that maintains the list of grades (年级) stored in the NEJ table. It shows each grade in
' ListBox1 and copies the chosen one into TextBox1, and its buttons add, rename or delete rows.
' The session key HU_LOAD_NAME carries the current grade across postbacks and is the WHERE value
' for rename and delete, while my_sql holds the last SQL text built. Each change ends with
' MY_LOCAHU, which reloads the list and selects its last item. Requests without a logged-in
' session user are stopped first.
Partial Public Class WEBNEJ
    Inherits System.Web.UI.Page

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        InitializeComponent()
    End Sub

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面

        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' The list is loaded only on the first request; postbacks keep it from view state.
        If Page.IsPostBack = False Then
            MY_LOCAHU()
        End If

    End Sub
    Private Sub MY_LOCAHU()
        ' If the query fails, the following errors are skipped and the list is left empty.
        On Error Resume Next
        TextBox1.Text = ""
        Session("my_sql") = "SELECT * FROM nej"
        ListBox1.Items.Clear()
        Dim mydb As DataTable = READ_table(Session("my_sql"), sqlconnid)
        For i As Integer = 0 To mydb.Rows.Count - 1
            ListBox1.Items.Add(mydb.Rows(i)!年级)
        Next
        ' The last row returned becomes current: with rows 2019, 2020 and 2021, 2021 is selected
        ' and stored in HU_LOAD_NAME.
        If ListBox1.Items.Count >= 1 Then
            ListBox1.Items(ListBox1.Items.Count - 1).Selected = True
            Session("HU_LOAD_NAME") = ListBox1.Items(ListBox1.Items.Count - 1).Value
        End If
        load_hu_namedata()

    End Sub
    Private Sub load_hu_namedata()
        ' Single quotes are doubled, so O'Neil becomes O''Neil inside the SQL literal.
        Session("my_sql") = "SELECT * FROM NEJ where 年级='" & Replace(Trim(Session("HU_LOAD_NAME")), "'", "''") & "'"
        Dim MYDB As DataTable = READ_table(Session("my_sql"), sqlconnid)
        ' With zero or several matches, TextBox1 stays blank from the clearing in MY_LOCAHU.
        If MYDB.Rows.Count = 1 Then
            TextBox1.Text = MYDB.Rows(0)!年级
        End If
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Later rename and delete act on this value.
        Session("HU_LOAD_NAME") = ListBox1.SelectedValue
        TextBox1.Text = ListBox1.SelectedValue
        Label4.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '增加
        On Error Resume Next
        If Trim(TextBox1.Text) = "" Then Exit Sub
        If ListBox1.Items.Count >= 1 Then
            ListBox1.Items(ListBox1.SelectedIndex).Selected = False
            ' Each item is selected in turn, so a duplicate stays highlighted and becomes the
            ' current grade.
            For i As Integer = 0 To ListBox1.Items.Count - 1
                ListBox1.Items(i).Selected = True
                If Trim(ListBox1.Items(i).Value) = Trim(TextBox1.Text) Then
                    Session("HU_LOAD_NAME") = ListBox1.Items(i).Value
                    Label4.Text = Trim(TextBox1.Text) & "年级" & "已经存在"
                    Exit Sub
                End If
                ListBox1.Items(i).Selected = False
            Next
        End If

        Session("my_sql") = "INSERT INTO NEJ ( 年级 ) VALUES('" & Replace(Trim(TextBox1.Text), "'", "''") & "')"
        INasDEL(Session("my_sql"), sqlconnid)
        MY_LOCAHU()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Renames the row matching the stored old value to the trimmed text.
        Session("my_sql") = "update NEJ set 年级='" & Replace(Trim(TextBox1.Text), "'", "''") & "'  WHERE 年级='" & Replace(Trim(Session("HU_LOAD_NAME")), "'", "''") & "'"

        INasDEL(Session("my_sql"), sqlconnid)
        MY_LOCAHU()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除
        Session("my_sql") = "DELETE FROM NEJ where 年级='" & Replace(Trim(Session("HU_LOAD_NAME")), "'", "''") & "'"
        INasDEL(Session("my_sql"), sqlconnid)
        MY_LOCAHU()
    End Sub

    Private Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Unload

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox1.Text = ListBox1.SelectedValue
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Response.Redirect("MYMAIN.aspx")
    End Sub
    ''' <summary>
    ''' Any exception while connecting sends the user to the error page.
    ''' </summary>
    Private Sub MYCONN()
        Try
            MYCONNADOvfp()
        Catch ex As Exception
            Response.Redirect("ADOCONNERR.ASPX")
        End Try

    End Sub
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' The name is encoded so quotes cannot break the script; cancelling the confirm stops the
        ' delete postback.
        Dim HU_LOAD_NAME As String = "return confirm('是否删除《  " & System.Web.HttpUtility.JavaScriptStringEncode(ListBox1.SelectedValue) & " 》吗?');"
        Button2.Attributes("onclick") = HU_LOAD_NAME
    End Sub

End Class
