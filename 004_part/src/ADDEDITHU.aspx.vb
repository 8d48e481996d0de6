' ADDEDITHU.aspx, the student register entry (MYMAIN's 学籍录入编辑 link); no code of that name came with
' the project. It lists one class's HU rows and adds, edits and deletes them, with the fields that
' MYHULIST, listdatahu1, INDEXWEB's student login and MYQSCREAT read.
Public Class ADDEDITHU
    Inherits System.Web.UI.Page
    Protected WithEvents DropDownList1, DropDownList2, HUList1, HUList2, HUList3, HUList4, HUList5 As DropDownList
    Protected WithEvents ListBox1 As ListBox
    Protected WithEvents HUTEXT1, HUTEXT2, HUTEXT3, HUTEXT4, HUTEXT5, HUTEXT6, HUTEXT7, HUTEXT8, HUTEXT9, HUTEXT10, HUTEXT11 As TextBox
    Protected WithEvents HUTEXT12, HUTEXT13, HUTEXT14, hutext15, HUTEXT16, HUTEXT17, HUTEXT18, HUTEXT19, HUTEXT20, HUTEXT21 As TextBox
    Protected WithEvents hubList1 As RadioButtonList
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
            MY_LOCAHU()
        End If
    End Sub

    Private Sub MY_LOAD()
        On Error Resume Next
        For Each r As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
            DropDownList1.Items.Add(Trim(r("年级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM PBJ", sqlconnid).Rows
            DropDownList2.Items.Add(Trim(r("班级")))
        Next
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        ' A user tied to one grade (and class, unless 全级) keeps to it, as on mydeyepy.
        If Session("jwgl_log_tf") = False Then
            DropDownList1.SelectedValue = Session("jwgl_log_user_NEJ")
            DropDownList2.SelectedValue = Session("jwgl_log_user_PBJ")
            If Session("jwgl_log_user_PBJ") <> "全级" Then DropDownList2.Enabled = False
            DropDownList1.Enabled = False
        End If
    End Sub

    ' The class's students, each listed by its id.
    Private Sub MY_LOCAHU()
        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        hutext15.Text = Session("nejl") & Session("pbjl")
        ListBox1.Items.Clear()
        Using db As New linqjwgldatasql(linqsqlconnid)
        For Each r In From h In db.hu Where h.班别 = hutext15.Text Order By h.学号
            ListBox1.Items.Add(New ListItem(Trim(r.学号) & "  " & Trim(r.姓名) & "  " & r.学籍变动, r.id))
        Next
        db.Dispose()
        End Using
    End Sub

    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged, DropDownList2.SelectedIndexChanged
        MY_LOCAHU()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
        Dim db As New linqjwgldatasql(linqsqlconnid)
        Dim r As StudentRecord = LISTROW(db)
        HUTEXT1.Text = r.学号
        HUTEXT17.Text = r.密码
        HUTEXT2.Text = r.统编号
        HUTEXT3.Text = r.姓名
        hubList1.SelectedValue = Trim(r.性别)
        HUTEXT4.Text = Trim(r.出生)
        HUTEXT5.Text = r.年龄.ToString()
        HUTEXT6.Text = r.籍贯
        HUTEXT16.Text = r.民族
        hutext15.Text = r.班别
        HUTEXT14.Text = r.政治面貌
        HUTEXT18.Text = r.身份证号
        HUTEXT19.Text = r.考号.ToString()
        HUTEXT7.Text = r.入学时间
        HUList1.SelectedValue = Trim(r.入学方式)
        HUTEXT8.Text = r.家长姓名
        HUList3.SelectedValue = Trim(r.家长职业)
        HUTEXT9.Text = r.家庭地址
        HUTEXT10.Text = r.电话
        HUTEXT11.Text = r.家庭详址
        HUList2.SelectedValue = Trim(r.户口所在地)
        HUTEXT20.Text = r.户口类型
        HUList4.SelectedValue = Trim(r.学籍变动)
        HUTEXT12.Text = r.变动时间
        HUTEXT13.Text = r.变动去向
        HUList5.SelectedValue = Trim(r.变动原因)
        HUTEXT21.Text = r.备注
        db.Dispose()
    End Sub

    ' Button1 adds the fields as a new student, Button2 saves them over the one chosen in the list.
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        If Trim(HUTEXT1.Text) = "" Or Trim(HUTEXT3.Text) = "" Then
            MYALLMsgBox("请录入学号和姓名")
            Exit Sub
        End If
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            Dim r As StudentRecord
            If sender Is Button1 Then
                r = New StudentRecord
                db.hu.InsertOnSubmit(r)
            Else
                r = LISTROW(db)
            End If
            r.学号 = Trim(HUTEXT1.Text)
            r.密码 = Trim(HUTEXT17.Text)
            r.统编号 = Trim(HUTEXT2.Text)
            r.姓名 = Trim(HUTEXT3.Text)
            r.性别 = hubList1.SelectedValue
            r.出生 = Trim(HUTEXT4.Text)
            r.年龄 = Val(HUTEXT5.Text)
            r.籍贯 = Trim(HUTEXT6.Text)
            r.民族 = Trim(HUTEXT16.Text)
            r.班别 = Trim(hutext15.Text)
            r.政治面貌 = Trim(HUTEXT14.Text)
            r.身份证号 = Trim(HUTEXT18.Text)
            r.考号 = Val(HUTEXT19.Text)
            r.入学时间 = Trim(HUTEXT7.Text)
            r.入学方式 = HUList1.SelectedValue
            r.家长姓名 = Trim(HUTEXT8.Text)
            r.家长职业 = HUList3.SelectedValue
            r.家庭地址 = Trim(HUTEXT9.Text)
            r.电话 = Trim(HUTEXT10.Text)
            r.家庭详址 = Trim(HUTEXT11.Text)
            r.户口所在地 = HUList2.SelectedValue
            r.户口类型 = Trim(HUTEXT20.Text)
            r.学籍变动 = HUList4.SelectedValue
            r.变动时间 = Trim(HUTEXT12.Text)
            r.变动去向 = Trim(HUTEXT13.Text)
            r.变动原因 = HUList5.SelectedValue
            r.备注 = Trim(HUTEXT21.Text)
            ' The photo changes only when a file is chosen, so an edit without one keeps the stored photo.
            If File1.PostedFile IsNot Nothing AndAlso File1.PostedFile.ContentLength > 0 Then
                r.相片 = getbytearrayfromfilefield(File1)
                r.相片格式 = filefideldtype(File1)
                r.相片长度 = filefideldlength(File1)
                r.相片名称 = filefideldfilename(File1)
            End If
            db.SubmitChanges()
            db.Dispose()
            End Using
            MYALLMsgBox(IIf(sender Is Button1, "数据新增成功", "数据编辑成功"))
        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
        MY_LOCAHU()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Using db As New linqjwgldatasql(linqsqlconnid)
            db.hu.DeleteOnSubmit(LISTROW(db))
            db.SubmitChanges()
            db.Dispose()
            End Using
            MYALLMsgBox("数据删除成功")
        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
        MY_LOCAHU()
    End Sub

    ' The row chosen in the list.
    Private Function LISTROW(ByVal db As linqjwgldatasql) As StudentRecord
        Return (From h In db.hu Where h.id = CInt(ListBox1.SelectedValue)).First()
    End Function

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
