' WEBKIM.aspx, MYMAIN's 科目设置 link (LinkButton12). No code of it came with the project: it keeps the
' subjects of KIM as WEBNEJ keeps the grades, with the score bands (优分, 良分, 合分, 差分) that
' MYQSLIST, MYQSLISTCHECK and listdataQSnew3 read; MYQSLISTCHECK edits the bands afterwards.
Public Class WEBKIM
    Inherits System.Web.UI.Page
    Protected WithEvents ListBox1 As ListBox
    Protected WithEvents TextBox1, TextBox2, TextBox3, TextBox4, TextBox5 As TextBox
    Protected WithEvents Button1, Button2 As Button
    Protected WithEvents Label4 As Label
    Protected WithEvents LinkButton1 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then
            MY_LOCAKIM()
        End If
    End Sub

    ' The subjects, the last one chosen.
    Private Sub MY_LOCAKIM()
        ' Clearing first keeps the reloads after an add or delete from listing subjects twice.
        ListBox1.Items.Clear()
        For Each r As DataRow In READ_table("SELECT * FROM KIM", sqlconnid).Rows
            ListBox1.Items.Add(Trim(r("科目")))
        Next
        ' Count - 1 picks the last subject; an empty KIM gives -1, so nothing is chosen.
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        ' Setting SelectedIndex in code raises no SelectedIndexChanged event, so the handler is
        ' called directly to fill the boxes.
        ListBox1_SelectedIndexChanged(ListBox1, EventArgs.Empty)
    End Sub

    ' Shows the chosen subject with its bands.
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The chosen row is found by list position in a fresh KIM query, so the list and the table
        ' must keep the same row order.
        Dim kim As DataTable = READ_table("SELECT * FROM KIM", sqlconnid)
        Dim boxes() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5}
        Dim names() As String = {"科目", "优分", "良分", "合分", "差分"}
        For k As Integer = 0 To 4
            boxes(k).Text = ""
            ' With no subject chosen, all five boxes stay empty.
            If ListBox1.SelectedIndex >= 0 Then boxes(k).Text = Trim(kim.Rows(ListBox1.SelectedIndex)(names(k)).ToString)
        Next
        Label4.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '增加
        If Trim(TextBox1.Text) = "" Then
            Label4.Text = "请输入科目"
            Exit Sub
        End If
        ' The new name is checked, trimmed, against the names now listed, which are also trimmed.
        If ListBox1.Items.FindByValue(Trim(TextBox1.Text)) IsNot Nothing Then
            Label4.Text = Trim(TextBox1.Text) & "科目已经存在"
            Exit Sub
        End If
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            ' Val then CInt turns each band into a whole number: "85.5" becomes 86 and non-numeric
            ' text becomes 0.
            db.kim.InsertOnSubmit(New SubjectScore With {.科目 = Trim(TextBox1.Text), .优分 = CInt(Val(TextBox2.Text)), .良分 = CInt(Val(TextBox3.Text)), .合分 = CInt(Val(TextBox4.Text)), .差分 = CInt(Val(TextBox5.Text))})
            db.SubmitChanges()
            db.Dispose()
            End Using
            ' Reloading the list lets the duplicate check see the new subject.
            MY_LOCAKIM()
        Catch ex As Exception
            ' A failed insert shows its message and leaves the list as it was.
            Label4.Text = ex.Message
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '删除
        Dim name As String = ListBox1.SelectedValue
        Using db As New linqjwgldatasql(linqsqlconnid)
        ' Every KIM row whose 科目 equals the chosen name is removed.
        db.kim.DeleteAllOnSubmit(db.kim.Where(Function(r) r.科目 = name))
        db.SubmitChanges()
        db.Dispose()
        End Using
        MY_LOCAKIM()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' Redirect sends the browser to MYMAIN, so its address changes, unlike the Server.Transfer
        ' of other pages.
        Response.Redirect("MYMAIN.aspx")
    End Sub
End Class
