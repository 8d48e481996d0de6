' Lets a logged-in user add a new LYDAWJ record or edit an existing one: a leader's title, author,
' department, term, order, summary, gender, whether the post is current, and an optional uploaded
' file. The session flag CheckEditORaddi picks the mode, and both the first page load and the save
' read it. In edit mode the page first fills its controls from the row returned by the LOCAPAGE
' query. Button2 checks the required fields and then calls LINQSAVE, which writes through a LINQ
' to SQL context. Results and errors are reported as a browser alert built by MYALLMsgBox.
Imports System.Data.OleDb
Imports System.Data
Partial Public Class addblyda
    Inherits System.Web.UI.Page
    Dim MYFILE As String
    Dim MYURI As String
    Dim myserurisave As String
    Dim CEEATFILEPATH As String
    Dim MYSERURI As String
    Dim SAVEFILENAME As String
    Dim i1 As Integer
    Dim i2 As Integer

#Region " Web 窗体设计器生成的代码 "

    '该调用是 ASP.NET Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '此处放置初始化页的用户代码
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Requests without the session login flag get a message, and Response.End stops the rest
        ' of the page from running.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Controls are filled only on the first request, so a postback keeps the values the user
        ' typed instead of reloading them from the database.
        If Not (Page.IsPostBack) Then

            If Session("CheckEditORaddi") = True Then
                loca()
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MYSERURI = "HTTP://" & Trim(Request.Url.Host)
        ' Title, author and post (Textbox4) are required, while Textbox3 and Textbox5 may be
        ' empty. Exit Sub returns after the first missing field, so nothing is saved.
        If Trim(Textbox1.Text) = "" Then
            MYALLMsgBox("请录入姓名")
            Exit Sub
        End If
        If Trim(Textbox2.Text) = "" Then
            MYALLMsgBox("请录入作者姓名")
            Exit Sub
        End If
        If Trim(Textbox4.Text) = "" Then
            MYALLMsgBox("请录入领导职务")
            Exit Sub
        End If
        LINQSAVE()
    End Sub
    ''' <summary>
    ''' Returns True only when a file was actually posted with a length above zero. An empty file
    ''' input posts a zero-length file and yields False.
    ''' </summary>
    Private Function filesetect(ByVal filefield As HtmlControls.HtmlInputFile) As Boolean
        Dim MYBOOL As Boolean
        If filefield.PostedFile Is Nothing Then
            MYBOOL = False
        Else
            If filefield.PostedFile.ContentLength = 0 Then
                MYBOOL = False
            Else
                MYBOOL = True
            End If
        End If

        Return MYBOOL
    End Function

    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are escaped first so the escapes added for quotes are not doubled. For
        ' example, a'b becomes alert('a\'b'). LF becomes \n and CR is dropped, so CRLF gives a
        ' single \n.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    Private Sub loca()
        Dim MYTABLE As DataTable
        Try
            MYTABLE = READ_table(Session("LOCAPAGE"), sqlconnid)
            ' The form is filled only when exactly one row matches. Otherwise the session file
            ' values are reset, so an attachment kept from an earlier record is not carried over.
            If MYTABLE.Rows.Count = 1 Then
                Textbox1.Text = MYTABLE.Rows.Item(0)("文件标题")
                Textbox2.Text = MYTABLE.Rows.Item(0)("文件作者")
                Textbox3.Text = MYTABLE.Rows.Item(0)("文件部门")
                Textbox4.Text = MYTABLE.Rows.Item(0)("任职期限")
                Textbox5.Text = MYTABLE.Rows.Item(0)("领导次序")
                FreeTextBox1.Text = MYTABLE.Rows.Item(0)("内容题要")
                RadioButtonList1.SelectedValue = MYTABLE.Rows.Item(0)("性别")
                ' The boolean column maps to radio values 1 (current) and 0.
                If MYTABLE.Rows.Item(0)("是否现职") = True Then
                    RadioButtonList2.SelectedValue = 1
                Else
                    RadioButtonList2.SelectedValue = 0
                End If
                ' The stored file's content, type, length and name are kept in the session
                ' alongside the form.
                Session("MYFILEDATA") = MYTABLE.Rows.Item(0)("文件内容")
                Session("MYFILETYPE") = MYTABLE.Rows.Item(0)("文件格式")
                Session("MYFILELEN") = MYTABLE.Rows.Item(0)("文件长度")
                Session("MYFILENAME") = MYTABLE.Rows.Item(0)("文件名称")
            Else
                Session("MYFILEDATA") = 0
                Session("MYFILETYPE") = ""
                Session("MYFILELEN") = 0
                Session("MYFILENAME") = ""
            End If
        Catch ex As Exception
            ' Load errors show as an alert, and the image URL below is still set.
            MYALLMsgBox(ex.Message)
        End Try
        Image1.ImageUrl = "imageout.aspx"
    End Sub
    Private Sub SAVE()

    End Sub
    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        Dim SCRIPTSTRING As String
        ' The confirm runs in the browser before the postback. Answering Cancel returns false and
        ' the click is not sent.
        SCRIPTSTRING = "return confirm('请确认你上传的信息准确吗?');"
        Button2.Attributes("onclick") = SCRIPTSTRING
    End Sub

    Public Sub ADOSAVE()

    End Sub
    Public Sub LINQSAVE()
        Dim MYTABLE As DataTable
        ' Edit mode reruns the LOCAPAGE query to get the ID, then loads that entity. First throws
        ' if no entity has that ID, and the Catch reports it.
        If Session("CheckEditORaddi") = True Then
            Dim objectID As Integer
            Dim dataObj As linqjwgldatasql = Nothing
            Try
                MYTABLE = READ_table(Session("LOCAPAGE"), sqlconnid)
                objectID = MYTABLE.Rows.Item(0)("ID")
                dataObj = New linqjwgldatasql(linqsqlconnid)
                If dataObj.DatabaseExists Then
                    Dim wus = (From wds In dataObj.LYDAWJ Where wds.id = objectID).First
                    With wus
                        .文件标题 = Textbox1.Text
                        .文件作者 = Textbox2.Text
                        .文件部门 = Textbox3.Text
                        .任职期限 = Textbox4.Text
                        .领导次序 = Textbox5.Text
                        .内容题要 = FreeTextBox1.Text
                        .性别 = RadioButtonList1.SelectedValue
                        ' SelectedValue strings are converted implicitly to the entity's column
                        ' types.
                        .是否现职 = RadioButtonList2.SelectedValue
                        ' The publish date is reset to the current time on every save, including
                        ' edits.
                        .发布日期 = DateTime.Now
                        ' File columns change only when a non-empty file was posted, so an update
                        ' without a new upload keeps the existing attachment.
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    dataObj.SubmitChanges()
                    dataObj.Dispose()
                    MYALLMsgBox("成功更新,谢谢你的支持,请在主页浏览你上传的新文件")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If

            Catch ex As Exception
                MYALLMsgBox(ex.Message)
            Finally
                If dataObj IsNot Nothing Then dataObj.Dispose()
            End Try

        Else
            ' Add mode builds a new entity and queues it with InsertOnSubmit. SubmitChanges then
            ' writes it in one call.
            Dim objectID As Integer
            objectID = 0
            Try
                Using dataObj As New linqjwgldatasql(linqsqlconnid)
                If dataObj.DatabaseExists Then
                    Dim wus As New LYDAWJ
                    With wus
                        .文件标题 = Textbox1.Text
                        .文件作者 = Textbox2.Text
                        .文件部门 = Textbox3.Text
                        .任职期限 = Textbox4.Text
                        .领导次序 = Textbox5.Text
                        .内容题要 = FreeTextBox1.Text
                        .性别 = RadioButtonList1.SelectedValue
                        .是否现职 = RadioButtonList2.SelectedValue
                        .发布日期 = DateTime.Now
                        ' Without an upload, the new record's file columns are left unset.
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    dataObj.LYDAWJ.InsertOnSubmit(wus)
                    dataObj.SubmitChanges()
                    dataObj.Dispose()
                    MYALLMsgBox("成功上传,谢谢你的支持,请在主页浏览你上传的新文件")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                MYALLMsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
