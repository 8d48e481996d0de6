''' <summary>
''' Lets a logged-in user pick a school year, term, grade and class, then sends them on to one of
''' three pages. MY_LOAD runs at Init, before the login check in Page_Load. It fills the year list,
''' loads grades and classes from the NEJ and PBJ tables, and restores earlier picks from session.
''' Each button copies the picks into session keys and calls KEEP_USER_CLASS, which pins users whose
''' jwgl_log_tf is False to their own grade and class. It then builds a title in HU_JXTX and hands
''' control over with Server.Transfer, so session carries all state forward.
''' </summary>
Public Class mydeyepy
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '此调用是设计器所必需的。
        InitializeComponent()

        ' Runs from Init, so the lists are rebuilt on every request, postbacks included.
        MY_LOAD()

    End Sub

   
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Response.End stops the request here, so no button handler runs for a visitor without a
        ' login user in session.
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If

      
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub

    Private Sub BUTTON1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUTTON1.Click
        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        ' Must follow the four assignments so the user's fixed grade and class overwrite whatever
        ' was posted.
        KEEP_USER_CLASS()
        Session("HU_LOAD_NAME") = ""
        ' HU_LOAD_NAME was just emptied, so the title is year, term, grade and class followed by
        ' the table name.
        Session("HU_JXTX") = Session("PBX_XRY") + Session("csl") + Session("nejl") + Session("pbjl") + Session("HU_LOAD_NAME") + "学生德育与评语录入表"
        Server.Transfer("MYDEYEPY1.aspx")
    End Sub

    Private Sub MY_LOAD()

        ' Any failing statement, such as setting a SelectedValue missing from its list, is
        ' skipped.
        On Error Resume Next
        Dim myhu_data4, myhu_data As DataTable
        Dim i_I As Integer
        Session("my_sql") = "SELECT * FROM NEJ"
        i_I = Year(Now())
        ' From March to July the school year began the previous calendar year: in April 2024 the
        ' list starts at "2023--2024", in September 2024 at "2024--2025".
        Select Case Month(Now())
            Case 3, 4, 5, 6, 7
                i_I = Year(Now()) - 1
        End Select

        For i_I = i_I To 1960 Step -1
            DropDownList3.Items.Add(Trim(Str(i_I)) + "--" + Trim(Str(i_I + 1)))
        Next
        DropDownList1.Items.Clear()
        myhu_data4 = READ_table(Session("my_sql"), sqlconnid)
        For i_I = 0 To myhu_data4.Rows.Count - 1
            DropDownList1.Items.Add(Trim(myhu_data4.Rows(i_I).Item("年级")))
        Next
        myhu_data4.Dispose()
        Session("my_sql") = "SELECT * FROM PBJ"
        DropDownList2.Items.Clear()
        myhu_data = READ_table(Session("my_sql"), sqlconnid)
        For i_I = 0 To myhu_data.Rows.Count - 1
            ' Rows whose class is 全级 are left out of the class list.
            If Trim(myhu_data.Rows(i_I).Item("班级")) = "全级" Then
            Else
                DropDownList2.Items.Add(Trim(myhu_data.Rows(i_I).Item("班级")))
            End If
        Next
        myhu_data.Dispose()
        DropDownList1.SelectedValue = Session("nejl")
        DropDownList2.SelectedValue = Session("pbjl")
        DropDownList3.SelectedValue = Session("PBX_XRY")
        ' The user's own grade is forced and locked; the class list stays usable only if their
        ' class is 全级.
        If Session("jwgl_log_tf") = False Then
            DropDownList1.SelectedValue = Session("jwgl_log_user_NEJ")
            DropDownList2.SelectedValue = Session("jwgl_log_user_PBJ")
            If Session("jwgl_log_user_PBJ") = "全级" Then
            Else
                DropDownList2.Enabled = False
            End If
            DropDownList1.Enabled = False

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        Session("nejl") = Trim(DropDownList1.SelectedValue)
        Session("pbjl") = Trim(DropDownList2.SelectedValue)
        Session("csl") = Trim(DropDownList4.SelectedValue)
        KEEP_USER_CLASS()
        Session("HU_LOAD_NAME") = ""
        Session("HU_JXTX") = Session("PBX_XRY") + Session("csl") + Session("nejl") + Session("pbjl") + Session("HU_LOAD_NAME") + "学生奖励与处分录入表"
        ' From here errors are raised again, so a failing transfer is not hidden.
        On Error GoTo 0
        Server.Transfer("MYDEYEPY2.aspx")

    End Sub

    Protected Sub BUTTON4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BUTTON4.Click

        Session("nejl") = DropDownList1.SelectedValue
        Session("pbjl") = DropDownList2.SelectedValue
        Session("csl") = Trim(DropDownList4.SelectedValue)
        Session("PBX_XRY") = Trim(DropDownList3.SelectedValue)
        KEEP_USER_CLASS()


        ' The class key joins grade and class, e.g. grade G and class 3 give "G3".
        Dim PP As String = Session("nejl") & Session("pbjl")

        ' Single quotes are doubled so each value stays inside its SQL literal; the query is
        ' stored in session, not run here.
        Session("my_sql") = "SELECT 姓名,班任评语 FROM hu_pi where 班别='" & Replace(PP, "'", "''") & "' AND 学年度='" & Replace(Session("PBX_XRY"), "'", "''") & "' AND 学期='" & Replace(Session("csl"), "'", "''") & "'"

        Session("HU_JXTX") = SCHOOL_NAME & Session("PBX_XRY") & "学年度" & Session("csl") & Session("nejl") & Session("pbjl") & "学生评语条"

        Server.Transfer("PISFLIST.ASPX")
    End Sub

    Private Sub KEEP_USER_CLASS()
        If Session("jwgl_log_tf") = False Then
            Session("nejl") = Trim(Session("jwgl_log_user_NEJ"))
            ' A user whose class is 全级 keeps the class they picked, matching the enabled list in
            ' MY_LOAD.
            If Session("jwgl_log_user_PBJ") = "全级" Then
            Else
                Session("pbjl") = Trim(Session("jwgl_log_user_PBJ"))
            End If
        End If
    End Sub
End Class
