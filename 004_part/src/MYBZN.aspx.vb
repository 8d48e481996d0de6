' Maintains the per-school-year head-teacher assignment table BZN, where each row holds a class
' name (grade plus class), school year, head teacher and student counts. Page_Load checks the
' login session, then my_load fills the year, grade, class and teacher lists. mytypename then
' lists that year's BZN rows and calls ListBox1_SelectedIndexChanged, which loads the selected row
' into the form. Button1 or Button2 switch to add or edit mode through Session("HU_ADDEDIT"),
' Button3 saves by that flag, Button4 cancels and Button5 deletes. The selected class, teacher and
' list index are shared between postbacks in Session.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Partial Public Class MYBZN
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    'Web 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '注意: 以下占位符声明是 Web 窗体设计器所必需的。
        '不要删除或移动它。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' An empty Session("jwgl_log_user") writes a message and Response.End stops the request, so
    ''' nothing below runs. On the first load HU_ADDEDIT is set True, so mytypename selects the last
    ''' listed row.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then


            Session("HU_ADDEDIT") = True

            my_load()
        End If
    End Sub
    Private Sub my_load()
        Dim ds, dss, dsss As DataTable
        Dim yecx, iim As Integer


        '年度
        yecx = Now.Year
        ' School years are labelled "start--start+1". From March to July the current year's label
        ' starts one year back: in May 2024 the first item is "2023--2024", and in September 2024
        ' it is "2024--2025".
        iim = Now.Month


        If iim > 2 And iim < 8 Then
            yecx = Now.Year - 1
        Else
            yecx = Now.Year
        End If

        DropDownList3.Items.Clear()
        ' Items run downward from the computed year to 1980. Trim is needed because Str puts a
        ' leading space before non-negative numbers.
        For iim = yecx To 1980 Step -1
            DropDownList3.Items.Add(Trim(Str(iim)) + "--" + Trim(Str(iim + 1)))
        Next
        DropDownList3.SelectedValue = Session("PBX_XRY")
        '年级

        Session("my_sql") = "SELECT * FROM NEJ"

        DropDownList1.Items.Clear()
        ' Grade names come from column 年级 of NEJ. Class suffixes come from 班级 of PBJ below, and a
        ' class name is their concatenation.
        ds = READ_table(Session("my_sql"), sqlconnid)

        For yecx = 0 To ds.Rows.Count - 1
            DropDownList1.Items.Add(Trim(ds.Rows(yecx).Item("年级")))
        Next
        DropDownList1.SelectedValue = Session("nejl")
        ds.Dispose()

        '班级
        Session("my_sql") = "SELECT * FROM PBJ"

        DropDownList2.Items.Clear()
        dss = READ_table(Session("my_sql"), sqlconnid)

        For yecx = 0 To dss.Rows.Count - 1
            DropDownList2.Items.Add(Trim(dss.Rows(yecx).Item("班级")))
        Next
        DropDownList2.SelectedValue = Session("pbjl")
        dss.Dispose()

        '班主任姓名
        Session("my_sql") = "SELECT 姓名 FROM CSD  where 变动情况='在岗教工' ORDER BY 姓名 DESC"

        DropDownList5.Items.Clear()
        dsss = READ_table(Session("my_sql"), sqlconnid)

        For yecx = 0 To dsss.Rows.Count - 1
            DropDownList5.Items.Add(Trim(dsss.Rows(yecx).Item("姓名")))

        Next
        dsss.Dispose()
        ' Resetting the saved index before mytypename makes a later edit-mode refresh start from
        ' the first row.
        Session("CSD_LOAD_NAME_INDE") = 0
        mytypename()
    End Sub

    Protected Sub DropDownList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList1.SelectedIndexChanged
        LOADNEJCOUN()
    End Sub

    Protected Sub DropDownList2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList2.SelectedIndexChanged
        LOADNEJCOUN()
    End Sub

    ''' <summary>
    ''' Splits the list item "班别 | 班主任" built by mytypename. Characters before the "|" go to ics and
    ''' the rest go to akm; the bar itself is skipped. For "高一1 | 张三", ics is "高一1 " and akm is "
    ''' 张三", and both are trimmed below. With no selection the value is empty, so both stay "".
    ''' </summary>
    Protected Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim ds As DataTable
        Dim aim, iim As Integer
        Dim ics, akm As String

        ics = ""
        akm = ""
        aim = 1
        For iim = 1 To ListBox1.SelectedValue.Length
            If Mid(ListBox1.SelectedValue, iim, 1) = "|" Then
                aim = aim + 1
                iim = iim + 1
            End If
            If aim = 1 Then
                ics = ics + Mid(ListBox1.SelectedValue, iim, 1)
            End If

            If aim = 2 Then
                akm = akm + Mid(ListBox1.SelectedValue, iim, 1)
            End If
        Next

        Session("CSD_LOAD_NAME") = Trim(ics)
        Session("CSD_LOAD_NAME_KIM") = Trim(akm)
        ' The index is kept so Button4 and mytypename in edit mode can reselect the same row after
        ' a postback.
        Session("CSD_LOAD_NAME_INDE") = ListBox1.SelectedIndex
        ' The default state allows only Add. Edit and Delete are enabled only when a BZN row
        ' matches the selected class and year.
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Session("my_sql") = "SELECT * FROM BZN WHERE 班别='" & SqlText(Session("CSD_LOAD_NAME")) & "' AND 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
        ds = READ_table(Session("my_sql"), sqlconnid)
        If ds.Rows.Count <> 0 Then
            ' Str gives counts a leading space, such as " 45". Button3 trims it before saving.
            DropDownList5.SelectedValue = Trim(ds.Rows(0).Item("班主任"))
            TextBox1.Text = Str(ds.Rows(0).Item("人数"))
            TextBox2.Text = Str(ds.Rows(0).Item("男生"))
            TextBox3.Text = Str(ds.Rows(0).Item("女生"))
            Button2.Enabled = True
            Button5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Add mode prefills the three counts from the student table HU via LOADNEJCOUN, for the grade
    ''' and class now chosen in the dropdowns.
    ''' </summary>
    Protected Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = False
        Session("HU_ADDEDIT") = True
        LOADNEJCOUN()
    End Sub

    ''' <summary>
    ''' Edit mode keeps the values already loaded into the form. Only Save and Cancel stay usable.
    ''' </summary>
    Protected Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Session("HU_ADDEDIT") = False

        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = False
    End Sub

    Protected Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim atable As DataTable
        Dim iim As Integer
        ' Add path: the year's rows are scanned in memory, and a row whose trimmed 班别 equals grade
        ' plus class stops the insert with a message.
        If Session("HU_ADDEDIT") = True Then
            Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
            atable = READ_table(Session("my_sql"), sqlconnid)
            For iim = 0 To atable.Rows.Count - 1
                If Trim(atable.Rows(iim).Item("班别")) = Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue) Then
                    Call MYALLMsgBox(Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue) & "班已经安排")
                    Exit Sub
                End If
            Next


            Try
                Using db As New linqjwgldatasql(linqsqlconnid)
                If db.DatabaseExists Then
                    ' The new row is built from the trimmed form values, so the leading space from
                    ' Str is dropped.
                    Dim last_edition = New bzn With _
                    {.班别 = Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue), _
                     .人数 = Trim(TextBox1.Text), _
                     .男生 = Trim(TextBox2.Text), _
                     .女生 = Trim(TextBox3.Text), _
                     .班主任 = Trim(DropDownList5.SelectedValue), _
                     .学年度 = Trim(DropDownList3.SelectedValue) _
                     }

                    db.bzn.InsertOnSubmit(last_edition)
                    db.SubmitChanges()
                    db.Dispose() 'db.Dispose()这个语句对linq to sql十分重要，在下一次unique项目运行之前Dispose是必须执行的，否则连接不会关闭。
                    Call MYALLMsgBox("数据新增成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try
        Else
            ' Edit path: the row is found by the class name stored in Session when the list item
            ' was chosen, not by the dropdowns. The dropdowns supply the new values, so an edit
            ' can also rename the class. Button2 is enabled only after such a row was found.
            Dim MYSYS As New HUSYS

            Session("my_sql") = "SELECT * FROM BZN WHERE 班别='" & SqlText(Session("CSD_LOAD_NAME")) & "' AND 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
            atable = READ_table(Session("my_sql"), sqlconnid)
            MYSYS.r = atable.Rows(0).Item("ID")

            '定义一个更改的数据库映射 
            Try
                Using db As New linqjwgldatasql(linqsqlconnid)
                If db.DatabaseExists Then
                    ' The ID read above is matched through the HUSYS instance, and First takes the
                    ' single row with that key.
                    Dim iminj As bzn = (From BZN In db.bzn Where BZN.id = MYSYS.r Select BZN).First()
                    With iminj
                        .班别 = Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue)
                        .人数 = Trim(TextBox1.Text)
                        .男生 = Trim(TextBox2.Text)
                        .女生 = Trim(TextBox3.Text)
                        .班主任 = Trim(DropDownList5.SelectedValue)
                        .学年度 = Trim(DropDownList3.SelectedValue)
                    End With
                    db.SubmitChanges()
                    db.Dispose() 'db.Dispose()这个语句对linq to sql十分重要，在下一次unique项目运行之前Dispose是必须执行的，否则连接不会关闭。
                    Call MYALLMsgBox("数据编辑成功")
                Else
                    Call MYALLMsgBox("不能打开数据库")
                End If
                End Using
            Catch ex As Exception
                Call MYALLMsgBox(ex.Message)
            End Try


        End If
        ' The refresh selects the last listed row after an add, or the saved index after an edit,
        ' and reloads it into the form.
        mytypename()
    End Sub

    ''' <summary>
    ''' The text becomes a JavaScript alert in the ltlAlert literal. Backslashes are escaped first
    ''' so the backslashes added for quotes and newlines are not doubled. For example, it's becomes
    ''' it\'s, and CR characters are dropped.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    ''' <summary>
    ''' Cancel re-reads the stored row, restores the form and list selection, and leaves only Add
    ''' enabled if no row matches.
    ''' </summary>
    Protected Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim atable As DataTable
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Session("my_sql") = "SELECT * FROM BZN WHERE 班别='" & SqlText(Session("CSD_LOAD_NAME")) & "' AND 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
        atable = READ_table(Session("my_sql"), sqlconnid)
        If atable.Rows.Count <> 0 Then
            DropDownList5.SelectedValue = Trim(atable.Rows(0).Item("班主任"))
            TextBox1.Text = Str(atable.Rows(0).Item("人数"))
            TextBox2.Text = Str(atable.Rows(0).Item("男生"))
            TextBox3.Text = Str(atable.Rows(0).Item("女生"))
            Button2.Enabled = True
            Button5.Enabled = True
            ListBox1.SelectedIndex = Session("CSD_LOAD_NAME_INDE")
        End If
    End Sub

    ''' <summary>
    ''' The delete uses the Session class name and year. On success the index resets to 0 and the
    ''' list is rebuilt.
    ''' </summary>
    Protected Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        Session("my_sql") = "DELETE FROM BZN WHERE 班别='" & SqlText(Session("CSD_LOAD_NAME")) & "' AND 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
        If INasDEL(Session("my_sql"), sqlconnid) = True Then
            Call MYALLMsgBox("成功删除" & Session("CSD_LOAD_NAME") & Session("CSD_LOAD_NAME_KIM") & "的记录")
            Session("CSD_LOAD_NAME_INDE") = 0
            mytypename()
        Else
            Call MYALLMsgBox("不能删除" & Session("CSD_LOAD_NAME") & Session("CSD_LOAD_NAME_KIM") & "的记录")
        End If

    End Sub

    Protected Sub LinkButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton8.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
    ''' <summary>
    ''' Rebuilds the year's list and chooses a selection. It then calls the ListBox1 handler
    ''' directly, because setting SelectedIndex in code does not raise that event. With no rows the
    ''' index is -1, and the handler then finds nothing to load.
    ''' </summary>
    Public Sub mytypename()

        Dim usable As DataTable
        Dim iim As Integer
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Session("my_sql") = "SELECT * FROM BZN WHERE 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "'"
        ListBox1.Items.Clear()
        usable = READ_table(Session("my_sql"), sqlconnid)
        For iim = 0 To usable.Rows.Count - 1
            ListBox1.Items.Add(usable.Rows(iim).Item("班别") & " | " & usable.Rows(iim).Item("班主任"))
        Next
        If usable.Rows.Count = 0 Then
            ListBox1.SelectedIndex = -1
        Else
            If Session("HU_ADDEDIT") = False Then
                ListBox1.SelectedIndex = Session("CSD_LOAD_NAME_INDE")
            Else
                ListBox1.SelectedIndex = usable.Rows.Count - 1
            End If
        End If

        Label1.Text = "一共" & Str(usable.Rows.Count) & "班"
        usable.Dispose()
        ListBox1_SelectedIndexChanged(ListBox1, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' A different year has a different row set, so the saved index restarts at 0.
    ''' </summary>
    Protected Sub DropDownList3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropDownList3.SelectedIndexChanged
        Session("CSD_LOAD_NAME_INDE") = 0
        Call mytypename()
    End Sub

    ''' <summary>
    ''' The confirm text is rebuilt on every render from the last selection. JavaScriptStringEncode
    ''' keeps quotes in the name from ending the script string.
    ''' </summary>
    Protected Sub Button5_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.PreRender
        Button5.Attributes("onclick") = "return confirm('" & "是否删除选定" & HttpUtility.JavaScriptStringEncode(Session("CSD_LOAD_NAME") & Session("CSD_LOAD_NAME_KIM")) & "的记录 ?' ); "
    End Sub

    ''' <summary>
    ''' 学年度 is queried and then removed, since every row shares the selected year. The grid shows
    ''' class, teacher and counts ordered by class.
    ''' </summary>
    Protected Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim atable As DataTable
        Session("my_sql") = "SELECT 学年度,班别,班主任,人数,男生,女生 FROM BZN WHERE 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "' ORDER BY 班别 ASC"
        atable = READ_table(Session("my_sql"), sqlconnid)
        atable.Columns.Remove("学年度")
        GridView1.DataSource = atable
        GridView1.DataBind()
    End Sub

    ''' <summary>
    ''' The title combines SCHOOL_NAME and the year label. The rows are bound to a throwaway
    ''' DataGrid that is handed to DATA_UPLOW.
    ''' </summary>
    Protected Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim atable As DataTable
        Session("HU_JXTX") = SCHOOL_NAME & Trim(DropDownList3.SelectedValue) & "班主任安排表"
        Session("my_sql") = "SELECT 学年度,班别,班主任,人数,男生,女生 FROM BZN WHERE 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "' ORDER BY 班别 ASC"
        atable = READ_table(Session("my_sql"), sqlconnid)
        atable.Columns.Remove("学年度")
        Dim iDML As New System.Web.UI.WebControls.DataGrid
        iDML.DataSource = atable
        iDML.DataBind()
        DATA_UPLOW(Page, iDML, Session("HU_JXTX"), "")
    End Sub

    Protected Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim atable As DataTable
        Session("HU_JXTX") = SCHOOL_NAME & Trim(DropDownList3.SelectedValue) & "班主任安排表"
        Session("my_sql") = "SELECT 学年度,班别,班主任,人数,男生,女生 FROM BZN WHERE 学年度='" & SqlText(Trim(DropDownList3.SelectedValue)) & "' ORDER BY 班别 ASC"
        atable = READ_table(Session("my_sql"), sqlconnid)
        atable.Columns.Remove("学年度")
        ' Same query as Button6, passed to TABDATAPRINT as a DataView over the table.
        Dim iDML As New System.Data.DataView
        iDML.Table = atable

        TABDATAPRINT(Page, iDML, Session("HU_JXTX"), 40, "")
    End Sub

    ''' <summary>
    ''' Paging re-runs the Button6 query, because the grid's data source is not kept between
    ''' postbacks.
    ''' </summary>
    Protected Sub GridView1_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles GridView1.PageIndexChanging
        GridView1.PageIndex = e.NewPageIndex
        Button6_Click(Button6, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Counts students in HU whose 学籍变动 is empty, 入 or 复. "全级" matches every class name starting
    ''' with the grade, and otherwise the exact class is matched. Rows with 性别 "男" count as male,
    ''' and all others count as female: 40 rows with 22 男 give 40, 22 and 18.
    ''' </summary>
    Public Sub LOADNEJCOUN()
        Dim ds As DataTable
        Dim yecx, iim As Integer
        yecx = 0
        If Trim(DropDownList2.SelectedValue) = "全级" Then
            Session("my_sql") = "SELECT 性别,班别,学籍变动 FROM HU where 班别 LIKE '" & SqlText(Trim(DropDownList1.SelectedValue)) & "%'  AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
        Else
            Session("my_sql") = "SELECT 性别,班别,学籍变动 FROM HU where 班别='" & SqlText(Trim(DropDownList1.SelectedValue) & Trim(DropDownList2.SelectedValue)) & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') "
        End If
        ds = READ_table(Session("my_sql"), sqlconnid)
        For iim = 0 To ds.Rows.Count - 1
            If ds.Rows(iim).Item("性别") = "男" Then yecx = yecx + 1
        Next
        TextBox1.Text = Str(ds.Rows.Count)
        TextBox2.Text = Str(yecx)
        TextBox3.Text = Str(ds.Rows.Count - yecx)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its quoted SQL literal, so O'Neil becomes
    ''' O''Neil. Nothing becomes "".
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Holds the row ID read by the edit path for use in the LINQ query.
    ''' </summary>
    Friend Class HUSYS
        Public r As Integer
    End Class
End Class
