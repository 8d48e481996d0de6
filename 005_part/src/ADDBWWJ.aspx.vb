Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports linqjwgldatasql

Partial Public Class addbwwj
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Every save path writes this value into the 文件路径 column, whether it is inserting or editing a
    ''' record.
    ''' </summary>
    Dim MYFILE As String
    Dim MYURI As String

    Dim myserurisave As String
    Dim CEEATFILEPATH As String
    Dim MYSERURI As String
    Dim SAVEFILENAME As String
    Dim i1 As Integer
    Dim i2 As Integer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        ' CODEGEN: 该方法调用是 ASP.NET Web 窗体设计器所必需的。
        ' 使用代码编辑器修改它。
        InitializeComponent()
    End Sub



    ''' <summary>
    ''' This runs on every request, postbacks included. The session check comes first, so no form
    ''' code runs for a session that has not set usenamw_index_true.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing session value also compares equal to False, so a fresh session that never set
        ' the flag is refused.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End stops the request here, so neither loca nor any click handler runs for
            ' a refused session.
            Response.End()
        End If
        ' Prefilling only on the first request keeps the user's typed changes from being
        ' overwritten by the stored values when the form posts back.
        If Not Page.IsPostBack Then

            ' When CheckEditORaddi is True the page is in edit mode: the form is prefilled from
            ' the selected record, and the save methods update that record instead of inserting a
            ' new one.
            If Session("CheckEditORaddi") = True Then
                Call loca()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Title, author and department are checked in that order. The first failure shows one alert
    ''' and stops; only input that passes all six checks reaches linqsqlsave. The confirm script
    ''' attached in Page_PreRender runs in the browser before any of this, and cancelling it means
    ''' no postback arrives.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This is built on every click, before validation, so it always reflects the host the
        ' request arrived on.
        MYSERURI = "HTTP://" + Trim(Request.Url.Host)
        If Trim(TextBox1.Text) = "" Then
            MYALLMsgBox("请录入文件标题")
            Exit Sub
        End If
        ' Len counts characters after Trim, not bytes. A title of 25 Chinese characters passes,
        ' one of 26 is rejected, and surrounding spaces never count.
        If Len(Trim(TextBox1.Text)) > 25 Then
            MYALLMsgBox("文件标题超过25个字,请删简至25个字以内")
            Exit Sub
        End If
        If Trim(TextBox2.Text) = "" Then
            MYALLMsgBox("请录入作者姓名")
            Exit Sub
        End If
        If Len(Trim(TextBox2.Text)) > 25 Then
            MYALLMsgBox("作者姓名超过25个字,请删简至25个字以内")
            Exit Sub
        End If
        If Trim(TextBox4.Text) = "" Then
            MYALLMsgBox("请录入发布部门")
            Exit Sub
        End If
        If Len(Trim(TextBox4.Text)) > 25 Then
            MYALLMsgBox("发布部门超过25个字,请删简至25个字以内")
            Exit Sub
        End If
        Call linqsqlsave()
    End Sub

    ''' <summary>
    ''' Returns True only when the upload control received a file of at least one byte; no posted
    ''' file or an empty file gives False. Callers test FileName first and then this, and skip all
    ''' four file columns if either test fails.
    ''' </summary>
    Private Function filesetect(ByVal filefield As System.Web.UI.HtmlControls.HtmlInputFile) As Boolean
        If filefield.PostedFile Is Nothing Then Return False
        If filefield.PostedFile.ContentLength = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Turns a message into a JavaScript alert call stored in ltlAlert.Text. Each call replaces the
    ''' text, so when several messages occur in one request only the last one is kept.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are doubled before the quote escape adds its own backslash. In the reverse
        ' order, it's would become it\\'s, and the doubled backslash would let the quote close the
        ' string early.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        ' A line feed becomes the two characters \n and carriage returns are then dropped. So "a"
        ' CR LF "b" becomes a\nb, a single line break in the alert.
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" + message + "')"
    End Sub

    ''' <summary>
    ''' Prefills the form for edit mode from the first row READ_table returns for
    ''' Session("LOCAPAGE"). It then selects and locks the category radio button that matches the
    ''' table name held in Session("MYSQLDATANAME"). Any exception, such as a missing column,
    ''' becomes an alert instead of an error page.
    ''' </summary>
    Private Sub loca()
        Try
            Dim myt1 As New DataTable
            ' The empty DataTable created on the line above is replaced by the one READ_table
            ' returns.
            myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
            ' With no rows the text boxes keep their values and the radio list stays enabled, but
            ' the Panel1 check below still runs.
            If myt1.Rows.Count <> 0 Then
                TextBox1.Text = myt1.Rows(0).Item("文件标题")
                TextBox2.Text = myt1.Rows(0).Item("文件作者")
                TextBox4.Text = myt1.Rows(0).Item("文件部门")
                FreeTextBox1.Text = myt1.Rows(0).Item("内容题要")
                Dim MYSQLDATANAMES As String
                ' Trim removes the trailing spaces that linqsqlsave and adosave store after table
                ' names; for example, "JUWJ  " becomes "JUWJ" before the comparisons.
                MYSQLDATANAMES = Trim(Session("MYSQLDATANAME"))
                ' Each recognised name maps to one radio index from 0 to 6. A name that matches
                ' none leaves the current selection unchanged.
                If MYSQLDATANAMES = "IMGWJ" Then
                    RadioButtonList1.SelectedIndex = 0
                ElseIf MYSQLDATANAMES = "WJBM" Then
                    RadioButtonList1.SelectedIndex = 1
                ElseIf MYSQLDATANAMES = "GZJTWJ" Then
                    RadioButtonList1.SelectedIndex = 2
                ElseIf MYSQLDATANAMES = "DYWJ" Then
                    RadioButtonList1.SelectedIndex = 3
                ElseIf MYSQLDATANAMES = "JWWJ" Then
                    RadioButtonList1.SelectedIndex = 4
                ElseIf MYSQLDATANAMES = "JUWJ" Then
                    RadioButtonList1.SelectedIndex = 5
                ElseIf MYSQLDATANAMES = "DTGWJ" Then
                    RadioButtonList1.SelectedIndex = 6
                End If
                ' Locking the list keeps an edit from switching categories, because the record
                ' being edited lives in the table already chosen.
                RadioButtonList1.Enabled = False
            End If
            ' Panel1 is shown only for index 0, the same rule
            ' RadioButtonList1_SelectedIndexChanged applies when the user changes the selection.
            If RadioButtonList1.SelectedIndex = 0 Then
                Panel1.Visible = True
            Else
                Panel1.Visible = False
            End If
            myt1.Dispose()
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the record behind Session("LOCAPAGE") through a DataTable and WJBM_UPDATE. It is the
    ''' edit counterpart of adosave, which is its only caller here. Row 0 must exist; with no rows
    ''' the indexer throws and the exception text is shown as an alert.
    ''' </summary>
    Private Sub SAVE()
        Try
            Dim mydatatime As DateTime
            Dim myt3 As New DataTable
            myt3 = READ_table(Session("LOCAPAGE"), sqlconnid)
            myt3.Rows(0).Item("文件标题") = Trim(TextBox1.Text)
            myt3.Rows(0).Item("文件作者") = Trim(TextBox2.Text)
            myt3.Rows(0).Item("文件部门") = Trim(TextBox4.Text)
            myt3.Rows(0).Item("文件路径") = myserurisave
            myt3.Rows(0).Item("发布日期") = DateTime.Now
            myt3.Rows(0).Item("内容题要") = FreeTextBox1.Text
            ' The file columns change only when a non-empty file was posted. An edit that picks no
            ' new file keeps the stored content, format, length and name.
            If File1.PostedFile.FileName <> "" Then
                If filesetect(File1) Then
                    ' All four file columns are read from the same File1 upload, so they always
                    ' describe one file together.
                    myt3.Rows(0).Item("文件内容") = getbytearrayfromfilefield(File1)
                    myt3.Rows(0).Item("文件格式") = filefideldtype(File1)
                    myt3.Rows(0).Item("文件长度") = filefideldlength(File1)
                    myt3.Rows(0).Item("文件名称") = filefideldfilename(File1)
                End If
            End If
            ' The table name from the session is passed along so the update targets the table the
            ' row was read from.
            If WJBM_UPDATE(myt3, sqlconnid, Session("MYSQLDATANAME")) Then
                Call MYALLMsgBox("成功更新,谢谢你的支持,请在主页浏览你上传的新文件")
            Else
                Call MYALLMsgBox("更新不成功")
            End If
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
        ' This runs after the Try block whether the update succeeded, failed or threw, so the next
        ' submit in this session is treated as a new record.
        Session("CheckEditORaddi") = False
    End Sub

    ''' <summary>
    ''' Rebuilt on every request after event handlers have run, so the confirmation names the
    ''' category selected at that moment. With nothing selected, SelectedValue is empty and the
    ''' prompt shows an empty name.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        Dim myjavascript As String
        myjavascript = "return confirm('你上传文件是《  " + RadioButtonList1.SelectedValue + " 》吗?');"
        ' Returning the confirm result from onclick lets the browser cancel the submit when the
        ' user answers no, so Button2_Click never runs.
        Button2.Attributes("onclick") = myjavascript
    End Sub

    ''' <summary>
    ''' Keeps Panel1 in step with the selection, shown only for index 0. Index 7 hands the request
    ''' to ADDTHXX.ASPX; indexes 0 to 6 are the categories linqsqlsave can save.
    ''' </summary>
    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        If RadioButtonList1.SelectedIndex = 0 Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
        If RadioButtonList1.SelectedIndex = 7 Then
            ' Server.Transfer ends processing of this page, so nothing after it in this handler or
            ' in later events of this request runs.
            Server.Transfer("ADDTHXX.ASPX")
        End If
    End Sub

    ''' <summary>
    ''' A DataTable-based save. In edit mode it defers to SAVE. Otherwise it maps the selected index
    ''' to a table name, loads that table's column layout, appends a new row filled from the form
    ''' and passes the table to WJBM_UPDATE. Button2_Click calls linqsqlsave, not this method.
    ''' </summary>
    Private Sub adosave()

        ' Edit mode returns right after SAVE, which also clears the flag, so the insert path below
        ' never runs for an edit.
        If Session("CheckEditORaddi") = True Then
            Call SAVE()
            Exit Sub
        End If


        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        ' The index-to-name mapping is the same as in linqsqlsave. An index outside 0 to 6 leaves
        ' the previous session value in place, so the query below uses whichever table name was
        ' stored last.
        Select Case RadioButtonList1.SelectedIndex
            Case 0
                Session("MYSQLDATANAME") = "imgwj "
            Case 1
                Session("MYSQLDATANAME") = "wjbm "
            Case 2
                Session("MYSQLDATANAME") = "GZJTwj "
            Case 3
                Session("MYSQLDATANAME") = "DYwj "
            Case 4
                Session("MYSQLDATANAME") = "JWwj "
            Case 5
                Session("MYSQLDATANAME") = "JUWJ  "
            Case 6
                Session("MYSQLDATANAME") = "DTGWJ  "
        End Select
        Try
            ' The query gives myt1 the table's column layout for NewRow; its where clause limits
            ' what is loaded to rows whose id is 1.
            Session("my_sql") = "select *  from " & Session("MYSQLDATANAME") & " where id =1"
            Dim myrow1 As DataRow
            Dim myt1 As New DataTable
            myt1 = READ_table(Session("my_sql"), sqlconnid)
            ' NewRow only creates a row with this table's columns; it is not part of the table
            ' until Rows.Add below.
            myrow1 = myt1.NewRow()
            myrow1.Item("文件标题") = Trim(TextBox1.Text)
            myrow1.Item("文件作者") = Trim(TextBox2.Text)
            myrow1.Item("文件部门") = Trim(TextBox4.Text)
            myrow1.Item("文件路径") = myserurisave
            myrow1.Item("发布日期") = DateTime.Now
            myrow1.Item("内容题要") = FreeTextBox1.Text
            If File1.PostedFile.FileName <> "" Then
                If filesetect(File1) Then
                    myrow1.Item("文件内容") = getbytearrayfromfilefield(File1)
                    myrow1.Item("文件格式") = filefideldtype(File1)
                    myrow1.Item("文件长度") = filefideldlength(File1)
                    myrow1.Item("文件名称") = filefideldfilename(File1)
                End If
            End If

            ' Adding the row marks it as a pending insert in the DataTable, which is what
            ' WJBM_UPDATE then receives.
            myt1.Rows.Add(myrow1)
            ' When SETSQLasACCES is True, this method writes nothing and shows no message.
            If SETSQLasACCES Then

            Else
                If WJBM_UPDATE(myt1, sqlconnid, Session("MYSQLDATANAME")) Then
                    Call MYALLMsgBox("成功上传,谢谢你的支持,请在主页浏览你上传的新文件")
                Else
                    Call MYALLMsgBox("上传不成功,请重新上传")
                End If
            End If
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The save entry point after validation. It stores the selected category's table name in
    ''' Session("MYSQLDATANAME") and calls that table's save method, each of which handles both edit
    ''' and insert mode. With index 7 or no selection, no case matches and nothing is saved or
    ''' reported.
    ''' </summary>
    Private Sub linqsqlsave()

        Select Case RadioButtonList1.SelectedIndex
            Case 0
                Session("MYSQLDATANAME") = "imgwj "
                Call imgwj_save()
            Case 1
                Session("MYSQLDATANAME") = "wjbm "
                Call wjbm_save()
            Case 2
                Session("MYSQLDATANAME") = "GZJTwj "
                Call GZJTwj_save()
            Case 3
                Session("MYSQLDATANAME") = "DYwj "
                Call DYwj_save()
            Case 4
                Session("MYSQLDATANAME") = "JWwj "
                Call JWwj_save()
            Case 5
                Session("MYSQLDATANAME") = "JUWJ  "
                Call JUWJ_save()
            Case 6
                Session("MYSQLDATANAME") = "DTGWJ  "
                Call DTGWJ_save()
        End Select



    End Sub

    ''' <summary>
    ''' Saves the form to the DTGWJ table through the LINQ to SQL context. In edit mode it takes the
    ''' ID from the first row READ_table returns for Session("LOCAPAGE"), loads the entity with that
    ''' id, overwrites its fields and submits. Otherwise it builds a new entity and inserts it.
    ''' Every failure, from an empty result to a rejected submit, is shown through MYALLMsgBox.
    ''' </summary>
    Public Sub DTGWJ_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                ' Row 0 must exist; an empty result throws here and is caught below.
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                ' The Using block disposes the context when it exits, including when an exception
                ' leaves it.
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                ' DatabaseExists turns an unreachable database into a message instead of a failure
                ' at the query.
                If my1.DatabaseExists Then
                    ' First throws when no DTGWJ row has this id, so a record removed after it was
                    ' selected produces an error alert rather than a silent insert.
                    Dim myab As DTGWJ = (From DTGWJ In my1.DTGWJ Where DTGWJ.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        ' 发布日期 is reset to the current server time on every edit, so an edited
                        ' record carries the edit time as its publish date.
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        ' Without a non-empty upload the entity's file fields are left alone, so
                        ' the stored file stays with the record.
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    ' Nothing reaches the database before this call; the entity loaded above is
                    ' tracked by my1, so the fields changed in the With block are written here.
                    my1.SubmitChanges()
                    my1.Dispose()
                    ' Unlike SAVE, edit mode here does not clear CheckEditORaddi, so further
                    ' submits in this session keep updating the same record.
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            ' Leaving here keeps the insert path below from also running after an edit.
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                ' A new entity starts with no file data; when no file is uploaded, its file fields
                ' keep their default values.
                Dim ab = New DTGWJ()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                ' InsertOnSubmit only queues the entity; the row is written by SubmitChanges on
                ' the next line, and a failure there is reported by the Catch.
                my1.DTGWJ.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save, applied to the JUWJ table, the category
    ''' at radio index 5.
    ''' </summary>
    Public Sub JUWJ_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' Throws when no JUWJ row has the id taken from Session("LOCAPAGE"), and the
                    ' message comes from the Catch.
                    Dim myab As JUWJ = (From JUWJ In my1.JUWJ Where JUWJ.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    ' The edit flag stays True after this message, as in DTGWJ_save.
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New JUWJ()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                ' The new JUWJ entity is written only by the SubmitChanges that follows.
                my1.JUWJ.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save for the jwwj table, the category at radio
    ''' index 4.
    ''' </summary>
    Public Sub JWwj_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' The id comes from the first row of the READ_table result, so an edit always
                    ' targets that one record.
                    Dim myab As jwwj = (From JWwj In my1.jwwj Where JWwj.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New jwwj()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                my1.jwwj.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save for the dywj table, the category at radio
    ''' index 3.
    ''' </summary>
    Public Sub DYwj_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' An id with no matching dywj row throws here instead of falling through to
                    ' the insert path.
                    Dim myab As dywj = (From DYwj In my1.dywj Where DYwj.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New dywj()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                my1.dywj.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save for the GZJTwj table, the category at
    ''' radio index 2.
    ''' </summary>
    Public Sub GZJTwj_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' An id with no matching GZJTwj row throws here, and the Catch shows the
                    ' exception text.
                    Dim myab As GZJTwj = (From GZJTwj In my1.GZJTwj Where GZJTwj.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New GZJTwj()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                my1.GZJTwj.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save for the wjbm table, the category at radio
    ''' index 1.
    ''' </summary>
    Public Sub wjbm_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' An id with no matching wjbm row throws here, and the Catch shows the
                    ' exception text.
                    Dim myab As wjbm = (From wjbm In my1.wjbm Where wjbm.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New wjbm()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                my1.wjbm.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same edit-or-insert flow as DTGWJ_save for the imgwj table, radio index 0, the
    ''' only category for which Panel1 is shown.
    ''' </summary>
    Public Sub imgwj_save()
        If Session("CheckEditORaddi") = True Then
            Try
                Dim myt1 As DataTable
                myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
                Dim toid As Integer = myt1.Rows(0).Item("ID")
                Using my1 As New linqjwgldatasql(linqsqlconnid)
                If my1.DatabaseExists Then
                    ' An id with no matching imgwj row throws here, and the Catch shows the
                    ' exception text.
                    Dim myab As imgwj = (From imgwj In my1.imgwj Where imgwj.id = toid).First()
                    With myab
                        .文件标题 = Trim(TextBox1.Text)
                        .文件作者 = Trim(TextBox2.Text)
                        .文件部门 = Trim(TextBox4.Text)
                        .文件路径 = myserurisave
                        .发布日期 = DateTime.Now
                        .内容题要 = FreeTextBox1.Text
                        If File1.PostedFile.FileName <> "" Then
                            If filesetect(File1) Then
                                .文件内容 = getbytearrayfromfilefield(File1)
                                .文件格式 = filefideldtype(File1)
                                .文件长度 = filefideldlength(File1)
                                .文件名称 = filefideldfilename(File1)
                            End If
                        End If
                    End With
                    my1.SubmitChanges()
                    my1.Dispose()
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
            Exit Sub
        End If
        Dim maxid As Integer
        Dim mydatatime As DateTime
        maxid = 0
        mydatatime = Nothing
        Try
            Using my1 As New linqjwgldatasql(linqsqlconnid)
            If my1.DatabaseExists Then
                Dim ab = New imgwj()
                With ab
                    .文件标题 = Trim(TextBox1.Text)
                    .文件作者 = Trim(TextBox2.Text)
                    .文件部门 = Trim(TextBox4.Text)
                    .文件路径 = myserurisave
                    .发布日期 = DateTime.Now
                    .内容题要 = FreeTextBox1.Text
                    If File1.PostedFile.FileName <> "" Then
                        If filesetect(File1) Then
                            .文件内容 = getbytearrayfromfilefield(File1)
                            .文件格式 = filefideldtype(File1)
                            .文件长度 = filefideldlength(File1)
                            .文件名称 = filefideldfilename(File1)
                        End If
                    End If
                End With
                ' The new imgwj entity is written only by the SubmitChanges that follows; until
                ' then the database is unchanged.
                my1.imgwj.InsertOnSubmit(ab)
                my1.SubmitChanges()
                my1.Dispose()
                Call MYALLMsgBox("数据新增成功")
            Else
                Call MYALLMsgBox("不能打开数据库")
            End If
            End Using
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub

End Class
