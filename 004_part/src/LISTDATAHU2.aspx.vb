' LISTDATAHU2.ASPX, where INDEXWEB's student login (在校生) goes; no code of that name came with the
' project. The student (Session MY_PISF_no, HU_LOAD_NAME) sees the own register record and, on
' request, the exam history, rewards/punishments and moral evaluation, as listdataLJSNEW3 shows them
' to graduates.
Public Class LISTDATAHU2
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Label1 shows the title of the table, and DataGrid1 shows its rows.
    ''' </summary>
    Protected WithEvents Label1 As Label
    Protected WithEvents DataGrid1 As DataGrid
    Protected WithEvents LinkButton1, LinkButton2, LinkButton3, LinkButton4, LinkButton5 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both the 学号 and the name must be present in Session, or the page stops.
        If Session("HU_LOAD_NAME") = "" Or Session("MY_PISF_no") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            ' The first load shows the register record by running LinkButton1's handler directly.
            LinkButton1_Click(LinkButton1, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Every query is bound to the Session's 学号 and name, so only rows matching both are returned.
    ''' A query that names neither parameter still gets both bound.
    ''' </summary>
    Private Sub SHOWTABLE(ByVal title As String, ByVal sql As String)
        Dim mytable As New DataTable
        Dim myadapter As New SqlClient.SqlDataAdapter(sql, sqlconnid)
        myadapter.SelectCommand.Parameters.AddWithValue("@no", CStr(Session("MY_PISF_no")))
        myadapter.SelectCommand.Parameters.AddWithValue("@name", CStr(Session("HU_LOAD_NAME")))
        myadapter.Fill(mytable)
        ' The title is the student's name followed by the table name.
        Label1.Text = Session("HU_LOAD_NAME") & title
        DataGrid1.DataSource = mytable
        DataGrid1.DataBind()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        SHOWTABLE("学生学籍表", "SELECT 学号,姓名,性别,出生,班别,民族,籍贯,政治面貌,入学时间,家长姓名,家庭地址,电话 FROM HU WHERE 学号=@no AND 姓名=@name")
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        ' Newest school year first; terms within a year in ascending order.
        SHOWTABLE("学生历年考试成绩表", "SELECT * FROM QS WHERE 学号=@no AND 姓名=@name ORDER BY 学年度 DESC,学期 ASC")
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        SHOWTABLE("学生历年获奖处分情况表", "SELECT 学年度,学期,班别,记录,日期,奖罚 FROM JLSF WHERE 学号=@no AND 姓名=@name ORDER BY 学年度 DESC,学期 ASC")
    End Sub

    Private Sub LinkButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        SHOWTABLE("学生历年德育及评语表", "SELECT 学年度,学期,班别,德育量化,请假,旷课,迟到,早退,班任评语,班主任 FROM HU_PI WHERE 学号=@no AND 姓名=@name ORDER BY 学年度 DESC,学期 ASC")
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        ' Leaves for the login page one folder up.
        Response.Redirect("../index.aspx")
    End Sub
End Class
