' ADDEDITCSD.ASPX, MYMAIN's 教师档案 link (Linkbutton17); no code of that name came with the
' project. Adds, edits and deletes teachers in CSD with their photo, with the fields their readers
' show: the teacher gallery (csdserverimageTEACHER, LISTTEACHERIMG: 姓名, 科组, 备注, 相片) and MYBZN
' (the 在岗教工 of 变动情况).
Public Class ADDEDITCSD
    Inherits System.Web.UI.Page
    Protected WithEvents ListBox1 As ListBox
    Protected WithEvents TextBox1, TextBox2, TextBox3 As TextBox
    Protected WithEvents DropDownList1 As DropDownList
    Protected WithEvents File1 As HtmlInputFile
    Protected WithEvents Button1, Button2, Button3 As Button
    Protected WithEvents LinkButton1 As LinkButton
    Protected WithEvents ltlAlert As Literal

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            MY_LOAD()
        End If
    End Sub

    Private Sub MY_LOAD()
        ' Clearing first keeps reloads from listing teachers twice.
        ListBox1.Items.Clear()
        For Each r As DataRow In READ_table("SELECT ID,姓名,科组 FROM CSD ORDER BY ID", sqlconnid).Rows
            ' Each item shows name and group but has the row ID as its value, so teachers with the
            ' same name stay apart, and the ID finds the row again.
            ListBox1.Items.Add(New ListItem(Trim(r("姓名").ToString) & " " & Trim(r("科组").ToString), r("ID")))
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Using da As New linqjwgldatasql(linqsqlconnid)
        ' First throws when no CSD row has that ID.
        Dim one = (From c In da.csd Where c.id = CInt(ListBox1.SelectedValue)).First
        TextBox1.Text = Trim(one.姓名)
        TextBox2.Text = Trim(one.科组)
        ' 备注 is shown untrimmed, just as Button1 saves it.
        TextBox3.Text = one.备注
        ' FindByValue returns Nothing for a 变动情况 not in the list, and IndexOf(Nothing) gives -1,
        ' which clears the selection.
        DropDownList1.SelectedIndex = DropDownList1.Items.IndexOf(DropDownList1.Items.FindByValue(Trim(one.变动情况)))
        da.Dispose()
        End Using
    End Sub

    ' Button1 adds a teacher, Button2 saves the one chosen in the list.
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        If Trim(TextBox1.Text) = "" Then
            ltlAlert.Text = "alert('请录入姓名')"
            Exit Sub
        End If
        ' Save without a chosen teacher does nothing and shows no message.
        If sender Is Button2 AndAlso ListBox1.SelectedIndex < 0 Then Exit Sub
        Try
            Using da As New linqjwgldatasql(linqsqlconnid)
            Dim one As csd
            ' Save edits the row the context loaded; Add creates a row and queues its insert, and
            ' the fields set below still go into that insert.
            If sender Is Button2 Then
                one = (From c In da.csd Where c.id = CInt(ListBox1.SelectedValue)).First
            Else
                one = New csd
                da.csd.InsertOnSubmit(one)
            End If
            one.姓名 = Trim(TextBox1.Text)
            one.科组 = Trim(TextBox2.Text)
            one.备注 = TextBox3.Text
            one.变动情况 = DropDownList1.SelectedValue
            ' The photo changes only when a file is chosen, so an edit without one keeps the stored photo.
            If File1.PostedFile IsNot Nothing AndAlso File1.PostedFile.ContentLength > 0 Then
                one.相片 = getbytearrayfromfilefield(File1)
                one.相片格式 = filefideldtype(File1)
                one.相片长度 = filefideldlength(File1)
                one.相片名称 = filefideldfilename(File1)
            End If
            ' One SubmitChanges writes either the insert or the update.
            da.SubmitChanges()
            da.Dispose()
            End Using
            ltlAlert.Text = "alert('数据保存成功')"
        Catch ex As Exception
            ' JavaScriptStringEncode keeps quotes in the message from breaking the alert's string.
            ltlAlert.Text = "alert('" & HttpUtility.JavaScriptStringEncode(ex.Message) & "')"
        End Try
        ' The list is rebuilt after both success and failure, so the selection is lost and must be
        ' made again before the next Save.
        MY_LOAD()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' With no teacher chosen, nothing is deleted.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Using cn As New SqlClient.SqlConnection(sqlconnid)
            Dim cmd As New SqlClient.SqlCommand("DELETE FROM CSD WHERE ID=@id", cn)
            cmd.Parameters.AddWithValue("@id", CInt(ListBox1.SelectedValue))
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
        ' Only the text boxes are cleared; DropDownList1 keeps its value.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        MY_LOAD()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
