' Records an entry for a named person with school year, term, subject, type, department, rich-text
' content and an optional uploaded file. Page_Load turns away requests with no login in the
' session and, on the first request, fills the year and subject lists. LinkButton1 checks the name
' and then saves through the data context in linqsqlsave. APPEN and APPEN2 build the same record
' through SQL text or a DataTable. Every outcome is shown through MYALLMsgBox, which puts a
' JavaScript alert into ltlAlert.
Imports System.Data
Imports System.Data.SqlClient
Partial Class ADDCSDJFZJ
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        '
        ' CodeGen: 该调用是 ASP.NET Web 窗体设计器所必需的。
        '
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The session check runs on every request; the list filling runs only on the first request, so postbacks keep the
        ' user's selections.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End stops the request here, so MY_LOAD and the click handlers never run
            ' without a login.
            Response.End()
        End If
        If Page.IsPostBack = False Then
            Call MY_LOAD()
        End If
    End Sub

    Private Sub MY_LOAD()
        Dim myyear As Integer = Date.Now.Year
        Dim mymonth As Integer = Date.Now.Month
        ' Months 3 to 7 still belong to the school year that began the year before: in month 5 of
        ' year N the newest entry is (N-1)--N, while in month 9 it is N--(N+1).
        If mymonth > 2 And mymonth < 8 Then
            myyear = Date.Now.Year - 1
        Else
            myyear = Date.Now.Year
        End If
        Me.DropDownList1.Items.Clear()
        ' Years run newest first down to 1960. Str puts a leading space before positive numbers,
        ' and Trim removes it.
        For kj As Integer = myyear To 1960 Step -1
            Me.DropDownList1.Items.Add(Trim(Str(kj)) & "--" & Trim(Str(kj + 1)))
        Next
        '从SQL读取数据到DROPDOWM
        Session("my_sql") = "SELECT * FROM kim"
        Me.DropDownList3.Items.Clear()
        ' Each row of kim gives one subject, read from its 科目 column.
        Dim mym As DataTable = READ_table(Session("my_sql"), sqlconnid)
        For i As Integer = 0 To mym.Rows.Count - 1
            Me.DropDownList3.Items.Add(Trim(mym.Rows(i).Item("科目")))
        Next
        ' The fixed 部门 option always comes after the subjects read from the table.
        Me.DropDownList3.Items.Add("部门")
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        ' Only the name is checked; every other value is saved as it was selected.
        If Trim(Me.TextBox1.Text) = "" Then
            Call MYALLMsgBox("请录入姓名")
            Exit Sub
        End If
        Call linqsqlsave()

    End Sub

    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are escaped first, so the escapes added on the next lines are not doubled.
        ' Quotes are escaped because the message sits inside a single-quoted script string, so a'b
        ' becomes alert('a\'b').
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = String.Format("alert('{0}')", message)
    End Sub

    Private Sub Linkbutton2_Click(sender As Object, e As EventArgs) Handles Linkbutton2.Click
        ' Server.Transfer runs MYMAIN.ASPX within the same request, so the browser address does
        ' not change.
        Server.Transfer("MYMAIN.ASPX")

    End Sub

