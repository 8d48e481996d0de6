' SERVERCSDJFZJ.ASPX, MYMAIN's 计划总结查询 link (Linkbutton19), where LISTCSDJFZJ2 returns; no code of
' that name came with the project. Lists the plans and summaries (CSDJFZJ) that ADDCSDJFZJ enters; a
' click puts the query of that row into Session("LOCAPAGE") and opens LISTCSDJFZJ2, which shows it.
Public Class SERVERCSDJFZJ
    Inherits System.Web.UI.Page
    Protected WithEvents DataGrid1 As DataGrid
    Protected WithEvents LinkButton1 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            DataGrid1.DataSource = READ_table("SELECT 姓名,学年度,学期,类型,科目,发布日期,ID FROM CSDJFZJ ORDER BY ID DESC", sqlconnid)
            DataGrid1.DataBind()
        End If
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        Session("LOCAPAGE") = "SELECT * FROM CSDJFZJ WHERE ID=" & Convert.ToInt64(Trim(DataGrid1.SelectedItem.Cells(6).Text))
        Server.Transfer("LISTCSDJFZJ2.aspx")
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
