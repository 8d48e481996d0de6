' Maintains the single school record in the SCHOOLNAME table: a first, non-postback load checks
' the login session, reads the table and fills the form through MYPAGELOAD. Button1 inserts a new
' row and Button2 overwrites the existing one, both through the linqjwgldatasql data context, and
' each reloads the form afterwards. Which of the two buttons is enabled depends on whether the
' table holds exactly one row. Results and errors reach the user as a JavaScript alert built by
' MYALLMsgBox.
Option Explicit On

Imports FreeTextBoxControls
Imports linqjwgldatasql
Imports System.Data.OleDb
Partial Public Class WebForm11
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '
        'CODEGEN: 该方法调用是 Web 窗体设计器所必需的
        '不要使用代码编辑器修改它。
        '
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' A missing session key compares equal to "" in VB, so it blocks the page as well as
            ' an empty one.
            If Session("jwgl_log_user") = "" Then
                Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
                ' Response.End aborts the thread with ThreadAbortException, which the filter on
                ' the Catch below lets pass instead of replacing the output.
                Response.End()
            End If
            ' Postbacks skip the reload so the values the user typed reach the click handlers
            ' unchanged.
            If Page.IsPostBack = True Then Exit Sub

            Session("my_sql") = "SELECT * FROM SCHOOLNAME "
            Dim myable1 As DataTable
            myable1 = READ_table(Session("my_sql"), sqlconnid)
            ' Exactly one row means the record exists, so only editing is allowed; zero or several
            ' rows allow only adding.
            If myable1.Rows.Count = 1 Then
                Button1.Enabled = False
                Button2.Enabled = True
            Else
                Button2.Enabled = False
                Button1.Enabled = True
            End If
            MYPAGELOAD()
        Catch ex As Exception When Not TypeOf ex Is System.Threading.ThreadAbortException
            Page.Response.Clear()
            Page.Response.Write("SQL2008服务器未运行")
            Page.Response.End()
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Len counts characters, so a 12-character code is rejected; an empty code passes, and the
        ' code is stored without Trim unlike the other fields.
        If Len(TextBox1.Text) > 11 Then

            MYALLMsgBox("学校代码超过11位")
            Exit Sub
        End If
        ' A name of only spaces counts as not filled in.
        If Trim(TextBox2.Text) = "" Then

            MYALLMsgBox("学校名称未填")
            Exit Sub
        End If

        Try


            Using adddb As New linqjwgldatasql(linqsqlconnid)
            If adddb.DatabaseExists = True Then

                Dim newSubmit As New schoolname

                With newSubmit
                    .学校代码 = TextBox1.Text
                    .学校名称 = trim(TextBox2.Text)
                    .学校性质 = trim(TextBox3.Text)
                    .学校等级 = trim(TextBox4.Text)
                    .学校地址 = trim(TextBox5.Text)
                    .学校网址 = trim(TextBox6.Text)
                    .电子邮箱 = trim(TextBox7.Text)
                    .文件标题 = Trim(Textbox11.Text)

                    .内容题要 = FreeTextBox1.Text
                    .文件部门 = trim(Textbox9.Text)
                    .文件作者 = trim(Textbox10.Text)
                    ' The publish date comes from the server clock at each save, not from the
                    ' form.
                    .发布日期 = System.DateTime.Now

                    ' File columns are set only when a file was chosen; on update the stored file
                    ' is otherwise kept.
                    If File1.PostedFile.FileName <> "" Then
                        .文件内容 = getbytearrayfromfilefield(File1)
                        .文件格式 = filefideldtype(File1)
                        .文件长度 = filefideldlength(File1)
                        .文件名称 = filefideldfilename(File1)
                    End If

                End With ' end submit=

                ' InsertOnSubmit only queues the row; SubmitChanges sends the INSERT.
                adddb.schoolname.InsertOnSubmit(newSubmit)
                adddb.SubmitChanges()
                adddb.Dispose()

                MYALLMsgBox("数据新增成功")

            Else
                MYALLMsgBox("不能打开数据库")


            End If
            End Using

        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
        ' Runs whether the insert succeeded or failed, so the form and buttons reflect what the
        ' table now holds.
        MYPAGELOAD()
    End Sub

    Private Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Unload

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Server.Transfer runs MYMAIN.aspx within the same request, so the browser address does
        ' not change.
        Server.Transfer("MYMAIN.aspx")
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click


        If Len(TextBox1.Text) > 11 Then

            MYALLMsgBox("学校代码超过11位")
            Exit Sub
        End If

        Session("my_sql") = "SELECT * FROM SCHOOLNAME"
        Dim myable3 As DataTable
        myable3 = READ_table(Session("my_sql"), sqlconnid)


        ' The ID of the table's first row selects the record to overwrite; with one row that is
        ' the school record.
        Dim Id As Integer = myable3.Rows(0)("ID")

        Try


            Using upddateid As New linqjwgldatasql(linqsqlconnid)
            If upddateid.DatabaseExists = True Then

                ' First throws when no row matches, and the Catch below shows that message.
                Dim activeSubmit As schoolname = (From SCHOOLNAME In upddateid.schoolname  Where SCHOOLNAME.id = Id).First()



                With activeSubmit
                    .学校代码 = TextBox1.Text
                    .学校名称 = trim(TextBox2.Text)
                    .学校性质 = trim(TextBox3.Text)
                    .学校等级 = trim(TextBox4.Text)
                    .学校地址 = trim(TextBox5.Text)
                    .学校网址 = trim(TextBox6.Text)
                    .电子邮箱 = trim(TextBox7.Text)
                    .文件标题 = Trim(Textbox11.Text)

                    .内容题要 = FreeTextBox1.Text
                    .文件部门 = trim(Textbox9.Text)
                    .文件作者 = trim(Textbox10.Text)
                    .发布日期 = System.DateTime.Now

                    If File1.PostedFile.FileName <> "" Then
                        .文件内容 = getbytearrayfromfilefield(File1)
                        .文件格式 = filefideldtype(File1)
                        .文件长度 = filefideldlength(File1)
                        .文件名称 = filefideldfilename(File1)
                    End If

                End With ' end submit=


                ' The entity was loaded by this same context, so its changed properties are
                ' tracked and written as an UPDATE.
                upddateid.SubmitChanges()
                upddateid.Dispose()

                MYALLMsgBox("数据编辑成功")

            Else
                MYALLMsgBox("不能打开数据库")


            End If
            End Using

        Catch ex As Exception
            MYALLMsgBox(ex.Message)
        End Try
        MYPAGELOAD()
    End Sub


