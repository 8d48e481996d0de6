' WEBPBJ.aspx, MYMAIN's 班级设置 link (LinkButton14). No code of it came with the project: it keeps the
' classes of PBJ (班级, e.g. "(1)", joined to a grade as 班别) as WEBNEJ keeps the grades; MYQS,
' MYQSLIST, MYBZN, mydeyepy, INDEXWEB and the score lists offer them.
Public Class WEBPBJ
    Inherits System.Web.UI.Page
    Protected WithEvents ListBox1 As ListBox
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents Button1, Button2 As Button
    Protected WithEvents Label4 As Label
    Protected WithEvents LinkButton1 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then
            MY_LOCAPBJ()
        End If
    End Sub

    ' The classes, the last one chosen.
    Private Sub MY_LOCAPBJ()
        ' Clearing first keeps the reloads after an add or delete from listing classes twice.
        ListBox1.Items.Clear()
        For Each r As DataRow In READ_table("SELECT * FROM PBJ", sqlconnid).Rows
            ListBox1.Items.Add(Trim(r("班级")))
        Next
        ' The last class is chosen; an empty PBJ gives -1, and SelectedValue is then "", so the
        ' box is cleared.
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        ' The box starts with the chosen class, so it must be changed before Add, or the duplicate
        ' check below stops it.
        TextBox1.Text = ListBox1.SelectedValue
        Label4.Text = ""
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The box follows the list, and the message from the last action is cleared.
        TextBox1.Text = ListBox1.SelectedValue
        Label4.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '增加
        If Trim(TextBox1.Text) = "" Then
            Label4.Text = "请输入班级"
            Exit Sub
        End If
        ' The trimmed name is checked against the classes now listed.
        If ListBox1.Items.FindByValue(Trim(TextBox1.Text)) IsNot Nothing Then
            Label4.Text = Trim(TextBox1.Text) & "班级已经存在"
            Exit Sub
        End If
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            db.pbj.InsertOnSubmit(New ClassRecord With {.班级 = Trim(TextBox1.Text)})
            db.SubmitChanges()
            db.Dispose()
            End Using
            ' Reloading only after a successful insert lets the duplicate check see the new class.
            MY_LOCAPBJ()
        Catch ex As Exception
            Label4.Text = ex.Message
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除
        Dim name As String = ListBox1.SelectedValue
        Using db As New linqjwgldatasql(linqsqlconnid)
        ' Every PBJ row whose 班级 equals the chosen class is removed.
        db.pbj.DeleteAllOnSubmit(db.pbj.Where(Function(r) r.班级 = name))
        db.SubmitChanges()
        db.Dispose()
        End Using
        MY_LOCAPBJ()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' Redirect sends the browser to MYMAIN, so its address changes.
        Response.Redirect("MYMAIN.aspx")
    End Sub
End Class
