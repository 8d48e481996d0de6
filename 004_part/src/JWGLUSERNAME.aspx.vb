' JWGLUSERNAME.ASPX, MYMAIN's 修改密码 link (Linkbutton22). No code of it came with the project: the
' signed-in 教务 user (Session jwgl_log_user) gives the password INDEXWEB kept in Session
' jwgl_log_user_PASSE and a new one, which is saved in JWGL_LOG for INDEXWEB's next login.
Public Class JWGLUSERNAME
    Inherits System.Web.UI.Page
    Protected WithEvents Label1, Label4 As Label
    Protected WithEvents TextBox1, TextBox2 As TextBox
    Protected WithEvents Button1 As Button
    Protected WithEvents LinkButton1 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then
            Label1.Text = Trim(Session("jwgl_log_user"))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox2.Text) = "" Then
            Label4.Text = "请输入新密码"
            Exit Sub
        End If
        If Trim(TextBox1.Text) <> Session("jwgl_log_user_PASSE") Then
            Label4.Text = "原密码不正确"
            Exit Sub
        End If
        Try
            Dim name As String = Trim(Session("jwgl_log_user"))
            Dim db As New linqjwgldatasql(linqsqlconnid)
            Dim users = db.jwgl_log.Where(Function(r) r.用户名 = name).ToList()
            For Each u In users
                u.密码 = Trim(TextBox2.Text)
            Next
            db.SubmitChanges()
            db.Dispose()
            If users.Count = 0 Then
                Label4.Text = name & "不是教务管理用户"
            Else
                Session("jwgl_log_user_PASSE") = Trim(TextBox2.Text)
                Label4.Text = "密码修改成功"
            End If
        Catch ex As Exception
            Label4.Text = ex.Message
        End Try
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Response.Redirect("MYMAIN.aspx")
    End Sub
End Class
