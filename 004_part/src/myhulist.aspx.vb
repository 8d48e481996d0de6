''' <summary>
''' Shows a page, to logged-in users only, where the user picks a school year, grade, class, a set
''' of columns and one of four record categories. It builds a SELECT over HU from those choices,
''' then hands it to another page, binds it to a grid for export, or sends it to a print routine.
''' my_sql_string is the shared step. It copies the selections into Session ("nejl", "pbjl",
''' "MY_hu_sql", "my_sql", "HU_JXTX", "PAGECOUN"), and the buttons that call it read those values
''' straight after. my_load fills the lists only on the first request and restores earlier
''' selections from Session.
''' </summary>
Public Class myhulist
    Inherits System.Web.UI.Page
    Dim MY_EDITYEAR As Integer
    Dim MY_EDITYEARSTR As String
    Dim MY_EDITYEARSTR1 As String
    Dim MY_EDITYEARSTR2 As String

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要删除或移动下面的代码。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This check runs on every request, postbacks included, and Response.End stops the page so
        ' no event handler runs without the session value.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' ViewState keeps items and selections on postback, and DropDownList3 is never cleared, so
        ' refilling here would repeat every year entry.
        If Not Page.IsPostBack Then
            Call my_load()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call my_sql_string()
        ' my_sql_string runs first so the query, title and page count are already in Session when
        ' control passes on.
        Server.Transfer("LISTDATAHUNEW.ASPX")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Server.Transfer("listdatahu1.aspx")
    End Sub

    Private Sub my_load()
        ' A failed read or a SelectedValue not found in its list is skipped silently, and the
        ' remaining steps still run.
        On Error Resume Next
        Dim MY_TABLENEB As DataTable
        Dim MY_TABLEPBJ As DataTable
        Dim NEJINUM As Integer
        Dim YEARstr, MY_EDITYEAR, X, XX, NTB, YTB As Integer


        MY_EDITYEAR = Now.Year
        X = Now.Month
        ' From March to July the list starts one year earlier. In May 2024 NTB is 2023 and the
        ' first item is "2023--2024", while in January or September 2024 it is "2024--2025".
        If X > 2 And X < 8 Then NTB = Now.Year - 1 Else NTB = Now.Year

        ' Items run newest first, down to "1960--1961". Str puts a leading space before a
        ' non-negative number, and Trim removes it.
        For XX = NTB To 1960 Step -1
            DropDownList3.Items.Add(Trim(Str(XX)) & "--" & Trim(Str(XX + 1)))
        Next

        DropDownList3.SelectedValue() = Session("PBX_XRY")

        Session("my_sql") = "SELECT * FROM NEJ"
        DropDownList1.Items.Clear()
        ' Each NEJ row's 年级 value becomes one DropDownList1 item, in the order the table returns.
        MY_TABLENEB = Module1.READ_table(Session("my_sql"), Module1.sqlconnid)
        For NEJINUM = 0 To MY_TABLENEB.Rows.Count - 1
            DropDownList1.Items.Add(Trim(MY_TABLENEB.Rows(NEJINUM).Item("年级")))
        Next NEJINUM
        MY_TABLENEB.Dispose()

        Session("my_sql") = "SELECT * FROM PBJ"
        DropDownList2.Items.Clear()
        MY_TABLEPBJ = Module1.READ_table(Session("my_sql"), Module1.sqlconnid)
        For NEJINUM = 0 To MY_TABLEPBJ.Rows.Count - 1
            DropDownList2.Items.Add(Trim(MY_TABLEPBJ.Rows(NEJINUM).Item("班级")))
        Next NEJINUM
        MY_TABLEPBJ.Dispose()

        ' The selections are restored only after both lists are filled, because SelectedValue
        ' needs a matching item to exist.
        DropDownList1.SelectedValue() = Session("nejl")
        DropDownList2.SelectedValue() = Session("pbjl")

    End Sub

    Private Sub CheckBoxList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxList1.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim wenswz As String
        Call my_sql_string()
        Dim BIAOGE As DataTable
        BIAOGE = READ_table(Session("my_sql"), sqlconnid)
        DataGrid1.DataSource = BIAOGE
        DataGrid1.DataBind()

        Select Case RadioButtonList1.SelectedValue
            Case 1
                wenswz = DropDownList3.SelectedValue & DropDownList1.SelectedValue & DropDownList2.SelectedValue & RadioButtonList1.Items(RadioButtonList1.SelectedValue - 1).Text & ".xls"
            Case 2
                wenswz = DropDownList3.SelectedValue & "全校" & RadioButtonList1.Items(RadioButtonList1.SelectedValue - 1).Text & "名册.xls"
            Case 3
                wenswz = DropDownList3.SelectedValue & "全校" & RadioButtonList1.Items(RadioButtonList1.SelectedValue - 1).Text & "名册.xls"
            Case 4
                wenswz = DropDownList3.SelectedValue & "全校" & RadioButtonList1.Items(RadioButtonList1.SelectedValue - 1).Text & "名册.xls"
        End Select


        ' DATA_UPLOW receives the grid bound above and the title that my_sql_string put in
        ' HU_JXTX.
        Call module1.DATA_UPLOW(Page, DataGrid1, Session("HU_JXTX"), "")
    End Sub
    Private Sub my_sql_string()
        On Error Resume Next
        Dim X, P, PP As Integer
        Dim djhg As Single
        Dim N1, M1 As String
        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        N1 = Session("nejl") & Session("pbjl")
        ' The first four characters of the year item give the start year, so "2023--2024" becomes
        ' 2023.
        MY_EDITYEAR = Val(Mid(Trim(DropDownList3.SelectedValue), 1, 4))
        P = 1
        Session("MY_hu_sql") = ""
        ' P marks the first checked column, so commas go only between names. With nothing checked,
        ' MY_hu_sql stays empty.
        For X = 0 To CheckBoxList1.Items.Count - 1
            If CheckBoxList1.Items(X).Selected Then
                If P = 1 Then Session("MY_hu_sql") = CheckBoxList1.Items(X).Value Else Session("MY_hu_sql") = Session("MY_hu_sql") + "," + CheckBoxList1.Items(X).Value
                P = P + 1
            End If
        Next X
        ' For 2023 this is 变动时间 >'2023.08' and 变动时间 <'2024.07', compared as text.
        MY_EDITYEARSTR1 = "(变动时间 >'" & Trim(Str(MY_EDITYEAR)) & ".08" + "' and 变动时间 <'" & Trim(Str(MY_EDITYEAR + 1)) & ".07')"
        Select Case RadioButtonList1.SelectedValue
            Case 1
                ' For "全级", LIKE on the grade prefix matches every class of that grade; otherwise
                ' 班别 must equal grade and class joined. Either way only status empty, 入 or 复 is
                ' kept.
                If Session("pbjl") = "全级" Then
                    Session("my_sql") = "SELECT " & Session("MY_hu_sql") & " FROM HU where 班别 LIKE '" & Replace(Session("nejl"), "'", "''") & "%' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
                Else
                    Session("my_sql") = "SELECT " & Session("MY_hu_sql") & " FROM HU where 班别='" & Replace(N1, "'", "''") & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
                End If
                Session("HU_JXTX") = Module1.SCHOOL_NAME & Session("nejl") & Session("pbjl") & "学生学籍表"
            Case 2
                ' Cases 2 to 4 ignore grade and class and filter only on status (退, 休, 出) inside
                ' the year window.
                Session("my_sql") = "SELECT " & Session("MY_hu_sql") & " FROM HU where 学籍变动= '退' and " & MY_EDITYEARSTR1
                ' Str is not trimmed here, so the title holds " 2023-- 2024" with leading spaces.
                Session("HU_JXTX") = Module1.SCHOOL_NAME & Str(MY_EDITYEAR) & "--" & Str(MY_EDITYEAR + 1) + "学年度全校退学生学籍表"
            Case 3
                Session("my_sql") = "SELECT " & Session("MY_hu_sql") & " FROM HU where 学籍变动= '休' and " & MY_EDITYEARSTR1
                Session("HU_JXTX") = Module1.SCHOOL_NAME & Str(MY_EDITYEAR) & "--" & Str(MY_EDITYEAR + 1) + "学年度全校休学生学籍表"
            Case 4
                Session("my_sql") = "SELECT " & Session("MY_hu_sql") & " FROM HU where 学籍变动= '出' and " & MY_EDITYEARSTR1
                Session("HU_JXTX") = Module1.SCHOOL_NAME & Str(MY_EDITYEAR) & "--" & Str(MY_EDITYEAR + 1) + "学年度全校转学生学籍表"
        End Select
        ' The page count is stored as raw text; nothing here checks that it is a number.
        Session("PAGECOUN") = TextBox1.Text
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        ' This query is built directly, not through my_sql_string, with fixed columns, and it
        ' ignores the checkboxes and the category choice.
        Session("my_sql") = "SELECT 学号,姓名,班别 FROM HU where 班别='" & Replace(Session("nejl"), "'", "''") & Replace(Session("pbjl"), "'", "''") & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
        Server.Transfer("HUIMAGE.aspx")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Call my_sql_string()
        Dim BIAOGE As DataTable
        BIAOGE = READ_table(Session("my_sql"), sqlconnid)
        Dim ADATAVIEW As New DataView
        ADATAVIEW.Table = BIAOGE
        ' Val turns non-numeric text in TextBox1 into 0 before it is passed on.
        Call Module1.TABDATAPRINT(Page, ADATAVIEW, Session("HU_JXTX"), Val(TextBox1.Text), "")
    End Sub


End Class
