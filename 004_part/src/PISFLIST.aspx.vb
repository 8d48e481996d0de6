' PISFLIST.ASPX, where mydeyepy's 打印评语条 button goes with Session my_sql (姓名 and 班任评语 of the
' class's HU_PI rows of the year and term) and the title in HU_JXTX; no code of that name came with the
' project. Shows the class's comment slips and prints them with Module1's TABDATAPRINT.
Public Class PISFLIST
    Inherits System.Web.UI.Page
    Protected WithEvents Label1 As Label
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents Button1 As Button
    Protected WithEvents LinkButton1, LinkButton2 As LinkButton
    Protected WithEvents DataGrid1 As DataGrid

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            Label1.Text = Session("HU_JXTX")
            DataGrid1.DataSource = READ_table(Session("my_sql"), sqlconnid)
            DataGrid1.DataBind()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' TextBox1 is the number of slips on a printed page.
        TABDATAPRINT(Me.Page, New DataView(READ_table(Session("my_sql"), sqlconnid)), Session("HU_JXTX"), Val(TextBox1.Text), "")
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYDEYEPY.aspx")
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
