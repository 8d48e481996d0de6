Imports System.Data.SqlClient

Partial Public Class ADDTHXXJL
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

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()

        End If
        ' Filling the year list only on the first request keeps the user's chosen school year
        ' across the upload postback.
        If Page.IsPostBack Then Exit Sub
        MY_LOAD()
    End Sub

    Private Sub MY_LOAD() '加载学年度
        Dim i As Integer
        Dim ii As Integer
        Dim istrn As Integer
        istrn = Date.Now.Year
        ii = Date.Now.Month
        ' March to July count as the second half of a school year, so May 2024 starts the list at
        ' "2023--2024", while September 2024 starts it at "2024--2025".
        If ii > 2 And ii < 8 Then
            istrn = (Date.Now.Year) - 1
        Else
            istrn = (Date.Now.Year)

        End If
        DropDownList1.Items.Clear()
        ' Counts down to 1960, so the newest year comes first and is selected by default.
        For i = istrn To 1960 Step -1
            DropDownList1.Items.Add(Trim(Str(i)) & "--" & Trim(Str(i + 1)))
        Next
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        '上传按钮
        If Trim(TextBox1.Text) = "" Then
            MYALLMsgBox("请录入获奖名称")
            Exit Sub
        End If
        APPEN()

    End Sub

    Private Sub MYALLMsgBox(ByVal message As String) '自己定义的ALERTMESSAGEBOX函数
        ' Backslashes are doubled before quotes are escaped, so the escape characters added later
        ' are not doubled again; line feeds become \n and carriage returns are dropped to keep the
        ' alert on one script line.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Doubling quotes keeps a value like O'Brien inside its SQL literal as O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal s As String) As String '单引号转义
        Return s.Replace("'", "''")
    End Function

    Public Sub APPEN() '上传函数
        Dim dsi As Date
        dsi = Nothing

        ' Values follow the column list, so DropDownList4 fills 类别 and DropDownList3 fills 奖级.
        Session("my_sql") = "INSERT INTO  THXXJL ( 获奖名称,学年度,学期,类别,奖级,奖项,颁奖单位,颁奖时间,姓名 ) values ('" & SqlText(Trim(TextBox1.Text)) & "','" & SqlText(Trim(DropDownList1.SelectedValue)) & "','" & SqlText(Trim(DropDownList2.SelectedValue)) & "','" & SqlText(Trim(DropDownList4.SelectedValue)) & "','" & SqlText(Trim(DropDownList3.SelectedValue)) & "','" & SqlText(Trim(DropDownList5.SelectedValue)) & "','" & SqlText(Trim(Textbox3.Text)) & "','" & SqlText(Trim(Textbox2.Text)) & "','" & SqlText(Trim(Textbox4.Text)) & "' )"
        If INasDEL(Session("my_sql"), sqlconnid) Then
            '成功上传
            MYALLMsgBox("成功上传,谢谢你的支持,请在获奖情况栏中浏览你上传的信息")
            Exit Sub
        End If
        MYALLMsgBox("上传不成功,请重新上传")
    End Sub
End Class
