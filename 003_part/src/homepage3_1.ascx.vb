Public Class Webindex2
    Inherits System.Web.UI.UserControl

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


    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        Label1.Text = "版本号:" + SFWVILISBN + " 软件设计:elsaro   版权所有:   " + SCHOOL_NAME + " 2005--" & Date.Now.Year
        Label2.Text = "目前在线人数：" & Application("visitor_num") & "  人 ;  " & Session("MY_COUN_ID")
        '在此处放置用户代码以初始化页面
    End Sub
    Private Sub MYALLMsgBox(ByVal message As String)
        ' Backslashes are escaped first so the ones added by later replacements are not doubled.
        ' Quotes and line feeds are then escaped and carriage returns dropped, so the message
        ' stays inside one single-quoted JavaScript string.
        message = message.Replace("\", "\\")
        message = message.Replace("'", "\'")
        message = message.Replace(Convert.ToChar(10), "\n")
        message = message.Replace(Convert.ToChar(13), "")
        ltlAlert.Text = "alert('" & message & "')"
    End Sub


    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        If Session("SYSTEMADMIN") = True Then
            Server.Transfer("aspfile/MYJWGL_LOG.ASPX")
        Else
            MYALLMsgBox("对不起，您不是系统管理员，无权管理系统！")
            Exit Sub
        End If

    End Sub

    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
    End Sub

    Private Sub Linkbutton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton4.Click
        Server.Transfer("aspfile/JWGLADDJUS.ASPX")
    End Sub

    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        ' Returning false stops the postback, so the browser only closes the window and
        ' Linkbutton2_Click is not reached from this link.
        Linkbutton2.Attributes.Add("onclick", "window.close();return false")
    End Sub
End Class
