''' <summary>
''' Lists JLSF award or penalty records filtered by school year, term, grade and class. On Init,
''' MY_LOAD fills the dropdowns, restores earlier selections from session and binds the grid once.
''' Load then ends the response when no logged-in user is held in session. Button5 rebinds the grid
''' with the current selections. Button3 runs the same query and also hands the rows with a built
''' title to TABDATAPRINT.
''' </summary>
Public Class mydeyepyserver
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求使用该调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
        MY_LOAD()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        '在此处放置用户代码以初始化页面
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sc As String, dt1 As DataTable, dv As DataView, havfile As String, nn As Integer
        ' A DropDownList5 value of "T" selects rows with 奖罚=1; any other value selects 奖罚=0.
        If DropDownList5.SelectedValue = "T" Then nn = 1 Else nn = 0
        sc = ""
        ' With 全级 chosen, every 班别 that starts with the grade matches through LIKE; otherwise 班别
        ' must equal grade and class joined, e.g. "G1" and "03" give "G103".
        If Trim(DropDownList2.SelectedValue) = "全级" Then
            sc = "SELECT 学年度,学期,班别,学号,姓名,记录,日期,奖罚 FROM JLSF WHERE 奖罚=" & nn & " AND 学年度='" & SqlText(DropDownList3.SelectedValue) & "' AND 班别 LIKE '" & SqlText(Trim(DropDownList1.SelectedValue)) & "%'  AND 学期='" & SqlText(DropDownList4.SelectedValue) & "'"
        Else
            sc = "SELECT 学年度,学期,班别,学号,姓名,记录,日期,奖罚 FROM JLSF WHERE 奖罚=" & nn & " AND 学年度='" & SqlText(DropDownList3.SelectedValue) & "' AND 班别='" & SqlText(DropDownList1.SelectedValue) & SqlText(DropDownList2.SelectedValue) & "'  AND 学期='" & SqlText(DropDownList4.SelectedValue) & "'"
        End If
        dt1 = READ_table(sc, sqlconnid)
        DataGrid1.DataSource = dt1
        DataGrid1.DataBind()
        ' The title joins year, term, grade and class in that order, then the fixed suffix.
        havfile = (DropDownList3.SelectedValue) & (DropDownList4.SelectedValue) & (DropDownList1.SelectedValue) & (DropDownList2.SelectedValue) & "获奖处分情况表"
        dv = New DataView()
        dv.Table = dt1
        TABDATAPRINT(Me.Page, dv, havfile, 42, "")
    End Sub

    Private Sub MY_LOAD()
        On Error Resume Next
        Dim dt1 As DataTable, dt2 As DataTable, i As Integer, y1 As Integer, y2 As Integer

        y1 = DateAndTime.Now.Year
        y2 = DateAndTime.Now.Month
        ' From March to July the list starts at the year before, so May 2024 makes the first item
        ' "2023--2024"; in February 2024 it is "2024--2025".
        If y2 > 2 And y2 < 8 Then
            y1 = DateAndTime.Now.Year - 1
        Else
            y1 = DateAndTime.Now.Year
        End If
        '**DropDownList3

        For i = y1 To 1960 Step -1
            ' Items run from y1 down to 1960, newest first; Trim drops the leading space that Str
            ' gives positive numbers.
            DropDownList3.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
        Next

        'READ_TABLE0____________________________________________________________
        Session("my_sql") = "SELECT * FROM NEJ"
        ' The lists are cleared first because MY_LOAD runs on every Init, postbacks included.
        DropDownList1.Items.Clear()
        dt1 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To dt1.Rows.Count - 1
            DropDownList1.Items.Add(Trim(dt1.Rows(i)("年级")))
        Next
        dt1.Dispose()
        'READ_TABLE1___________________________________________________________
        Session("my_sql") = "SELECT * FROM PBJ"
        DropDownList2.Items.Clear()
        dt2 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To dt2.Rows.Count - 1
            DropDownList2.Items.Add(Trim(dt2.Rows(i)("班级")))
        Next
        dt2.Dispose()

        ' Selections saved in session are restored before MY_GRIDLOCA, so the first grid uses
        ' them.
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        DropDownList3.SelectedValue = Session("PBX_XRY")
        MY_GRIDLOCA()
    End Sub

    Protected Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Server.Transfer runs MYMAIN.aspx within this request, without a browser redirect.
        Server.Transfer("MYMAIN.aspx")
    End Sub
    ''' <summary>
    ''' Builds the same query as Button3_Click but only binds the grid, so a change to the filter
    ''' belongs in both.
    ''' </summary>
    Private Sub MY_GRIDLOCA()
        Dim dt1 As DataTable, nn As Integer, sc As String
        If DropDownList5.SelectedValue = "T" Then nn = 1 Else nn = 0
        sc = ""
        If Trim(DropDownList2.SelectedValue) = "全级" Then
            sc = "SELECT 学年度,学期,班别,学号,姓名,记录,日期,奖罚 FROM JLSF WHERE 奖罚=" & nn & " AND 学年度='" & SqlText(DropDownList3.SelectedValue) & "' AND 班别 LIKE '" & SqlText(Trim(DropDownList1.SelectedValue)) & "%'  AND 学期='" & SqlText(DropDownList4.SelectedValue) & "'"
        Else
            sc = "SELECT 学年度,学期,班别,学号,姓名,记录,日期,奖罚 FROM JLSF WHERE 奖罚=" & nn & " AND 学年度='" & SqlText(DropDownList3.SelectedValue) & "' AND 班别='" & SqlText(DropDownList1.SelectedValue) & SqlText(DropDownList2.SelectedValue) & "'  AND 学期='" & SqlText(DropDownList4.SelectedValue) & "'"
        End If
        dt1 = READ_table(sc, sqlconnid)
        DataGrid1.DataSource = dt1
        DataGrid1.DataBind()
    End Sub

    Protected Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.MY_GRIDLOCA()
    End Sub
End Class
