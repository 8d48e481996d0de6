' MYJCBW.aspx, MYMAIN's 任课安排 link (Linkbutton26). No code of it came with the project: it enters who
' teaches a subject in a class in a school year into JCBW2 (学年度, 班别 = 年级 & 班级, 科目, 姓名), by
' which listdataQSnew2 and listdataQSnew3 show a class's 任课教师, and lists the chosen year's entries.
Public Class MYJCBW
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' DropDownList1 holds grades, DropDownList2 classes, DropDownList3 school years and
    ''' DropDownList4 subjects.
    ''' </summary>
    Protected WithEvents DropDownList1, DropDownList2, DropDownList3, DropDownList4 As DropDownList
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents Button1 As Button
    Protected WithEvents Label4 As Label
    Protected WithEvents LinkButton1 As LinkButton
    Protected WithEvents DataGrid1 As DataGrid

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then
            MY_LOAD()
        End If
    End Sub

    Private Sub MY_LOAD()
        Dim i As Integer = Now.Year
        ' From March to July the current school year began in the previous autumn. May 2024 starts
        ' the list at "2023--2024", while September 2024 starts it at "2024--2025".
        If Now.Month > 2 And Now.Month < 8 Then i = Now.Year - 1
        ' Str puts a leading space before a positive number, and Trim removes it. The years run
        ' down to 1980--1981.
        For i = i To 1980 Step -1
            DropDownList3.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
            DropDownList1.Items.Add(Trim(r("年级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM PBJ", sqlconnid).Rows
            DropDownList2.Items.Add(Trim(r("班级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM KIM", sqlconnid).Rows
            DropDownList4.Items.Add(Trim(r("科目")))
        Next
        ' The list is run after DropDownList3 is filled, so it shows the first, most recent year.
        MY_LIST()
    End Sub

    ' The entries of the chosen school year.
    Private Sub MY_LIST()
        Dim mytable As New DataTable
        Dim myadapter As New SqlClient.SqlDataAdapter("SELECT 班别,科目,姓名 FROM JCBW2 WHERE 学年度=@year ORDER BY 班别,科目", sqlconnid)
        ' The year is matched as the whole text, such as "2023--2024".
        myadapter.SelectCommand.Parameters.AddWithValue("@year", DropDownList3.SelectedValue)
        myadapter.Fill(mytable)
        DataGrid1.DataSource = mytable
        DataGrid1.DataBind()
    End Sub

    Private Sub DropDownList3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList3.SelectedIndexChanged
        MY_LIST()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the teacher's name is checked; the lists always supply the other fields.
        If Trim(TextBox1.Text) = "" Then
            Label4.Text = "请输入任课教师"
            Exit Sub
        End If
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            ' 班别 is grade and class joined, the same form ADDEDITLJS and JWGLHUSJBY match on.
            db.jcbw2.InsertOnSubmit(New PeriodScheduleRecord With {.学年度 = DropDownList3.SelectedValue, .班别 = DropDownList1.SelectedValue & DropDownList2.SelectedValue, .科目 = DropDownList4.SelectedValue, .姓名 = Trim(TextBox1.Text)})
            db.SubmitChanges()
            db.Dispose()
            End Using
            Label4.Text = "数据新增成功"
        Catch ex As Exception
            Label4.Text = ex.Message
        End Try
        ' The list is rebuilt for the chosen year whether the insert worked or not.
        MY_LIST()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Response.Redirect("MYMAIN.aspx")
    End Sub
End Class
