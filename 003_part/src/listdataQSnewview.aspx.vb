''' <summary>
''' Builds a ranked score table for the subjects named in session state: rows come from the query in
''' Session("my_sql"), each subject and the total can be converted to standard scores, then totals,
''' averages, grade ranks and class ranks are filled in. my_conndata_qs feeds the paged DataGrid1
''' and leaves its final view in Session("PRINTVIEW_DATA") for the two print buttons.
''' my_conndata_qsdatagrit2 repeats the same steps for DataGrid2 before DATA_UPLOW is called. Every
''' rebuild re-reads the database, so paging and changing RadioButtonList1 both rerun the whole
''' calculation. The subject list, subject count, class filter and title values must already be in
''' session before the page loads.
''' </summary>
Public Class listdataQSnewview
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '此处放置用户代码以初始化页面
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty login session value means no logged-in user; Response.End stops the request
        ' here, so nothing below runs.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Only the first request seeds the label and page size from session and builds the grid;
        ' postbacks are handled by the event handlers, which rebuild the grid themselves.
        If Not Page.IsPostBack Then

            ''按表人数决定每页要显示的行数
            Label1.Text = Session("HU_JXTX")
            ' TextBox1 holds the rows per page; my_conndata_qs reads it back through CInt and the
            ' print buttons through Val.
            TextBox1.Text = Session("PAGECOUN")

            my_conndata_qs()
        End If

    End Sub

    ''' <summary>
    ''' Server.Transfer hands the request to MYQSLIST.aspx on the server, so the browser keeps the
    ''' current address and the session carries over.
    ''' </summary>
    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        ''重新定义总分的算法
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        ' Going back to page 0 before the rebuild shows the newly chosen ordering from its first
        ' row.
        DataGrid1.CurrentPageIndex = 0
        my_conndata_qs()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid in a fixed order: split the subject list, optionally standardize subjects,
    ''' sum totals, optionally standardize totals, rank by grade, filter and rank by class, sort,
    ''' then bind and save for printing.
    ''' </summary>
    Private Sub my_conndata_qs()
        ' Any failing statement is skipped and execution continues with the next one, so a missing
        ' column or a non-numeric cell leaves that value unchanged instead of aborting the page.
        On Error Resume Next
        Dim DA1 As String = ""
        Dim i As Integer
        Dim Z1 As Integer
        ' Session("qs_kim_coun") is the subject count n; arrays run 0..n, only 1..n are filled,
        ' and MIDARR(0) stays 0 as the position before the first name.
        Dim MIDARR(Session("qs_kim_coun")) As Integer
        Dim MIDSTR As String
        Dim MIDSTR2(Session("qs_kim_coun")) As String
        Dim Q As Integer
        Dim QQ As String
        Dim P() As String
        Dim dr As System.Data.DataRow
        '''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''
        Dim VPX As Integer
        Dim AVG As Single
        Dim X1 As Double
        Dim MYY1 As Double
        Dim MYY2 As Double
        Dim MYY3 As Integer
        Dim MYY7 As Double
        Dim ISQSBQ As Boolean
        ISQSBQ = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim dt1 As System.Data.DataTable
        dt1 = READ_table(Session("my_sql"), sqlconnid)

        Dim dt As System.Data.DataTable
        Dim dv As System.Data.DataView
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim vbmid, vastr As String
        ReDim P(Session("qs_kim_coun"))
        ReDim MIDARR(Session("qs_kim_coun"))
        Dim ir1 As Integer
        ' The appended comma makes the last subject end with a separator like the others.
        vastr = Session("MY_hu_sql") + ","
        Q = 1
        ir1 = 1

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        For i = ir1 To Session("qs_kim_coun")
            MIDARR(i) = InStr(Q, vastr, ",")
            vbmid = Mid(vastr, Q, MIDARR(i) - MIDARR(i - 1) - 1)
            P(i) = vbmid
            Q = MIDARR(i) + 1
        Next i


        MYY2 = 0
        MYY1 = 0
        X1 = 0
        MYY7 = 0
        ' In standard-score mode each subject column is replaced in place by 500 + 100·z, where z
        ' is the distance from the column mean in standard deviations, clipped to ±4, so results
        ' lie between 100 and 900.
        If RadioButtonList1.SelectedValue = "标准分" Then       '标准化分数    
            MYY2 = 0
            MYY1 = 0
            X1 = 0
            MYY7 = 0
            For Q = 1 To Session("qs_kim_coun")
                MYY2 = 0
                MYY1 = 0
                X1 = 0
                For i = 0 To dt1.Rows.Count - 1
                    MYY2 = MYY2 + CDbl(dt1.Rows(i)(P(Q)))
                Next
                MYY1 = Math.Round(MYY2 / dt1.Rows.Count, 2)                                  '平均分数

                ' A column whose rounded mean is 0 keeps its raw scores.
                If MYY1 <> 0 Then
                    For i = 0 To dt1.Rows.Count - 1
                        X1 = X1 + (CDbl(dt1.Rows(i)(P(Q))) - MYY1) ^ 2                   '计算方差
                    Next
                    ' Dividing by the row count rather than count minus 1 gives the population
                    ' deviation.
                    X1 = Math.Sqrt(X1 / (dt1.Rows.Count))                                '分母 方差 标准方差
                    For i = 0 To dt1.Rows.Count - 1
                        ' Example: with mean 70 and deviation 10, a score of 85 gives z = 1.5 and
                        ' a stored 650; a score of 120 gives z = 5, clipped to 4, so 900.
                        MYY7 = (CDbl(dt1.Rows(i)(P(Q))) - MYY1) / X1                 '每个学生成绩与平均分的差
                        If MYY7 > 4 Then
                            MYY7 = 4
                        End If
                        If MYY7 < -4 Then
                            MYY7 = -4
                        End If
                        ' When all scores equal the mean, X1 is 0 and the Double division above
                        ' yields NaN or an infinity; this resets z so the row gets 500.
                        If X1 = 0 Then MYY7 = 0
                        dt1.Rows(i)(P(Q)) = Math.Round(MYY7 * 100 + 500, 0)   '转化为标准分
                    Next
                End If
            Next
        End If


        Dim XXX2 As Double
        Dim HUCO As Integer
        ' Totals use whatever the subject columns now hold, so in standard-score mode 总分 is a sum
        ' of standard scores; HUCO ends equal to the subject count, so 均分 is the total divided by
        ' n.
        For i = 0 To dt1.Rows.Count - 1
            XXX2 = 0
            HUCO = 0
            For Q = 1 To Session("qs_kim_coun")
                XXX2 = XXX2 + CDbl(dt1.Rows(i)(P(Q)))
                HUCO = HUCO + 1
            Next
            dt1.Rows(i)("总分") = XXX2

            If HUCO > 0 Then
                If RadioButtonList1.SelectedValue = "标准分" Then
                    ' Standard scores are whole numbers, so their average is rounded to an
                    ' integer; raw averages keep 2 decimals.
                    dt1.Rows(i)("均分") = Math.Round(XXX2 / HUCO, 0)
                Else
                    dt1.Rows(i)("均分") = Math.Round(XXX2 / HUCO, 2)
                End If
            End If
        Next i
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If RadioButtonList1.SelectedValue = "标准分" Then       '标准化分数    
            ' The totals are put on the same 500-centred scale. The body does not use Q, so it
            ' runs once per subject, each pass standardizing the 总分 values left by the previous
            ' pass, and 均分 is set to 0 for each converted row.
            For Q = 1 To Session("qs_kim_coun")
                MYY2 = 0
                MYY1 = 0
                X1 = 0
                MYY7 = 0
                For i = 0 To dt1.Rows.Count - 1
                    MYY2 = MYY2 + CDbl(dt1.Rows(i)("总分"))
                Next
                MYY1 = Math.Round(MYY2 / dt1.Rows.Count, 2)                                  '平均分数

                If MYY1 <> 0 Then
                    For i = 0 To dt1.Rows.Count - 1
                        X1 = X1 + (CDbl(dt1.Rows(i)("总分")) - MYY1) ^ 2                   '计算方差
                    Next
                    X1 = Math.Sqrt(X1 / (dt1.Rows.Count))                                '分母 方差 标准方差
                    For i = 0 To dt1.Rows.Count - 1
                        MYY7 = (CDbl(dt1.Rows(i)("总分")) - MYY1) / X1                 '每个学生成绩与平均分的差
                        If MYY7 > 4 Then
                            MYY7 = 4
                        End If
                        If MYY7 < -4 Then
                            MYY7 = -4
                        End If
                        If X1 = 0 Then MYY7 = 0
                        dt1.Rows(i)("总分") = Math.Round(MYY7 * 100 + 500, 0)    '转化为标准分
                        dt1.Rows(i)("均分") = CInt(0)
                    Next
                End If
            Next
        End If


        ' Sorting by total descending lets the ranking loop compare each row with the one above
        ' it; the empty filter keeps every row visible.
        dv = New DataView
        With dv
            .Table = dt1
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
            .RowFilter = ""
        End With
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim PIN4 As Double
        Dim XXX3 As Integer
        Dim XXX4 As Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Z1 = 1
        XXX3 = 0
        XXX4 = 0
        ' Competition ranking: XXX4 is the rank, Z1 counts rows sharing the current total and PIN4
        ' holds the previous total, so equal totals share a rank and the next total skips ahead by
        ' the tie size; totals 95, 90, 90, 85 give 1, 2, 2, 4.
        For i = 0 To dv.Count - 1
            ' PIN4 starts at 0 in this pass, so a top total of 0 is treated as a tie on the first
            ' row and gets rank 0.
            If PIN4 = CDbl(dv.Item(i)("总分")) Then
                Z1 = Z1 + 1
                XXX4 = XXX4
            Else
                XXX4 = XXX4 + Z1
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Z1 = 1
            End If

            ' Writing through the view changes the row in dt1; 级名 is not the sort key, so the row
            ' order stays put.
            dv.Item(i)("级名") = XXX4

            PIN4 = CDbl(dv.Item(i)("总分"))
            ''''''''''''''''''''''''''''''''''
        Next
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Session("pbjl") <> "全级" Then
            ' For a single class the view is narrowed to rows whose 班别 equals Session("nejl")
            ' joined with Session("pbjl"), and ranks are recomputed over just those rows into 班名.
            dv.RowFilter = " 班别= '" & Session("nejl") + Session("pbjl") & "'"
            Z1 = 1
            XXX3 = 0
            XXX4 = 0
            PIN4 = Double.NaN
            For i = 0 To dv.Count - 1
                ' PIN4 starts as NaN, so the first row never counts as a tie.
                If PIN4 = CDbl(dv.Item(i)("总分")) Then
                    Z1 = Z1 + 1
                    XXX4 = XXX4
                Else
                    XXX4 = XXX4 + Z1
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    Z1 = 1
                End If

                dv.Item(i)("班名") = XXX4

                PIN4 = CDbl(dv.Item(i)("总分"))
                ''''''''''''''''''''''
            Next
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Select Case RadioButtonList1.SelectedValue
            ' A name choice sorts by 姓名 ascending; both score choices sort by total descending.
            Case "姓名"
                QQ = "姓名"
            Case "总分", "标准分"
                QQ = "总分 DESC"
        End Select

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        dt = dt1.Clone
        For i = 0 To dv.Count - 1
            dt.ImportRow(dv.Item(i).Row)
        Next
        dv = New DataView
        With dv
            .Table = dt
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = QQ
        End With
        ' CInt throws on non-numeric text; under Resume Next that leaves the page size at its
        ' previous value.
        DataGrid1.PageSize = CInt(TextBox1.Text)
        ' The whole view is bound, and CurrentPageIndex, set by the callers before this runs,
        ' picks the page shown.
        DataGrid1.DataSource = dv
        DataGrid1.DataBind()

        Label1.Text = Session("HU_JXTX")
        ' PageCount is known only after DataBind, so the label comes last; page index 2 of 5 reads
        ' 第(3)页共5页.
        Label3.Text = "第(" & CStr(DataGrid1.CurrentPageIndex + 1) & ")页共" & CStr(DataGrid1.PageCount) & "页"


        ' The print handlers read this view back, so they print every row of the most recent
        ' rebuild, not just the current page.
        Session("PRINTVIEW_DATA") = dv
    End Sub

    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        ' Each page change reruns the full query and scoring rather than reusing stored rows.
        DataGrid1.CurrentPageIndex = e.NewPageIndex
        my_conndata_qs()

    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        ' DataGrid2 is filled first so DATA_UPLOW receives a bound grid, titled from
        ' Session("HU_JXTX").
        my_conndata_qsdatagrit2()
        DATA_UPLOW(Me.Page, DataGrid2, Session("HU_JXTX"), "")

    End Sub
    ''' <summary>
    ''' Same pipeline as my_conndata_qs but bound to DataGrid2 with no page size, page label or
    ''' saved print view; a change to scoring or ranking has to be made in both methods.
    ''' </summary>
    Private Sub my_conndata_qsdatagrit2()
        On Error Resume Next
        Dim DA1 As String = ""
        Dim i As Integer
        Dim Z1 As Integer
        Dim MIDARR(Session("qs_kim_coun")) As Integer
        Dim MIDSTR As String
        Dim MIDSTR2(Session("qs_kim_coun")) As String
        Dim Q As Integer
        Dim QQ As String
        Dim P() As String
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim VPX As Integer
        Dim AVG As Single
        Dim X1 As Double
        Dim MYY1 As Double
        Dim MYY2 As Double
        Dim MYY3 As Integer
        Dim MYY7 As Double
        Dim ISQSBQ As Boolean
        Dim dr As System.Data.DataRow
        ISQSBQ = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim dt1 As System.Data.DataTable
        dt1 = READ_table(Session("my_sql"), sqlconnid)

        Dim dt As System.Data.DataTable
        Dim dv As System.Data.DataView
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim vbmid, vastr As String
        ReDim P(Session("qs_kim_coun"))
        ReDim MIDARR(Session("qs_kim_coun"))

        vastr = Session("MY_hu_sql") + ","
        Q = 1
        Dim ir1 As Integer
        ir1 = 1

        For i = ir1 To Session("qs_kim_coun")
            MIDARR(i) = InStr(Q, vastr, ",")
            vbmid = Mid(vastr, Q, MIDARR(i) - MIDARR(i - 1) - 1)
            P(i) = vbmid
            Q = MIDARR(i) + 1
        Next i


        MYY2 = 0
        MYY1 = 0
        X1 = 0
        MYY7 = 0
        ' Same clipped 500 + 100·z conversion per subject column as in my_conndata_qs.
        If RadioButtonList1.SelectedValue = "标准分" Then       '标准化分数    
            MYY2 = 0
            MYY1 = 0
            X1 = 0
            MYY7 = 0
            For Q = 1 To Session("qs_kim_coun")
                MYY2 = 0
                MYY1 = 0
                X1 = 0
                For i = 0 To dt1.Rows.Count - 1
                    MYY2 = MYY2 + CDbl(dt1.Rows(i)(P(Q)))
                Next
                MYY1 = Math.Round(MYY2 / dt1.Rows.Count, 2)                                  '平均分数

                If MYY1 <> 0 Then
                    For i = 0 To dt1.Rows.Count - 1
                        X1 = X1 + (CDbl(dt1.Rows(i)(P(Q))) - MYY1) ^ 2                   '计算方差
                    Next
                    X1 = Math.Sqrt(X1 / (dt1.Rows.Count))                                '分母 方差 标准方差
                    For i = 0 To dt1.Rows.Count - 1
                        MYY7 = (CDbl(dt1.Rows(i)(P(Q))) - MYY1) / X1                 '每个学生成绩与平均分的差
                        If MYY7 > 4 Then
                            MYY7 = 4
                        End If
                        If MYY7 < -4 Then
                            MYY7 = -4
                        End If
                        If X1 = 0 Then MYY7 = 0
                        dt1.Rows(i)(P(Q)) = Math.Round(MYY7 * 100 + 500, 0)   '转化为标准分
                    Next
                End If

            Next
        End If
        Dim XXX2 As Double
        Dim HUCO As Integer
        For i = 0 To dt1.Rows.Count - 1
            XXX2 = 0
            HUCO = 0
            For Q = 1 To Session("qs_kim_coun")
                XXX2 = XXX2 + CDbl(dt1.Rows(i)(P(Q)))
                HUCO = HUCO + 1
            Next
            dt1.Rows(i)("总分") = XXX2

            If HUCO > 0 Then
                If RadioButtonList1.SelectedValue = "标准分" Then
                    dt1.Rows(i)("均分") = Math.Round(XXX2 / HUCO, 0)
                Else
                    dt1.Rows(i)("均分") = Math.Round(XXX2 / HUCO, 2)
                End If
            End If
        Next i
        '''''''''''''''''总分后的标准分''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If RadioButtonList1.SelectedValue = "标准分" Then       '标准化分数    
            ' As in the DataGrid1 version, this body ignores Q and re-standardizes the current
            ' totals once per subject, setting 均分 to 0.
            For Q = 1 To Session("qs_kim_coun")
                MYY2 = 0
                MYY1 = 0
                X1 = 0
                MYY7 = 0
                For i = 0 To dt1.Rows.Count - 1
                    MYY2 = MYY2 + CDbl(dt1.Rows(i)("总分"))
                Next
                MYY1 = Math.Round(MYY2 / dt1.Rows.Count, 2)                                  '平均分数

                If MYY1 <> 0 Then
                    For i = 0 To dt1.Rows.Count - 1
                        X1 = X1 + (CDbl(dt1.Rows(i)("总分")) - MYY1) ^ 2                   '计算方差
                    Next
                    X1 = Math.Sqrt(X1 / (dt1.Rows.Count))                                '分母 方差 标准方差
                    For i = 0 To dt1.Rows.Count - 1
                        MYY7 = (CDbl(dt1.Rows(i)("总分")) - MYY1) / X1                 '每个学生成绩与平均分的差
                        If MYY7 > 4 Then
                            MYY7 = 4
                        End If
                        If MYY7 < -4 Then
                            MYY7 = -4
                        End If
                        If X1 = 0 Then MYY7 = 0
                        dt1.Rows(i)("总分") = Math.Round(MYY7 * 100 + 500, 0)    '转化为标准分
                        dt1.Rows(i)("均分") = CInt(0)
                    Next
                End If
            Next
        End If

        dv = New DataView
        With dv
            .Table = dt1
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
            .RowFilter = ""
        End With
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim PIN4 As Double
        Dim XXX3 As Integer
        Dim XXX4 As Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Z1 = 1
        XXX3 = 0
        XXX4 = 0
        ' Same competition ranking by total: ties share a rank and the next distinct total skips
        ' ahead by the tie size.
        For i = 0 To dv.Count - 1
            If PIN4 = CDbl(dv.Item(i)("总分")) Then
                Z1 = Z1 + 1
                XXX4 = XXX4
            Else
                XXX4 = XXX4 + Z1
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Z1 = 1
            End If

            dv.Item(i)("级名") = XXX4

            PIN4 = CDbl(dv.Item(i)("总分"))
            ''''''''''''''''''''''''''''''''''
        Next
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Session("pbjl") <> "全级" Then
            ' The class filter and class ranking mirror my_conndata_qs, writing 班名 only for rows
            ' of the selected class.
            dv.RowFilter = " 班别= '" & Session("nejl") + Session("pbjl") & "'"
            PIN4 = Double.NaN
            Z1 = 1
            XXX3 = 0
            XXX4 = 0
            For i = 0 To dv.Count - 1
                If PIN4 = CDbl(dv.Item(i)("总分")) Then
                    Z1 = Z1 + 1
                    XXX4 = XXX4
                Else
                    XXX4 = XXX4 + Z1
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    Z1 = 1
                End If

                dv.Item(i)("班名") = XXX4

                PIN4 = CDbl(dv.Item(i)("总分"))
                ''''''''''''''''''''''
            Next
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Select Case RadioButtonList1.SelectedValue
            Case "姓名"
                QQ = "姓名"
            Case "总分", "标准分"
                QQ = "总分 DESC"
        End Select

        ''''''''''''''''''''''''''
        dt = dt1.Clone
        For i = 0 To dv.Count - 1
            dt.ImportRow(dv.Item(i).Row)
        Next
        dv = New DataView
        With dv
            .Table = dt
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = QQ
        End With

        DataGrid2.DataSource = dv
        DataGrid2.DataBind()

    End Sub
    ''' <summary>
    ''' Splits Session("MY_hu_sql") into MIDSTR2(1..n) with the same comma walk used by the two data
    ''' methods, with n taken from Session("qs_kim_coun").
    ''' </summary>
    Sub OBJMIDSTR()
        Dim i As Integer
        Dim MIDARR() As Integer
        Dim MIDSTR As String
        Dim MIDSTR2(Session("qs_kim_coun")) As String
        Dim Q As Integer
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim vbmid As String
        ReDim MIDARR(Session("qs_kim_coun"))
        Dim vastr As String
        vastr = Session("MY_hu_sql") + ","
        Q = 1
        For i = 1 To Session("qs_kim_coun")
            MIDARR(i) = InStr(Q, vastr, ",")
            vbmid = Mid(vastr, Q, MIDARR(i) - MIDARR(i - 1) - 1)
            MIDSTR2(i) = vbmid
            Q = MIDARR(i) + 1
        Next i
    End Sub


    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Dim dv As System.Data.DataView
        dv = Session("PRINTVIEW_DATA")
        ' Prints the view saved by the last my_conndata_qs run; Val turns a non-numeric page-size
        ' entry into 0 instead of throwing.
        TABDATAPRINT(Me.Page, dv, Session("HU_JXTX"), Val(TextBox1.Text), "")
    End Sub

    Protected Sub LinkButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LinkButton6.Click
        Dim dv As System.Data.DataView
        dv = Session("PRINTVIEW_DATA")
        ' Prints the same saved view through TABDATAPRINT2, with a title joined from
        ' Session("PBX_XRY"), Session("csl") and Session("kgw") and fixed words, and the page size
        ' taken through Val.
        TABDATAPRINT2(Me.Page, dv, Session("PBX_XRY") + "学年度" + Session("csl") + Session("kgw") + "考试  ", Val(TextBox1.Text))

    End Sub
End Class
