Imports System
Imports System.Web
Imports System.web.Security
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient


''' <summary>
''' Serves the login page for two kinds of user: staff accounts in JWGL_LOG, and students or
''' graduates checked against HU or LJS by name, password and class. On the first request it sets
''' many session keys to defaults, issues a check code shown on Button5 and Button6, and fills the
''' user, grade and class lists from the database. Each login button first compares its own text box
''' with the session check code. A mismatch or a failed lookup issues a fresh code and raises a
''' browser alert through MYALLMsgBox. A successful login copies the matched row into the session
''' and hands the request on with Server.Transfer.
''' </summary>
Public Class indexweb
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要删除或移动此处的任何内容
        InitializeComponent()
    End Sub

#End Region
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label
    Protected WithEvents Label5 As System.Web.UI.WebControls.Label
    Protected WithEvents Label6 As System.Web.UI.WebControls.Label
    Protected WithEvents Label7 As System.Web.UI.WebControls.Label
    Protected WithEvents Label8 As System.Web.UI.WebControls.Label
    Protected WithEvents TextBox3 As System.Web.UI.WebControls.TextBox
    Protected WithEvents TextBox4 As System.Web.UI.WebControls.TextBox
    Protected WithEvents TextBox5 As System.Web.UI.WebControls.TextBox
    Protected WithEvents TextBox6 As System.Web.UI.WebControls.TextBox
    Protected WithEvents TextBox7 As System.Web.UI.WebControls.TextBox
    Protected WithEvents Button3 As System.Web.UI.WebControls.Button
    Private TIME_I As Integer
    ''' <summary>
    ''' Win32 ANSI entry point that writes the Windows directory path into lpbuffer, up to nsize
    ''' characters, and returns the path length.
    ''' </summary>
    Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpbuffer As String, ByVal nsize As Integer) As Integer
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under VB's late-bound comparison, a session that never set this key holds Nothing, which
        ' compares equal to False, so that request also stops here with the message.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Defaults are seeded only on the first GET, so postbacks from the login buttons keep
        ' whatever the handlers stored.
        If Page.IsPostBack = False Then
            'Put user code to initialize the page here
            Session("qs_kim_coun") = 0


            Session("HU_JXTX") = ""
            Session("pisf_DATE") = ""
            Session("MY_PISF_no") = ""
            Session("jwgl_log_user") = ""
            Session("jwgl_log_user_NEJ") = " "
            Session("jwgl_log_user_PBJ") = " "
            Session("jwgl_log_user_KIM") = " "
            Session("HU_LOAD_NAME") = ""
            Session("BZN_NAME_TEACHER") = ""
            Session("recno") = 0
            Session("currentpage") = 0
            ' The default grade "初三" and class "(1)" join into the 班别 value "初三(1)" in the student
            ' queries, unless the lists are changed.
            Session("nejl") = "初三"
            Session("pbjl") = "(1)"
            Session("csl") = "第一学期"
            Session("kim") = ""
            Session("kgw") = "中段"
            Session("PBX_XRY") = ""
            Session("my_sql") = ""
            Session("MY_hu_sql") = ""

            Session("PBX_XRY1") = ""
            Session("nejpbj1") = ""
            Session("cs1") = ""
            Session("HU_LOAD_NAME1") = ""
            Session("MY_PISF_no1") = ""

            Session("nejl_COMP") = "初三"
            Session("pbjl_COMP") = "(1)"
            Session("PBX_XRY_COMP") = ""
            Session("CS_COMP") = "第一学期"
            Session("KGW_COMP") = "中段"
            Session("HU_ADDEDIT") = True
            Session("jwgl_log_tf") = True
            Session(" myselectdate") = 0
            ADOCONNERRCHAR = ""
            ' The same check code goes on both buttons, and the login handlers compare the typed
            ' text against the session copy of it.
            Session("MYCHECKNUBR_INT") = mynumbr()
            Button6.Text = Session("MYCHECKNUBR_INT")
            Button5.Text = Session("MYCHECKNUBR_INT")
            ' Pre-fills the graduate year box with the current year; Button4_Click reads it
            ' through Val for the 届别 filter.
            TextBox10.Text = Date.Today.Year
            Session("VFPvsSQL") = False

            ' If the list loading fails, for example on an empty NEJ or PBJ table, the exception
            ' text is shown as an alert and the rest of the lists stay unfilled.
            Try
                LOCA_JWGL_LOG()
            Catch ex As Exception
                If setsqlorvfpboot = True Then
                    MYALLMsgBox(ex.Message)
                Else
                    MYALLMsgBox(ex.Message)
                End If
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' On every mismatch a new code replaces the old one, so a wrong guess cannot be retried
        ' against the same code.
        If Trim(TextBox9.Text) <> Session("MYCHECKNUBR_INT") Then

            Session("MYCHECKNUBR_INT") = mynumbr()
            Button6.Text = Session("MYCHECKNUBR_INT")
            Button5.Text = Session("MYCHECKNUBR_INT")
            MYALLMsgBox("验正码输入错误,请重试")

        Else

            On Error Resume Next
            ' Each single quote in the inputs is doubled so it stays inside the SQL literal, e.g.
            ' O'Neil becomes O''Neil.
            Session("my_sql") = "SELECT * FROM JWGL_LOG where 用户名='" & Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "' and 密码='" & Replace(Trim(TextBox2.Text), "'", "''") & "'"
            Dim rst1 As DataTable
            rst1 = READ_table(Session("my_sql"), sqlconnid)
            Dim I1, pbj, msg1, nej As String
            Dim I2 As Integer
            ' A nonzero row count converts to True; only the first matching row is used.
            If rst1.Rows.Count Then
                Session("jwgl_log_tf") = rst1.Rows(0).Item("使用权限")
                Session("jwgl_log_user") = rst1.Rows(0).Item("用户名")
                Session("jwgl_log_user_NEJ") = Trim(rst1.Rows(0).Item("年级"))
                Session("jwgl_log_user_PBJ") = Trim(rst1.Rows(0).Item("班级"))
                Session("jwgl_log_user_KIM") = Trim(rst1.Rows(0).Item("科目"))

                Session("jwgl_log_user_PASSE") = Trim(rst1.Rows(0).Item("密码"))
                Session("my_sql") = ""

                rst1.Dispose()

                Session("my_sql") = "SELECT * FROM KIM"

                Dim rst3 As DataTable
                rst3 = READ_table(Session("my_sql"), sqlconnid)
                For I2 = 0 To rst3.Rows.Count - 1
                    ' Creates one True session flag per KIM row, keyed by the trimmed 科目 text;
                    ' duplicate subject names just set the same key again.
                    Session(Trim(rst3.Rows(I2).Item("科目"))) = True
                Next
                rst3.Dispose()
                ' Under Mono, On Error Resume Next swallows the transfer's ThreadAbortException and this page
                ' would go on to render after the target; switching the handler off ends it as on .NET.
                On Error GoTo 0
                ' Runs MYMAIN.aspx inside the same request, so the session values set above are
                ' available there and the browser URL does not change.
                Server.Transfer("MYMAIN.aspx")


            Else
                Dim mymsg As String = "提示: 用户密码不正确,请重新输入"
                Session("MYCHECKNUBR_INT") = mynumbr()
                Button6.Text = Session("MYCHECKNUBR_INT")
                Button5.Text = Session("MYCHECKNUBR_INT")
                MYALLMsgBox(mymsg)

            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox2.Text = ""
    End Sub
    Private Sub mysql_pageload()
        Dim errchar, reserr, sc_name As String
        Dim n1 As Short
        Dim i As Integer
        For i = 1 To 5
            ' Slots 1 to 5 are blanked first, so a file with fewer lines leaves the later settings
            ' empty instead of keeping values from an earlier read.
            inbuf(i) = ""
        Next
        ' Dir returns an empty string when the file is absent; in that case the server settings
        ' are not reassigned.
        If Dir(MY_FILEPATH & "sqlserver.txt") <> "" Then
            n1 = FreeFile()
            FileOpen(n1, MY_FILEPATH & "sqlserver.txt", OpenMode.Input)
            i = 1
            Do Until EOF(n1)
                inbuf(i) = LineInput(n1)
                i = i + 1
            Loop
            FileClose(n1)
            RDOSERVER = Trim(inbuf(1))
            MY_SERVERDATA = Trim(inbuf(2))
            UID = Trim(inbuf(3))
            SqlPassword = Trim(inbuf(4))
            ' Val of a blank or non-numeric fifth line yields 0.
            RDOSERVER_TG = Val(Trim(inbuf(5)))

        End If

    End Sub
    Private Sub LOCA_JWGL_LOG()
        Session("my_sql") = "SELECT * FROM JWGL_LOG"
        Dim rst1, rst2, rst3 As DataTable
        ' Fills DropDownList1 with every trimmed 用户名 from JWGL_LOG; Button1_Click later looks up
        ' the selected name.
        rst1 = READ_table(Session("my_sql"), sqlconnid)
        Dim I1 As Integer
        DropDownList1.Items.Clear()

        For I1 = 0 To rst1.Rows.Count - 1

            DropDownList1.Items.Add(Trim(rst1.Rows(I1).Item("用户名")))


        Next
        rst1.Dispose()
        Session("my_sql") = "SELECT * FROM NEJ"
        DropDownList2.Items.Clear()
        rst2 = READ_table(Session("my_sql"), sqlconnid)
        DropDownList2.Items.Clear()
        Dim I2 As Integer
        For I2 = 0 To rst2.Rows.Count - 1
            DropDownList2.Items.Add(Trim(rst2.Rows(I2).Item("年级")))

        Next
        ' Selects the first grade row, which raises an error when NEJ has no rows; Page_Load's Try
        ' catches it.
        DropDownList2.SelectedValue = rst2.Rows(0).Item("年级")
        rst2.Dispose()
        Session("my_sql") = "SELECT * FROM PBJ"
        DropDownList3.Items.Clear()
        rst3 = READ_table(Session("my_sql"), sqlconnid)
        DropDownList3.Items.Clear()
        Dim I3 As Integer
        For I3 = 0 To rst3.Rows.Count - 1
            DropDownList3.Items.Add(Trim(rst3.Rows(I3).Item("班级")))
        Next
        DropDownList3.SelectedValue = rst3.Rows(0).Item("班级")
        rst3.Dispose()
    End Sub

    Private Sub VFP_pageload()
        Dim errchar, reserr, sc_name2 As String
        Dim n1 As Short
        sc_name2 = ""
        If Dir(MY_FILEPATH & "VFPserver.txt") <> "" Then
            n1 = FreeFile()
            FileOpen(n1, MY_FILEPATH & "VFPserver.txt", OpenMode.Input)

            If EOF(n1) = False Then sc_name2 = Trim(LineInput(n1))

            FileClose(n1)


            ' The folder comes from the first line of VFPserver.txt and is joined directly to
            ' jwgl31.dbc. It should therefore end with a path separator.
            vfpadoconnid = "Driver={Microsoft Visual FoxPro Driver};UID=;PWD=;SourceDB=" & sc_name2 & "jwgl31.dbc;SourceType=DBC;Exclusive=No;BackgroundFetch=Yes;Collate=Machine;Null=Yes;Deleted=Yes;Provider =MSDataShape"
            VfpSqlConnectionString = vfpadoconnid
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Trim(TextBox11.Text) <> Session("MYCHECKNUBR_INT") Then

            Session("MYCHECKNUBR_INT") = mynumbr()
            Button6.Text = Session("MYCHECKNUBR_INT")
            Button5.Text = Session("MYCHECKNUBR_INT")
            MYALLMsgBox("验正码输入错误,请重试")

        Else
            On Error Resume Next
            Session("HU_LOAD_NAME") = Trim(TextBox1.Text)
            Session("nejl") = Trim(DropDownList2.SelectedValue)
            Session("pbjl") = Trim(DropDownList3.SelectedValue)
            ' The radio choice picks the table: "在校生" searches HU, "毕业生" searches LJS, and any
            ' other value does nothing.
            Select Case RadioButtonList1.SelectedValue
                Case "在校生"
                    ' Only rows whose 学籍变动 is empty, '入' or '复' can log in. 班别 is grade plus
                    ' class, e.g. "初三" & "(1)" gives "初三(1)".
                    Session("my_sql") = "SELECT * FROM HU WHERE 密码='" & Replace(Trim(TextBox8.Text), "'", "''") & "' AND (学籍变动= '' OR 学籍变动='入' OR 学籍变动='复') AND 姓名='" & Replace(Trim(Session("HU_LOAD_NAME")), "'", "''") & "' AND 班别='" & Replace(Session("nejl") & Session("pbjl"), "'", "''") & "'"
                    Dim rst1 As DataTable
                    rst1 = READ_table(Session("my_sql"), sqlconnid)
                    If rst1.Rows.Count Then
                        ' A null 学号 is stored as an empty string, so later readers of MY_PISF_no
                        ' always get a string.
                        If rst1.Rows(0).Item("学号") Is System.DBNull.Value Then
                            Session("MY_PISF_no") = ""

                        Else
                            Session("MY_PISF_no") = rst1.Rows(0).Item("学号")

                        End If
                        rst1.Dispose()
                        ' Error trapping is switched off before the transfer for the same reason
                        ' given in Button1_Click.
                        On Error GoTo 0
                        Server.Transfer("LISTDATAHU2.ASPX")
                    Else
                        Dim mymsg As String
                        mymsg = "姓名或者密码或班级错误,请重新录入"
                        Session("MYCHECKNUBR_INT") = mynumbr()
                        Button6.Text = Session("MYCHECKNUBR_INT")
                        Button5.Text = Session("MYCHECKNUBR_INT")
                        MYALLMsgBox(mymsg)

                    End If
                Case "毕业生"
                    ' 届别 is compared as a number taken by Val, unquoted. For example "12x" gives
                    ' 12, and an empty box gives 0.
                    Session("my_sql") = "SELECT * FROM LJS WHERE 密码='" & Replace(Trim(TextBox8.Text), "'", "''") & "' AND 姓名='" & Replace(Trim(Session("HU_LOAD_NAME")), "'", "''") & "' AND 班别='" & Replace(Session("nejl") & Session("pbjl"), "'", "''") & "' AND 届别=" & Val(Trim(TextBox10.Text))
                    Dim rst2 As DataTable
                    rst2 = READ_table(Session("my_sql"), sqlconnid)
                    If rst2.Rows.Count Then
                        If rst2.Rows(0).Item("学号") Is System.DBNull.Value Then
                            Session("MY_PISF_no") = ""

                        Else
                            Session("MY_PISF_no") = rst2.Rows(0).Item("学号")

                        End If
                        ' Keeps the typed year text for the graduate page, next to the student
                        ' number.
                        Session("MY_PISF_DADE_YAE") = Trim(TextBox10.Text)
                        rst2.Dispose()
                        On Error GoTo 0
                        Server.Transfer("LISTDATALJSNEW3.ASPX")
                    Else
                        Dim mymsg As String
                        mymsg = "姓名或者密码或班级错误,请重新录入"
                        Session("MYCHECKNUBR_INT") = mynumbr()
                        Button6.Text = Session("MYCHECKNUBR_INT")
                        Button5.Text = Session("MYCHECKNUBR_INT")
                        MYALLMsgBox(mymsg)
                    End If
            End Select
        End If


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clears the stored student identity and the name and password boxes, but not the check
        ' code.
        Session("HU_LOAD_NAME") = ""
        Session("MY_PISF_no") = ""
        TextBox8.Text = ""

        TextBox1.Text = ""
    End Sub
    ''' <summary>
    ''' Performs the same staff lookup and transfer as Button1_Click, but without the check-code
    ''' test or error trapping, so a failed query raises an error to the caller.
    ''' </summary>
    Sub loca_log()
        Session("my_sql") = "SELECT * FROM JWGL_LOG where 用户名='" & Replace(Trim(DropDownList1.SelectedValue), "'", "''") & "' and 密码='" & Replace(Trim(TextBox2.Text), "'", "''") & "'"
        Dim rst1 As DataTable
        rst1 = READ_table(Session("my_sql"), sqlconnid)
        Dim I1, pbj, msg1, nej As String
        Dim I2 As Integer
        If rst1.Rows.Count Then
            Session("jwgl_log_tf") = rst1.Rows(0).Item("使用权限")
            Session("jwgl_log_user") = rst1.Rows(0).Item("用户名")
            Session("jwgl_log_user_NEJ") = Trim(rst1.Rows(0).Item("年级"))
            Session("jwgl_log_user_PBJ") = Trim(rst1.Rows(0).Item("班级"))
            Session("jwgl_log_user_KIM") = Trim(rst1.Rows(0).Item("科目"))

            Session("jwgl_log_user_PASSE") = Trim(rst1.Rows(0).Item("密码"))
            Session("my_sql") = ""
            rst1.Dispose()
            Session("my_sql") = "SELECT * FROM KIM"

            Dim rst3 As DataTable
            rst3 = READ_table(Session("my_sql"), sqlconnid)
            For I2 = 0 To rst3.Rows.Count - 1
                Session(Trim(rst3.Rows(I2).Item("科目"))) = True
            Next
            rst3.Dispose()
            Server.Transfer("MYMAIN.aspx")


        Else
            Dim mymsg As String = "提示: 用户密码不正确,请重新输入"
            Session("MYCHECKNUBR_INT") = mynumbr()
            Button6.Text = Session("MYCHECKNUBR_INT")
            Button5.Text = Session("MYCHECKNUBR_INT")
            MYALLMsgBox(mymsg)
        End If

    End Sub
    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are escaped first; otherwise the backslashes added for quotes and newlines
        ' would be doubled again. For example, it's becomes it\'s.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        ' Line feeds become the two-character \n escape and carriage returns are dropped, since a
        ' raw line break would split the JavaScript string literal.
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ' The message ends up in a single-quoted alert call inside ltlAlert, so the quote escaping
        ' above keeps it one string.
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    Protected Sub Button5_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Str puts a leading space before a non-negative number; Trim removes it so the code
        ' matches the trimmed text typed by the user.
        Session("MYCHECKNUBR_INT") = Trim(Str(mynumbr()))
        Button6.Text = Session("MYCHECKNUBR_INT")
        Button5.Text = Session("MYCHECKNUBR_INT")
    End Sub

    ''' <summary>
    ''' Clicking either code button issues a new check code and shows it on both buttons.
    ''' </summary>
    Protected Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Session("MYCHECKNUBR_INT") = Trim(Str(mynumbr()))
        Button6.Text = Session("MYCHECKNUBR_INT")
        Button5.Text = Session("MYCHECKNUBR_INT")

    End Sub
End Class
