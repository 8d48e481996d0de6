Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports FreeTextBoxControls
Partial Class user
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '在此处放置用户代码以初始化页面
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only a session flag set elsewhere as True lets the page continue; an unset or False flag
    ''' writes a notice and ends the response before any controls render.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面
        '防止用户直接运行本页
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Checks the required boxes, then the character rules, then that the nickname is unused, and
    ''' only then inserts the row; each failure shows one alert and returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '信息注册

        Dim my_select As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz*&%$#!0123456789_"
        Dim my_username As String
        Dim my_userpass As String
        If Trim(TextBox1.Text) = "" Then
            MYALLMsgBox("请录入用户呢称")
            Exit Sub
        End If
        If Trim(TextBox3.Text) = "" Then
            MYALLMsgBox("请录入用户密码")
            Exit Sub
        End If
        If Trim(TextBox4.Text) = "" Then
            MYALLMsgBox("请录入用户姓名")
            Exit Sub
        End If
        If Trim(TextBox6.Text) = "" Then
            MYALLMsgBox("请录入用户单位")
            Exit Sub
        End If
        ' The untrimmed text is checked, so a leading or trailing space fails because space is not
        ' in the allowed set.
        If ValidateInput(my_select, TextBox1.Text) = True Then
            my_username = Trim(TextBox1.Text)
        Else
            MYALLMsgBox("用户登陆帐户不规范，请重新输入用户姓名")
            Exit Sub
        End If
        ' TextBox2 must equal TextBox3 after trimming, so the password is only accepted when both
        ' boxes match.
        If ValidateInput(my_select, TextBox3.Text) = True AndAlso Trim(TextBox2.Text) = Trim(TextBox3.Text) Then
            my_userpass = Trim(TextBox3.Text)
        Else
            MYALLMsgBox("用户登陆密码不规范，请重新输入用户密码")
            Exit Sub
        End If

        Try
            ' The nickname has passed ValidateInput, whose set has no single quote, so it can be
            ' placed between quotes unchanged; the free-text fields below double their quotes
            ' instead.
            Session("my_sql") = "select * from WJUSER WHERE 用户呢称='" + my_username + "'"
            Dim dtMy_table_user As DataTable = READ_table(Session("my_sql"), sqlconnid)
            ' Exactly one matching row counts as taken.
            If dtMy_table_user.Rows.Count = 1 Then
                MYALLMsgBox(Trim(TextBox1.Text) + "帐号已经存在,请重新录入新的帐号。")
                Exit Sub
            Else
                '录入新的用户信息
                Session("my_sql") = "INSERT INTO  WJUSER " & _
                "( 用户呢称, 用户密码,用户姓名,用户电话,用户单位,用户通讯地址,用户电子邮箱, 用户注册,用户权限) VALUES(" & _
                "'" & Trim(TextBox1.Text) & "'," & _
                "'" & Trim(TextBox3.Text).Replace("'", "''") & "'," & _
                "'" & Trim(TextBox4.Text).Replace("'", "''") & "'," & _
                "'" & Trim(TextBox5.Text).Replace("'", "''") & "'," & _
                "'" & Trim(TextBox6.Text).Replace("'", "''") & "'," & _
                "'" & Trim(TextBox7.Text).Replace("'", "''") & "'," & _
                "'" & Trim(TextBox8.Text).Replace("'", "''") & "',0,0 )"

                ' The two trailing zeros fill 用户注册 and 用户权限 for every new account; the session
                ' keys are set only when INasDEL reports True.
                If INasDEL(Session("my_sql"), sqlconnid) = True Then
                    Session("USERNAME") = Trim(TextBox1.Text)
                    Session("USETF") = False
                    '注册成功
                    MYALLMsgBox("成功注册,你的登陆帐号：" & Session("USERNAME") & " 谢谢你的支持")
                Else '不注册成功
                    MYALLMsgBox("不成功注册,请重试")
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Any exception from the query or insert is shown as an alert instead of an error
            ' page.
            MYALLMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each call overwrites ltlAlert.Text, so only the last message of a postback is shown; callers
    ''' exit right after calling.
    ''' </summary>
    Private Sub MYALLMsgBox(ByVal message As String)
        '错误处理
        message = message.Replace(Convert.ToChar(13), "")
        ' Carriage returns are dropped first, and encoding then escapes quotes and other line
        ' breaks so the text stays inside the single-quoted alert string.
        message = HttpUtility.JavaScriptStringEncode(message)
        ltlAlert.Text = "alert('" + message + "')"
    End Sub

    ''' <summary>
    ''' Returns False at the first character missing from validchars, e.g. "ab c" stops at the
    ''' space; an empty input has no characters and returns True.
    ''' </summary>
    Private Function ValidateInput(ByVal validchars As String, _
  ByVal userinput As String) As Boolean

        '声明一个字符变量，用于存放用户输入的每一个字符 
        Dim CurrentChar As Char
        ' 用For循环对每一个单位字来过滤不合法的字符 
        For Each CurrentChar In userinput
            If validchars.IndexOf(CurrentChar) < 0 Then
                Return False
            End If
        Next
        ' 如果没有发现不合法字符,返回True,在调用此函数时前判断是否True 
        Return True
    End Function

    ''' <summary>
    ''' Runs the same nickname lookup as registration without inserting, so a user can check
    ''' availability first.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        '判断用户帐号是否存在

        Dim my_select As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz*&%$#!0123456789_"
        Dim my_username As String
        Dim my_userpass As String


        ' There is no empty-text check here, so an empty nickname passes validation and the lookup
        ' runs with an empty name.
        If ValidateInput(my_select, TextBox1.Text) = True Then
            my_username = Trim(TextBox1.Text)
        Else
            MYALLMsgBox("用户登陆帐户不规范，请重新输入用户姓名")
            Exit Sub
        End If
        ' Only TextBox2 is validated here, and the value is not used afterwards.
        If ValidateInput(my_select, TextBox2.Text) = True Then
            my_userpass = Trim(TextBox2.Text)
        Else
            MYALLMsgBox("用户登陆密码不规范，请重新输入用户密码")
            Exit Sub
        End If

        Session("my_sql") = "select * from WJUSER WHERE 用户呢称='" + my_username + "'"
        Dim dtMy_table_user As DataTable = READ_table(Session("my_sql"), sqlconnid)
        If dtMy_table_user.Rows.Count = 1 Then
            MYALLMsgBox(Trim(TextBox1.Text) + "帐号已经存在,请重新录入新的帐号。")
            Exit Sub
        Else
            ' Reached for zero matching rows, meaning the nickname is free.
            MYALLMsgBox(Trim(TextBox1.Text) + "帐号可以使用。")
        End If
    End Sub
End Class
