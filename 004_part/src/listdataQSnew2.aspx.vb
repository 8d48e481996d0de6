' Builds a table of score statistics for one grade and exam, with one column per class and a
' weighted composite score that compares each class with the whole grade. On the first load,
' Page_Load calls LinkButton2_Click, which calls newcoun. newcoun first calls newcoun11 to fill
' the ALL_* fields with grade-wide values. It then queries each class listed in PBJ and fills 28
' statistic rows per class into MY_KIM2, which it binds to DataGrid1. The query filters, subject
' columns and per-subject thresholds all come from session entries that this page reads but never
' sets. The table with its unchanged column names is kept in Session("PRINTVIEW_DATA") for the
' print button, and Linkbutton1 passes the bound grid to DATA_UPLOW.
Imports System.Web
Imports System.Web.UI.WebControls

Partial Public Class listdataQSnew2

    Inherits System.Web.UI.Page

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

    Dim I_COUN, IT As Integer
    Dim pagesize, pagecount As Integer
    Dim maxrec As Integer
    ''' <summary>
    ''' Band labels and counts for the twelve score bands, kept in slots 1 to 12 with slot 0 not
    ''' set. newcoun overwrites them for each class, so after it runs they hold the bands of the
    ''' last class processed.
    ''' </summary>
    Dim MYPPPSTRING(12) As String
    Dim MYPPPDATA(12) As Double
    ''' <summary>
    ''' Grade-wide comparison values for the composite score, set by newcoun11. They start at 1, and
    ''' newcoun11 replaces any zero result with 1, so the ratios in newcoun have a non-zero base.
    ''' Page fields are created again on every request, which is why newcoun calls newcoun11 each
    ''' time.
    ''' </summary>
    Dim ALL_PJF As Double = 1
    Dim ALL_HGL As Double = 1
    Dim ALL_ISL As Double = 1
    Dim ALL_ZXR As Double = 1
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        ' 在此处放置初始化页的用户代码
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' The table is built only on the first request; on a postback it is rebuilt only through
        ' the button handlers.
        If Page.IsPostBack = False Then
            LinkButton2_Click("LinkButton2", System.EventArgs.Empty)
        End If
    End Sub
    Private Sub LinkButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        ' Server.Transfer runs the other page in the same request, so the session stays the same
        ' and the browser's address does not change.
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub Linkbutton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton1.Click

        ' The title repeats the four weights as typed, followed by percent signs, and is the same
        ' text that Linkbutton3 prints. In newcoun the weights are used as plain multipliers.
        Dim my_title As String = "注:综合分=平均分/校平均分*" & TextBox1.Text & "%+合格率/校合格率*" & TextBox2.Text & "%+优秀率/校优秀率*" & TextBox3.Text & "%+校差生率/差生率*" & TextBox4.Text & "%"
        DATA_UPLOW(Page, DataGrid1, Session("HU_JXTX"), my_title)
    End Sub
    Public Sub newcoun()
        ' On Error Resume Next makes a runtime error skip only the failing statement. A bad cell
        ' or session value therefore leaves its MY_KIM2 entry unset instead of stopping the
        ' report.
        On Error Resume Next
        ' This must run first, because it sets the ALL_* values that row 27's composite score
        ' uses.
        newcoun11()
        Dim DATA_pjf, DATA_hgl, DATA_ISL, DATA_ZXR As Double
        DATA_pjf = 0
        DATA_hgl = 0
        DATA_ISL = 0
        DATA_ZXR = 0
        Dim KIM_1, KIM_2, KIM_3, KIM_4, MYCOUN As Integer
        Dim MY_KIM2(,) As String
        Dim MY_SQL, MY_CZ, MY_BBSQL As String
        Dim MY_NEJL As String = Session("nejl")
        Dim MY_CLASS_INFO As String = ""
        Dim MY_JS_INFO As String
        Dim kim_qs As Integer = 0
        Dim MY_CLASS_ZCS() As String
        Dim MYTABLE As DataTable
        Dim MYTABLE_QS As DataTable
        ' PBJ supplies the class codes in its 班级 column. The row 全级 stands for the whole grade and
        ' is queried with a LIKE prefix match on 班别 instead of an exact match.
        MY_SQL = "SELECT * FROM  PBJ "
        MYTABLE_QS = READ_table(MY_SQL, sqlconnid)
        ' The first pass only counts the classes that have at least one score row for the
        ' session's school year, term and exam type. That count sizes MY_KIM2 and MY_CLASS_ZCS,
        ' and MY_CLASS_INFO collects the same classes as a comma list.
        For MYBJ As Integer = 0 To MYTABLE_QS.Rows.Count - 1
            If MYTABLE_QS.Rows(MYBJ).Item("班级") = "全级" Then
                MY_CZ = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" & SqlStr(Session("nejl")) & "%'  AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            Else
                ' The full 班别 value is the nejl prefix followed by the class code: prefix P and
                ' code 01 give P01.
                MY_JS_INFO = MY_NEJL & MYTABLE_QS.Rows(MYBJ).Item("班级")
                MY_CZ = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别='" & SqlStr(MY_JS_INFO) & "' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            End If
            MYTABLE = READ_table(MY_CZ, sqlconnid)
            If MYTABLE.Rows.Count <> 0 Then
                kim_qs = kim_qs + 1
                If MY_CLASS_INFO = "" Then
                    MY_CLASS_INFO = MYTABLE_QS.Rows(MYBJ).Item("班级") & ","
                Else
                    MY_CLASS_INFO = MY_CLASS_INFO & MYTABLE_QS.Rows(MYBJ).Item("班级") & ","
                End If
            End If
        Next
        ' Row 0 is not used, and rows 1 to 28 hold the statistics. Column 0 holds each row's
        ' label, and columns 1 to kim_qs hold one class each, in PBJ order.
        ReDim MY_KIM2(28, kim_qs)
        ReDim MY_CLASS_ZCS(kim_qs)
        MYCOUN = 1

        ' The second pass runs the same queries again, so that MY_CLASS_ZCS(1) to
        ' MY_CLASS_ZCS(kim_qs) name exactly the classes counted above, in the same order.
        For MYBJ As Integer = 0 To MYTABLE_QS.Rows.Count - 1
            If MYTABLE_QS.Rows(MYBJ).Item("班级") = "全级" Then
                MY_CZ = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" & SqlStr(Session("nejl")) & "%'  AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            Else
                MY_JS_INFO = MY_NEJL & MYTABLE_QS.Rows(MYBJ).Item("班级")
                MY_CZ = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别='" & SqlStr(MY_JS_INFO) & "' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            End If
            MYTABLE = READ_table(MY_CZ, sqlconnid)
            If MYTABLE.Rows.Count <> 0 Then
                MY_CLASS_ZCS(MYCOUN) = MYTABLE_QS.Rows(MYBJ).Item("班级")
                MYCOUN = MYCOUN + 1
            End If
        Next
        ' This is the main loop and fills one MY_KIM2 column per class. The query is also stored
        ' in Session("my_sql"), so after the loop that entry holds the last class's query.
        For NB As Integer = 1 To kim_qs
            If MY_CLASS_ZCS(NB) = "全级" Then
                Session("my_sql") = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" & SqlStr(MY_NEJL) & "%' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            Else
                MY_BBSQL = MY_NEJL & MY_CLASS_ZCS(NB)
                Session("my_sql") = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别='" & SqlStr(MY_BBSQL) & "' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
            End If
            Dim MY_CJTS As DataTable = READ_table(Session("my_sql"), sqlconnid)
            Dim INO, LL As Integer
            ' The per-subject arrays are used from index 1. KIM_NO(0) stays 0 and marks the start
            ' of the first field.
            Dim VV1(Session("qs_kim_coun")) As Integer
            Dim VV2(Session("qs_kim_coun")) As Integer
            Dim VV3(Session("qs_kim_coun")) As Integer
            Dim VV4(Session("qs_kim_coun")) As Integer
            Dim KIM_NO(Session("qs_kim_coun")) As Integer
            ' The first threshold list holds one 优秀 threshold per subject, compared with >= in
            ' rows 23 and 24.
            Dim allsql As String = Session("MY_hu_sqlkim1") + ","
            INO = 1
            ' Splits the list into one number per subject. With "85,80", the appended comma gives
            ' "85,80,". Subject 1 finds a comma at 3 and takes 3-0-1=2 characters, "85", and INO
            ' becomes 4. Subject 2 finds a comma at 6 and takes 6-3-1=2 characters, "80". Val
            ' turns non-numeric text into 0.
            For KIM_1 = 1 To Session("qs_kim_coun")
                KIM_NO(KIM_1) = InStr(INO, allsql, ",")
                VV1(KIM_1) = Val(Mid(allsql, INO, KIM_NO(KIM_1) - KIM_NO(KIM_1 - 1) - 1))
                INO = KIM_NO(KIM_1) + 1
            Next
            ' The second list holds the 良好 threshold per subject, compared with >= in rows 21 and
            ' 22.
            allsql = Session("MY_hu_sqlkim2") + ","
            INO = 1
            For KIM_2 = 1 To Session("qs_kim_coun")
                KIM_NO(KIM_2) = InStr(INO, allsql, ",")
                VV2(KIM_2) = Val(Mid(allsql, INO, KIM_NO(KIM_2) - KIM_NO(KIM_2 - 1) - 1))
                INO = KIM_NO(KIM_2) + 1
            Next
            ' The third list holds the pass (及格) threshold per subject, compared with >= in rows
            ' 19 and 20. Row 20 also feeds the composite score.
            allsql = Session("MY_hu_sqlkim3") + ","
            INO = 1
            For KIM_3 = 1 To Session("qs_kim_coun")
                KIM_NO(KIM_3) = InStr(INO, allsql, ",")
                VV3(KIM_3) = Val(Mid(allsql, INO, KIM_NO(KIM_3) - KIM_NO(KIM_3 - 1) - 1))
                INO = KIM_NO(KIM_3) + 1
            Next
            ' The fourth list holds the poor-score threshold per subject. A score strictly below
            ' it counts in rows 25 and 26.
            allsql = Session("MY_hu_sqlkim4") + ","
            INO = 1
            For KIM_4 = 1 To Session("qs_kim_coun")
                KIM_NO(KIM_4) = InStr(INO, allsql, ",")
                VV4(KIM_4) = Val(Mid(allsql, INO, KIM_NO(KIM_4) - KIM_NO(KIM_4 - 1) - 1))
                INO = KIM_NO(KIM_4) + 1
            Next
            Dim VALUESCJ(22, Session("qs_kim_coun")) As Single
            Dim M_KMNAME(Session("qs_kim_coun")) As String
            ' The subject names come from the same session list that is spliced into the SELECT,
            ' so each name is a column of MY_CJTS.
            allsql = Session("MY_hu_sql") + ","
            INO = 1
            For LL = 1 To Session("qs_kim_coun")
                KIM_NO(LL) = InStr(INO, allsql, ",")
                Dim aaa As String = Mid(allsql, INO, KIM_NO(LL) - KIM_NO(LL - 1) - 1)
                M_KMNAME(LL) = aaa
                INO = KIM_NO(LL) + 1
            Next
            ' Each row sets its label in column 0, written again with the same text for every
            ' class, and its value in column NB. Str puts a leading space before a non-negative
            ' number.
            MY_KIM2(1, 0) = "人  数"
            MY_KIM2(1, NB) = Str(MY_CJTS.Rows.Count)
            MY_KIM2(2, 0) = "总  分"
            ' Sums every subject score of every student. For example, two students with scores
            ' 80,90 and 70,60 give 300.
            Dim MYZF As Double = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For Myzcj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    MYZF = MYZF + (Val(MY_CJTS.Rows(Myzcj).Item(M_KMNAME(KIMCOUN)).ToString))
                Next
            Next
            MY_KIM2(2, NB) = Str(MYZF)
            MY_KIM2(3, 0) = "平均分"
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            ' The average is per student over the summed subjects, so the example gives 300/2=150,
            ' not a per-subject mean. A class reaches this loop only if the first pass found rows
            ' for it, so the divisor is normally non-zero.
            MY_KIM2(3, NB) = Str(Math.Round(MYZF / MY_CJTS.Rows.Count, 2))
            DATA_pjf = Math.Round(MYZF / MY_CJTS.Rows.Count, 2)
            MY_KIM2(4, 0) = "标准差"
            Dim SQLDAT As Single
            Dim M_zcj As Single
            Dim fs As Integer
            SQLDAT = 0
            ' Computes the population standard deviation of each student's total around the class
            ' average. In the example, totals 170 and 130 each differ from 150 by 20, which gives
            ' sqrt((400+400)/2)=20.
            For Zfkim As Integer = 0 To MY_CJTS.Rows.Count - 1
                M_zcj = 0
                For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                    M_zcj = M_zcj + Val(MY_CJTS.Rows(Zfkim).Item(M_KMNAME(KIMCOUN)).ToString)
                Next
                SQLDAT = SQLDAT + Math.Pow(M_zcj - MYZF / MY_CJTS.Rows.Count, 2)
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            MY_KIM2(4, NB) = Str(Math.Round(Math.Sqrt(SQLDAT / MY_CJTS.Rows.Count), 2))
            MY_KIM2(5, 0) = "最高分"
            ' The running maximum starts at 0, so a score of 0 or lower never replaces it.
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                SQLDAT = 0
                M_zcj = 0
                For Zfkim As Integer = 0 To MY_CJTS.Rows.Count - 1
                    SQLDAT = Val(MY_CJTS.Rows(Zfkim).Item(M_KMNAME(KIMCOUN)).ToString)
                    If SQLDAT >= M_zcj Then
                        M_zcj = SQLDAT
                    End If
                Next
            Next
            MY_KIM2(5, NB) = Str(Math.Round(M_zcj, 1))
            MY_KIM2(6, 0) = "最低分"
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                SQLDAT = 0
                M_zcj = 0
                ' The first row seeds the minimum, so a starting value of 0 does not hide higher
                ' scores.
                For Zfkim As Integer = 0 To MY_CJTS.Rows.Count - 1
                    SQLDAT = Val(MY_CJTS.Rows(Zfkim).Item(M_KMNAME(KIMCOUN)).ToString)
                    If Zfkim = 0 Then
                        M_zcj = SQLDAT
                    Else
                        If SQLDAT <= M_zcj Then
                            M_zcj = SQLDAT
                        End If
                    End If
                Next
            Next
            MY_KIM2(6, NB) = Str(Math.Round(M_zcj, 1))
            ' Score bands run from high to low. Each middle band includes its lower bound and
            ' excludes its upper bound. The first band is at or above sc1 and the last is below
            ' sc11. The bands only tile the range without gaps or overlap when sc1 to sc11
            ' descend. Each count takes every subject's score of every student, and each rate is
            ' that count over students times subjects.
            MY_KIM2(7, 0) = Trim(sc1.Text) & "分以上"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc1.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(7, NB) = Str(fs)
            ' MYPPPSTRING and MYPPPDATA get the same label and count as rows 7 to 18, in slots 1
            ' to 12.
            MYPPPSTRING(1) = Trim(sc1.Text) & "分以上"
            MYPPPDATA(1) = fs
            MY_KIM2(8, 0) = Trim(sc1.Text) & "--" & Trim(sc2.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc2.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc1.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(8, NB) = Str(fs)
            MYPPPSTRING(2) = Trim(sc1.Text) & "--" & Trim(sc2.Text)
            MYPPPDATA(2) = fs
            MY_KIM2(9, 0) = Trim(sc2.Text) & "--" & Trim(sc3.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc3.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc2.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(9, NB) = Str(fs)
            MYPPPSTRING(3) = Trim(sc2.Text) & "--" & Trim(sc3.Text)
            MYPPPDATA(3) = fs
            MY_KIM2(10, 0) = Trim(sc3.Text) & "--" & Trim(sc4.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc4.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc3.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(10, NB) = Str(fs)
            MYPPPSTRING(4) = Trim(sc3.Text) & "--" & Trim(sc4.Text)
            MYPPPDATA(4) = fs
            MY_KIM2(11, 0) = Trim(sc4.Text) & "--" & Trim(sc5.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc5.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc4.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(11, NB) = Str(fs)
            MYPPPSTRING(5) = Trim(sc4.Text) & "--" & Trim(sc5.Text)
            MYPPPDATA(5) = fs
            MY_KIM2(12, 0) = Trim(sc5.Text) & "--" & Trim(sc6.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc6.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc5.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(12, NB) = Str(fs)
            MYPPPSTRING(6) = Trim(sc5.Text) & "--" & Trim(sc6.Text)
            MYPPPDATA(6) = fs
            MY_KIM2(13, 0) = Trim(sc6.Text) & "--" & Trim(sc7.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc7.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc6.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(13, NB) = Str(fs)
            MYPPPSTRING(7) = Trim(sc6.Text) & "--" & Trim(sc7.Text)
            MYPPPDATA(7) = fs
            MY_KIM2(14, 0) = Trim(sc7.Text) & "--" & Trim(sc8.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc8.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc7.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(14, NB) = Str(fs)
            MYPPPSTRING(8) = Trim(sc7.Text) & "--" & Trim(sc8.Text)
            MYPPPDATA(8) = fs
            MY_KIM2(15, 0) = Trim(sc8.Text) & "--" & Trim(sc9.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc9.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc8.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(15, NB) = Str(fs)
            MYPPPSTRING(9) = Trim(sc8.Text) & "--" & Trim(sc9.Text)
            MYPPPDATA(9) = fs
            MY_KIM2(16, 0) = Trim(sc9.Text) & "--" & Trim(sc10.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc10.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc9.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(16, NB) = Str(fs)
            MYPPPSTRING(10) = Trim(sc9.Text) & "--" & Trim(sc10.Text)
            MYPPPDATA(10) = fs
            MY_KIM2(17, 0) = Trim(sc10.Text) & "--" & Trim(sc11.Text)
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= Val(Trim(sc11.Text)) And Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc10.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(17, NB) = Str(fs)
            MYPPPSTRING(11) = Trim(sc10.Text) & "--" & Trim(sc11.Text)
            MYPPPDATA(11) = fs
            MY_KIM2(18, 0) = Trim(sc11.Text) & "分以下"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < Val(Trim(sc11.Text)) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(18, NB) = Str(fs)
            MYPPPSTRING(12) = Trim(sc11.Text) & "分以下"
            MYPPPDATA(12) = fs
            ' Counts subject scores, not students: a student who passes 2 of 3 subjects adds 2.
            MY_KIM2(19, 0) = "及格人数"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV3(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(19, NB) = Str(fs)
            MY_KIM2(20, 0) = "及格率"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV3(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            ' The rate divides by students times subjects. For example, 40 students, 3 subjects
            ' and 96 passing scores give 96/120*100 = 80.0%. DATA_hgl keeps the same number
            ' without the percent sign for the composite score.
            MY_KIM2(20, NB) = Str(Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)) & "%"
            DATA_hgl = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
            MY_KIM2(21, 0) = "良好人数"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV2(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(21, NB) = Str(fs)
            MY_KIM2(22, 0) = "良好率"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV2(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            ' The 良好 rate uses the same base as the pass rate but does not feed the composite
            ' score.
            MY_KIM2(22, NB) = Str(Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)) & "%"
            MY_KIM2(23, 0) = "优秀人数"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV1(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(23, NB) = Str(fs)
            MY_KIM2(24, 0) = "优秀率"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV1(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            MY_KIM2(24, NB) = Str(Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)) & "%"
            ' DATA_ISL keeps the excellence rate as a number for the composite score.
            DATA_ISL = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
            MY_KIM2(25, 0) = "差生人数"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    ' The poor count uses a strict < test, unlike the >= tests of the other
                    ' thresholds.
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < VV4(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
            Next
            MY_KIM2(25, NB) = Str(fs)
            MY_KIM2(26, 0) = "差生率"
            fs = 0
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                    If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < VV4(KIMCOUN) Then
                        fs = fs + 1
                    End If
                Next
                If MY_CJTS.Rows.Count <> 0 Then
                End If
            Next
            MY_KIM2(26, NB) = Str(Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)) & "%"
            ' The poor rate is stored before the zero check below, so row 26 still shows 0% when
            ' no score is poor.
            DATA_ZXR = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
            ' A class with no poor scores would make ALL_ZXR/DATA_ZXR divide by zero, so DATA_ZXR
            ' is set to 1. That term then becomes ALL_ZXR times the weight: a grade rate of 10 and
            ' a weight of 10 give 100.
            If DATA_ZXR = 0 Then
                DATA_ZXR = 1
                If ALL_ZXR = 0 Then ALL_ZXR = 1
            End If
            MY_KIM2(27, 0) = "四项综合分"
            ' Three terms divide the class value by the grade value, and the poor term is inverted
            ' so that fewer poor scores earn more. With weights 40, 30, 20 and 10, average
            ' 240/200, pass 80/75, excellent 25/20 and poor grade 10 over class 5, the sum is
            ' 48+32+25+20 = 125.00.
            MY_KIM2(27, NB) = Str(Math.Round((DATA_pjf / ALL_PJF) * Val(Trim(TextBox1.Text)) + (DATA_hgl / ALL_HGL) * Val(Trim(TextBox2.Text)) + (DATA_ISL / ALL_ISL) * Val(Trim(TextBox3.Text)) + (ALL_ZXR / DATA_ZXR) * Val(Trim(TextBox4.Text)), 2))
            ' Teachers are matched from jcbw2 by full class name and school year only. Term and
            ' exam type are not part of this filter.
            MY_BBSQL = "SELECT * FROM jcbw2 where 班别='" & SqlStr(MY_NEJL & MY_CLASS_ZCS(NB)) & "' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "'"
            Dim MY_CJ1 As DataTable = READ_table(MY_BBSQL, sqlconnid)
            MY_KIM2(28, 0) = "任课教师"
            Dim JS_NO As Integer
            For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
                ' Stops at the first teacher row whose 科目 equals the subject name. If none
                ' matches, no name is added for that subject.
                For JS_NO = 0 To MY_CJ1.Rows.Count - 1
                    If MY_CJ1.Rows.Count <> 0 And Trim(MY_CJ1.Rows(JS_NO).Item("科目").ToString) = M_KMNAME(KIMCOUN) Then
                        MY_KIM2(28, NB) = MY_KIM2(28, NB) & Trim(MY_CJ1.Rows(JS_NO).Item("姓名").ToString) & " "
                        Exit For
                    End If
                Next
            Next
            MY_KIM2(28, NB) = Trim(MY_KIM2(28, NB))
        Next
        '*****************************************************
        Dim MYNEW_QS As DataTable = New DataTable("MYNEW_QS")
        ' Column 0 is the label column. Each class column is named with the prefix plus the class
        ' code, and its caption uses the same text.
        MYNEW_QS.Columns.Add("项目", System.Type.GetType("System.String")).Caption = "项目"
        For z1 As Integer = 1 To kim_qs
            MYNEW_QS.Columns.Add(MY_NEJL & MY_CLASS_ZCS(z1), System.Type.GetType("System.String")).Caption = MY_NEJL & MY_CLASS_ZCS(z1)
        Next
        Dim z_A, z_I As Integer
        ' Copies MY_KIM2 rows 1 to 28 into table rows in order, and column index z_I matches the
        ' MY_KIM2 column.
        For z_A = 1 To 28
            Dim newrol As DataRow = MYNEW_QS.NewRow()
            For z_I = 0 To kim_qs
                newrol(z_I) = MY_KIM2(z_A, z_I)
            Next
            MYNEW_QS.Rows.Add(newrol)
        Next
        ' The page size comes from the session entry PAGECOUN.
        DataGrid1.PageSize = Session("PAGECOUN")
        DataGrid1.DataSource = MYNEW_QS
        ' Mono's DataGrid reads each field through DataBinder.Eval, which trims the name and takes 初三(1) for an
        ' indexer: the grid shows a copy whose class columns have full-width parentheses.
        Dim GRIDCOPY As DataTable = MYNEW_QS.Copy()
        For Each c As DataColumn In GRIDCOPY.Columns
            c.ColumnName = Trim(c.ColumnName).Replace("(", "（").Replace(")", "）")
        Next
        DataGrid1.DataSource = GRIDCOPY
        DataGrid1.DataBind()
        ' The print view wraps MYNEW_QS with its original column names, not the renamed grid copy,
        ' so printing shows the class names unchanged.
        Dim DataView As DataView = New DataView
        DataView.Table = MYNEW_QS
        Session("PRINTVIEW_DATA") = DataView
    End Sub
    Private Sub LinkButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        ' The heading from HU_JXTX is shown before the table is rebuilt.
        Label1.Text = Session("HU_JXTX")
        newcoun()
    End Sub
    ''' <summary>
    ''' Computes the grade-wide comparison values over every row whose 班别 starts with the nejl
    ''' prefix, using the same formulas that newcoun applies per class. It stores them in ALL_PJF,
    ''' ALL_HGL, ALL_ISL and ALL_ZXR and replaces each result of 0 with 1, so none of them is 0 when
    ''' newcoun's composite uses it.
    ''' </summary>
    Public Sub newcoun11()
        On Error Resume Next
        Dim DATA_pjf As Single
        DATA_pjf = 0
        Dim HU As Integer = 0
        Dim KIM_1, KIM_2, KIM_3, KIM_4 As Integer
        Dim MY_NEJL As String = Session("nejl")
        Dim MY_CLASS_INFO As String = ""
        Dim STANDAND As Integer = 0
        Dim fs As Integer
        Dim MY_CJTS As DataTable
        ' This query has the same shape as the 全级 case in newcoun and also overwrites
        ' Session("my_sql").
        Session("my_sql") = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " where 班别 LIKE '" & SqlStr(MY_NEJL) & "%' AND 学年度='" & SqlStr(Session("PBX_XRY")) & "' AND 学期='" & SqlStr(Session("csl")) & "' AND 考试类型='" & SqlStr(Session("kgw")) & "' ORDER BY 总分 DESC"
        MY_CJTS = READ_table(Session("my_sql"), sqlconnid)
        Dim INO, LL As Integer
        ' The thresholds and subject names are parsed exactly as in newcoun, from the same session
        ' lists.
        Dim VV1(Session("qs_kim_coun")) As Integer
        Dim VV2(Session("qs_kim_coun")) As Integer
        Dim VV3(Session("qs_kim_coun")) As Integer
        Dim VV4(Session("qs_kim_coun")) As Integer
        Dim KIM_NO(Session("qs_kim_coun")) As Integer
        Dim allsql As String = Session("MY_hu_sqlkim1") + ","
        INO = 1
        For KIM_1 = 1 To Session("qs_kim_coun")
            KIM_NO(KIM_1) = InStr(INO, allsql, ",")
            VV1(KIM_1) = Val(Mid(allsql, INO, KIM_NO(KIM_1) - KIM_NO(KIM_1 - 1) - 1))
            INO = KIM_NO(KIM_1) + 1
        Next
        allsql = Session("MY_hu_sqlkim2") + ","
        INO = 1
        For KIM_2 = 1 To Session("qs_kim_coun")
            KIM_NO(KIM_2) = InStr(INO, allsql, ",")
            VV2(KIM_2) = Val(Mid(allsql, INO, KIM_NO(KIM_2) - KIM_NO(KIM_2 - 1) - 1))
            INO = KIM_NO(KIM_2) + 1
        Next
        allsql = Session("MY_hu_sqlkim3") + ","
        INO = 1
        For KIM_3 = 1 To Session("qs_kim_coun")
            KIM_NO(KIM_3) = InStr(INO, allsql, ",")
            VV3(KIM_3) = Val(Mid(allsql, INO, KIM_NO(KIM_3) - KIM_NO(KIM_3 - 1) - 1))
            INO = KIM_NO(KIM_3) + 1
        Next
        allsql = Session("MY_hu_sqlkim4") + ","
        INO = 1
        For KIM_4 = 1 To Session("qs_kim_coun")
            KIM_NO(KIM_4) = InStr(INO, allsql, ",")
            VV4(KIM_4) = Val(Mid(allsql, INO, KIM_NO(KIM_4) - KIM_NO(KIM_4 - 1) - 1))
            INO = KIM_NO(KIM_4) + 1
        Next
        Dim M_KMNAME(Session("qs_kim_coun")) As String
        allsql = Session("MY_hu_sql") + ","
        INO = 1
        For LL = 1 To Session("qs_kim_coun")
            KIM_NO(LL) = InStr(INO, allsql, ",")
            Dim aaa As String = Mid(allsql, INO, KIM_NO(LL) - KIM_NO(LL - 1) - 1)
            M_KMNAME(LL) = aaa
            INO = KIM_NO(LL) + 1
        Next

        For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
            For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                DATA_pjf = DATA_pjf + Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString)
            Next
        Next
        ' Gives the average total per student: 3000 summed points over 20 students give 150.00.
        ALL_PJF = Math.Round(DATA_pjf / MY_CJTS.Rows.Count, 2)
        If ALL_PJF = 0 Then ALL_PJF = 1
        fs = 0
        For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
            For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV3(KIMCOUN) Then
                    fs = fs + 1
                End If
            Next
        Next
        ' The pass rate is based on students times subjects: 20 students, 3 subjects and 45
        ' passing scores give 75.0.
        ALL_HGL = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
        If ALL_HGL = 0 Then ALL_HGL = 1
        fs = 0
        For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
            For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) >= VV1(KIMCOUN) Then
                    fs = fs + 1
                End If
            Next
            If MY_CJTS.Rows.Count <> 0 Then
            End If
        Next
        ' The excellence rate uses the VV1 thresholds and the same base as the pass rate.
        ALL_ISL = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
        If ALL_ISL = 0 Then ALL_ISL = 1
        fs = 0
        For KIMCOUN As Integer = 1 To Session("qs_kim_coun")
            For mscj As Integer = 0 To MY_CJTS.Rows.Count - 1
                If Val(MY_CJTS.Rows(mscj).Item(M_KMNAME(KIMCOUN)).ToString) < VV4(KIMCOUN) Then
                    fs = fs + 1
                End If
            Next
            If MY_CJTS.Rows.Count <> 0 Then
            End If
        Next
        ' The poor rate counts scores strictly below VV4. A grade with no poor scores gets 1,
        ' which keeps the inverted poor term in newcoun finite.
        ALL_ZXR = Math.Round(fs / (MY_CJTS.Rows.Count * Session("qs_kim_coun")) * 100, 1)
        If ALL_ZXR = 0 Then ALL_ZXR = 1
    End Sub

    Private Sub Linkbutton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton3.Click
        Dim DataV As DataView
        ' The title has the same wording as Linkbutton1 and shows the weights as they are now
        ' typed.
        Dim my_title As String = "注:综合分=平均分/校平均分*" & TextBox1.Text & "%+合格率/校合格率*" & TextBox2.Text & "%+优秀率/校优秀率*" & TextBox3.Text & "%+校差生率/差生率*" & TextBox4.Text & "%"
        ' Uses the view saved by the last newcoun run in this session, so the figures reflect the
        ' thresholds and weights that were in place then.
        DataV = Session("PRINTVIEW_DATA")
        TABDATAPRINT(Page, DataV, Session("HU_JXTX"), 44, my_title)
    End Sub

    ''' <summary>
    ''' Rebuilds the ten lower bounds in steps of 10 below sc1, which keeps the bands descending.
    ''' For example, sc1 = 100 gives sc2 = 90 down to sc11 = 0. Editing sc2 to sc11 by hand does not
    ''' trigger this.
    ''' </summary>
    Protected Sub sc1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sc1.TextChanged
        sc2.Text = Trim(Val(sc1.Text) - 10)
        sc3.Text = Trim(Val(sc2.Text) - 10)
        sc4.Text = Trim(Val(sc3.Text) - 10)
        sc5.Text = Trim(Val(sc4.Text) - 10)
        sc6.Text = Trim(Val(sc5.Text) - 10)
        sc7.Text = Trim(Val(sc6.Text) - 10)
        sc8.Text = Trim(Val(sc7.Text) - 10)
        sc9.Text = Trim(Val(sc8.Text) - 10)
        sc10.Text = Trim(Val(sc9.Text) - 10)
        sc11.Text = Trim(Val(sc10.Text) - 10)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that the value can sit inside a quoted SQL literal. It is
    ''' applied only to the values in WHERE clauses, not to the table or column names.
    ''' </summary>
    Private Function SqlStr(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function
End Class