#Region "mypgcodeinsubs"
    Private Sub MYPAGELOAD()

        ' Any failing line, such as a null column that cannot convert to a Text string, is skipped
        ' and the remaining assignments still run.
        On Error Resume Next

        Session("my_sql") = "SELECT * FROM SCHOOLNAME "
        Dim myable1 As DataTable
        myable1 = READ_table(Session("my_sql"), sqlconnid)

        If myable1.Rows.Count = 1 Then

            TextBox1.Text = myable1.Rows(0)("学校代码")
            Me.TextBox2.Text = myable1.Rows(0)("学校名称")
            Me.TextBox3.Text = myable1.Rows(0)("学校性质")
            Me.TextBox4.Text = myable1.Rows(0)("学校等级")
            Me.TextBox5.Text = myable1.Rows(0)("学校地址")
            Me.TextBox6.Text = myable1.Rows(0)("学校网址")
            Me.TextBox7.Text = myable1.Rows(0)("电子邮箱")
            Me.Textbox11.Text = myable1.Rows(0)("文件标题")

            Me.FreeTextBox1.Text = myable1.Rows(0)("内容题要")
            Me.Textbox9.Text = myable1.Rows(0)("文件部门")
            Me.Textbox10.Text = myable1.Rows(0)("文件作者")
            Button1.Enabled = False
            Button2.Enabled = True
            ' The stored file's bytes, type, length and name are kept in session rather than in
            ' the form.
            Session("MYFILEDATA") = myable1.Rows(0)("文件内容")
            Session("MYFILETYPE") = myable1.Rows(0)("文件格式")
            Session("MYFILELEN") = myable1.Rows(0)("文件长度")
            Session("MYFILENAME") = myable1.Rows(0)("文件名称")

        Else
            ' Without a single record the file keys are reset so values from an earlier read do
            ' not linger.
            Session("MYFILEDATA") = 0
            Session("MYFILETYPE") = ""
            Session("MYFILELEN") = 0
            Session("MYFILENAME") = ""
        End If

        Image1.ImageUrl = "imageout.aspx"
      
    End Sub

    ''' <summary>
    ''' Returns True only when a file was posted with a nonzero length; a chosen but empty file
    ''' counts as none.
    ''' </summary>
    Private Function filesetect(ByVal filefield As System.Web.UI.HtmlControls.HtmlInputFile) As Boolean


        If filefield.PostedFile Is Nothing Then
            Return False
        End If

        If filefield.PostedFile.ContentLength = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are doubled first so the escapes added next are not doubled again.
        message = message.Replace("\", "\\")
        ' An apostrophe would end the JavaScript string early; for example a'b becomes
        ' alert('a\'b').
        message = message.Replace("'", "\'")
        ' A raw line break would break the script line, so LF becomes \n and CR is dropped.
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

#End Region

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Page_PreRender(sender As Object, e As EventArgs) Handles Me.PreRender
        ' If the user cancels the confirm dialog, onclick returns false and the postback for
        ' Button2 does not happen.
        Button2.Attributes("onclick") = "return confirm('是否提交编辑的数据 ?' ); "
    End Sub

    Private Sub LinkButton1_Click(sender As Object, e As EventArgs) Handles LinkButton1.Click
        ' Redirect sends the browser to the index page one folder up, ending this request.
        Response.Redirect("../index.aspx")
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub
End Class