#Region "方法"
    Sub APPEN()
        Dim vdate As DateTime = New DateTime

        ' Each text value has its single quotes doubled before it is placed in the statement. The
        ' date is written in the server's default string form.
        Session("my_sql") = "INSERT INTO  CSDJFZJ ( 姓名,学年度,学期,科目,类型,部门,内容,发布日期 ) values ('" & Trim(Me.TextBox1.Text).Replace("'", "''") & "','" & Trim(Me.DropDownList1.SelectedValue).Replace("'", "''") & "','" & Trim(Me.DropDownList2.SelectedValue).Replace("'", "''") & "','" & Trim(Me.DropDownList3.SelectedValue).Replace("'", "''") _
       & "','" & Trim(Me.DropDownList4.SelectedValue).Replace("'", "''") & "','" & Trim(Me.DropDownList5.SelectedValue).Replace("'", "''") & "','" & Trim(Me.FreeTextBox1.Text).Replace("'", "''") & "','" & System.DateTime.Now & "' )"
        If INasDEL(Session("my_sql"), sqlconnid) Then
            Call MYALLMsgBox("成功上传,谢谢你的支持,请在计划总结栏中浏览你上传的新文件")
        Else
            Call MYALLMsgBox("上传不成功,请重新上传")
        End If

    End Sub

    Sub APPEN2()
        Try
            Dim vsdate As DateTime = New DateTime
            Dim MTABLE As New DataTable
            Dim MROW As DataRow
            ' The table is read only for its columns; the new row is added to it and passed to
            ' CSDJFZJ_UPDATE.
            MTABLE = READ_table("select *  from CSDJFZJ where id =1", sqlconnid)
            MROW = MTABLE.NewRow
            MROW("姓名") = Trim(Me.TextBox1.Text)
            MROW("学年度") = Trim(Me.DropDownList1.SelectedValue)
            MROW("学期") = Trim(Me.DropDownList2.SelectedValue)
            MROW("科目") = Trim(Me.DropDownList3.SelectedValue)
            MROW("类型") = Trim(Me.DropDownList4.SelectedValue)
            MROW("部门") = Trim(Me.DropDownList5.SelectedValue)
            MROW("发布日期") = System.DateTime.Now
            MROW("内容") = Me.FreeTextBox1.Text
            ' An empty file name means no file was chosen. Otherwise the file columns are filled
            ' only when filesetect finds a posted file with content.
            If File1.PostedFile.FileName = "" Then
            ElseIf filesetect(File1) = True Then
                MROW("文件内容") = getbytearrayfromfilefield(File1)
                MROW("文件格式") = filefideldtype(File1)
                MROW("文件长度") = filefideldlength(File1)
                MROW("文件名称") = filefideldfilename(File1)
            End If
            MTABLE.Rows.Add(MROW)
            ' When SETSQLasACCES is True, nothing is saved and no message is shown.
            If SETSQLasACCES = True Then

            ElseIf CSDJFZJ_UPDATE(MTABLE, sqlconnid) Then
                Call MYALLMsgBox("成功上传,谢谢你的支持,请在计划总结栏中浏览你上传的新文件")
            Else
                Call MYALLMsgBox("上传不成功,请重新上传")
            End If
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when nothing was posted or the posted file has zero bytes.
    ''' </summary>
    Private Function filesetect(ByVal filefield As System.Web.UI.HtmlControls.HtmlInputFile) As Boolean
        If filefield.PostedFile Is Nothing Then
            filesetect = False
        ElseIf filefield.PostedFile.ContentLength = 0 Then
            filesetect = False
        Else
            filesetect = True

        End If

    End Function


    Sub linqsqlsave()
        Try
            Using da As New linqjwgldatasql(linqsqlconnid)
            ' When the database cannot be reached, nothing is inserted and only the failure
            ' message appears.
            If da.DatabaseExists Then
                Dim newone As New CSDJFZJ
                With newone
                    .姓名 = Trim(Me.TextBox1.Text)
                    .学年度 = Trim(Me.DropDownList1.SelectedValue)
                    .学期 = Trim(Me.DropDownList2.SelectedValue)
                    .科目 = Trim(Me.DropDownList3.SelectedValue)
                    .类型 = Trim(Me.DropDownList4.SelectedValue)
                    .部门 = Trim(Me.DropDownList5.SelectedValue)
                    .发布日期 = System.DateTime.Now
                    .内容 = Me.FreeTextBox1.Text
                    If File1.PostedFile.FileName = "" Then
                    ElseIf filesetect(File1) = True Then
                        .文件内容 = getbytearrayfromfilefield(File1)
                        .文件格式 = filefideldtype(File1)
                        .文件长度 = filefideldlength(File1)
                        .文件名称 = filefideldfilename(File1)
                    End If
                End With
                ' InsertOnSubmit only queues the record; SubmitChanges writes it.
                da.CSDJFZJ.InsertOnSubmit(newone)
                da.SubmitChanges()
                da.Dispose()
                Call MYALLMsgBox("成功上传,谢谢你的支持,请在计划总结栏中浏览你上传的新文件")
            Else
                Call MYALLMsgBox("上传不成功,请重新上传")
            End If
            End Using


        Catch ex As Exception
            ' Any exception, from the file reads or the insert, is shown to the user as an alert.
            Call MYALLMsgBox(ex.Message)
        End Try

    End Sub
#End Region
End Class
