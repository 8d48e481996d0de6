' JWGLHUSJBY.aspx, graduation of a grade (MYMAIN's 升级与毕业 link); no code of that name came with the
' project. The grade's students at school (学籍变动 '', 入 or 复) leave HU for LJS with the 届别 given,
' and all their QS rows (by 学号 and 姓名) go to LJS_QS, where listdataLJSNEW3, INDEXWEB's graduate
' login and MYQSLIST's 毕业生成绩 read them.
Public Class JWGLHUSJBY
    Inherits System.Web.UI.Page
    Protected WithEvents DropDownList1 As DropDownList
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents Button1 As Button
    Protected WithEvents LinkButton1 As LinkButton
    Protected WithEvents ltlAlert As Literal

    ''' <summary>
    ''' The same list is used on both sides of INSERT…SELECT, so the columns line up one to one. LJS
    ''' only adds 届别.
    ''' </summary>
    Private Const HUCOLS As String = "学号,密码,姓名,性别,出生,年龄,家长姓名,家长职业,家庭地址,家庭详址,户口所在地,电话,班别,备注,学籍变动,变动时间,变动去向,变动原因,相片,统编号,籍贯,入学时间,入学方式,民族,政治面貌,相片长度,相片格式,相片名称,身份证号,户口类型,是否华侨,享受待遇,考号,户口簿地址,入户日期,户口属地,健康状况,就读方式,独生子女,称呼,邮政编码,低保家庭,代耕农,家长身份证号,入组织时间"
    ''' <summary>
    ''' This list names the columns on both sides of the copy into LJS_QS.
    ''' </summary>
    Private Const QSCOLS As String = "学年度,学期,考试类型,学号,姓名,性别,班别,政治,语文,数学,英语,物理,历史,地理,化学,生物,体育,电脑,音乐,美术,劳技,自然,总分,名次,加权分,级名,班主任,班名,均分,科别,考号"
    Private Const GRADE As String = "班别 LIKE @grade AND (学籍变动='' OR 学籍变动='入' OR 学籍变动='复')"

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            TextBox1.Text = Now.Year
            For Each r As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
                DropDownList1.Items.Add(Trim(r("年级")))
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DropDownList1.SelectedValue = "" Or Trim(TextBox1.Text) = "" Then
            MYALLMsgBox("请选择年级并录入届别")
            Exit Sub
        End If
        ' Selects QS rows whose 学号 and 姓名 belong to a student the GRADE condition selects.
        Dim ofgrade As String = "EXISTS (SELECT * FROM HU WHERE HU.学号=QS.学号 AND HU.姓名=QS.姓名 AND " & GRADE & ")"
        Try
            Using conn As New SqlClient.SqlConnection(sqlconnid)
                conn.Open()
                ' The four statements share one transaction. HU is deleted last because the QS
                ' copy and the QS delete both find their rows through HU; deleting HU first would
                ' leave them nothing to match.
                Dim tran = conn.BeginTransaction()
                Dim cmd As New SqlClient.SqlCommand("INSERT INTO LJS (" & HUCOLS & ",届别) SELECT " & HUCOLS & ",@year FROM HU WHERE " & GRADE & ";" &
                    "INSERT INTO LJS_QS (" & QSCOLS & ") SELECT " & QSCOLS & " FROM QS WHERE " & ofgrade & ";" &
                    "DELETE FROM QS WHERE " & ofgrade & ";DELETE FROM HU WHERE " & GRADE, conn, tran)
                ' The trailing % makes grade "A" match 班别 "A1", "A2" and so on.
                cmd.Parameters.AddWithValue("@grade", DropDownList1.SelectedValue & "%")
                ' Val turns "2024" into 2024, and text without digits into 0.
                cmd.Parameters.AddWithValue("@year", Val(TextBox1.Text))
                ' If any statement fails, Commit is never reached. Disposing the connection then
                ' rolls back the whole batch.
                cmd.ExecuteNonQuery()
                tran.Commit()
            End Using
            MYALLMsgBox(DropDownList1.SelectedValue & "学生已转为" & Trim(TextBox1.Text) & "届毕业生")
        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MYALLMsgBox(ByVal message As String)
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
