' QSTOLYZJW.ASPX, MYMAIN's 成绩年度统计 link (Linkbutton21); no code of that name came with the project.
' Builds the LYZJW row of each grade for a school year and term from the final exam (期末) scores in
' QS, which typelyjw charts: 学生人数, and per KIM subject the average <科目>, the pass rate <科目>合
' (percent at or above KIM 合分) and the excellent rate <科目>优 (at or above 优分), as listdataQSnew3
' counts them (a blank score counts as 0).
Public Class QSTOLYZJW
    Inherits System.Web.UI.Page
    Protected WithEvents DropDownList1, DropDownList2 As DropDownList
    Protected WithEvents Button1 As Button
    Protected WithEvents Label1 As Label
    Protected WithEvents LinkButton1 As LinkButton

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            Dim i As Integer = Now.Year
            If Now.Month > 2 And Now.Month < 8 Then i = Now.Year - 1
            For i = i To 1960 Step -1
                DropDownList1.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim kim As DataTable = READ_table("SELECT * FROM KIM", sqlconnid)
        Dim done As String = ""
        Using cn As New SqlClient.SqlConnection(sqlconnid)
            cn.Open()
            For Each g As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
                Dim qs As New DataTable
                Dim sel As New SqlClient.SqlDataAdapter("SELECT * FROM QS WHERE 班别 LIKE @g AND 学年度=@y AND 学期=@t AND 考试类型='期末'", cn)
                sel.SelectCommand.Parameters.AddWithValue("@g", Trim(g("年级")) & "%")
                sel.SelectCommand.Parameters.AddWithValue("@y", DropDownList1.SelectedValue)
                sel.SelectCommand.Parameters.AddWithValue("@t", DropDownList2.SelectedValue)
                sel.Fill(qs)
                If qs.Rows.Count = 0 Then Continue For
                ' LYZJW.学期 is Char(4): 第一 or 第二, as typelyjw asks for it.
                Dim cmd As New SqlClient.SqlCommand("DELETE FROM LYZJW WHERE 学年度=@y AND 学期=@t AND 年级=@g", cn)
                cmd.Parameters.AddWithValue("@y", DropDownList1.SelectedValue)
                cmd.Parameters.AddWithValue("@t", Left(DropDownList2.SelectedValue, 2))
                cmd.Parameters.AddWithValue("@g", Trim(g("年级")))
                cmd.ExecuteNonQuery()
                cmd.Parameters.AddWithValue("@n", qs.Rows.Count)
                Dim cols As String = "学年度,学期,年级,学生人数"
                Dim vals As String = "@y,@t,@g,@n"
                For k As Integer = 0 To kim.Rows.Count - 1
                    Dim s As String = Trim(kim.Rows(k)("科目"))
                    If Not qs.Columns.Contains(s) Then Continue For
                    Dim sum, pass, good As Double
                    sum = 0 : pass = 0 : good = 0
                    For Each r As DataRow In qs.Rows
                        Dim v As Double = Val(r(s).ToString)
                        sum = sum + v
                        If v >= kim.Rows(k)("合分") Then pass = pass + 1
                        If v >= kim.Rows(k)("优分") Then good = good + 1
                    Next
                    cols = cols & ",[" & s & "],[" & s & "合],[" & s & "优]"
                    vals = vals & ",@a" & k & ",@h" & k & ",@o" & k
                    cmd.Parameters.AddWithValue("@a" & k, Math.Round(sum / qs.Rows.Count, 1))
                    cmd.Parameters.AddWithValue("@h" & k, Math.Round(pass / qs.Rows.Count * 100, 1))
                    cmd.Parameters.AddWithValue("@o" & k, Math.Round(good / qs.Rows.Count * 100, 1))
                Next
                cmd.CommandText = "INSERT INTO LYZJW (" & cols & ") VALUES (" & vals & ")"
                cmd.ExecuteNonQuery()
                done = done & " " & Trim(g("年级"))
            Next
        End Using
        Label1.Text = DropDownList1.SelectedValue & DropDownList2.SelectedValue & "期末成绩统计完成:" & done
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
