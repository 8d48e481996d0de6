Imports System.Web.UI.WebControls
''' <summary>
''' Creates, deletes and adds exam-result rows in the QS table for a chosen school year, term, exam
''' type, grade, class and 科别, taking students from the hu table. Page_Load rejects callers with no
''' session user and, on the first request only, fills the selection lists through MY_LOAD. Button2
''' checks for existing QS rows and then picks CREALTABLE1 (ordered by 学号 or 姓名), CREALTABLE2 (考号 by
''' rank in an earlier exam, computed by objpytelocakim and my_conndata_qs) or CREALTABLE3 (random
''' 考号). Button3 deletes the same set of rows and Button1 inserts one row by hand. Selections move
''' between handlers through Session keys, which each handler rewrites from the dropdowns, and every
''' result message goes through MYAllMsgBox.
''' </summary>
Public Class myqsCREAT
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs before Load; InitializeComponent has an empty body, so this handler has no other
    ''' effect.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: 该方法调用是 Web 窗体设计器所必需的
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region


    ''' <summary>
    ''' Guards the page and builds the selection lists once; later postbacks leave the lists as they
    ''' are, so the user's choices survive.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '在此处放置用户代码以初始化页面
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            ' Ends the response here, so no later code in the page runs for a caller who is not
            ' logged in.
            Response.End()
        End If
        ' Lists are rebuilt only on the first request; rebuilding them on a postback would clear
        ' them and lose what the user selected.
        If Not Page.IsPostBack Then
            Panel1.Visible = False
            ' Only the create (Button2) and delete (Button3) buttons are disabled; Button1 stays
            ' enabled in both of these cases.
            If setsqlorvfpboot = True Or Session("jwgl_log_tf") = False Then
                Button2.Enabled = False
                Button3.Enabled = False
            End If

            Call MY_LOAD()
        End If
    End Sub
    ''' <summary>
    ''' Saves the six selections to Session, refuses to continue when matching QS rows already
    ''' exist, and then calls the builder for the chosen mode.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)

        Dim MyDataTable001 As DataTable
        Dim CX_class As String

        CX_class = Trim(RadioButtonList2.SelectedValue)
        ' "全级" selects the whole grade, so 班别 is matched with LIKE '%grade%'. Any other class
        ' value gives an exact 班别 built from grade plus class, for example grade "A" and class "1"
        ' give 班别='A1'.
        If Session("pbjl") = "全级" Then
            Session("my_sql") = "SELECT * FROM  QS WHERE 科别='" & CX_class & "' AND  学年度='" & Session("PBX_XRY") & "'AND 班别 LIKE '%" & Session("nejl") & "%' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"

        Else
            Session("my_sql") = "SELECT * FROM  QS WHERE 科别='" & CX_class & "' AND 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"
        End If

        ' A single matching row is enough to block creation; the user has to delete through
        ' Button3 before building again.
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)
        If MyDataTable001.Rows.Count <> 0 Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "类别:" & CX_class & "成绩数据已经存在,新建,请先删除后再创建.")
            Exit Sub

        End If
        MyDataTable001.Dispose()


        ' SelectedValue is a string compared against integer cases, and Visual Basic converts
        ' between them. Options 1 and 2 both call CREALTABLE1, which reads RadioButtonList1 again
        ' to choose its sort order. Any other value does nothing.
        Select Case RadioButtonList1.SelectedValue
            Case 1
                '生成学号版本
                Call CREALTABLE1()

            Case 2
                '生成姓名版本
                Call CREALTABLE1()

            Case 3
                '生成全级总分版本
                Call CREALTABLE2()

            Case 4
                '生成全级随机考号
                Call CREALTABLE3()

        End Select

    End Sub

    ''' <summary>
    ''' Deletes with exactly the same filter that Button2 uses for its existence check, so the rows
    ''' Button2 reports as existing are the rows removed here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)
        Dim CX_class As String

        CX_class = Trim(RadioButtonList2.SelectedValue)

        If Session("pbjl") = "全级" Then
            Session("my_sql") = "DELETE FROM QS WHERE 科别='" & CX_class & "' AND  学年度='" & Session("PBX_XRY") & "'AND 班别 LIKE '%" & Session("nejl") & "%' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"

        Else
            Session("my_sql") = "DELETE FROM QS WHERE 科别='" & CX_class & "' AND 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"
        End If


        ' INasDEL's Boolean result only chooses which message is shown; nothing else depends on
        ' it.
        If INasDEL(Session("my_sql"), sqlconnid) = True Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "类别:" & CX_class & "成绩数据已经删除")

        Else
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & "类别:" & CX_class & "成绩数据不能删除")
        End If

    End Sub


    ''' <summary>
    ''' Fills every list and restores earlier choices. Because of On Error Resume Next, a statement
    ''' that raises (for example a session value missing from a list) is skipped and loading carries
    ''' on.
    ''' </summary>
    Private Sub MY_LOAD()
        On Error Resume Next
        Dim MyDataTable001, MyDataTable002, MyDataTable003 As DataTable
        Dim i, my_year, my_month As Integer
        '初始学年度选择列表
        my_year = Now.Year

        my_month = Now.Month

        ' The school year runs from the previous calendar year during months 3 to 7. For example,
        ' month 5 of year Y gives my_year Y-1 and a first item "Y-1--Y"; months 8 to 2 keep Y.
        If my_month > 2 And my_month < 8 Then
            my_year = Now.Year - 1
        Else
            my_year = Now.Year
        End If


        DropDownList3.Items.Clear()
        Dropdownlist8.Items.Clear()
        ' Items run downward from my_year to 1960, each written as "i--i+1". Trim removes the
        ' leading space that Str adds to positive numbers.
        For i = my_year To 1960 Step -1
            DropDownList3.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
            Dropdownlist8.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
        Next i


        DropDownList3.SelectedValue = Session("PBX_XRY")

        ' Both grade lists are filled from nej.年级; DropDownList1 serves the new data and
        ' Dropdownlist7 the source exam used in mode 3.
        Session("my_sql") = "SELECT * FROM nej"
        DropDownList1.Items.Clear()
        Dropdownlist7.Items.Clear()
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To MyDataTable001.Rows.Count - 1
            DropDownList1.Items.Add(Trim(MyDataTable001.Rows(i).Item("年级")))
            Dropdownlist7.Items.Add(Trim(MyDataTable001.Rows(i).Item("年级")))
        Next i
        MyDataTable001.Dispose()

        Session("my_sql") = "SELECT * FROM pbj"
        DropDownList2.Items.Clear()
        MyDataTable002 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To MyDataTable002.Rows.Count - 1
            DropDownList2.Items.Add(Trim(MyDataTable002.Rows(i).Item("班级")))

        Next i
        MyDataTable002.Dispose()

        Session("my_sql") = "SELECT * FROM kim"
        DropDownList6.Items.Clear()
        ' A single-space first item lets the subject list stay blank when no subject has been
        ' chosen.
        DropDownList6.Items.Add(" ")
        MyDataTable003 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To MyDataTable003.Rows.Count - 1
            DropDownList6.Items.Add(Trim(MyDataTable003.Rows(i).Item("科目")))

        Next i
        MyDataTable003.Dispose()
        ' Restores the selections saved in Session by an earlier handler, so returning to the page
        ' shows the last choices.
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        DropDownList3.SelectedValue = Session("PBX_XRY")
        DropDownList4.SelectedValue = Session("csl")
        DropDownList5.SelectedValue = Session("kgw")
        DropDownList6.SelectedValue = Session("kim")
        ' A user with jwgl_log_tf False is locked to their own grade, class and subject. The class
        ' stays editable only when their own value is "全级", and the subject only when it is "全选".
        If Session("jwgl_log_tf") = False Then
            DropDownList1.SelectedValue = Session("jwgl_log_user_NEJ")
            DropDownList2.SelectedValue = Session("jwgl_log_user_PBJ")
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
        ' Binds the subject grid whose checkboxes objpytelocakim reads when CREALTABLE2 runs.
        Call connecttodata()
    End Sub
    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        ' Server.Transfer hands the request to MYMAIN.aspx on the server, so the browser's address
        ' does not change.
        Server.Transfer("MYMAIN.aspx")
    End Sub
    ''' <summary>
    ''' Rebuilt on every render so that the confirmation text always matches the current selections.
    ''' Modes 3 and 4 write "全级" instead of the class dropdown because they always cover the whole
    ''' grade.
    ''' </summary>
    Private Sub Button2_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.PreRender
        Dim xs_xm As String = ""
        Dim mytext As String = ""

        Select Case RadioButtonList1.SelectedValue
            Case 1
                '生成学号版本

                xs_xm = "学号"
                mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + Trim(DropDownList2.SelectedValue) + "(按" + xs_xm + "排序)类型(" & RadioButtonList2.SelectedValue & ")"
            Case 2
                '生成姓名版本

                xs_xm = "姓名"
                mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + Trim(DropDownList2.SelectedValue) + "(按" + xs_xm + "排序)类型(" & RadioButtonList2.SelectedValue & ")"
            Case 3
                '生成全级总分版本

                xs_xm = "全级总分"
                mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + "全级(按" + xs_xm + "排序)类型(" & RadioButtonList2.SelectedValue & ")"

            Case 4
                '生成全级随机考号

                xs_xm = "全级随机考号"
                mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + "全级(按" + xs_xm + "排序)类型(" & RadioButtonList2.SelectedValue & ")"

        End Select
        ' If the user cancels, confirm returns false and the click does not post back, so
        ' Button2_Click never runs.
        Button2.Attributes("onclick") = "return confirm('是否创建 " & mytext & " 成绩数据' ); "
    End Sub
    Private Sub Button3_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.PreRender
        Dim mytext As String
        mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + Trim(DropDownList2.SelectedValue)
        ' Unlike the create prompt, the class dropdown is always included, even when it holds
        ' "全级".
        Button3.Attributes("onclick") = "return confirm('是否删除 " & mytext & " 成绩数据' ); "
    End Sub

    ''' <summary>
    ''' Modes 3 and 4 force the class to "全级", so Button2's existence check and the messages both
    ''' use the whole-grade LIKE filter. Only mode 3 shows Panel1.
    ''' </summary>
    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        If RadioButtonList1.SelectedValue = 3 Then
            Panel1.Visible = True
            DropDownList2.SelectedValue = "全级"
        Else
            Panel1.Visible = False
        End If
        If RadioButtonList1.SelectedValue = 4 Then
            DropDownList2.SelectedValue = "全级"
        End If
    End Sub

    ''' <summary>
    ''' Binds every KIM row to Datagrid1. Only MY_LOAD calls this, and only on the first request.
    ''' </summary>
    Private Sub connecttodata()
        Dim MyDataTable001 As DataTable
        Session("my_sql") = "SELECT * FROM KIM" 'set the select SQL string.
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)
        Datagrid1.DataSource = MyDataTable001
        Datagrid1.DataBind()
    End Sub
    ''' <summary>
    ''' Gathers the checked subject names into a comma-separated list in Session("MY_hu_sql") and
    ''' their count in Session("qs_kim_coun"). For example, checking A, B and C gives "A,B,C" and 3.
    ''' CREALTABLE2 uses the list as SELECT columns, and my_conndata_qs splits it back apart.
    ''' </summary>
    Private Sub objpytelocakim()
        Dim li_i As Integer
        Dim my_datagrid_item As System.Web.UI.WebControls.DataGridItem
        Dim IsSelected As Boolean

        Dim objkimname As System.Web.UI.WebControls.Label
        Dim strtomy_hu_sql As String


        Session("qs_kim_coun") = 0
        Session("MY_hu_sql") = ""
        li_i = 1
        For Each my_datagrid_item In Datagrid1.Items
            ' Header, footer and pager rows hold no CHKSELECT checkbox, so they are skipped.
            If my_datagrid_item.ItemType <> ListItemType.Header And my_datagrid_item.ItemType <> ListItemType.Footer And my_datagrid_item.ItemType <> ListItemType.Pager Then
                IsSelected = CType(my_datagrid_item.Cells(0).FindControl("CHKSELECT"), CheckBox).Checked
                If IsSelected Then

                    objkimname = CType(my_datagrid_item.Cells(1).FindControl("objkimname"), Label)
                    strtomy_hu_sql = Trim(objkimname.Text)
                    ' li_i is 1 only for the first checked row, so the list starts without a
                    ' leading comma.
                    If li_i = 1 Then
                        Session("MY_hu_sql") = strtomy_hu_sql
                    Else
                        Session("MY_hu_sql") = Session("MY_hu_sql") + "," + strtomy_hu_sql

                    End If
                    li_i = li_i + 1
                    Session("qs_kim_coun") = Session("qs_kim_coun") + 1
                End If

            End If
        Next
        ' With no subject checked, this only shows a message; the caller stops because MY_hu_sql
        ' is still "".
        If Session("qs_kim_coun") = 0 Then

            Call MYAllMsgBox("请选择统计成绩科目")
        End If
    End Sub
    ''' <summary>
    ''' Reads the source rows and, in standard-score mode, rescales each subject. It then fills 总分
    ''' and 均分, gives each row a tied rank in 级名, and returns a view on a copied table sorted by 总分
    ''' descending. Only in-memory tables are changed.
    ''' </summary>
    Private Function my_conndata_qs(ByVal SQLSTR As String) As DataView
        On Error Resume Next
        Dim i, j, k As Integer
        Dim a As Double
        Dim MYst() As Integer
        Dim MY_strleffun() As String
        Dim MY_to_s_sql As Integer
        Dim MY_strleffun_fun As String
        Dim MY_strleffun_fun1 As String

        Dim MYmytable1 As DataTable
        Dim MYDATATABLE01 As DataView

        Dim my_session_sort As String
        Dim my_tempTable1 As DataTable

        Dim AvgDouble, biaozhuncha, fangcha, biaozhunfen As Double
        Dim XM As Integer

        MYDATATABLE01 = New DataView
        MYmytable1 = READ_table(SQLSTR, sqlconnid)
        ' The arrays are sized count+1 and used from index 1; MYst(0) stays 0 and is the position
        ' of the comma before the first name.
        ReDim MY_strleffun(Session("qs_kim_coun"))
        ReDim MYst(Session("qs_kim_coun"))

        ' The trailing comma gives the last name a closing delimiter, so the split loop treats
        ' every name the same way.
        MY_strleffun_fun = Session("MY_hu_sql") + ","


        MY_to_s_sql = 1
        '提取科目名
        For i = 1 To Session("qs_kim_coun")
            ' Each pass finds the next comma and takes the text after the previous one. For
            ' "A,BB,C,": pass 1 finds 2 and takes Mid(1,1)="A"; pass 2 finds 5 and takes
            ' Mid(3,5-2-1)="BB"; pass 3 finds 7 and takes Mid(6,1)="C".
            MYst(i) = InStr(MY_to_s_sql, MY_strleffun_fun, ",")
            MY_strleffun_fun1 = Mid(MY_strleffun_fun, MY_to_s_sql, MYst(i) - MYst(i - 1) - 1)
            MY_strleffun(i) = MY_strleffun_fun1
            MY_to_s_sql = MYst(i) + 1
        Next i

        '标准分

        AvgDouble = 0
        biaozhuncha = 0
        fangcha = 0
        biaozhunfen = 0
        ' For each subject, biaozhuncha holds the mean and fangcha the population standard
        ' deviation. The z-score is clamped to ±4 and stored as round(z*100+500), giving a range
        ' of 100 to 900. For example, mean 70 and deviation 10 turn 85 into 650, while 20 gives
        ' z=-5, clamped to -4, which is 100.
        If Radiobuttonlist4.SelectedValue = "标准分" Then
            AvgDouble = 0
            biaozhuncha = 0
            fangcha = 0
            biaozhunfen = 0
            MY_to_s_sql = 1
            Do While MY_to_s_sql <= Session("qs_kim_coun")
                AvgDouble = 0
                biaozhuncha = 0
                fangcha = 0
                For i = 0 To MYmytable1.Rows.Count - 1
                    AvgDouble = AvgDouble + CType(MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)), Double)
                Next i

                biaozhuncha = Math.Round(AvgDouble / MYmytable1.Rows.Count, 2)
                ' A subject whose mean is exactly 0 is skipped and keeps its raw scores.
                If biaozhuncha <> 0 Then

                    For i = 0 To MYmytable1.Rows.Count - 1
                        fangcha = fangcha + (CType(MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)), Double) - biaozhuncha) * (CType(MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)), Double) - biaozhuncha)
                    Next i
                    fangcha = Math.Sqrt(fangcha / MYmytable1.Rows.Count)

                    For i = 0 To MYmytable1.Rows.Count - 1
                        ' When every score in a subject is equal the deviation is 0, so all rows
                        ' get z=0 and therefore 500.
                        If fangcha <> 0 Then
                            biaozhunfen = (CType(MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)), Double) - biaozhuncha) / fangcha
                        Else
                            biaozhunfen = 0
                        End If
                        If biaozhunfen > 4 Then
                            biaozhunfen = 4
                        End If
                        If biaozhunfen < -4 Then
                            biaozhunfen = -4
                        End If

                        MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)) = Math.Round(biaozhunfen * 100 + 500, 0)
                    Next i

                End If
                MY_to_s_sql = MY_to_s_sql + 1

            Loop

        End If
        '总分
        Dim CountTaction As Double
        Dim countTaction1 As Integer

        ' 总分 is the sum of the selected subject columns, and countTaction1 ends up equal to
        ' qs_kim_coun. For example, 650 and 480 give 总分 1130 and 均分 565. 均分 is rounded to whole
        ' numbers in standard-score mode and to 2 decimals otherwise.
        For i = 0 To MYmytable1.Rows.Count - 1
            CountTaction = 0
            countTaction1 = 0
            MY_to_s_sql = 1
            Do While MY_to_s_sql <= Session("qs_kim_coun")
                CountTaction = CountTaction + CType(MYmytable1.Rows(i).Item(MY_strleffun(MY_to_s_sql)), Double)

                countTaction1 = countTaction1 + 1
                MY_to_s_sql = MY_to_s_sql + 1
            Loop

            MYmytable1.Rows(i).Item("总分") = CountTaction
            If countTaction1 > 0 Then
                If Radiobuttonlist4.SelectedValue = "标准分" Then
                    MYmytable1.Rows(i).Item("均分") = Math.Round(CountTaction / countTaction1, 0)
                Else
                    MYmytable1.Rows(i).Item("均分") = Math.Round(CountTaction / countTaction1, 2)
                End If
            End If
        Next i

        ' Rescales 总分 with the same mean, deviation and ±4 clamp, so totals end on the 100–900
        ' scale, and sets 均分 to 0 for every row.
        If Radiobuttonlist4.SelectedValue = "标准分" Then
            MY_to_s_sql = 1
            Do While MY_to_s_sql <= Session("qs_kim_coun")
                AvgDouble = 0
                biaozhuncha = 0
                fangcha = 0
                biaozhunfen = 0
                For i = 0 To MYmytable1.Rows.Count - 1
                    AvgDouble = AvgDouble + CType(MYmytable1.Rows(i).Item("总分"), Double)
                Next i

                biaozhuncha = Math.Round(AvgDouble / MYmytable1.Rows.Count, 2)
                If biaozhuncha <> 0 Then

                    For i = 0 To MYmytable1.Rows.Count - 1
                        fangcha = fangcha + (CType(MYmytable1.Rows(i).Item("总分"), Double) - biaozhuncha) * (CType(MYmytable1.Rows(i).Item("总分"), Double) - biaozhuncha)
                    Next i
                    fangcha = Math.Sqrt(fangcha / MYmytable1.Rows.Count)
                    For i = 0 To MYmytable1.Rows.Count - 1
                        biaozhunfen = (CType(MYmytable1.Rows(i).Item("总分"), Double) - biaozhuncha) / fangcha
                        If biaozhunfen > 4 Then
                            biaozhunfen = 4
                        End If
                        If biaozhunfen < -4 Then
                            biaozhunfen = -4
                        End If
                        MYmytable1.Rows(i).Item("总分") = Math.Round(biaozhunfen * 100 + 500, 0)
                        MYmytable1.Rows(i).Item("均分") = 0
                    Next i

                End If
                MY_to_s_sql = MY_to_s_sql + 1

            Loop
        End If


        ' Sorting by 总分 descending lets the ranking loop below meet equal totals next to each
        ' other, highest first.
        MYDATATABLE01 = New DataView
        With MYDATATABLE01

            .Table = MYmytable1
            .AllowDelete = 0
            .AllowEdit = 1
            .AllowNew = 0
            .Sort = "总分 DESC"
            .RowFilter = ""
        End With

        ' Competition ranking: equal totals share a rank and the next distinct total skips ahead
        ' by the size of the tie. For totals 90, 90, 85: 90 differs from a=0, so XM=1; the second
        ' 90 is equal, so k=2 and it also gets rank 1; 85 gives XM=1+2=3.
        k = 1
        XM = 0
        For i = 0 To MYDATATABLE01.Count - 1
            If a = CType(MYDATATABLE01.Item(i).Item("总分"), Double) Then
                k = k + 1

            Else
                XM = XM + k
                k = 1
            End If
            ' Written through the DataRowView into MYmytable1; the view allows this because
            ' AllowEdit is set.
            MYDATATABLE01.Item(i).Item("级名") = XM
            a = CType(MYDATATABLE01.Item(i).Item("总分"), Double)
        Next i

        my_session_sort = "总分 DESC"

        ' Clone copies only the schema. Importing rows in view order leaves the new table
        ' physically in rank order, and the returned view also sorts by 总分 descending.
        my_tempTable1 = MYmytable1.Clone
        For j = 0 To (MYDATATABLE01.Count - 1)
            my_tempTable1.ImportRow(MYDATATABLE01.Item(j).Row)
        Next j

        MYDATATABLE01 = New DataView

        With MYDATATABLE01
            .Table = my_tempTable1
            .AllowDelete = 0
            .AllowEdit = 1
            .AllowNew = 0
            .Sort = my_session_sort

        End With


        my_conndata_qs = MYDATATABLE01

    End Function

    ''' <summary>
    ''' Inserts one QS row per enrolled student of the grade or class. Students are ordered by 学号
    ''' for option 1 and by 姓名 otherwise, and each student's 考号 is taken from hu.
    ''' </summary>
    Public Sub CREALTABLE1()
        On Error Resume Next
        Dim MY_KIM As String = ""
        Dim MyDataTable001 As DataTable
        Session("BZN_NAME_TEACHER") = ""

        Dim i As Integer

        Dim MyDataTable01, MYhu As DataTable
        Dim XH, CX_class As String
        Dim XB As String
        Dim KH As String
        Dim SQLSTR As String
        Dim MYEND As Boolean

        Dim ORDER_BY_STR As String
        i = 1

        Session("my_sql") = "SELECT * FROM kim" 'set the select SQL string.
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To MyDataTable001.Rows.Count - 1
            MY_KIM = MY_KIM + Trim(MyDataTable001.Rows(i).Item("科目"))
        Next i
        MyDataTable001.Dispose()

        CX_class = Trim(RadioButtonList2.SelectedValue)


        ' Any value other than 1 (that is, option 2) sorts by 姓名; rows are inserted in this order.
        If RadioButtonList1.SelectedValue = 1 Then
            ORDER_BY_STR = "ORDER BY 学号 ASC"
        Else : ORDER_BY_STR = "ORDER BY 姓名 ASC"
        End If


        ' Rereads the dropdowns into Session, because the inserts and messages below take their
        ' values from these keys.
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)


        ' Only students whose 学籍变动 is ' ', '入' or '复' are included. "全级" matches 班别 containing the
        ' grade; any other class value needs an exact 班别.
        If Session("pbjl") = "全级" Then
            SQLSTR = "SELECT 学号,姓名,性别,班别,考号 FROM hu where 班别 LIKE '%" & Session("nejl") & "%'  AND (学籍变动=' ' OR 学籍变动='入' OR 学籍变动='复')" + ORDER_BY_STR
        Else
            SQLSTR = "SELECT 学号,姓名,性别,班别,考号 FROM hu where 班别='" & Session("nejl") & Session("pbjl") & "' AND (学籍变动=' ' OR 学籍变动='入' OR 学籍变动='复')" + ORDER_BY_STR

        End If

        MyDataTable01 = READ_table(SQLSTR, sqlconnid)
        ' With no matching students, nothing is inserted and the method stops after the message.
        If MyDataTable01.Rows.Count = 0 Then
            Call MYAllMsgBox(Session("nejl") & Session("pbjl") & "学籍数据不存在,不能创建成绩库.先录入学籍数据后,再建立成绩数据库.")
            Exit Sub

        End If
        XH = ""
        XB = ""
        KH = ""


        '###############################################
        'create table   ###########create table   #######
        '###############################################
        On Error Resume Next
        MYEND = True
        For i = 0 To MyDataTable01.Rows.Count - 1

            ' The 班主任 name is taken only when exactly one BZN row matches the year and the
            ' student's class; with zero or several matches an empty string is stored.
            Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & MyDataTable01.Rows(i).Item("班别") & "'"
            MYhu = READ_table(Session("my_sql"), sqlconnid)
            If MYhu.Rows.Count = 1 Then
                Session("BZN_NAME_TEACHER") = Trim(MYhu.Rows(0).Item("班主任"))
            Else
                Session("BZN_NAME_TEACHER") = ""
            End If
            MYhu.Dispose()

            ' Null fields get fixed defaults: 学号 becomes "空", 性别 becomes "男" and 考号 becomes 1.
            If MyDataTable01.Rows(i).Item("学号") Is DBNull.Value Then
                XH = "空"
            Else
                XH = MyDataTable01.Rows(i).Item("学号")
            End If

            If MyDataTable01.Rows(i).Item("性别") Is DBNull.Value Then
                XB = "男"
            Else
                XB = MyDataTable01.Rows(i).Item("性别")
            End If

            If MyDataTable01.Rows(i).Item("考号") Is DBNull.Value Then
                KH = "1"
            Else
                KH = MyDataTable01.Rows(i).Item("考号")
            End If


            ' 考号 is written as a bare number, and single quotes in 姓名 are doubled so that a name
            ' containing one still forms a valid SQL literal.
            Session("my_sql") = "INSERT INTO qs ( 学号,姓名,学年度,学期,考试类型,性别,考号,科别,班主任,班别 )  values ('" & XH & "','" & Replace(MyDataTable01.Rows(i).Item("姓名") & "", "'", "''") & "','" & Session("PBX_XRY") & "','" & Session("csl") & "','" & Session("kgw") & "','" & XB & "'," & KH & ",'" & CX_class & "','" & Session("BZN_NAME_TEACHER") & "','" & MyDataTable01.Rows(i).Item("班别") & "'  )"

            ' A failed insert does not stop the loop; MYEND records that at least one row failed,
            ' and that decides the final message.
            If Not INasDEL(Session("my_sql"), sqlconnid) Then
                MYEND = False
            End If


        Next i

        If MYEND Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & CX_class & "成绩数据成功创建")
        Else
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & CX_class & "成绩数据未能全部创建")
        End If
    End Sub
    ''' <summary>
    ''' Builds a whole-grade QS set in which 考号 follows each student's rank in an earlier exam. The
    ''' earlier exam is chosen by Dropdownlist7–10 and Radiobuttonlist3, and its subjects by the
    ''' Datagrid1 checkboxes.
    ''' </summary>
    Public Sub CREALTABLE2()
        On Error Resume Next
        Dim MY_KIM As String = ""
        Dim MY_CX_class As String
        Session("BZN_NAME_TEACHER") = ""
        Dim MyDataTable001, MyDataTable01, MYhu As DataTable

        Dim i As Integer
        Dim XH, XM As String
        Dim XB As String
        Dim SQLSTR, MYSQLSTR2 As String
        Dim MYEND As Boolean
        Dim MYdataview01 As DataView
        i = 1


        Session("my_sql") = "SELECT * FROM kim" 'set the select SQL string.
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)

        For i = 0 To MyDataTable001.Rows.Count - 1
            MY_KIM = MY_KIM + Trim(MyDataTable001.Rows(i).Item("科目"))
        Next i
        MyDataTable001.Dispose()

        SQLSTR = ""

        XM = ""

        MY_CX_class = RadioButtonList2.SelectedValue
        MYSQLSTR2 = Radiobuttonlist3.SelectedValue

        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)

        '是否已经生成了数据库

        Session("my_sql") = "SELECT * FROM qs WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别 LIKE '%" & Trim(Dropdownlist7.SelectedValue) & "%' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'  AND 科别='" & MY_CX_class & "'"
        MyDataTable01 = READ_table(Session("my_sql"), sqlconnid)
        ' This existence check uses the grade from Dropdownlist7 with LIKE, not DropDownList1, so
        ' it looks at the source exam's grade.
        If MyDataTable01.Rows.Count <> 0 Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("kgw") & MY_CX_class & "成绩数据已经存在,新建,请先删除后再创建.")
            Exit Sub
        End If
        '得到要考试的科目###########################

        Call objpytelocakim()
        ' objpytelocakim leaves MY_hu_sql as "" when no subject is checked, and it has already
        ' shown a message in that case.
        If Session("MY_hu_sql") = "" Then
            Exit Sub
        End If


        ' XH is reused here to hold SQL; the checked subject names go straight into the column
        ' list. The source rows are filtered by Dropdownlist7–10 and Radiobuttonlist3, while the
        ' new rows take their year, term, exam type and 科别 from DropDownList3–5 and
        ' RadioButtonList2.
        XH = "SELECT 学号,姓名,性别," & Session("MY_hu_sql") & ",总分,均分,班名,级名,班别 FROM QS where 班别 LIKE '%" & Trim(Dropdownlist7.SelectedValue) & "%' AND 学年度='" & Trim(Dropdownlist8.SelectedValue) & "'AND 学期='" & Trim(Dropdownlist9.SelectedValue) & "'AND 考试类型='" & Trim(Dropdownlist10.SelectedValue) & "' AND 科别='" & MYSQLSTR2 & "'"

        MYdataview01 = my_conndata_qs(XH)
        ' With no source results there is nothing to rank, so no rows are created.
        If MYdataview01.Count = 0 Then
            Call MYAllMsgBox("原成绩数据不存在,不能增加成绩库.")
            Exit Sub
        End If

        'create table   ###########create table   #######

        XH = ""
        XB = ""

        MYEND = True
        ' The view is ordered by 总分 descending, so i+1 gives the top total 考号 1. Students with
        ' equal totals still get consecutive, distinct numbers.
        For i = 0 To MYdataview01.Count - 1


            Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & MYdataview01.Item(i).Item("班别") & "'"
            MYhu = READ_table(Session("my_sql"), sqlconnid)
            If MYhu.Rows.Count = 1 Then
                Session("BZN_NAME_TEACHER") = Trim(MYhu.Rows(0).Item("班主任"))
            Else
                Session("BZN_NAME_TEACHER") = ""
            End If
            MYhu.Dispose()
            If MYdataview01.Item(i).Item("学号") Is DBNull.Value Then
                XH = "空"
            Else
                XH = MYdataview01.Item(i).Item("学号")
            End If

            If MYdataview01.Item(i).Item("性别") Is DBNull.Value Then
                XB = "男"
            Else
                XB = MYdataview01.Item(i).Item("性别")
            End If


            Session("my_sql") = "INSERT INTO qs ( 学号,姓名,学年度,学期,考试类型,性别,考号,科别,班主任,班别 )  values ('" & XH & "','" & Replace(MYdataview01.Item(i).Item("姓名") & "", "'", "''") & "','" & Session("PBX_XRY") & "','" & Session("csl") & "','" & Session("kgw") & "','" & XB & "'," & i + 1 & ",'" & MY_CX_class & "','" & Session("BZN_NAME_TEACHER") & "','" & MYdataview01.Item(i).Item("班别") & "'  )"

            If Not INasDEL(Session("my_sql"), sqlconnid) Then
                MYEND = False
            End If

        Next i

        MYdataview01.Dispose()
        If MYEND Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & MY_CX_class & "成绩数据成功创建")
        Else
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & MY_CX_class & "成绩数据未能全部创建")
        End If
    End Sub


    ''' <summary>
    ''' Escapes the text for a single-quoted JavaScript string, and the order of steps matters.
    ''' Backslashes are doubled first, because doing it later would double the escapes added next.
    ''' Then quotes become \', '&lt;' becomes \x3C, LF becomes \n and CR is dropped. For example,
    ''' a'b gives alert('a\'b'). Since Text is assigned, the last call in a request replaces any
    ''' earlier message.
    ''' </summary>
    Private Sub MYAllMsgBox(ByVal message As String)
        'fix CR and LF in text.

        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace("<", "\x3C")
        message = message.Replace(System.Convert.ToChar(10), "\n")
        message = message.Replace(System.Convert.ToChar(13), "")

        'write the js to the page and send it to the client.
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    ''' <summary>
    ''' Adds one student by hand: TextBox1 supplies 姓名, TextBox2 性别, TextBox3 考号 and TextBox4 学号,
    ''' and all four must be non-blank.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Or Trim(TextBox2.Text) = "" Or Trim(TextBox3.Text) = "" Or Trim(TextBox4.Text) = "" Then
            Call MYAllMsgBox("请录入必备数据")
            Exit Sub

        End If

        Dim XB As String
        Dim MyDataTable01 As DataTable
        Dim MYEND As Boolean
        XB = RadioButtonList2.SelectedValue

        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)

        '是否已经生成了数据库

        Session("my_sql") = "SELECT * FROM qs WHERE 姓名='" & Replace(Trim(TextBox1.Text), "'", "''") & "' AND  学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "' AND 学期='" & Session("csl") & "' AND 考试类型='" & Session("kgw") & "'"

        ' The duplicate check matches 姓名 within the same class, year, term and exam type but
        ' ignores 科别, so the same name cannot be added twice under different 科别.
        MyDataTable01 = READ_table(Session("my_sql"), sqlconnid)
        If MyDataTable01.Rows.Count <> 0 Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & Session("kgw") & Trim(TextBox4.Text) & "成绩数据已经存在,不能增加")
        Else
            ' Val turns a non-numeric 考号 into 0, and "12abc" into 12. 班主任 is whatever an earlier
            ' create run left in Session("BZN_NAME_TEACHER"); if none has run, the concatenation
            ' yields an empty string.
            Session("my_sql") = "INSERT INTO qs ( 学号,姓名,学年度,学期,考试类型,性别,考号,科别,班主任,班别 )  values ('" & Replace(Trim(TextBox4.Text), "'", "''") & "','" & Replace(Trim(TextBox1.Text), "'", "''") & "','" & Session("PBX_XRY") & "','" & Session("csl") & "','" & Session("kgw") & "','" & Replace(Trim(TextBox2.Text), "'", "''") & "'," & Val(Trim(TextBox3.Text)) & ",'" & XB & "','" & Session("BZN_NAME_TEACHER") & "','" & Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue) & "'  )"

            MYEND = False
            If INasDEL(Session("my_sql"), sqlconnid) Then
                MYEND = True
                Call MYAllMsgBox("增加数据成功")
            Else
                Call MYAllMsgBox("增加数据不成功")
            End If


        End If
    End Sub
    Private Sub Button1_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.PreRender
        Dim mytext As String

        mytext = Trim(DropDownList3.SelectedValue) + Trim(DropDownList4.SelectedValue) + Trim(DropDownList5.SelectedValue) + Trim(DropDownList1.SelectedValue) + Trim(DropDownList2.SelectedValue) + Trim(TextBox1.Text)
        ' The prompt adds the typed 姓名 to the selections, so the user confirms exactly which row
        ' is about to be added.
        Button1.Attributes("onclick") = "return confirm('是否增加 " & mytext & " 成绩数据' ); "
    End Sub

    ''' <summary>
    ''' Builds a whole-grade QS set whose 考号 values are a random permutation of 1 to N across every
    ''' enrolled student of the grade.
    ''' </summary>
    Public Sub CREALTABLE3()
        On Error Resume Next
        Dim i As Integer
        Dim XH As String
        Dim XB As String
        Dim MYSQLSTR2 As String
        Dim MYEND As Boolean
        Dim MY_sql As String
        Dim MyDataTable01 As DataTable
        Dim MX_sortRND As Integer
        Dim MYdataview01 As DataView
        Dim MYhu As DataTable

        Session("BZN_NAME_TEACHER") = ""
        ' This lookup reads the session values before they are refreshed below; the loop later
        ' replaces BZN_NAME_TEACHER for each student anyway.
        Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & Session("nejl") & Session("pbjl") & "'"
        MyDataTable01 = READ_table(Session("my_sql"), sqlconnid)
        If MyDataTable01.Rows.Count = 1 Then
            Session("BZN_NAME_TEACHER") = Trim(MyDataTable01.Rows(0).Item("班主任"))
        Else
            Session("BZN_NAME_TEACHER") = ""
        End If
        MyDataTable01.Dispose()

        Dim MY_KIM As String = ""
        Dim MyDataTable001 As DataTable


        i = 1

        Session("my_sql") = "SELECT * FROM kim"
        MyDataTable001 = READ_table(Session("my_sql"), sqlconnid)
        For i = 0 To MyDataTable001.Rows.Count - 1
            MY_KIM = MY_KIM + Trim(MyDataTable001.Rows(i).Item("科目"))
        Next i
        MyDataTable001.Dispose()


        MYSQLSTR2 = RadioButtonList2.SelectedValue


        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)

        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("kgw") = Trim(DropDownList5.SelectedValue)
        Session("kim") = Trim(DropDownList6.SelectedValue)


        ' Here 班别 must start with the grade (LIKE 'grade%'), while CREALTABLE1 accepts the grade
        ' anywhere in 班别.
        MY_sql = "SELECT 学号,姓名,性别,班别,考号 FROM hu where 班别 LIKE '" & Session("nejl") & "%'  AND (学籍变动=' ' OR 学籍变动='入' OR 学籍变动='复')"

        MyDataTable01 = READ_table(MY_sql, sqlconnid)
        If MyDataTable01.Rows.Count = 0 Then

            Call MYAllMsgBox(Session("nejl") & "学籍数据不存在,不能创建成绩库.先录入学籍数据后,再建立成绩数据库.")
            Exit Sub

        End If

        ' Each student receives a random Double, and sorting the view by it shuffles the students.
        ' Randomize seeds the generator from the system timer, and the first Rnd value is
        ' discarded.
        MyDataTable01.Columns.Add("MYDATARND", System.Type.GetType("System.Double"))
        Randomize()
        Rnd()

        MX_sortRND = 0
        For i = 0 To MyDataTable01.Rows.Count - 1
            MyDataTable01.Rows(i).Item("MYDATARND") = Rnd()
        Next i

        MYdataview01 = New DataView
        With MYdataview01
            .Table = MyDataTable01
            .AllowDelete = 0
            .AllowEdit = 1
            .AllowNew = 0
            .Sort = "MYDATARND DESC"
        End With
        XH = ""
        XB = ""
        '###############################################
        'create table   ###########create table   #######
        '###############################################

        MYEND = True
        For i = 0 To MYdataview01.Count - 1

            ' The view walks the students in shuffled order, so row i of the view receives 考号 i+1.
            Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & Session("PBX_XRY") & "'AND 班别='" & MYdataview01.Item(i).Item("班别") & "'"
            MYhu = READ_table(Session("my_sql"), sqlconnid)
            If MYhu.Rows.Count = 1 Then
                Session("BZN_NAME_TEACHER") = Trim(MYhu.Rows(0).Item("班主任"))
            Else
                Session("BZN_NAME_TEACHER") = ""
            End If
            MYhu.Dispose()

            If MYdataview01.Item(i).Item("学号") Is DBNull.Value Then
                XH = "空"
            Else
                XH = MYdataview01.Item(i).Item("学号")
            End If

            If MYdataview01.Item(i).Item("性别") Is DBNull.Value Then
                XB = "男"
            Else
                XB = MYdataview01.Item(i).Item("性别")
            End If

            ' Str(i + 1) carries a leading space for positive numbers, which is harmless inside
            ' this unquoted numeric SQL value.
            Session("my_sql") = "INSERT INTO qs ( 学号,姓名,学年度,学期,考试类型,性别,考号,科别,班主任,班别 )  values ('" & XH & "','" & Replace(MYdataview01.Item(i).Item("姓名") & "", "'", "''") & "','" & Session("PBX_XRY") & "','" & Session("csl") & "','" & Session("kgw") & "','" & XB & "'," & Str(i + 1) & ",'" & MYSQLSTR2 & "','" & Session("BZN_NAME_TEACHER") & "','" & MYdataview01.Item(i).Item("班别") & "'  )"
            If Not INasDEL(Session("my_sql"), sqlconnid) Then
                MYEND = False
            End If
        Next i

        ' The messages here leave out the class, because this mode always covers the whole grade.
        If MYEND Then
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("kgw") & "成绩数据成功创建")
        Else
            Call MYAllMsgBox(Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("kgw") & "成绩数据未能全部创建")
        End If
    End Sub

End Class
