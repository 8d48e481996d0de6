Imports System.Web.UI.WebControls
Imports System
Imports System.Drawing
''' <summary>
''' Grade entry page for the qs table: the dropdowns and radio lists set the filter, BUTTON1_Click
''' copies them into Session keys and stores a SELECT in Session("my_sql"), OBJQSKM runs that query
''' into DataGrid1, and the save, delete and single-entry handlers write back through INasDEL and
''' then reload the grid.
''' </summary>
Public Class myqs
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents RadioButtonList2 As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents Radiobuttonlist3 As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList2 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList3 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList4 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList5 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DropDownList6 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents BUTTON1 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents LinkButton2 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' TextBox4 takes a 考号 and TextBox5 a score for the single-record update in Button5_Click,
    ''' which clears both afterwards.
    ''' </summary>
    Protected WithEvents TextBox4 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TextBox5 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Button5 As Global.System.Web.UI.WebControls.Button
    ''' <summary>
    ''' Panel2 holds the single-entry controls and is shown only while Radiobuttonlist3 has value 1.
    ''' </summary>
    Protected WithEvents Panel2 As Global.System.Web.UI.WebControls.Panel
    ''' <summary>
    ''' Save link: its click picks ADODBSAVE2 or ADODBSAVE1 by Radiobuttonlist3, and its PreRender
    ''' attaches a browser confirm prompt.
    ''' </summary>
    Protected WithEvents OBJQSKMSAVE As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton3 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents LinkButton1 As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' Cells and columns of DataGrid1 are reached by position (cells 0 to 4, column 3), so the
    ''' markup's column order must match the indexes used below.
    ''' </summary>
    Protected WithEvents DataGrid1 As Global.System.Web.UI.WebControls.DataGrid
    ''' <summary>
    ''' Results panel, shown by BUTTON1_Click and hidden again by LinkButton1_Click.
    ''' </summary>
    Protected WithEvents Panel1 As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm
    ''' <summary>
    ''' Receives the alert script text built by MYALLMsgBox; each call overwrites it, so only the
    ''' last message of a request is shown.
    ''' </summary>
    Protected WithEvents ltlAlert As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents Button4 As Global.System.Web.UI.WebControls.Button

    'Web 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求此方法调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every request, postbacks included, so the session check guards every handler on the
    ''' page.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under VB comparison rules an absent session key equals "", so a session that never
        ' logged in is stopped here as well.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            ' Response.End ends the request at once, so neither MY_LOAD nor any event handler runs
            ' for such a visitor.
            Response.End()
        End If
        ' The lists are filled only on first load because MY_LOAD appends items and never clears
        ' DropDownList3; on postbacks ViewState already keeps them.
        If Not Page.IsPostBack Then
            ' A false jwgl_log_tf disables the delete link for this user.
            If Session("jwgl_log_tf") = False Then
                LinkButton3.Enabled = False
            End If
            MY_LOAD()
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '删除成绩
        Session("my_sql") = "DELETE FROM QS WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"
        If INasDEL(Session("my_sql"), sqlconnid) Then
            MYALLMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "成绩数据已经删除")
        Else
            MYALLMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "成绩数据不能删除")
        End If
        '装入科目成绩数据
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Central reload routine: the dropdown change handlers, the save and single-entry handlers all
    ''' call it directly, so any filter change re-runs the query even while BUTTON1 itself is
    ''' disabled.
    ''' </summary>
    Private Sub BUTTON1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUTTON1.Click
        'On Error Resume Next
        If Trim(DropDownList6.SelectedValue) = "" Or Trim(DropDownList6.SelectedValue) = "全选" Then
            MYALLMsgBox("未选科目,请选择科目")
            Exit Sub
        End If
        Dim MY_sql As String
        Dim my_orderby As String
        Dim OBJRADIO As String
        ' Keeping the filters in Session lets MY_LOAD restore them on a later visit and lets
        ' LinkButton3_Click build its delete condition from them.
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)
        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)
        '类型选择
        OBJRADIO = RadioButtonList2.SelectedValue
        ' Value 1 is the grade-wide mode ordered by 考号; any other value lists one class ordered by
        ' 姓名.
        If Radiobuttonlist3.SelectedValue = 1 Then
            '排序
            my_orderby = "ORDER BY 考号 ASC"
            If Session("pbjl") = "全级" Then
                ' With class 全级 the class value is ignored and 班别 is matched with LIKE on the
                ' grade text alone, so every class of that grade is listed.
                Session("my_sql") = "SELECT " & Session("kim") & ",姓名,学号,班别,学年度,学期,考试类型,考号 FROM qs WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别 LIKE '%" & Session("nejl") & "% ' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "' AND 科别='" & OBJRADIO & "' " & my_orderby
            Else
                ' 班别 is stored as grade followed by class, so grade "X" with class "2" matches
                ' only rows whose 班别 is 'X2'.
                Session("my_sql") = "SELECT " & Session("kim") & ",姓名,学号,班别,学年度,学期,考试类型,考号 FROM qs WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "' AND 科别='" & OBJRADIO & "' " & my_orderby
            End If

        Else
            '排序
            my_orderby = "ORDER BY 姓名 ASC"
            ' In this mode the class is always matched exactly, even when 全级 is chosen, because
            ' there is no LIKE branch here.
            Session("my_sql") = "SELECT " & Session("kim") & ",姓名,学号,班别,学年度,学期,考试类型,考号 FROM qs WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'  AND 科别='" & OBJRADIO & "' " & my_orderby
        End If

        ' Title text built from the same filters; nothing in this page reads it back.
        Session("HU_JXTX") = Session("PBX_XRY") + Session("csl") + Session("nejl") + Session("pbjl") + Session("kim") + "科" + Session("kgw") + "学生成绩表"
        Panel1.Visible = True
        ' BUTTON1 stays disabled until LinkButton1 closes the panel or a save succeeds in reaching
        ' the end of ADODBSAVE1 or ADODBSAVE2.
        BUTTON1.Enabled = False
        OBJQSKM()
    End Sub

    ''' <summary>
    ''' Fills the filter lists from the nej, pbj and kim tables and reselects the previous filters
    ''' stored in Session.
    ''' </summary>
    Private Sub MY_LOAD()
        'On Error Resume Next
        Dim MY_ADO_TABLE As New DataTable
        Dim MY_COUNT As Integer
        Dim MY_YEAR As Integer
        Dim MY_MONTH As Integer
        MY_YEAR = Date.Now.Year
        MY_MONTH = Date.Now.Month

        ' Months 3 to 7 count as the second half of a school year that began the previous calendar
        ' year: month 5 of year Y gives Y-1, month 9 or month 1 gives Y.
        If MY_MONTH > 2 And MY_MONTH < 8 Then
            MY_YEAR = Date.Now.Year() - 1
        Else
            MY_YEAR = Date.Now.Year
        End If
        '装入每年模块
        For MY_COUNT = MY_YEAR To 1960 Step -1
            DropDownList3.Items.Add(Trim(Str(MY_COUNT)) & "--" & Trim(Str(MY_COUNT + 1)))
        Next MY_COUNT
        '默认
        DropDownList3.SelectedValue = Session("PBX_XRY")
        '查询班别
        Session("my_sql") = "SELECT * FROM nej"
        DropDownList1.Items.Clear()
        MY_ADO_TABLE = READ_table(Session("my_sql"), sqlconnid)
        For MY_COUNT = 0 To MY_ADO_TABLE.Rows.Count - 1
            DropDownList1.Items.Add(Trim(MY_ADO_TABLE.Rows(MY_COUNT)("年级")))
        Next MY_COUNT
        MY_ADO_TABLE.Dispose()

        Session("my_sql") = "SELECT * FROM pbj"
        DropDownList2.Items.Clear()
        MY_ADO_TABLE = READ_table(Session("my_sql"), sqlconnid)
        For MY_COUNT = 0 To MY_ADO_TABLE.Rows.Count - 1
            DropDownList2.Items.Add(Trim(MY_ADO_TABLE.Rows(MY_COUNT)("班级")))
        Next MY_COUNT
        MY_ADO_TABLE.Dispose()

        '查询科目
        Session("my_sql") = "SELECT * FROM kim"
        DropDownList6.Items.Clear()
        ' The placeholders come first so that a fresh page shows no subject selected;
        ' BUTTON1_Click rejects both.
        DropDownList6.Items.Add(" ")
        DropDownList6.Items.Add("全选")
        MY_ADO_TABLE = READ_table(Session("my_sql"), sqlconnid)
        For MY_COUNT = 0 To MY_ADO_TABLE.Rows.Count - 1
            DropDownList6.Items.Add(Trim(MY_ADO_TABLE.Rows(MY_COUNT)("科目")))
        Next MY_COUNT
        MY_ADO_TABLE.Dispose()
        '赋值
        '默认
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        DropDownList3.SelectedValue = Session("PBX_XRY")
        DropDownList4.SelectedValue = Session("csl")
        DropDownList5.SelectedValue = Session("kgw")
        DropDownList6.SelectedValue = Session("kim")
        ' Restricted users are forced onto their assigned grade, class and subject; the grade list
        ' is always locked, while the class and subject lists are locked only when the assignment
        ' is not 全级 or 全选.
        If Session("jwgl_log_tf") = False Then
            DropDownList1.SelectedValue = Session("jwgl_log_user_NEJ")
            DropDownList2.SelectedValue = Session("jwgl_log_user_PBJ")
            '装入科目成绩数据
            DropDownList6.SelectedValue = Session("jwgl_log_user_KIM")
            If Session("jwgl_log_user_PBJ") = "全级" Then
            Else
                DropDownList2.Enabled = False
            End If
            If Session("jwgl_log_user_KIM") = "全选" Then
            Else
                DropDownList6.Enabled = False
            End If
            DropDownList1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs the query stored in Session("my_sql") and reshapes the rows into five fixed string
    ''' columns, so the grid binds to 科目 whatever subject is chosen.
    ''' </summary>
    Public Sub OBJQSKM()
        'On Error Resume Next
        Dim W_TYPED As String
        Dim MY_ADO_TABLE As DataTable
        Dim MY_objtable As New DataTable
        MY_objtable.Columns.Add("班别", Type.GetType("System.String")).Caption = "班别"
        MY_objtable.Columns.Add("姓名", Type.GetType("System.String")).Caption = "姓名"
        MY_objtable.Columns.Add("科目", Type.GetType("System.String")).Caption = "科目"
        MY_objtable.Columns.Add("考号", Type.GetType("System.String")).Caption = "考号"
        MY_objtable.Columns.Add("学号", Type.GetType("System.String")).Caption = "学号"

        ' Depends on BUTTON1_Click having stored a query whose SELECT list includes the subject
        ' now in DropDownList6, since the loop reads that column by name.
        MY_ADO_TABLE = READ_table(Session("my_sql"), sqlconnid)

        For I As Integer = 0 To MY_ADO_TABLE.Rows.Count - 1
            Dim MY_DR As DataRow = MY_objtable.NewRow
            MY_DR("学号") = MY_ADO_TABLE.Rows(I)("学号")
            MY_DR("班别") = MY_ADO_TABLE.Rows(I)("班别")
            MY_DR("姓名") = MY_ADO_TABLE.Rows(I)("姓名")
            MY_DR("考号") = MY_ADO_TABLE.Rows(I)("考号")
            ' The chosen subject's column is copied into the generic 科目 column, so a subject
            ' column missing from the query result fails here.
            MY_DR("科目") = MY_ADO_TABLE.Rows(I)(Trim(DropDownList6.SelectedValue))
            MY_objtable.Rows.Add(MY_DR)
        Next I
        DataGrid1.DataSource = MY_objtable
        ' The header of column 3 doubles as the record of the current subject: the save confirm
        ' and LinkButton3_Click read it back, so it must be set before they run.
        DataGrid1.Columns(3).HeaderText = Trim(DropDownList6.SelectedValue)
        DataGrid1.DataBind()
    End Sub

    ''' <summary>
    ''' After either save, the grid is reloaded so it shows the values now stored.
    ''' </summary>
    Private Sub OBJQSKMSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OBJQSKMSAVE.Click
        If Radiobuttonlist3.SelectedValue = 1 Then
            ADODBSAVE2()
        Else
            ADODBSAVE1()
        End If
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Closes the results and allows a new query.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Panel1.Visible = False
        BUTTON1.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the confirm prompt on every render so it reflects the current selections; returning
    ''' false from confirm cancels the postback.
    ''' </summary>
    Private Sub OBJQSKMSAVE_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles OBJQSKMSAVE.PreRender
        Dim TEXT1 As String
        Dim TEXT2() As String
        If Radiobuttonlist3.SelectedValue = 1 Then
            ' Mode 1 leaves the class out of the prompt because that mode can span a whole grade;
            ' the parts are joined with no separator.
            ReDim TEXT2(4)
            TEXT2(0) = Trim(DropDownList3.SelectedValue)
            TEXT2(1) = Trim(DropDownList4.SelectedValue)
            TEXT2(2) = Trim(DropDownList5.SelectedValue)
            TEXT2(3) = Trim(DropDownList1.SelectedValue)
            ' Holds the subject set by OBJQSKM; before any query it is the header declared in the
            ' markup.
            TEXT2(4) = Trim(DataGrid1.Columns(3).HeaderText)
            TEXT1 = String.Concat(TEXT2)
            OBJQSKMSAVE.Attributes("onclick") = "return confirm('是否保存 " & TEXT1 & " 成绩数据' ); "
        Else
            ReDim TEXT2(5)
            TEXT2(0) = Trim(DropDownList3.SelectedValue)
            TEXT2(1) = Trim(DropDownList4.SelectedValue)
            TEXT2(2) = Trim(DropDownList5.SelectedValue)
            TEXT2(3) = Trim(DropDownList1.SelectedValue)
            TEXT2(4) = Trim(DropDownList2.SelectedValue)
            TEXT2(5) = Trim(DataGrid1.Columns(3).HeaderText)
            TEXT1 = String.Concat(TEXT2)
            OBJQSKMSAVE.Attributes("onclick") = "return confirm('是否保存 " & TEXT1 & " 成绩数据' ); "
        End If

    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        ' Server.Transfer hands the same request to MYMAIN.aspx on the server, so the browser's
        ' address stays on this page.
        Server.Transfer("MYMAIN.aspx")
    End Sub

    Private Sub DropDownList6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList6.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Deletes the checked grid rows, taking the filters from the dropdowns and the subject from
    ''' the column 3 header.
    ''' </summary>
    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        Dim my_item As DataGridItem
        Dim my_nejpbj As String
        Dim my_objstr As String
        Dim my_objtextTF As Boolean
        Dim MY_label1 As Label
        Dim MY_label2 As Label
        Dim MY_SQL As String
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)
        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DataGrid1.Columns(3).HeaderText)
        ' Grade plus class, the same 班别 form used by the queries.
        my_nejpbj = Session("nejl") & Session("pbjl")

        For Each my_item In DataGrid1.Items
            If my_item.ItemType <> ListItemType.Header And my_item.ItemType <> ListItemType.Footer And my_item.ItemType <> ListItemType.Pager Then
                ' The checkbox sits in cell 4, the 学号 label in cell 0 and the 姓名 label in cell 1;
                ' the IDs and indexes must match the item templates.
                my_objtextTF = (DirectCast(my_item.Cells(4).FindControl("CHKSELECT"), CheckBox)).Checked
                If my_objtextTF = True Then
                    MY_label1 = DirectCast(my_item.Cells(0).FindControl("OBJXFLabel"), Label)
                    MY_label2 = DirectCast(my_item.Cells(1).FindControl("objkimname"), Label)
                    my_objstr = Trim(MY_label2.Text)
                    ' Removes the whole qs row for that student, every subject with it, and has no
                    ' 科别 condition, unlike the saves.
                    MY_SQL = "DELETE FROM qs WHERE 学号='" & Trim(MY_label1.Text) & "'AND 姓名='" & my_objstr & "' AND 学年度='" & Session("PBX_XRY") & "'AND 班别='" & my_nejpbj & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"
                    ' The result of each delete is not checked and no message is shown.
                    INasDEL(MY_SQL, sqlconnid)
                End If
            End If
        Next
        ' Reloads with the query stored by the last BUTTON1_Click, so the grid keeps its previous
        ' filter.
        OBJQSKM()
    End Sub

    Private Sub LinkButton3_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton3.PreRender
        LinkButton3.Attributes("onclick") = "return confirm('是否删除选择的记录数据' ); "
    End Sub
    Public Sub ADODBSAVE()

    End Sub
    '提示框
    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are doubled first; doing it later would also double the ones added for
        ' quotes and newlines, e.g. a'b would become a\\'b and break the string.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        ' Line feeds become \n escapes and carriage returns are dropped, so a CR LF pair turns
        ' into one line break.
        message = message.Replace(CType(Microsoft.VisualBasic.ControlChars.Lf, Char), "\n")
        message = message.Replace(CType(Microsoft.VisualBasic.ControlChars.Cr, Char), "")
        Me.ltlAlert.Text = "alert('" & message & "')"
    End Sub


    Private Sub DropDownList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList2.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Mode 1 shows the single-entry panel and disables delete; the other mode hides it and
    ''' re-enables delete; the grid is then reloaded for the new mode.
    ''' </summary>
    Private Sub Radiobuttonlist3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiobuttonlist3.SelectedIndexChanged
        If Radiobuttonlist3.SelectedValue = 1 Then
            Panel2.Visible = True
            LinkButton3.Enabled = False
        Else
            Panel2.Visible = False
            LinkButton3.Enabled = True
        End If
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Updates one score found by 考号: it reads the row first to name the student in the message,
    ''' then runs the UPDATE.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Val would turn empty text into 0, so a blank 考号 is refused before any query.
        If Trim(TextBox4.Text) = "" Then
            MYALLMsgBox("考号不能为0,请录入考号!")
            Exit Sub
        End If
        Dim my_col As String
        Dim my_TYPED As String
        Dim ADO_TABLE_READ As DataTable
        '类型选择
        my_TYPED = RadioButtonList2.SelectedValue
        ' 考号 is compared as a number, and 班别 is matched with LIKE on the grade alone, so any class
        ' of the grade is found whatever DropDownList2 holds.
        my_col = "SELECT * FROM qs WHERE 考号=" & Val(Trim(TextBox4.Text)) & " AND 学年度='" & Trim(DropDownList3.SelectedValue) & "'AND 班别 LIKE '%" & Trim(DropDownList1.SelectedValue) & "%' AND 学期='" & Trim(DropDownList4.SelectedValue) & "' AND 考试类型='" & Trim(DropDownList5.SelectedValue) & "'  "
        ADO_TABLE_READ = READ_table(my_col, sqlconnid)
        ' Val keeps the leading number of the text, so "95.5" gives 95.5 and "9x" gives 9; the
        ' update also filters on 科别, which the read above does not.
        my_col = "UPDATE qs SET " & Trim(DropDownList6.SelectedValue) & "=" & Val(Trim(TextBox5.Text)) & "   WHERE 考号=" & Val(Trim(TextBox4.Text)) & " AND 学年度='" & Trim(DropDownList3.SelectedValue) & "'AND 班别 LIKE '%" & Trim(DropDownList1.SelectedValue) & "%' AND 学期='" & Trim(DropDownList4.SelectedValue) & "' AND 考试类型='" & Trim(DropDownList5.SelectedValue) & "'  AND 科别='" & my_TYPED & "' "
        If INasDEL(my_col, sqlconnid) Then
            MYALLMsgBox("考号: " & Trim(TextBox4.Text) & " " & ADO_TABLE_READ.Rows(0)("姓名") & ADO_TABLE_READ.Rows(0)("班别") & Trim(DropDownList6.SelectedValue) & "科成绩: " & Trim(TextBox5.Text) & "类型:( " & my_TYPED & " )数据保存成功,谢谢!")

        Else
            MYALLMsgBox("数据保存不成功,此考号不存在!")
        End If
        ' Reloads the grid before the text boxes are cleared.
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
        TextBox4.Text = ""
        TextBox5.Text = ""
    End Sub

    Private Sub DropDownList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Mode-other save: for each grid row it writes the edited score into the subject column,
    ''' matching 学号, 姓名 and the exact class.
    ''' </summary>
    Public Sub ADODBSAVE1()
        '保存
        Dim MY_count As Integer
        Dim my_nejpbj As String
        Dim MY_sql As String
        Dim my_item As DataGridItem
        Dim my_objstr As String
        Dim my_objdouble As Double
        Dim MY_label1 As Label
        Dim MY_label2 As Label
        Dim OBJ_TEXTBOX1 As TextBox
        ' Stays true only if every row's update reports success; one false result turns the final
        ' message into the partial one.
        Dim my_allok As Boolean = True
        Dim my_TYPED As String
        Try
            my_nejpbj = Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue)

            '类型选择
            my_TYPED = RadioButtonList2.SelectedValue
            '循环读取
            MY_count = 1
            For Each my_item In DataGrid1.Items
                If my_item.ItemType <> ListItemType.Header And my_item.ItemType <> ListItemType.Footer And my_item.ItemType <> ListItemType.Pager Then
                    MY_label1 = DirectCast(my_item.Cells(0).FindControl("OBJXFLabel"), Label)
                    MY_label2 = DirectCast(my_item.Cells(1).FindControl("objkimname"), Label)
                    my_objstr = Trim(MY_label2.Text)
                    OBJ_TEXTBOX1 = DirectCast(my_item.Cells(3).FindControl("OBJQSEDITKM"), TextBox)
                    my_objdouble = 0
                    If Trim(OBJ_TEXTBOX1.Text) <> "" Then
                        my_objdouble = Convert.ToDouble(Trim(OBJ_TEXTBOX1.Text))
                    End If
                    '保存
                    MY_sql = "update qs set " & Trim(DropDownList6.SelectedValue) & "=" & my_objdouble & "  WHERE 学号='" & Trim(MY_label1.Text) & "'AND 姓名='" & my_objstr & "' AND 学年度='" & Trim(DropDownList3.SelectedValue) & "'AND 班别='" & my_nejpbj & "' AND 学期='" & Trim(DropDownList4.SelectedValue) & "' AND 考试类型='" & Trim(DropDownList5.SelectedValue) & "'AND 科别='" & my_TYPED & "' "
                    If Not INasDEL(MY_sql, sqlconnid) Then
                        my_allok = False
                    End If
                End If
            Next
            If my_allok Then
                MYALLMsgBox("数据保存成功,谢谢!")
            Else
                MYALLMsgBox("部分数据保存不成功!")
            End If
            ' Runs only when the loop finishes; after an exception BUTTON1 stays disabled.
            BUTTON1.Enabled = True
        Catch ex As Exception
            MYALLMsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Grade-wide save: like ADODBSAVE1 but with no 班别 condition; a row is narrowed by its 考号 when
    ''' the grid shows one.
    ''' </summary>
    Public Sub ADODBSAVE2()
        '保存
        Dim MY_count As Integer
        Dim my_nejpbj As String
        Dim MY_sql As String
        Dim my_item As DataGridItem
        Dim my_objstr As String
        Dim my_objdouble As Double
        Dim MY_label1 As Label
        Dim MY_label2 As Label
        Dim OBJKFMLabel As Label
        Dim OBJ_TEXTBOX1 As TextBox
        Dim my_allok As Boolean = True
        Dim my_TYPED As String
        Try
            my_nejpbj = Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue)

            '类型选择
            my_TYPED = RadioButtonList2.SelectedValue
            '循环读取
            MY_count = 1
            For Each my_item In DataGrid1.Items
                If my_item.ItemType <> ListItemType.Header And my_item.ItemType <> ListItemType.Footer And my_item.ItemType <> ListItemType.Pager Then
                    MY_label1 = DirectCast(my_item.Cells(0).FindControl("OBJXFLabel"), Label)
                    MY_label2 = DirectCast(my_item.Cells(1).FindControl("objkimname"), Label)
                    ' Cell 2 holds the 考号 label for the row.
                    OBJKFMLabel = DirectCast(my_item.Cells(2).FindControl("OBJKFM"), Label)
                    my_objstr = Trim(MY_label2.Text)
                    OBJ_TEXTBOX1 = DirectCast(my_item.Cells(3).FindControl("OBJQSEDITKM"), TextBox)
                    my_objdouble = 0
                    If Trim(OBJ_TEXTBOX1.Text) <> "" Then
                        my_objdouble = Convert.ToDouble(Trim(OBJ_TEXTBOX1.Text))
                    End If
                    '保存
                    If OBJKFMLabel.Text = "" Then
                        MY_sql = "update qs set " & Trim(DropDownList6.SelectedValue) & "=" & my_objdouble & "  WHERE 学号='" & Trim(MY_label1.Text) & "'AND 姓名='" & my_objstr & "' AND 学年度='" & Trim(DropDownList3.SelectedValue) & "'  AND 学期='" & Trim(DropDownList4.SelectedValue) & "' AND 考试类型='" & Trim(DropDownList5.SelectedValue) & "' AND 科别='" & my_TYPED & "' "
                    Else
                        MY_sql = "update qs set " & Trim(DropDownList6.SelectedValue) & "=" & my_objdouble & "  WHERE 学号='" & Trim(MY_label1.Text) & "'AND 姓名='" & my_objstr & "' AND 学年度='" & Trim(DropDownList3.SelectedValue) & "'AND 考号=" & Val(Trim(OBJKFMLabel.Text)) & "  AND 学期='" & Trim(DropDownList4.SelectedValue) & "' AND 考试类型='" & Trim(DropDownList5.SelectedValue) & "' AND 科别='" & my_TYPED & "' "

                    End If
                    If Not INasDEL(MY_sql, sqlconnid) Then
                        my_allok = False
                    End If
                End If
            Next
            If my_allok Then
                MYALLMsgBox("数据保存成功,谢谢!")
            Else
                MYALLMsgBox("部分数据保存不成功!")
            End If
            BUTTON1.Enabled = True
        Catch ex As Exception
            MYALLMsgBox(ex.Message())
        End Try
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Changing the 科别 choice re-runs the query, since it is part of every WHERE clause.
    ''' </summary>
    Private Sub RadioButtonList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList2.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub


    ''' <summary>
    ''' Year change reloads the grid, like the other filter lists.
    ''' </summary>
    Protected Sub DropDownList3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList3.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Term change reloads the grid.
    ''' </summary>
    Protected Sub DropDownList4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList4.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Exam-type change reloads the grid.
    ''' </summary>
    Protected Sub DropDownList5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList5.SelectedIndexChanged
        BUTTON1_Click(BUTTON1, System.EventArgs.Empty)
    End Sub
End Class
