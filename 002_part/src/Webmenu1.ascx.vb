' Webmenu1: header and menu of the public pages under aspfile/ (Webindex1, the home page's header,
' is the same control). Each item puts into Session what its list page reads, as the home page
' does for its own sections, and goes there.
Public Class Webmenu1
    Inherits System.Web.UI.UserControl

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = SCHOOL_NAME & "综合信息平台"
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        '点击返回主页
        Response.Redirect("~/INDEX.ASPX")
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        '点击进入学校领导
        Session("my_sql") = "select * from LYDAWJ ORDER BY ID DESC"
        Session("MYSQLDATANAME") = "LYDAWJ"
        Server.Transfer("~/aspfile/LYDAWJSERVER.aspx")
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        '点击进入教师风采
        Session("my_sql") = "select ID from CSD where 变动情况='在岗教工' ORDER BY ID"
        Server.Transfer("~/aspfile/csdserverimageTEACHER.aspx")
    End Sub

    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        '点击进入教师获奖
        Server.Transfer("~/aspfile/serverthxx.aspx")
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click, LinkButton6.Click, LinkButton7.Click, LinkButton8.Click, LinkButton9.Click
        '点击进入教学资源: LinkButton5..9 = 教案, 课件, 试题, 论文, 素材, 各在表 WJNAME11..15
        Dim I As Integer = Array.IndexOf(New LinkButton() {LinkButton5, LinkButton6, LinkButton7, LinkButton8, LinkButton9}, sender) + 1
        Session("LOCATYPE") = Choose(I, "教案", "课件", "试题", "论文", "素材")
        Session("MYSQLDATANAME") = "WJNAME1" & I
        Session("HU_JXTX") = Session("LOCATYPE") & "资源汇编"
        Session("my_sql") = "select 文件标题,科目,年级,文件作者,发布日期,点击次数,ID from " & Session("MYSQLDATANAME") & " where 文件类型='" & Session("LOCATYPE") & "' ORDER BY ID DESC"
        Server.Transfer("~/aspfile/wjnameserver.aspx")
    End Sub

    Private Sub LinkButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton10.Click
        '点击进入教务管理登陆
        Server.Transfer("~/aspfile/INDEXWEB.ASPX")
    End Sub
End Class
