' Builds a ranked comparison of each student's results in a current exam against an earlier
' comparison exam, then lets the user re-sort, page and print it. On the first request,
' my_conndata_qs reads both result sets from queries held in session. It totals and averages the
' listed subjects, gives grade and class ranks, and works out each student's rank progress. It
' then builds a text table where each cell reads "current/earlier(change)", calling sumqskim to
' rank each subject on its own. The finished DataView is stored in Session("PRINTVIEW_DATA"), and
' the sort, paging and print handlers all read that same view, so they depend on my_conndata_qs
' having run first in this session.
Option Explicit On 
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Class listdataQSnewview2
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该调用。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Refuses the page when the login entry in session is empty; a missing session entry also
    ''' compares equal to "" here, so it is refused too.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        '在此处放置初始化页的用户代码
        ' Stops the page before any data is read when no login user is in session.
        If Session.Item("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' The full calculation runs only on the first request; later postbacks reuse the view
        ' saved in Session("PRINTVIEW_DATA").
        If Page.IsPostBack = False Then
            Me.TextBox1.Text = Session("PAGECOUN")
            Call my_conndata_qs()
            Me.Label1.Text = Session("HU_JXTX")
        End If
    End Sub

    ''' <summary>
    ''' Server.Transfer hands the current request to MYQSLIST.aspx on the server, so the browser
    ''' address does not change.
    ''' </summary>
    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    ''' <summary>
    ''' Re-sorts the stored view by the chosen key and rebinds it. The view object carries its Sort,
    ''' so later paging keeps this order.
    ''' </summary>
    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        Dim myview As DataView, vBool As String = "", vSize As Integer
        ' Returns to the first page so the new order is shown from the top.
        Me.DataGrid1.CurrentPageIndex = 0
        Select Case Me.RadioButtonList1.SelectedValue
            Case "姓名"
                vBool = "姓名"
            Case "进步"
                vBool = "进步 DESC"
            Case "总分"
                vBool = "总分 DESC"
        End Select
        myview = Session("PRINTVIEW_DATA")
        With myview
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            ' If no option matches, the sort expression is "" and the view falls back to the
            ' table's own row order.
            .Sort = vBool
        End With
        ' The page size changes only for a positive whole number; otherwise the grid keeps its
        ' current size.
        If Integer.TryParse(Me.TextBox1.Text, vSize) AndAlso vSize > 0 Then Me.DataGrid1.PageSize = vSize
        Me.DataGrid1.DataSource = myview
        Me.DataGrid1.DataBind()
        ' This stores the same view object again, now carrying the new Sort value.
        Session("PRINTVIEW_DATA") = myview
        Me.Label3.Text = "第(" & (Me.DataGrid1.CurrentPageIndex + 1) & ")页共" & Me.DataGrid1.PageCount & "页"
    End Sub

    ''' <summary>
    ''' Rebinds the stored view at the requested page; its Sort set earlier still applies.
    ''' </summary>
    Private Sub DataGrid1_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles DataGrid1.PageIndexChanged
        Me.DataGrid1.CurrentPageIndex = e.NewPageIndex
        Me.DataGrid1.DataSource = Session("PRINTVIEW_DATA")
        Me.DataGrid1.DataBind()
        Me.Label3.Text = "第(" & (Me.DataGrid1.CurrentPageIndex + 1) & ")页共" & Me.DataGrid1.PageCount & "页"
    End Sub

    ''' <summary>
    ''' Shows the stored view in DataGrid2 and passes it to DATA_UPLOW with the session title. The
    ''' page size is converted implicitly from TextBox1, so non-numeric text raises an error here.
    ''' </summary>
    Private Sub Linkbutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton1.Click
        Dim myview As DataView
        myview = Session("PRINTVIEW_DATA")
        '--------------------
        Me.DataGrid2.PageSize = Me.TextBox1.Text
        Me.DataGrid2.DataSource = myview
        Me.DataGrid2.DataBind()
        Call DATA_UPLOW(Me.Page, Me.DataGrid2, Session("HU_JXTX"), "")
        '------------
    End Sub
    
    ''' <summary>
    ''' Computes the whole comparison and stores it in session. On Error Resume Next means any
    ''' failing statement is skipped and the next one runs. A missing column or a bad conversion
    ''' therefore leaves values unset instead of stopping the page.
    ''' </summary>
    Private Sub my_conndata_qs()
        '-----------------------------
        On Error Resume Next
        Dim myobj() As String, s, myview(), myview_COMP(), pm_n, begin_i_size, jcount, cyn, n, bjcoun As Integer, bjnm As String
        Dim zf As Double, pscj, pssum As Integer, mj As Double, mybjsj_COMP As DataTable, join_nefddf As String
        Dim mybjsj As DataTable, myzfso, pjsso As String, bjing As Integer, ssso, uptext, joinso, oldcount, new_sqlstr As String
        ssso = ""
        ' The first table is the current exam and the _COMP table is the comparison exam. Both
        ' must carry the subject columns plus 姓名, 班别, 总分, 均分, 级名 and 班名, since the code reads or
        ' writes all of them.
        mybjsj = READ_table(Session("my_sql"), sqlconnid)
        mybjsj_COMP = READ_table(Session("my_sql_COMP"), sqlconnid)
        '--------
        '-------------
        mybjsj.Columns.Add("进步", Type.GetType("System.Int32"))
        '-----------------------------------------------------------
        Dim toms As Integer, mjsf, bjpm_n, s1, s2, s3 As String, i, s4
        '-------------------
        Redim myobj(Session("qs_kim_coun"))
        ' Both arrays have indexes 0..qs_kim_coun. Slot 0 of myobj is unused, and myview(0) stays
        ' 0 as the starting comma position for the split below.
        Redim myview(Session("qs_kim_coun"))
        '--------------------
        Dim last_myview_temp As DataView
        '----
            '-------------------
        '------------------------------
        join_nefddf = Session("MY_hu_sql") + ","
        ' Splits the comma list in MY_hu_sql into subject column names. For "A,B" plus the
        ' trailing comma: the first comma is at 3, so the length is 3-0-1=2, giving "A". The next
        ' comma is at 5, so the length is 5-3-1=1, giving "B".
        jcount = 1
        For toms = 1 To Session("qs_kim_coun")
            '-----------------------
            myview(toms) = InStr(jcount, join_nefddf, ",")
            s3 = Mid(join_nefddf, jcount, myview(toms) - myview(toms - 1) - 1)
            myobj(toms) = s3
            jcount = myview(toms) + 1
        Next
        '---------------------------
        '-------------------------------------------------------------------------
        '----------
        '---------
            '------------------------------------------------------------------------
        mj = 0.0
        pssum = 0
        '--------
        For toms = 0 To mybjsj.Rows.Count - 1
            ' Sums the listed subjects for one student. If a score cannot be converted, that
            ' addition is skipped, so it adds nothing to the total but still counts in pssum.
            mj = 0.0
            pssum = 0
            jcount = 1
            Do While jcount <= Session("qs_kim_coun")
                mj = mj + Convert.ToDouble(mybjsj.Rows(toms)(myobj(jcount)))
                pssum = pssum + 1
                jcount = jcount + 1
            Loop
            mybjsj.Rows(toms).Item("总分") = mj
            '-------------------------------
            If pssum > 0 Then
                ' The average is rounded to one decimal, e.g. 255 over 3 subjects gives 85.
                mybjsj.Rows(toms).Item("均分") = Math.Round(mj / pssum, 1)
            End If
        Next
        '-------------------
        Dim comp_view As DataView, cpmview As DataView
        ' Sorting by total descending lets the loop below assign ranks in a single pass.
        comp_view = New DataView
        With comp_view
            .Table = mybjsj
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
        End With
        '------------
        Dim pmn, pmzf As Integer
        ' Gives standard competition ranks. For totals 90, 85, 85, 80: 90 differs from zf, so
        ' pmzf=1. The first 85 gives pmzf=1+1=2. The second 85 ties, so it keeps 2 and pmn becomes
        ' 2. Then 80 gets 2+2=4. The result is 1, 2, 2, 4.
        pmn = 1
        pmzf = 0
        '------------------
        For toms = 0 To comp_view.Count - 1
            If zf = Convert.ToDouble(comp_view(toms).Item("总分")) Then
                pmn = pmn + 1
                pmzf = pmzf
            Else
                pmzf = pmzf + pmn
                pmn = 1
            End If
            comp_view(toms).Item("级名") = pmzf
            zf = Convert.ToDouble(comp_view(toms).Item("总分"))
        Next
        '---------------
        If Session.Item("pbjl") <> "全级" Then
            ' The grade rank is set before this filter, so it covers the whole grade. The filter
            ' is never removed, so everything built from comp_view afterwards holds only this
            ' class.
            comp_view.RowFilter = " 班别= '" & (Session.Item("nejl") + Session.Item("pbjl")) & "'"
            pmn = 1
            pmzf = 0
            '------------------
            For toms = 0 To comp_view.Count - 1
                If zf = Convert.ToDouble(comp_view(toms).Item("总分")) Then
                    pmn = pmn + 1
                    pmzf = pmzf
                Else
                    pmzf = pmzf + pmn
                    pmn = 1
                End If
                comp_view(toms).Item("班名") = pmzf
                zf = Convert.ToDouble(comp_view(toms).Item("总分"))
            Next
        End If
        '------------------
        For toms = 0 To mybjsj_COMP.Rows.Count - 1
            ' Totals and averages for the comparison table use the same subject list, so both
            ' exams are compared on identical columns.
            mj = 0.0
            pssum = 0
            jcount = 1
            Do While jcount <= Session("qs_kim_coun")
                mj = mj + Convert.ToDouble(mybjsj_COMP.Rows(toms)(myobj(jcount)))
                pssum = pssum + 1
                jcount = jcount + 1
            Loop
            mybjsj_COMP.Rows(toms).Item("总分") = mj
            '-------------------------------
            If pssum > 0 Then
                mybjsj_COMP.Rows(toms).Item("均分") = Math.Round(mj / pssum, 1)
            End If
        Next
        '-------------------
        '-------------------
        cpmview = New DataView
        With cpmview
            .Table = mybjsj_COMP
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
        End With
        '------------
        pmn = 1
        pmzf = 0
        '------------------
        For toms = 0 To cpmview.Count - 1
            If zf = Convert.ToDouble(cpmview(toms).Item("总分")) Then
                pmn = pmn + 1
                pmzf = pmzf
            Else
                pmzf = pmzf + pmn
                pmn = 1
            End If
            cpmview(toms).Item("级名") = pmzf
            zf = Convert.ToDouble(cpmview(toms).Item("总分"))
        Next
        '---------------
        If Session.Item("pbjl") <> "全级" Then
            ' The comparison class is built from the _COMP session keys, so it can be named
            ' differently from the current class.
            cpmview.RowFilter = " 班别= '" & (Session.Item("nejl_COMP") + Session.Item("pbjl_COMP")) & "'"
            pmn = 1
            pmzf = 0
            '------------------
            For toms = 0 To cpmview.Count - 1
                If zf = Convert.ToDouble(cpmview(toms).Item("总分")) Then
                    pmn = pmn + 1
                    pmzf = pmzf
                Else
                    pmzf = pmzf + pmn
                    pmn = 1
                End If
                cpmview(toms).Item("班名") = pmzf
                zf = Convert.ToDouble(cpmview(toms).Item("总分"))
            Next
        End If
        '----------进步系数
        For toms = 0 To comp_view.Count - 1
            ' Finds the same 姓名 in the comparison view; the first match is used. Students with no
            ' match keep an empty 进步.
            bjnm = comp_view(toms).Item("姓名")
            jcount = 0
            Do While (jcount <= cpmview.Count - 1)
                If cpmview(jcount).Item("姓名") = bjnm Then
                    ' Progress is the earlier grade rank minus the current one. For example,
                    ' moving from 10th to 4th gives 6; a positive value means the student moved
                    ' up.
                    bjing = cpmview(jcount).Item("级名") - comp_view(toms).Item("级名")
                    comp_view(toms).Item("进步") = bjing
                    '-----------------
                    bjing = 0
                    Exit Do
                End If
                jcount = jcount + 1
            Loop
            uptext = ""
            bjnm = ""
        Next
        '--------------------------------
        Select Case Me.RadioButtonList1.SelectedValue
            ' The radio choice picks the final sort. 进步 and 总分 are descending, so the biggest
            ' gains or highest totals come first.
            Case "姓名"
                ssso = "姓名"
            Case "进步"
                ssso = "进步 DESC"
            Case "总分"
                ssso = "总分 DESC"
        End Select
        '----------
        Dim mybjsj_new, my_senew As DataTable, yfm_view As DataView
        ' Copies the rows in the filtered, sorted order of comp_view, so only the selected class
        ' (or the whole grade) is carried forward.
        mybjsj_new = mybjsj.Clone
        For jcount = 0 To comp_view.Count - 1
            mybjsj_new.ImportRow(comp_view(jcount).Row)
        Next
        '-----------
        my_senew = New DataTable("myqsrew")
        ' The clone has no rows, which allows the subject and rank columns to be changed to String
        ' to hold combined text.
        my_senew = mybjsj_new.Clone
        For jcount = 1 To Session("qs_kim_coun")
            my_senew.Columns(myobj(jcount)).DataType = System.Type.GetType("System.String")
        Next
        my_senew.Columns(("班名")).DataType = System.Type.GetType("System.String")
        my_senew.Columns(("级名")).DataType = System.Type.GetType("System.String")
        Dim rows As DataRow
        For toms = 0 To mybjsj_new.Rows.Count - 1
            rows = my_senew.NewRow
            For jcount = 0 To mybjsj_new.Columns.Count - 1
                ' The copy goes by column index, which works because both tables come from the
                ' same clone and share column order.
                rows.Item(jcount) = mybjsj_new.Rows(toms).Item(jcount)
            Next
            my_senew.Rows.Add(rows)
        Next
        For toms = 0 To my_senew.Rows.Count - 1
            bjnm = my_senew.Rows(toms).Item("姓名")
            jcount = 0
            Do While (jcount <= cpmview.Count - 1)
                If cpmview(jcount).Item("姓名") = bjnm Then
                    For s = 1 To Session("qs_kim_coun")
                        ' Each subject cell becomes current/earlier(rank change). With 85 now, 78
                        ' before and a change of 3, the cell reads "85/78( 3)", because Str puts a
                        ' leading space before non-negative numbers.
                        my_senew.Rows(toms).Item(myobj(s)) = my_senew.Rows(toms).Item(myobj(s)) & "/" & cpmview(jcount).Item(myobj(s)) & "(" & sumqskim(myobj(s), bjnm) & ")"
                    Next
                    ' The earlier class and grade ranks go in brackets after the current ones,
                    ' e.g. "2(5)".
                    my_senew.Rows(toms).Item("班名") = my_senew.Rows(toms).Item("班名") & "(" & cpmview(jcount).Item("班名") & ")"
                    my_senew.Rows(toms).Item("级名") = my_senew.Rows(toms).Item("级名") & "(" & cpmview(jcount).Item("级名") & ")"
                    '-----------------
                    Exit Do
                End If
                jcount = jcount + 1
            Loop
            uptext = ""
            bjnm = ""
        Next
        ' 总分 and 进步 keep their numeric types in my_senew, so sorting on them is numeric, not
        ' textual.
        yfm_view = New DataView
        With yfm_view
            .Table = my_senew
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = ssso
        End With
        '-------------
        Me.DataGrid1.PageSize = Me.TextBox1.Text
        ' The page size assignment above also runs under On Error Resume Next, so non-numeric text
        ' leaves the grid's existing page size.
        Me.DataGrid1.DataSource = yfm_view
        Me.DataGrid1.DataBind()
        Me.Label1.Text = Session("HU_JXTX")
        ' Page numbers are shown from 1 while CurrentPageIndex counts from 0.
        Me.Label3.Text = "第(" & (Me.DataGrid1.CurrentPageIndex + 1) & ")页共" & Me.DataGrid1.PageCount & "页"
        '---------------
        Session("PRINTVIEW_DATA") = yfm_view
    End Sub

    ''' <summary>
    ''' Sends the stored view to TABDATAPRINT. Val turns non-numeric text into 0 instead of raising
    ''' an error.
    ''' </summary>
    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        ''-----------------
        Dim myview As DataView
        myview = Session("PRINTVIEW_DATA")
        '-------------
        Call TABDATAPRINT(Me.Page, myview, Session("HU_JXTX"), Val(Me.TextBox1.Text), "")
    End Sub

    ''' <summary>
    ''' The print title joins the school-year, exam and name session values with fixed text before
    ''' calling TABDATAPRINT2.
    ''' </summary>
    Protected Sub Linkbutton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Linkbutton6.Click
        Dim myview As DataView
        myview = Session("PRINTVIEW_DATA")
        Call TABDATAPRINT2(Me.Page, myview, Session("PBX_XRY") & "学年度" & Session("csl") & Session("kgw") & "考试  ", Val(Me.TextBox1.Text))
    End Sub
    ''' <summary>
    ''' Returns the rank change for one student in one subject as text. It rebuilds both exams'
    ''' grade and class ranks using only that subject's score, then subtracts the current grade rank
    ''' from the earlier one.
    ''' </summary>
    Private Function sumqskim(ByVal mykim As String, ByVal nameobj As String) As String
        On Error Resume Next
        Dim myobj(), s, myview(), myview_COMP(), pm_n, begin_i_size, jcount, cyn, n, bjcoun As Integer, bjnm As String
        Dim zf As Double, pscj, pssum As Integer, mj As Double, mybjsj_COMP As DataTable, join_nefddf As String
        Dim mybjsj As DataTable, myzfso, pjsso, bjing, ssso, uptext, joinso, oldcount, new_sqlstr As String
        bjnm = ""
        ' Both queries run again on every call, and my_conndata_qs calls this once per student per
        ' subject.
        mybjsj = READ_table(Session("my_sql"), sqlconnid)
        mybjsj_COMP = READ_table(Session("my_sql_COMP"), sqlconnid)
        '--------
        '-------------
        mybjsj.Columns.Add("进步", Type.GetType("System.Int32"))
        '-----------------------------------------------------------
        Dim s1, s2, s3 As String, i, toms As Integer, s4() As String, ewql As Integer
        ewql = 0
        '-------------------
        i = 1 '班级数（科目）
        ' i is fixed at 1, so the comma split below yields mykim itself as the single column to
        ' rank on.
        Redim s4(i)
        Redim myview(i)
        '--------------------
        Dim last_myview_temp As DataView
        '----
        s2 = mykim + ","
        '------------------------------
        jcount = 1
        For toms = 1 To i
            myview(toms) = InStr(jcount, s2, ",")
            s3 = Mid(s2, jcount, myview(toms) - myview(toms - 1) - 1)
            s4(toms) = s3
            jcount = myview(toms) + 1
        Next
        '---------------------------
        Dim comp_view As DataView, cpmview As DataView, mjsf, bjpm_n
        '------------------------------------------------------------------------
        mj = 0.0
        pssum = 0
        '--------
        For toms = 0 To mybjsj.Rows.Count - 1
            mj = 0.0
            pssum = 0
            For jcount = 1 To i
                mj = mj + Convert.ToDouble(mybjsj.Rows(toms)(s4(jcount)))
                pssum = pssum + 1
            Next
            ' With one subject, 总分 is just that subject's score, and 均分 equals it.
            mybjsj.Rows(toms).Item("总分") = mj
            '-------------------------------
            If pssum > 0 Then
                mybjsj.Rows(toms).Item("均分") = Math.Round(mj / pssum, 1)
            End If
        Next
        '-------------------
        comp_view = New DataView
        With comp_view
            .Table = mybjsj
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
        End With
        '------------
        Dim pmn, pmzf As Integer
        pmn = 1
        pmzf = 0
        '------------------
        For toms = 0 To comp_view.Count - 1
            ' zf carries over from the previous call to this loop, so the first comparison uses
            ' the last total seen.
            If zf = Convert.ToDouble(comp_view(toms).Item("总分")) Then
                pmn = pmn + 1
                pmzf = pmzf
            Else
                pmzf = pmzf + pmn
                pmn = 1
            End If
            comp_view(toms).Item("级名") = pmzf
            zf = Convert.ToDouble(comp_view(toms).Item("总分"))
        Next
        '---------------
        If Session.Item("pbjl") <> "全级" Then
            ' The class filter stays on comp_view, so the name lookup below only finds students in
            ' the selected class.
            comp_view.RowFilter = " 班别= '" & (Session.Item("nejl") + Session.Item("pbjl")) & "'"
            pmn = 1
            pmzf = 0
            '------------------
            For toms = 0 To comp_view.Count - 1
                If zf = Convert.ToDouble(comp_view(toms).Item("总分")) Then
                    pmn = pmn + 1
                    pmzf = pmzf
                Else
                    pmzf = pmzf + pmn
                    pmn = 1
                End If
                comp_view(toms).Item("班名") = pmzf
                zf = Convert.ToDouble(comp_view(toms).Item("总分"))
            Next
        End If
        '------------------
        For toms = 0 To mybjsj_COMP.Rows.Count - 1
            mj = 0.0
            pssum = 0
            For jcount = 1 To i
                mj = mj + Convert.ToDouble(mybjsj_COMP.Rows(toms)(s4(jcount)))
                pssum = pssum + 1
            Next
            mybjsj_COMP.Rows(toms).Item("总分") = mj
            '-------------------------------
            If pssum > 0 Then
                mybjsj_COMP.Rows(toms).Item("均分") = Math.Round(mj / pssum, 1)
            End If
        Next
        '-------------------
        '-------------------
        cpmview = New DataView
        With cpmview
            .Table = mybjsj_COMP
            .AllowDelete = False
            .AllowEdit = True
            .AllowNew = False
            .Sort = "总分 DESC"
        End With
        '------------
        pmn = 1
        pmzf = 0
        '------------------
        For toms = 0 To cpmview.Count - 1
            If zf = Convert.ToDouble(cpmview(toms).Item("总分")) Then
                pmn = pmn + 1
                pmzf = pmzf
            Else
                pmzf = pmzf + pmn
                pmn = 1
            End If
            cpmview(toms).Item("级名") = pmzf
            zf = Convert.ToDouble(cpmview(toms).Item("总分"))
        Next
        '---------------
        If Session.Item("pbjl") <> "全级" Then
            ' The comparison view is filtered with the _COMP session keys, matching
            ' my_conndata_qs.
            cpmview.RowFilter = " 班别= '" & (Session.Item("nejl_COMP") + Session.Item("pbjl_COMP")) & "'"
            pmn = 1
            pmzf = 0
            '------------------
            For toms = 0 To cpmview.Count - 1
                If zf = Convert.ToDouble(cpmview(toms).Item("总分")) Then
                    pmn = pmn + 1
                    pmzf = pmzf
                Else
                    pmzf = pmzf + pmn
                    pmn = 1
                End If
                cpmview(toms).Item("班名") = pmzf
                zf = Convert.ToDouble(cpmview(toms).Item("总分"))
            Next
        End If
        '----------进步系数
        Dim cjmj As Integer, myyfjfb As Integer
        myyfjfb = 0
        cjmj = 0
        ' Finds the student's current grade rank for this subject; if the name is not found, the
        ' rank stays 0.
        For toms = 0 To comp_view.Count - 1
            If comp_view(toms).Item("姓名") = nameobj Then
                myyfjfb = CInt(comp_view(toms).Item("级名"))
                Exit For
            End If
        Next
        '-------
        For jcount = 0 To cpmview.Count - 1
            ' The result is earlier rank minus current rank. For example, 8th before and 5th now
            ' gives " 3"; a name missing from either view counts that rank as 0.
            If cpmview(jcount).Item("姓名") = nameobj Then
                cjmj = CInt(cpmview(jcount).Item("级名"))
                Exit For
            End If
        Next
        '-----------
        sumqskim = Str(cjmj - myyfjfb)
    End Function
End Class
