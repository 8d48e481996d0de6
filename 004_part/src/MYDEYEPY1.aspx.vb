''' <summary>
''' A web page for entering one student's moral-education figures and class-teacher remarks for a
''' class and term, stored in table hu_pi. On the first request it checks the login session, fills
''' ListBox2 with the class roster from HU and fills ListBox1 with reference phrases from pisf for
''' the default category. Picking a student runs LOAD_HU_PI, which reads the student number and name
''' back out of the list text, stores them in Session and loads any existing hu_pi row into the
''' form. The ADD/EDIT/SAVE/CLEA/DEL buttons move through enabled states, and Session("HU_ADDEDIT")
''' tells linqsave whether to insert or update. Every hu_pi query keys on the same Session values,
''' so a student must be loaded before a save or delete.
''' </summary>
Public Class mydeyepy1
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求此方法调用
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing (Nothing) or empty login value compares equal to "", so the request stops
        ' here; Response.End ends processing, and nothing below runs.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' First request only. MY_PISF_MEM must be set before load_pisf reads it, and LinkButton2
        ' is highlighted because it stands for the default "学习" category.
        If Page.IsPostBack = False Then
            my_load()
            Session("MY_PISF_MEM") = "学习"

            LinkButton2.BackColor = Drawing.Color.Khaki
            LinkButton1.BackColor = Drawing.Color.White
            LinkButton3.BackColor = Drawing.Color.White
            LinkButton4.BackColor = Drawing.Color.White
            LinkButton5.BackColor = Drawing.Color.White
            LinkButton6.BackColor = Drawing.Color.White
            LinkButton7.BackColor = Drawing.Color.White
            load_pisf()
        End If
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function
    ''' <summary>
    ''' On Error Resume Next lets every step run even if an earlier one fails. The class key is
    ''' Session("nejl") and Session("pbjl") joined with no separator, the same form used by every
    ''' query and by the insert.
    ''' </summary>
    Private Sub my_load()
        On Error Resume Next
        Label3.Text = Session("HU_JXTX")
        Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & SqlText(Session("PBX_XRY")) & "'AND 班别='" & SqlText(Session("nejl")) & SqlText(Session("pbjl")) & "'"
        Dim xmytable1BZN1 As DataTable = READ_table(Session("my_sql"), sqlconnid)
        ' A teacher name is kept only when exactly one BZN row matches; zero or several rows leave
        ' it empty. ADD_PI_Click later copies this value into TextBox6.
        If xmytable1BZN1.Rows.Count = 1 Then
            Session("BZN_NAME_TEACHER") = Trim(xmytable1BZN1.Rows(0).Item("班主任"))
        Else
            Session("BZN_NAME_TEACHER") = ""
        End If
        xmytable1BZN1.Dispose()


        ' The roster keeps only students whose 学籍变动 is blank, '入' or '复'.
        Session("my_sql") = "SELECT * FROM HU where 班别='" & SqlText(Session("nejl")) & SqlText(Session("pbjl")) & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
        ListBox2.Items.Clear()
        Dim xmytable11 As DataTable = READ_table(Session("my_sql"), sqlconnid)
        Dim i As Integer
        For i = 0 To xmytable11.Rows.Count - 1
            Dim xzhu As String = ""
            Dim xj As Integer
            ' Left-pads the student number with '*' to 10 characters, so with the two spaces the
            ' name always starts at character 13. For example, "12345" gives "*****12345  "
            ' followed by the name. A number of 10 or more characters gets no padding.
            For xj = 1 To 10 - Len(Trim(xmytable11.Rows(i).Item("学号")))
                xzhu = xzhu + "*"
            Next xj
            ListBox2.Items.Add(xzhu + Trim(xmytable11.Rows(i).Item("学号")) + "  " + Trim(xmytable11.Rows(i).Item("姓名")))
        Next i
        xmytable11.Dispose()

        ' Nothing can be added or edited until a student is picked and LOAD_HU_PI sets the
        ' buttons.
        ADD_PI.Enabled = False
        EDIT_PI.Enabled = False
        SAVE_PI.Enabled = False
        CLEA_PI.Enabled = False
        DEL_PI.Enabled = False
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LOAD_HU_PI()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Appends the selected reference phrase to the remark, so several phrases can be built up
        ' one click at a time.
        TextBox7.Text = Trim(TextBox7.Text) + Trim(ListBox1.SelectedValue)
    End Sub
    Private Sub ADD_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADD_PI.Click
        ' HU_ADDEDIT = True makes linqsave insert a new row. The teacher name is prefilled from
        ' the value my_load found.
        TextBox6.Text = Session("BZN_NAME_TEACHER")
        Session("HU_ADDEDIT") = True
        ADD_PI.Enabled = False
        EDIT_PI.Enabled = False
        SAVE_PI.Enabled = True
        CLEA_PI.Enabled = True
        DEL_PI.Enabled = False
    End Sub
    Private Sub EDIT_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIT_PI.Click
        ' False sends linqsave down the update path, which finds the stored row by the current
        ' student's keys.
        Session("HU_ADDEDIT") = False
        ADD_PI.Enabled = False
        EDIT_PI.Enabled = False
        SAVE_PI.Enabled = True
        CLEA_PI.Enabled = True
        DEL_PI.Enabled = False
    End Sub

    ''' <summary>
    ''' The buttons return to the "record exists" state whatever linqsave reported, because linqsave
    ''' gives no success result back.
    ''' </summary>
    Private Sub SAVE_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_PI.Click
        linqsave()
        ADD_PI.Enabled = False
        EDIT_PI.Enabled = True
        SAVE_PI.Enabled = False
        CLEA_PI.Enabled = False
        DEL_PI.Enabled = True
        Session("HU_ADDEDIT") = False

    End Sub
    ''' <summary>
    ''' Clears the student keys and the form first, so if parsing fails under On Error Resume Next,
    ''' later queries match on empty values.
    ''' </summary>
    Private Sub LOAD_HU_PI()
        Session("HU_LOAD_NAME") = ""
        Session("MY_PISF_no") = ""
        On Error Resume Next
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        DropDownList1.SelectedValue = ""
        ' Reads only the first 10 characters, the padded student-number width built in my_load.
        Dim HU_LOAD_NO As String = Mid(Trim(ListBox2.SelectedValue), 1, 10)
        Dim NO_XUEH_no_xing As String = ""
        Dim xi As Integer
        ' Drops the '*' padding: "*****12345" becomes "12345".
        For xi = 1 To 10
            If Mid(HU_LOAD_NO, xi, 1) <> "*" Then
                NO_XUEH_no_xing = NO_XUEH_no_xing + Mid(HU_LOAD_NO, xi, 1)
            End If
        Next
        Session("MY_PISF_no") = NO_XUEH_no_xing

        ' The name is everything from character 13 on. For "*****12345  " plus a name, characters
        ' 1–10 are the number and 11–12 are the spaces.
        Session("HU_LOAD_NAME") = Trim(Mid(ListBox2.SelectedValue, 13, Len(ListBox2.SelectedValue) - 12))
        Label3.Text = Session("PBX_XRY") + Session("csl") + Session("nejl") + Session("pbjl") + " " + Session("HU_LOAD_NAME") + " 学生德育与评语录入表"



        ' The same five-key filter (year, class, term, name, number) appears in DEL_PI_Click and
        ' in linqsave's update path; change all three together.
        Session("my_sql") = "SELECT * FROM hu_pi WHERE 学年度='" & SqlText(Session("PBX_XRY")) & "'AND 班别='" & SqlText(Session("nejl")) & SqlText(Session("pbjl")) & "' AND 学期='" & SqlText(Session("csl")) & "' and 姓名='" & SqlText(Session("HU_LOAD_NAME")) & "' and 学号='" & SqlText(Session("MY_PISF_no")) & "'"
        Dim MY_HU As DataTable = READ_table(Session("my_sql"), sqlconnid)
        ' With exactly one row the form is filled and edit/delete are offered. With zero rows, or
        ' several, only Add is enabled.
        If MY_HU.Rows.Count = 1 Then
            TextBox1.Text = MY_HU.Rows(0).Item("德育量化")
            TextBox2.Text = MY_HU.Rows(0).Item("请假")
            TextBox3.Text = MY_HU.Rows(0).Item("早退")
            TextBox4.Text = MY_HU.Rows(0).Item("旷课")
            TextBox5.Text = MY_HU.Rows(0).Item("迟到")
            TextBox6.Text = MY_HU.Rows(0).Item("班主任")
            TextBox7.Text = MY_HU.Rows(0).Item("班任评语")
            DropDownList1.SelectedValue = Trim(MY_HU.Rows(0).Item("德育考核"))
            ADD_PI.Enabled = False
            EDIT_PI.Enabled = True
            SAVE_PI.Enabled = False
            CLEA_PI.Enabled = False
            DEL_PI.Enabled = True
        Else
            ADD_PI.Enabled = True
            EDIT_PI.Enabled = False
            SAVE_PI.Enabled = False
            CLEA_PI.Enabled = False
            DEL_PI.Enabled = False
        End If
    End Sub

    Private Sub DEL_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEL_PI.Click
        ' Deletes every row matching the five keys. INasDEL's Boolean result picks the message.
        Session("my_sql") = "DELETE FROM hu_pi WHERE 学年度='" & SqlText(Session("PBX_XRY")) & "'AND 班别='" & SqlText(Session("nejl")) & SqlText(Session("pbjl")) & "' AND 学期='" & SqlText(Session("csl")) & "' and 姓名='" & SqlText(Session("HU_LOAD_NAME")) & "' and 学号='" & SqlText(Session("MY_PISF_no")) & "'"
        If INasDEL(Session("my_sql"), sqlconnid) Then
            MYALLMsgBox("数据删除成功")
        Else
            MYALLMsgBox("不能删除,重试")
        End If
        ' All buttons are disabled, then LOAD_HU_PI reloads. If the row is gone, that reload
        ' leaves only Add enabled.
        ADD_PI.Enabled = False
        EDIT_PI.Enabled = False
        SAVE_PI.Enabled = False
        CLEA_PI.Enabled = False
        DEL_PI.Enabled = False
        Session("HU_ADDEDIT") = False
        LOAD_HU_PI()
    End Sub

    ''' <summary>
    ''' Cancelling an add or edit simply reloads the stored values and button state for the selected
    ''' student.
    ''' </summary>
    Private Sub CLEA_PI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEA_PI.Click
        Session("HU_ADDEDIT") = False
        LOAD_HU_PI()
    End Sub
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        LOAD_HU_PI()
    End Sub
    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub

    ''' <summary>
    ''' Each of LinkButton1–7 sets one category, highlights itself Khaki, turns the other six White
    ''' and reloads the phrases. A new category needs changes in every handler and in Page_Load.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Session("MY_PISF_MEM") = "印象"

        LinkButton1.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub
    ''' <summary>
    ''' Fills the phrase list from pisf rows whose 类型 equals the current category, and labels the
    ''' list with that category.
    ''' </summary>
    Private Sub load_pisf()
        Session("my_sql") = "SELECT * FROM pisf where 类型='" & SqlText(Session("MY_PISF_MEM")) & "'"
        ListBox1.Items.Clear()
        Dim x As DataTable = READ_table(Session("my_sql"), sqlconnid)
        Dim i As Integer
        For i = 0 To x.Rows.Count - 1
            ListBox1.Items.Add(Trim(x.Rows(i).Item("词汇")))
        Next i
        Label2.Text = Session("MY_PISF_MEM") + "  类型参考词汇语句"
    End Sub
    ''' <summary>
    ''' Same pattern as LinkButton1, for the "学习" category that Page_Load also uses as the default.
    ''' </summary>
    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Session("MY_PISF_MEM") = "学习"

        LinkButton2.BackColor = Drawing.Color.Khaki
        LinkButton1.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    ''' <summary>
    ''' Same pattern, for the "友爱" category.
    ''' </summary>
    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        Session("MY_PISF_MEM") = "友爱"

        LinkButton3.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton1.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    ''' <summary>
    ''' Same pattern, for the "特长" category.
    ''' </summary>
    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        Session("MY_PISF_MEM") = "特长"

        LinkButton4.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton1.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    ''' <summary>
    ''' Same pattern, for the "班务" category.
    ''' </summary>
    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Session("MY_PISF_MEM") = "班务"

        LinkButton5.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton1.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    ''' <summary>
    ''' Same pattern, for the "问题" category.
    ''' </summary>
    Private Sub LinkButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton6.Click
        Session("MY_PISF_MEM") = "问题"

        LinkButton6.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton1.BackColor = Drawing.Color.White
        LinkButton7.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    ''' <summary>
    ''' Same pattern, for the "希望" category.
    ''' </summary>
    Private Sub LinkButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton7.Click
        Session("MY_PISF_MEM") = "希望"

        LinkButton7.BackColor = Drawing.Color.Khaki
        LinkButton2.BackColor = Drawing.Color.White
        LinkButton3.BackColor = Drawing.Color.White
        LinkButton4.BackColor = Drawing.Color.White
        LinkButton5.BackColor = Drawing.Color.White
        LinkButton6.BackColor = Drawing.Color.White
        LinkButton1.BackColor = Drawing.Color.White
        load_pisf()
    End Sub

    Private Sub LinkButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton8.Click
        ' Server.Transfer hands the request to MYDEYEPY.aspx on the server, and the Session values
        ' set here remain available there.
        Server.Transfer("MYDEYEPY.aspx")
    End Sub

    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' The browser confirm returns false on cancel, which stops the postback, so DEL_PI_Click
        ' runs only after the user agrees.
        DEL_PI.Attributes("onclick") = "return confirm('是否删除选定的记录 ?' ); "
    End Sub

    Sub adosave()
    End Sub

    Private Sub MYALLMsgBox(ByVal message As String)
        ' The message goes inside a single-quoted JavaScript alert, so apostrophes are escaped
        ' with a backslash. A line feed becomes the \n escape, and carriage returns are dropped.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")

        ' Each call overwrites ltlAlert.Text, so only the last message set during a request is
        ' rendered.
        ltlAlert.Text = "alert('" + message + "')"
    End Sub



    ''' <summary>
    ''' Branches on Session("HU_ADDEDIT"): True inserts a new hu_pi row through LINQ to SQL,
    ''' otherwise the existing row is updated. Any exception is shown to the user as an alert
    ''' instead of being raised.
    ''' </summary>
    Public Sub linqsave()
        If Session("HU_ADDEDIT") = True Then
            Try
                Using db As New linqjwgldatasql(linqsqlconnid)
                ' If DatabaseExists is False, only an alert is shown and nothing is written.
                If db.DatabaseExists = True Then
                    Dim ins2 As New hu_pi
                    With ins2
                        ' Val reads the leading numeric part of the text: "12a" gives 12 and an
                        ' empty box gives 0.
                        .德育量化 = Val(Trim(TextBox1.Text))
                        .请假 = Val(Trim(TextBox2.Text))
                        .早退 = Val(Trim(TextBox3.Text))
                        .旷课 = Val(Trim(TextBox4.Text))
                        .迟到 = Val(Trim(TextBox5.Text))
                        .班主任 = Trim(TextBox6.Text)
                        .班任评语 = Trim(TextBox7.Text)
                        .德育考核 = Trim(DropDownList1.SelectedValue)
                        .学年度 = Session("PBX_XRY")
                        .学期 = Session("csl")
                        ' The key columns come from Session values set by LOAD_HU_PI. The class is
                        ' built with the same concatenation the queries use, so a later LOAD_HU_PI
                        ' finds this row.
                        .班别 = Session("nejl") + Session("pbjl")
                        .姓名 = Session("HU_LOAD_NAME")
                        .学号 = Session("MY_PISF_no")
                    End With
                    db.hu_pi.InsertOnSubmit(ins2)
                    db.SubmitChanges()
                    db.Dispose()
                    MYALLMsgBox("数据新增成功")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch exp As Exception
                MYALLMsgBox(exp.Message)
            End Try
        Else
            ' The update first reads the row ID through ADO.NET using the five-key filter, then
            ' loads that row through LINQ by ID.
            Dim x9 As Integer
            Session("my_sql") = "SELECT * FROM hu_pi WHERE 学年度='" & SqlText(Session("PBX_XRY")) & "'AND 班别='" & SqlText(Session("nejl")) & SqlText(Session("pbjl")) & "' AND 学期='" & SqlText(Session("csl")) & "' and 姓名='" & SqlText(Session("HU_LOAD_NAME")) & "' and 学号='" & SqlText(Session("MY_PISF_no")) & "'"
            Dim mytable As DataTable = READ_table(Session("my_sql"), sqlconnid)
            ' The update targets the first matching row's ID. If the record shown by
            ' LOAD_HU_PI no longer exists, the Catch below turns that into an alert.
            Try
                x9 = mytable.Rows(0).Item("ID")
                Using db As New linqjwgldatasql(linqsqlconnid)
                If db.DatabaseExists = True Then
                    ' First throws if no row has that ID; the Catch turns this into an alert.
                    Dim c2 = ( _
                    From hu_pi In db.hu_pi _
                    Where hu_pi.ID = x9 _
                    ).First

                    With c2

                        ' Only the form fields are changed. Year, term, class, name and number
                        ' keep their stored values.
                        .德育量化 = Val(Trim(TextBox1.Text))
                        .请假 = Val(Trim(TextBox2.Text))
                        .早退 = Val(Trim(TextBox3.Text))
                        .旷课 = Val(Trim(TextBox4.Text))
                        .迟到 = Val(Trim(TextBox5.Text))
                        .班主任 = Trim(TextBox6.Text)
                        .班任评语 = Trim(TextBox7.Text)
                        .德育考核 = Trim(DropDownList1.SelectedValue)
                    End With
                    ' SubmitChanges writes the tracked changes to c2 in one update.
                    db.SubmitChanges()
                    db.Dispose()
                    MYALLMsgBox("数据编辑成功")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch exp As Exception
                MYALLMsgBox(exp.Message)
            End Try
        End If
    End Sub

End Class
