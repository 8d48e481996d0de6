' Builds a table of exam statistics for each class and subject and shows it in DataGrid1; a copy
' is kept in session for printing. Page_Load first checks for a login entry in session, then on
' the first request calls LinkButton2_Click, which sets the title label and runs allsdt1. allsdt1
' walks grades from NEJ, subjects from KIM and classes from PBJ. For each class it compares the
' class's average, pass, excellent and struggling rates with grade-wide figures, using four
' weights typed into TextBox1–TextBox4. Linkbutton3 prints the view that allsdt1 stored, and
' Linkbutton1 passes the grid to DATA_UPLOW; both send a note that spells out the formula.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Web
Imports System.Data
Imports System.Data.OleDb
Imports System.Math

Partial Public Class listdataQSnew3
    Inherits System.Web.UI.Page

    Private ALL_PJF As Double = 1
    Private ALL_HGL As Double = 1
    Private ALL_ISL As Double = 1
    Private ALL_ZXR As Double = 1


#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        Dim s1 As String
        ' A missing session entry also compares equal to "" here, so a visitor with no login entry
        ' gets the message and the response ends before any query runs.
        If Session("jwgl_log_user") = "" Then
            s1 = "对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页"
            Response.Write(s1)
            Response.End()
        End If
        ' The table is built only on the first request; after that it is rebuilt only when
        ' LinkButton2 is clicked.
        If Page.IsPostBack = False Then
            LinkButton2_Click("LinkButton2", System.EventArgs.Empty)
        End If
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub Linkbutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton1.Click
        Dim s1 As String
        ' The note repeats the composite formula with the weights exactly as typed, so it matches
        ' the values allsdt1 used only if the text boxes have not changed since the table was
        ' built.
        s1 = "注:综合分=平均分/校平均分*" + TextBox1.Text + _
                 "%+合格率/校合格率*" + TextBox2.Text + _
                 "%+优秀率/校优秀率*" + TextBox3.Text + _
                 "%+校差生率/差生率*" + TextBox4.Text + "%"
        Call DATA_UPLOW(Page, DataGrid1, Session("HU_JXTX"), s1)
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        Label1.Text = Session("HU_JXTX")
        Call allsdt1()
    End Sub

    Private Sub Linkbutton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton3.Click
        Dim PRINTVIEW_DATA As DataView
        Dim s1 As String
        ' The view exists only after allsdt1 has run in this session; before that, this value is
        ' Nothing.
        PRINTVIEW_DATA = Session("PRINTVIEW_DATA") '取出需要打印的数据
        s1 = "注:综合分=平均分/校平均分*" + TextBox1.Text + _
             "%+合格率/校合格率*" + TextBox2.Text + _
             "%+优秀率/校优秀率*" + TextBox3.Text + _
             "%+校差生率/差生率*" + TextBox4.Text + "%"
        Call TABDATAPRINT(Page, PRINTVIEW_DATA, Session("HU_JXTX"), Session("PAGECOUN"), s1)
    End Sub

    '转义 SQL 字符串中的单引号
    Private Function SQLSTR(ByVal value As Object) As String
        ' Doubling single quotes lets a value sit inside a single-quoted SQL literal;
        ' Convert.ToString turns Nothing into an empty string.
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills QS_NEWTABLE in nested loops over grade, subject and class. For each class it first
    ''' computes grade-wide benchmark figures and then the class's own figures. A benchmark rate of
    ''' zero becomes 1 so it can serve as a divisor. The table is bound to DataGrid1 and a DataView
    ''' of it is stored in session.
    ''' </summary>
    Sub allsdt1()
        Dim my_data1, my_data2, my_data3, my_data4 As DataTable
        Dim QS_NEWTABLE As New DataTable("MYNEW_QS")
        Dim NEWROW As DataRow
        Dim MYLCOUN, MyKCOUN, MyBJCOUN As Integer '记录
        Dim MYBJS, MKKKKK As String
        Dim MY_PJF, MY_HGL, MY_YSL, MY_XKL As Double
        Dim YS_DF, HG_DF, XK_DF, zhp_all As Integer
        Dim QS_HGL, QS_YSL, QS_XKL, QS_PJF As Double
        Dim sumscore As Single
        Dim ROW_ALLCOUN As Integer

        '建立表头标题
        QS_NEWTABLE.Columns.Add("班级", Type.GetType("System.String")).Caption = "班级"
        ' All twelve columns are typed String, so averages, counts and scores are stored as text.
        QS_NEWTABLE.Columns.Add("科目", Type.GetType("System.String")).Caption = "科目"
        QS_NEWTABLE.Columns.Add("人数", Type.GetType("System.String")).Caption = "人数"
        QS_NEWTABLE.Columns.Add("平均分", Type.GetType("System.String")).Caption = "平均分"
        QS_NEWTABLE.Columns.Add("合格人数", Type.GetType("System.String")).Caption = "合格人数"
        QS_NEWTABLE.Columns.Add("合格率", Type.GetType("System.String")).Caption = "合格率"
        QS_NEWTABLE.Columns.Add("优秀人数", Type.GetType("System.String")).Caption = "优秀人数"
        QS_NEWTABLE.Columns.Add("优秀率", Type.GetType("System.String")).Caption = "优秀率"
        QS_NEWTABLE.Columns.Add("学困人数", Type.GetType("System.String")).Caption = "学困人数"
        QS_NEWTABLE.Columns.Add("学困率", Type.GetType("System.String")).Caption = "学困率"
        QS_NEWTABLE.Columns.Add("四项综合分", Type.GetType("System.String")).Caption = "四项综合分"
        QS_NEWTABLE.Columns.Add("任课教师", Type.GetType("System.String")).Caption = "任课教师"


        '以下为计算联校各项指标
        QS_PJF = 1
        QS_HGL = 1
        QS_YSL = 1
        QS_XKL = 1
        '年级表 有多少个在此表里面
        Session("my_sql") = "SELECT * FROM NEJ"
        my_data1 = READ_table(Session("my_sql"), sqlconnid) '年级表
        For MYLCOUN = 0 To my_data1.Rows.Count - 1 '遍历年级列表
            MYBJS = Trim(my_data1.Rows(MYLCOUN)("年级"))
            ' When CheckBox1 is checked, the grade from session replaces the NEJ row, and the loop
            ' exits after one pass (see the check at the end of the grade loop).
            If CheckBox1.Checked = True Then
                MYBJS = Session("nejl")
            End If


            Session("my_sql") = "SELECT * FROM KIM"
            my_data2 = READ_table(Session("my_sql"), sqlconnid)           '遍历科目类型表
            For MyKCOUN = 0 To my_data2.Rows.Count - 1                   '遍历科目
                MKKKKK = Trim(my_data2.Rows(MyKCOUN)("科目"))
                ' These are the subject's thresholds: a score at or above 优分 counts as excellent,
                ' at or above 合分 as a pass, and below 差分 as struggling.
                YS_DF = my_data2.Rows(MyKCOUN)("优分")
                HG_DF = my_data2.Rows(MyKCOUN)("合分")
                XK_DF = my_data2.Rows(MyKCOUN)("差分")
                Session("my_sql") = "SELECT * FROM PBJ"
                my_data3 = READ_table(Session("my_sql"), sqlconnid) '班级表

                For MyBJCOUN = 0 To my_data3.Rows.Count - 1  '遍历班级'全级'班级1 
                    ' The subject name and the table name from session go into the SQL as
                    ' identifiers without escaping. The LIKE on the grade prefix matches every
                    ' class of the grade, so the same benchmark is recomputed for each class row.
                    Session("my_sql") = "SELECT 学号,姓名,性别," & MKKKKK & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" + SQLSTR(MYBJS) + "%'  AND 学年度='" & SQLSTR(Session("PBX_XRY")) & "' AND 学期='" & SQLSTR(Session("csl")) & "' AND 考试类型='" & SQLSTR(Session("kgw")) & "' ORDER BY 总分 DESC" '按班名排序,按分数排序
                    my_data4 = READ_table(Session("my_sql"), sqlconnid)

                    ' With no scores for the grade, Exit For leaves the class loop, and the next
                    ' subject is tried.
                    If my_data4.Rows.Count = 0 Then
                        Exit For
                    End If

                    sumscore = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        sumscore = sumscore + Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString)
                    Next
                    ' For example, scores of 80, 90 and 100 give 270 / 3 = 90.00.
                    QS_PJF = Round(sumscore / my_data4.Rows.Count, 2)  '联校平均

                    ' A zero grade average is replaced with 1, so the composite score never
                    ' divides by zero.
                    If QS_PJF = 0 Then QS_PJF = 1
                    If QS_PJF = 0 Then Exit For
                    '-----------------------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) >= HG_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    ' For example, 3 passes out of 8 students gives 37.5; a rate of 0 becomes 1
                    ' because it is later used as a divisor.
                    QS_HGL = Round(zhp_all / my_data4.Rows.Count * 100, 1) '联校合格率
                    If QS_HGL = 0 Then QS_HGL = 1
                    '-----------------------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) >= YS_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    QS_YSL = Round(zhp_all / my_data4.Rows.Count * 100, 1) '联校优秀率
                    If QS_YSL = 0 Then QS_YSL = 1

                    '-----------------------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        ' Strictly below the threshold: a score equal to 差分 is not counted as
                        ' struggling.
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) < XK_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    QS_XKL = Round(zhp_all / my_data4.Rows.Count * 100, 1) '联校学困率
                    If QS_XKL = 0 Then QS_XKL = 1
                    '--------------各班指标-------------- --------------- 开始
                    MY_YSL = 0
                    MY_HGL = 0
                    MY_XKL = 0
                    MY_PJF = 0

                    ' The "全级" row reuses the grade-wide query, so its figures match the
                    ' benchmark. Other rows match the exact class name, which is the grade plus
                    ' the class.
                    If Trim(my_data3.Rows(MyBJCOUN)("班级")) = "全级" Then
                        Session("my_sql") = "SELECT 学号,姓名,性别," & MKKKKK & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" + SQLSTR(MYBJS) + "%'  AND 学年度='" & SQLSTR(Session("PBX_XRY")) & "' AND 学期='" & SQLSTR(Session("csl")) & "' AND 考试类型='" & SQLSTR(Session("kgw")) & "' ORDER BY 总分 DESC"
                    Else
                        Session("my_sql") = "SELECT 学号,姓名,性别," & MKKKKK & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别='" + SQLSTR(MYBJS + Trim(my_data3.Rows(MyBJCOUN)("班级"))) & "' AND 学年度='" & SQLSTR(Session("PBX_XRY")) & "' AND 学期='" & SQLSTR(Session("csl")) & "' AND 考试类型='" & SQLSTR(Session("kgw")) & "' ORDER BY 总分 DESC"
                    End If
                    my_data4 = READ_table(Session("my_sql"), sqlconnid)

                    ' A class with no rows for this exam is skipped, and the remaining classes are
                    ' still processed.
                    If my_data4.Rows.Count = 0 Then
                        Continue For
                    End If

                    sumscore = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        sumscore = sumscore + Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString)
                    Next
                    MY_PJF = Round(sumscore / my_data4.Rows.Count, 2)
                    ' A class whose average is 0 gets no row; later classes of that subject are
                    ' still processed.
                    If MY_PJF = 0 Then Continue For


                    NEWROW = QS_NEWTABLE.NewRow '生成行
                    NEWROW("班级") = MYBJS + Trim(my_data3.Rows(MyBJCOUN)("班级"))
                    NEWROW("科目") = MKKKKK
                    NEWROW("平均分") = MY_PJF

                    ' Str puts a leading space before non-negative numbers, so this column holds
                    ' text such as " 42".
                    NEWROW("人数") = Str(my_data4.Rows.Count)
                    '------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) >= HG_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    MY_HGL = Round(zhp_all / my_data4.Rows.Count * 100, 1)
                    NEWROW("合格人数") = Str(zhp_all)
                    NEWROW("合格率") = Str(MY_HGL) + "%"

                    '-------------------计算归类分------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) >= YS_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    MY_YSL = Round(zhp_all / my_data4.Rows.Count * 100, 1)

                    NEWROW("优秀人数") = Str(zhp_all)
                    NEWROW("优秀率") = Str(MY_YSL) + "%"
                    '--------------------------------------------
                    zhp_all = 0
                    For ROW_ALLCOUN = 0 To my_data4.Rows.Count - 1
                        If Val(my_data4.Rows(ROW_ALLCOUN)(MKKKKK).ToString) < XK_DF Then
                            zhp_all = zhp_all + 1
                        End If
                    Next
                    MY_XKL = Round(zhp_all / my_data4.Rows.Count * 100, 1)

                    NEWROW("学困人数") = Str(zhp_all)
                    NEWROW("学困率") = Str(MY_XKL) + "%"
                    ' When no student is struggling, the displayed rate has already been written
                    ' as 0%, and only then is the divisor set to 1. The struggling term is
                    ' inverted (benchmark over class), so fewer struggling students raise the
                    ' score.
                    If MY_XKL = 0 Then
                        MY_XKL = 1

                        If QS_XKL = 0 Then
                            QS_XKL = 1
                        End If
                    End If
                    ' Val turns a non-numeric weight into 0, which drops that term. Example with
                    ' weights 25 each: average 80 against 75 gives 26.67, pass rate 90 against 85
                    ' gives 26.47, excellent rate 30 against 25 gives 30, and struggling rate 10
                    ' (benchmark) against 5 (class) gives 50, for a total of 133.14.
                    NEWROW("四项综合分") = Str(Round(MY_PJF / QS_PJF * Val(Trim(TextBox1.Text)) + MY_HGL / QS_HGL * Val(Trim(TextBox2.Text)) + MY_YSL / QS_YSL * Val(Trim(TextBox3.Text)) + QS_XKL / MY_XKL * Val(Trim(TextBox4.Text)), 2))
                    Dim tssql As String
                    Dim tseO As DataTable
                    ' The teacher lookup matches on class name, school year and subject. It takes
                    ' the first row found and leaves the column empty when nothing matches.
                    tssql = "SELECT * FROM jcbw2 where 班别='" + SQLSTR(MYBJS + Trim(my_data3.Rows(MyBJCOUN)("班级"))) + "' AND 学年度='" & SQLSTR(Session("PBX_XRY")) & "' AND 科目='" & SQLSTR(MKKKKK) & "'"
                    tseO = READ_table(tssql, sqlconnid)
                    If tseO.Rows.Count <> 0 Then
                        NEWROW("任课教师") = Trim(tseO.Rows(0)("姓名").ToString)
                    End If
                    QS_NEWTABLE.Rows.Add(NEWROW) '加入列表中
                    '--------------各班指标-------------- ------------ 结束
                Next
            Next
            If CheckBox1.Checked = True Then
                Exit For
            End If
        Next

        Dim view1 As New DataView
        ' PageSize comes from session, and so does the page count passed when printing.
        DataGrid1.PageSize = Session("PAGECOUN")
        DataGrid1.DataSource = QS_NEWTABLE
        DataGrid1.DataBind()
        ' The view wraps the same table that is bound to the grid, and Linkbutton3 later reads it
        ' from session for printing.
        view1.Table = QS_NEWTABLE
        Session("PRINTVIEW_DATA") = view1   '存入内存表  供打印使用
    End Sub

End Class
