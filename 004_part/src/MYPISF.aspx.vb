Partial Public Class MYPISF
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Page-level fields, so they hold values only within one request; ItemCommand or
    ''' CLEA_PISF_Click fills them before loca copies them into the text boxes.
    ''' </summary>
    Dim pisf_id As String
    Dim pisf_string As String
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub


    ''' <summary>
    ''' Rebinds the grid on every request, postbacks included, using the type and selected row held
    ''' in session from earlier requests.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        'CODEGEN: 该方法调用是 Web 窗体设计器所必需的
        '不要使用代码编辑器修改它。
        InitializeComponent()
        connecttodata()

    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Session returns Object, so a missing login key compares equal to "" in VB and is
        ' rejected the same way as an empty one.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If

        ' First request only: selects row 0, takes the type from the radio list's initial
        ' selection and shows it in the label.
        If Not Page.IsPostBack Then
            'Put user code to initialize the page here

            Session("PISF_IT") = 0
            Session("PISF_类型") = Trim(RadioButtonList1.SelectedValue)
            Label5.Text = Session("PISF_类型") + "类型的词汇表"
            connecttodata()
        End If

    End Sub

    Sub connecttodata()
        TextBox1.Text = ""
        TextBox2.Text = ""
        ' SqlText doubles single quotes so the type stays one SQL literal; ascending ID order
        ' makes the last row the highest ID, which ADD_PISF_Click relies on.
        Session("my_sql") = "SELECT 词汇ID,词汇,类型 FROM PISF WHERE 类型='" & SqlText(Session("PISF_类型")) & "' order by 词汇ID ASC"
        Dim ds_PISF As DataTable = READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = ds_PISF

        ' Reapplies the row index that ItemCommand stored in session, so the highlight survives
        ' the rebind.
        DataGrid1.SelectedIndex = Session("PISF_IT")
        DataGrid1.DataBind()
    End Sub

    ''' <summary>
    ''' Copies the row values into the boxes, stores the numeric ID used later by delete and edit,
    ''' and enables all five buttons.
    ''' </summary>
    Sub loca()
        TextBox1.Text = pisf_id
        TextBox2.Text = pisf_string
        ' Val reads leading digits and gives 0 for text with none, e.g. "12" gives 12 and "" gives
        ' 0.
        Session("recno") = Val(Trim(TextBox1.Text))

        EDIT_PISF.Enabled = True
        ADD_PISF.Enabled = True
        SAVE_PISF.Enabled = True
        CLEA_PISF.Enabled = True
        DELE_PISF.Enabled = True
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYmain.aspx")
    End Sub

    Private Sub DataGrid1_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs) Handles DataGrid1.ItemCommand
        ' DataSetIndex is the row's position in the bound table, which connecttodata turns back
        ' into SelectedIndex.
        Session("PISF_IT") = e.Item.DataSetIndex '千万不要迷信很多说法，其实就是简单： 
        ' Cells 1 and 2 are read as the word ID and the word.
        pisf_id = Trim(e.Item.Cells(1).Text.ToString())
        pisf_string = Trim(e.Item.Cells(2).Text.ToString())

        Session("recno") = Val(pisf_id)

        TextBox1.Text = pisf_id
        TextBox2.Text = pisf_string

    End Sub

    Private Sub ADD_PISF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADD_PISF.Click
        TextBox1.Text = ""
        TextBox2.Text = ""

        Session("my_sql") = "SELECT * FROM PISF WHERE 类型='" & SqlText(Session("PISF_类型")) & "' order by 词汇ID ASC"
        Dim ds_PISF As DataTable = READ_table(Session("my_sql"), sqlconnid)

        If ds_PISF.Rows.Count > 0 Then
            ' The next ID is the last (highest) ID plus one, e.g. a last ID of 7 puts "8" in the
            ' box; an empty type starts at "1".
            TextBox1.Text = ds_PISF.Rows(ds_PISF.Rows.Count - 1).Item("词汇ID") + 1
        Else
            TextBox1.Text = "1"
        End If
        ' True tells LINQSAVE to insert instead of update.
        Session("HU_ADDEDIT") = True

        EDIT_PISF.Enabled = False
        ADD_PISF.Enabled = False
        SAVE_PISF.Enabled = True
        CLEA_PISF.Enabled = True
        DELE_PISF.Enabled = False
    End Sub

    Private Sub EDIT_PISF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDIT_PISF.Click
        EDIT_PISF.Enabled = False
        ADD_PISF.Enabled = False
        SAVE_PISF.Enabled = True
        CLEA_PISF.Enabled = True
        DELE_PISF.Enabled = False

        ' False makes LINQSAVE update the row whose ID is in Session("recno").
        Session("HU_ADDEDIT") = False
    End Sub

    Private Sub SAVE_PISF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_PISF.Click
        ' Saves first, then resets the buttons and the add/edit flag and rebinds so the grid shows
        ' the change.
        LINQSAVE()

        EDIT_PISF.Enabled = True
        ADD_PISF.Enabled = True
        SAVE_PISF.Enabled = False
        CLEA_PISF.Enabled = False
        DELE_PISF.Enabled = True
        Session("HU_ADDEDIT") = False

        connecttodata()
    End Sub

    Private Sub CLEA_PISF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEA_PISF.Click
        ' Any error in the handler is skipped and execution continues at the next statement.
        On Error Resume Next
        EDIT_PISF.Enabled = True
        ADD_PISF.Enabled = True
        SAVE_PISF.Enabled = False
        CLEA_PISF.Enabled = False
        DELE_PISF.Enabled = True
        ' Restores the selected grid row's values and discards any typed changes; with no
        ' selection the fields stay Nothing and the boxes end up empty.
        If DataGrid1.SelectedItem IsNot Nothing Then
            pisf_id = Trim(DataGrid1.SelectedItem.Cells(1).Text.ToString())
            pisf_string = Trim(DataGrid1.SelectedItem.Cells(2).Text.ToString())
        End If
        loca()
        Session("HU_ADDEDIT") = False
    End Sub

    Private Sub DELE_PISF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELE_PISF.Click
        On Error Resume Next
        ' The row is matched by the last selected ID together with the current type.
        Session("my_sql") = "DELETE FROM PISF WHERE 词汇id=" & Session("recno") & "and 类型='" & SqlText(Session("PISF_类型")) & "'"
        ' INasDEL's result only chooses the message; the buttons are reset and the grid rebound
        ' either way.
        If INasDEL(Session("my_sql"), sqlconnid) = True Then
            MYALLMsgBox("数据删除成功")
        Else
            MYALLMsgBox("删除不成功，请重试")
        End If

        EDIT_PISF.Enabled = True
        ADD_PISF.Enabled = True
        SAVE_PISF.Enabled = False
        CLEA_PISF.Enabled = False
        DELE_PISF.Enabled = True
        Session("HU_ADDEDIT") = False

        connecttodata()

    End Sub

    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        ' Row indexes from the previous type would be meaningless, so the selection goes back to
        ' row 0.
        Session("PISF_IT") = 0
        Session("PISF_类型") = Trim(RadioButtonList1.SelectedValue)
        Label5.Text = Session("PISF_类型") + "类型的词汇表"
        connecttodata()


    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        ' The browser confirm runs before the postback; cancelling it returns false and stops the
        ' delete.
        DELE_PISF.Attributes("onclick") = "return confirm('是否删除选定的记录 ?' ); "

    End Sub
    Sub ADOSAVE()
        'ado 操作不方便，已不用
    End Sub
    ''' <summary>
    ''' Insert builds a new row from the boxes and the radio type. Edit first finds the row by word
    ''' ID and type, requires exactly one match, then uses that row's ID column to load it through
    ''' LINQ and change only the word.
    ''' </summary>
    Sub LINQSAVE()
        '过程是：
        '    ADD_PISF_Click按钮将TEXTBOX清空，读取数据库最后一个数据并加1，然后再用这个数做为TEXTBOX赋值
        '可新增的语句写在这一段里
        If Session("HU_ADDEDIT") = True Then
            Try
                Using db As New linqjwgldatasql(linqsqlconnid)
                If db.DatabaseExists = True Then
                    Dim new_PISF As New pisf
                    With new_PISF
                        .词汇id = Val(Trim(TextBox1.Text))
                        .词汇 = Trim(TextBox2.Text)
                        .类型 = Trim(RadioButtonList1.SelectedValue)
                    End With
                    db.pisf.InsertOnSubmit(new_PISF)
                    db.SubmitChanges()
                    db.Dispose()
                    MYALLMsgBox("数据新增成功")
                Else
                    MYALLMsgBox("不能打开数据库")
                End If
                End Using

            Catch ex As Exception
                MYALLMsgBox(ex.Message)
            End Try

        Else
            ' With zero or several matching rows nothing is saved and no message is shown.
            Session("my_sql") = "SELECT * FROM PISF WHERE 词汇id=" & Session("recno") & "and 类型='" & SqlText(Session("PISF_类型")) & "'"
            Dim ds_PISF As DataTable = READ_table(Session("my_sql"), sqlconnid)
            If ds_PISF.Rows.Count = 1 Then
                '以下写修改的语句
                Dim pisfid As Integer = ds_PISF.Rows(0).Item("ID")
                Try
                    Using db As New linqjwgldatasql(linqsqlconnid)
                    If db.DatabaseExists = True Then
                        ' First throws when no row has that ID; the Catch below shows the
                        ' exception text.
                        Dim edit_PISF = (
                            From PISF In db.pisf
                            Where PISF.id = pisfid
                            ).First

                        With edit_PISF
                            .词汇 = Trim(TextBox2.Text)
                        End With

                        db.SubmitChanges()
                        db.Dispose()

                        MYALLMsgBox("数据编辑成功")
                    Else
                        MYALLMsgBox("不能打开数据库")
                    End If
                    End Using

                Catch ex As Exception
                    MYALLMsgBox(ex.Message)
                End Try

            End If

        End If


    End Sub
    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, so a missing session value still yields
    ''' a string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    Private Sub MYALLMsgBox(ByVal [message] As String)
        ' Backslashes are escaped first so the escapes added next are not doubled; e.g. "It's"
        ' becomes alert('It\'s').
        [message] = [message].Replace("\", "\\")
        [message] = [message].Replace("'", "\'")
        [message] = [message].Replace(Convert.ToChar(10), "\n")
        [message] = [message].Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" + [message] + "')"
    End Sub

    Protected Sub DataGrid1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        ' Selecting a grid row fills the boxes and enables the buttons.
        loca()

    End Sub
End Class
