' MYLJSLIST.aspx, the graduate lists (MYMAIN's 毕业生查询 link); no code of that name came with the
' project. It lists the LJS rows of one 届别 and class (or the whole grade, 全级) as MYHULIST lists HU.
Public Class MYLJSLIST
    Inherits System.Web.UI.Page
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents DropDownList1, DropDownList2 As DropDownList
    Protected WithEvents Button1 As Button
    Protected WithEvents LinkButton1 As LinkButton
    Protected WithEvents Label1 As Label
    Protected WithEvents DataGrid1 As DataGrid

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty or missing jwgl_log_user ends the response before any control is filled, so the
        ' handlers below only run for a signed-in session.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            MY_LOAD()
        End If
    End Sub

    Private Sub MY_LOAD()
        ' A saved grade or class that is not in its list makes the SelectedValue assignment throw;
        ' this line skips that error, so the page still opens with the first items chosen.
        On Error Resume Next
        TextBox1.Text = Now.Year
        For Each r As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
            DropDownList1.Items.Add(Trim(r("年级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM PBJ", sqlconnid).Rows
            DropDownList2.Items.Add(Trim(r("班级")))
        Next
        ' The grade and class come back from the Session keys that Button1 here and MYQSLIST's
        ' buttons write.
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        Dim mytable As New DataTable
        Dim myadapter As New SqlClient.SqlDataAdapter("SELECT 届别,学号,姓名,性别,班别,出生,年龄,民族,籍贯,政治面貌,入学时间,家长姓名,家庭地址,电话,毕业类别,毕业去向,去向地方 FROM LJS WHERE 届别=@year AND 班别 LIKE @class ORDER BY 班别,学号", sqlconnid)
        ' Val reads only the leading number of the year box, so "2020届" becomes 2020 and text
        ' without digits becomes 0.
        myadapter.SelectCommand.Parameters.AddWithValue("@year", Val(TextBox1.Text))
        ' The LIKE pattern joins grade and class: grade G with class "(1)" gives "G(1)", one class
        ' only, while 全级 gives "G%", which matches every 班别 starting with the grade.
        myadapter.SelectCommand.Parameters.AddWithValue("@class", DropDownList1.SelectedValue & IIf(DropDownList2.SelectedValue = "全级", "%", DropDownList2.SelectedValue))
        myadapter.Fill(mytable)
        ' The count in the title is the number of rows the query returned.
        Label1.Text = SCHOOL_NAME & Trim(TextBox1.Text) & "届" & DropDownList1.SelectedValue & DropDownList2.SelectedValue & "毕业生名册(共有 " & mytable.Rows.Count & " 人)"
        DataGrid1.DataSource = mytable
        DataGrid1.DataBind()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
