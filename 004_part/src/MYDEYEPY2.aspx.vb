' MYDEYEPY2.aspx, where mydeyepy's 奖励与处分录入 button goes after setting the year, term, grade and
' class Session keys; no code of that name came with the project. Enters a student's reward or
' punishment into JLSF with the fields mydeyepyserver, listdatahu1 and listdataLJSNEW3 show, and lists
' the class's entries of that term.
Public Class MYDEYEPY2
    Inherits System.Web.UI.Page
    Protected WithEvents Label3 As Label
    Protected WithEvents DropDownList1 As DropDownList
    Protected WithEvents RadioButtonList1 As RadioButtonList
    Protected WithEvents TextBox1, TextBox2 As TextBox
    Protected WithEvents Button1 As Button
    Protected WithEvents DataGrid1 As DataGrid
    Protected WithEvents LinkButton1, LinkButton2 As LinkButton
    Protected WithEvents ltlAlert As Literal

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            Label3.Text = Session("HU_JXTX")
            TextBox1.Text = Format(Now, "yyyy-MM-dd")
            ' The students listed are those MYDEYEPY1 lists: the class's, with 学籍变动 blank, 入 or 复.
            DropDownList1.DataSource = CLASSTABLE("SELECT 学号,姓名 FROM HU WHERE 班别=@bj AND (学籍变动='' OR 学籍变动='入' OR 学籍变动='复')")
            DropDownList1.DataTextField = "姓名"
            DropDownList1.DataValueField = "学号"
            DropDownList1.DataBind()
            SHOWLIST()
        End If
    End Sub

    ' Runs sql with the class (grade and class joined, as 班别 holds it), year and term of the Session.
    Private Function CLASSTABLE(ByVal sql As String) As DataTable
        Dim mytable As New DataTable
        Dim myadapter As New SqlClient.SqlDataAdapter(sql, sqlconnid)
        myadapter.SelectCommand.Parameters.AddWithValue("@bj", CStr(Session("nejl")) & CStr(Session("pbjl")))
        myadapter.SelectCommand.Parameters.AddWithValue("@year", CStr(Session("PBX_XRY")))
        myadapter.SelectCommand.Parameters.AddWithValue("@term", CStr(Session("csl")))
        myadapter.Fill(mytable)
        Return mytable
    End Function

    Private Sub SHOWLIST()
        DataGrid1.DataSource = CLASSTABLE("SELECT 学号,姓名,日期,记录,奖罚 FROM JLSF WHERE 班别=@bj AND 学年度=@year AND 学期=@term ORDER BY id")
        DataGrid1.DataBind()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DropDownList1.SelectedItem Is Nothing Or Trim(TextBox2.Text) = "" Then
            ltlAlert.Text = "alert('请选择学生并输入奖励或处分记录')"
            Exit Sub
        End If
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            Dim ins As New RewardPunishmentRecord
            With ins
                .学号 = DropDownList1.SelectedValue
                .姓名 = DropDownList1.SelectedItem.Text
                .学年度 = Session("PBX_XRY")
                .学期 = Session("csl")
                .班别 = Session("nejl") + Session("pbjl")
                .日期 = Trim(TextBox1.Text)
                .记录 = Trim(TextBox2.Text)
                ' 1 is a reward and 0 a punishment, as mydeyepyserver reads 奖罚.
                .奖罚 = (RadioButtonList1.SelectedValue = "1")
            End With
            db.jlsf.InsertOnSubmit(ins)
            db.SubmitChanges()
            db.Dispose()
            End Using
            TextBox2.Text = ""
            ltlAlert.Text = "alert('数据新增成功')"
        Catch exp As Exception
            ltlAlert.Text = "alert('" & HttpUtility.JavaScriptStringEncode(exp.Message) & "')"
        End Try
        SHOWLIST()
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYDEYEPY.aspx")
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
