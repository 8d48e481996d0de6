''' <summary>
''' Lets a signed-in user view and edit their own row in the WJUSER table. Page_Load ends the
''' response unless the session flag usenamw_index_true is set, and on first load MYLOCAUSER fills
''' the text boxes from the row whose 用户呢称 matches Session("USERNAME"). Button1_Click checks
''' required fields and allowed characters, then builds an UPDATE keyed on Session("USERID"), first
''' checking for a clash when the account name has changed. Every message, including caught
''' exception text, goes through MYALLMsgBox into the ltlAlert literal as a JavaScript alert, and
''' Session("my_sql") holds each statement before it is run.
''' </summary>
Public Class LISTuser
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        '
        'CODEGEN: 该方法调用是 ASP.NET Web 窗体设计器所必需的。
        '不要使用代码编辑器修改它。
        '
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Response.End stops the request here, so neither the load nor a click handler runs
        ' without the flag set by the login page.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Fill the boxes only on first load, so values the user typed survive the postback that
        ' Button1_Click reads.
        If Not Page.IsPostBack Then
            MYLOCAUSER()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox3.Text) = "" Then
            Call MYALLMsgBox("请录入用户密码")
            Exit Sub
        End If

        If Trim(TextBox4.Text) = "" Then
            Call MYALLMsgBox("请录入用户姓名")
            Exit Sub
        End If
        If Trim(TextBox6.Text) = "" Then
            Call MYALLMsgBox("请录入用户单位")
            Exit Sub
        End If

        ' Whitelist for the account name and password; any other character, including a space,
        ' rejects the input. An empty name passes, since the check loop has nothing to test.
        Dim validchars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz*&%$#!0123456789_"

        Dim strsqlnname As String
        Dim strsqlnpass As String
        If ValidateInput(validchars, TextBox1.Text) = True Then
            strsqlnname = Trim(TextBox1.Text)
        Else
            Call MYALLMsgBox("用户登陆帐户不规范，请重新输入用户姓名")
            Exit Sub
        End If
        If ValidateInput(validchars, TextBox3.Text) = True Then
            strsqlnpass = Trim(TextBox3.Text)
        Else
            Call MYALLMsgBox("用户登陆密码不规范，请重新输入用户密码")
            Exit Sub
        End If
        Try

            ' When the name is unchanged, the update goes ahead without looking for duplicates.
            If strsqlnname = Trim(Session("USERNAME")) Then
                Session("my_sql") = "UPDATE WJUSER SET " _
                & "用户密码='" & strsqlnpass & "', " _
                & " 用户姓名='" & SqlText(TextBox4.Text) & "'," _
                & " 用户电话='" & SqlText(TextBox5.Text) & "'," _
                & " 用户单位='" & SqlText(TextBox6.Text) & "'," _
                & " 用户通讯地址='" & SqlText(TextBox7.Text) & "'," _
                & " 用户电子邮箱='" & SqlText(TextBox8.Text) & "'," _
                & " 用户呢称='" & Trim(TextBox1.Text) & "'" _
                & "WHERE ID=" & Session("USERID")


                If INasDEL(Session("my_sql"), sqlconnid) = True Then
                    Call MYALLMsgBox("成功更新,请记住你的密码")

                Else
                    Call MYALLMsgBox("不成功更新,重试")
                End If


            Else
                Session("my_sql") = "select * from " & "WJUSER" & " WHERE 用户呢称='" & strsqlnname & "'"
                Dim my_tablenew As DataTable
                my_tablenew = READ_table(Session("my_sql"), sqlconnid)
                ' A single existing row with the new name blocks the rename.
                If my_tablenew.Rows.Count = 1 Then
                    Call MYALLMsgBox(Trim(TextBox1.Text) & "帐号已经存在,请重新录入新的帐号。")
                    Exit Sub
                Else
                    Session("my_sql") = "UPDATE WJUSER SET " _
                    & "用户密码='" & strsqlnpass & "', " _
                    & " 用户姓名='" & SqlText(TextBox4.Text) & "'," _
                    & " 用户电话='" & SqlText(TextBox5.Text) & "'," _
                    & " 用户单位='" & SqlText(TextBox6.Text) & "'," _
                    & " 用户通讯地址='" & SqlText(TextBox7.Text) & "'," _
                    & " 用户电子邮箱='" & SqlText(TextBox8.Text) & "'," _
                    & " 用户呢称='" & Trim(TextBox1.Text) & "'" _
                    & "WHERE ID=" & Session("USERID")
                    If INasDEL(Session("my_sql"), sqlconnid) = True Then
                        ' Keep the session name in step, so that later lookups and the comparison
                        ' above use the new name.
                        Session("USERNAME") = Trim(TextBox1.Text)
                        Call MYALLMsgBox("成功更新用户呢称和其他信息,请记住你的登陆帐户和密码")

                    Else
                        Call MYALLMsgBox("不成功更新,重试")
                    End If
                End If
            End If
        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
        Exit Sub
    End Sub


    ''' <summary>
    ''' Trims the text and doubles single quotes so it stays inside its SQL string literal; for
    ''' example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Trim(value).Replace("'", "''")
    End Function


    ''' <summary>
    ''' Backslashes are escaped before quotes so the added backslashes are not doubled again; for
    ''' example, a'b yields alert('a\'b').
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)

        '单引号替换问题
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")

        '换行符替换问题
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"

    End Sub


    Private Sub MYLOCAUSER()
        Try
            Session("my_sql") = "select * from " & "WJUSER" & " WHERE 用户呢称='" & Trim(Session("USERNAME")) & "'"
            Dim my_tablenew As DataTable
            my_tablenew = READ_table(Session("my_sql"), sqlconnid)
            If my_tablenew.Rows.Count = 1 Then
                TextBox1.Text = my_tablenew.Rows(0)("用户呢称")
                TextBox2.Text = my_tablenew.Rows(0)("用户密码")
                TextBox4.Text = my_tablenew.Rows(0)("用户姓名")
                TextBox5.Text = my_tablenew.Rows(0)("用户电话")
                TextBox6.Text = my_tablenew.Rows(0)("用户单位")
                TextBox7.Text = my_tablenew.Rows(0)("用户通讯地址")
                TextBox8.Text = my_tablenew.Rows(0)("用户电子邮箱")
            End If


        Catch ex As Exception
            Call MYALLMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False at the first character not found in validchars, so "ab c" fails at the space;
    ''' empty input returns True.
    ''' </summary>
    Private Function ValidateInput(ByVal validchars As String, ByVal userinput As String) As Boolean
        Dim c As Char
        For Each c In userinput
            If validchars.IndexOf(c) < 0 Then
                Return False
            End If
        Next
        Return True
    End Function
End Class
