' USERLOG.ASPX, where listimgwj, LYDAWJSERVER and wjnameserver send a visitor who downloads without
' having signed in: the home page's sign-in (captcha, WJUSER account), then back to the home page.
Public Class USERLOG
    Inherits System.Web.UI.Page
    Protected WithEvents TextBox1, TextBox2, TextBox3 As TextBox
    Protected WithEvents Button1, Button3 As Button
    Protected WithEvents ltlAlert As Literal

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing value compares equal to False as well, so a visitor who never came through the
        ' home page is stopped.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            ' A new check code is made on each first view and shown as Button3's text for the
            ' visitor to copy.
            Session("MYCHECKNUBR_INT") = mynumbr()
            Button3.Text = Session("MYCHECKNUBR_INT")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The trimmed input must equal the stored code before the account is looked up.
        If Trim(TextBox3.Text) <> Session("MYCHECKNUBR_INT") Then
            ltlAlert.Text = "alert('验正码不正确，请重新输入')"
        ElseIf TextBox1.Text = "" Or TextBox2.Text = "" Then
            ltlAlert.Text = "alert('用户登陆帐户或者密码不能为空，请重新输入')"
        Else
            Dim mytable1 As New DataTable
            Dim myadapter As New SqlClient.SqlDataAdapter("select * from WJUSER where 用户呢称=@name AND 用户密码=@pwd", sqlconnid)
            myadapter.SelectCommand.Parameters.AddWithValue("@name", Trim(TextBox1.Text))
            myadapter.SelectCommand.Parameters.AddWithValue("@pwd", Trim(TextBox2.Text))
            myadapter.Fill(mytable1)
            ' The first matching WJUSER row fills the Session keys the home page reads.
            If mytable1.Rows.Count <> 0 Then
                Session("USERNAME") = mytable1.Rows(0).Item("用户呢称")
                Session("USETF") = mytable1.Rows(0).Item("用户权限")
                Session("SYSTEMADMIN") = mytable1.Rows(0).Item("系统管理")
                Session("USERID") = mytable1.Rows(0).Item("ID")
                Session("UserCheckTF") = mytable1.Rows(0).Item("用户注册")
                ' Only system administrators also get the jwgl_ keys that the management pages
                ' check; other users go back to the home page without them.
                If Session("SYSTEMADMIN") = True Then
                    Session("jwgl_log_user") = Session("USERNAME")
                    Session("jwgl_log_tf") = True
                    Session("VFPvsSQL") = True
                End If
                ' Response.Redirect ends the response here, so the failure alert below runs only
                ' when no account matched.
                Response.Redirect("~/INDEX.ASPX")
            End If
            ltlAlert.Text = "alert('用户帐户不正确或者密码不正确!,请重新输入。')"
        End If
        ' Each attempt, right or wrong, gets a new check code, so a code cannot be used twice.
        Session("MYCHECKNUBR_INT") = mynumbr()
        Button3.Text = Session("MYCHECKNUBR_INT")
    End Sub
End Class
