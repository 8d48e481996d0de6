' MYQSLIST.aspx, the score-statistics hub (MYMAIN's 成绩统计 link). No code of it came with the
' project: it only writes the Session keys the score lists read (exam, grade/class, subjects with
' their KIM thresholds, table QS or LJS_QS, page size, title, the second exam to compare with) and
' opens them; they and typelyjw come back here.
Public Class MYQSLIST
    Inherits System.Web.UI.Page
    Protected WithEvents DropDownList1, DropDownList2, DropDownList3, DropDownList4, DropDownList5, DropDownList6, DropDownList7, DropDownList8, DropDownList9 As DropDownList
    Protected WithEvents RadioButtonList1 As RadioButtonList
    Protected WithEvents CheckBoxList1 As CheckBoxList
    Protected WithEvents TextBox1 As TextBox
    Protected WithEvents Button1, Button2, Button3, Button4, Button5, Button6 As Button
    Protected WithEvents LinkButton1 As LinkButton
    Protected WithEvents ltlAlert As Literal

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            MY_LOAD()
        End If
    End Sub

    Private Sub MY_LOAD()
        On Error Resume Next
        Dim i As Integer = Now.Year
        ' From March through July the school year began the year before, so in May of year Y the
        ' first entry is "Y-1--Y"; in the other months it is "Y--Y+1".
        If Now.Month > 2 And Now.Month < 8 Then i = Now.Year - 1
        ' Both exam-year lists get the same entries, newest first, down to 1960; Str puts a space
        ' before positive numbers, which Trim removes.
        For i = i To 1960 Step -1
            DropDownList3.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
            DropDownList6.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM NEJ", sqlconnid).Rows
            DropDownList1.Items.Add(Trim(r("年级")))
            DropDownList9.Items.Add(Trim(r("年级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM PBJ", sqlconnid).Rows
            DropDownList2.Items.Add(Trim(r("班级")))
        Next
        For Each r As DataRow In READ_table("SELECT * FROM KIM", sqlconnid).Rows
            CheckBoxList1.Items.Add(Trim(r("科目")))
        Next
        ' Session values missing from their lists are skipped by On Error Resume Next, leaving the
        ' first item chosen.
        DropDownList3.SelectedValue = Session("PBX_XRY")
        DropDownList4.SelectedValue = Session("csl")
        DropDownList5.SelectedValue = Session("kgw")
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        ' The comparison grade starts from the same saved grade as the main grade list.
        DropDownList9.SelectedValue = Session("nejl")
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click
        ' Item i of CheckBoxList1 is read back as row i of a new KIM query, so this relies on KIM
        ' returning its rows in the same order as when the list was filled.
        Dim kim As DataTable = READ_table("SELECT * FROM KIM", sqlconnid)
        Dim names() As String = {"科目", "优分", "良分", "合分", "差分"}
        Dim lists(4) As String
        Dim n As Integer = 0
        For i As Integer = 0 To CheckBoxList1.Items.Count - 1
            If CheckBoxList1.Items(i).Selected Then
                ' Five parallel comma lists are built in step: with the 1st and 3rd subjects
                ' ticked, lists(0) is "A,C" and lists(3) holds their two 合分 values in that order.
                For k As Integer = 0 To 4
                    lists(k) = lists(k) & IIf(n = 0, "", ",") & Trim(kim.Rows(i)(names(k)).ToString)
                Next
                n = n + 1
            End If
        Next
        ' With no subject ticked, no Session key is changed and no page is opened.
        If n = 0 Then
            ltlAlert.Text = "alert('请选择统计成绩科目')"
            Exit Sub
        End If
        Session("qs_kim_coun") = n
        Session("MY_hu_sql") = lists(0)
        Session("MY_hu_sqlkim1") = lists(1)
        Session("MY_hu_sqlkim2") = lists(2)
        Session("MY_hu_sqlkim3") = lists(3)
        Session("MY_hu_sqlkim4") = lists(4)
        Session("PBX_XRY") = DropDownList3.SelectedValue
        Session("csl") = DropDownList4.SelectedValue
        Session("kgw") = DropDownList5.SelectedValue
        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        Session("nejl_COMP") = DropDownList9.SelectedValue
        ' The comparison keeps the main class; only its grade and exam (lists 6 to 9) can differ.
        Session("pbjl_COMP") = DropDownList2.SelectedValue
        Session("qstoljs_qs") = RadioButtonList1.SelectedValue
        Session("PAGECOUN") = TextBox1.Text
        Session("HU_JXTX") = Session("PBX_XRY") & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "学生成绩表"
        ' QSSQL reads MY_hu_sql and qstoljs_qs from Session, so it must run after both are set
        ' above.
        Session("my_sql") = QSSQL(DropDownList3, DropDownList4, DropDownList5, DropDownList1)
        Session("my_sql_COMP") = QSSQL(DropDownList6, DropDownList7, DropDownList8, DropDownList9)
        ' Each of Buttons 1 to 5 names its target page in CommandArgument; Server.Transfer runs
        ' that page in the same request and Session.
        Server.Transfer(CType(sender, Button).CommandArgument)
    End Sub

    ' The whole grade's rows of one exam: the lists rank the grade and pick the class themselves.
    Private Function QSSQL(ByVal year As DropDownList, ByVal term As DropDownList, ByVal kind As DropDownList, ByVal grade As DropDownList) As String
        ' Doubling single quotes keeps each chosen value inside its SQL literal; the subject list
        ' and table name go in as stored in Session, and LIKE grade% takes every class of the
        ' grade.
        Return "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM " & Session("qstoljs_qs") & " WHERE 班别 LIKE '" & Replace(grade.SelectedValue, "'", "''") & "%' AND 学年度='" & Replace(year.SelectedValue, "'", "''") & "' AND 学期='" & Replace(term.SelectedValue, "'", "''") & "' AND 考试类型='" & Replace(kind.SelectedValue, "'", "''") & "' ORDER BY 班别,考号"
    End Function

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Server.Transfer("typelyjw.aspx")
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
