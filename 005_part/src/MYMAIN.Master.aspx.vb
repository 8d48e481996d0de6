' Serves as the navigation hub after login: it refuses requests that carry no login session, then
' enables or disables a set of link buttons from rights values held in session, and each button's
' click handler hands the request to another page. Rights are applied only on the first request,
' and on later postbacks the buttons keep the Enabled state carried in view state. Nearly every
' handler uses Server.Transfer, which runs the target page within the same request, so the
' browser's address stays unchanged. The link back to the index page is the one exception: it
' sends a real redirect.
Partial Public Class MYMAIN
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    '''<summary>
    '''Label1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label1 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    ''' <summary>
    ''' Runs before Load and calls the empty InitializeComponent, so it currently sets nothing up.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        '
        '在此处放置用户代码以初始化页面
        '
        InitializeComponent()

    End Sub
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        ' Every request is checked, postbacks included. A missing session
        ' value compares equal to an empty string, so a visitor with no login session is also
        ' refused. Response.End stops the page here, so the rights checks below never run for
        ' such a visitor.
        If Session("jwgl_log_user") = "" Then
            ' The text is written straight into the response. Because Response.End follows, none
            ' of the page's own markup is rendered after it.
            Response.Write("对不起,你可能是非法用户,不能直接运行本主页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Rights are applied only on the first request. On postbacks each button keeps the Enabled
        ' value restored from view state, and the label keeps its text the same way.
        If Not Page.IsPostBack Then

            ' A false or missing rights flag takes the restricted branch, because a missing
            ' session value compares equal to False here.
            If Session("jwgl_log_tf") = False Then

                ' Within the restricted branch, a user with a non-empty NEJ value keeps these
                ' three links. With an empty or missing value they are disabled as well.
                If Session("jwgl_log_user_NEJ") = "" Then
                    LinkButton2.Enabled = False
                    LinkButton4.Enabled = False
                    Linkbutton8.Enabled = False
                End If

                ' These links are disabled for every restricted user, whatever the NEJ value.
                LinkButton3.Enabled = False
                Linkbutton9.Enabled = False

                LinkButton1.Enabled = False
                LinkButton12.Enabled = False
                LinkButton13.Enabled = False
                LinkButton14.Enabled = False
                LinkButton15.Enabled = False
                LinkButton16.Enabled = False
                Linkbutton11.Enabled = False
                Linkbutton17.Enabled = False
                Linkbutton20.Enabled = False
                Linkbutton21.Enabled = False
                LinkButton24.Enabled = False
                Linkbutton25.Enabled = False
                Linkbutton26.Enabled = False
                Linkbutton27.Enabled = False
            Else
                ' With rights, only these seven links are switched on explicitly. The rest keep
                ' the Enabled state given in the page markup.
                LinkButton2.Enabled = True
                LinkButton3.Enabled = True
                LinkButton4.Enabled = True
                Linkbutton8.Enabled = True
                Linkbutton9.Enabled = True
                Linkbutton11.Enabled = True
                Linkbutton17.Enabled = True
                ' setsqlorvfpboot is defined outside this class. When it is True, LinkButton15 is
                ' disabled even for users with rights.
                If setsqlorvfpboot = True Then
                    LinkButton15.Enabled = False
                End If


            End If

            ' SCHOOL_NAME comes from outside this class and is prefixed to the platform title.
            Label2.Text = SCHOOL_NAME & "综合信息平台"

        End If
    End Sub
    ''' <summary>
    ''' Each handler below only moves the request to another page. Whether a visitor can use one
    ''' depends on the Enabled state set in Page_Load or in the markup. Links that Page_Load never
    ''' touches (5, 6, 7, 10, 18, 19, 22, 23) stay as the markup leaves them for every logged-in
    ''' user.
    ''' </summary>
    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click

        Server.Transfer("MYSCHOOL.aspx")

    End Sub


    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click

        Server.Transfer("MYQS.aspx")
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click

        Server.Transfer("MYHULIST.aspx")

    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click

        Server.Transfer("ADDEDITHU.aspx")

    End Sub

    Private Sub Linkbutton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton7.Click
        Server.Transfer("MYQSLIST.aspx")
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        Server.Transfer("ADDEDITLJS.aspx")
    End Sub

    Private Sub Linkbutton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton8.Click

        Server.Transfer("MYDEYEPY.aspx")

    End Sub

    Private Sub Linkbutton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton9.Click
        Server.Transfer("MYpisf.aspx")
    End Sub


    Private Sub LinkButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton10.Click
        ' Unlike the other links, this sends the browser a redirect to the index page one folder
        ' up. That starts a new request, and the address shown in the browser changes.
        Response.Redirect("../index.aspx")
    End Sub

    Private Sub LinkButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton6.Click
        Server.Transfer("MYLJSLIST.aspx")
    End Sub

    ''' <summary>
    ''' The handler name does not match the control name Linkbutton11. Only the Handles clause ties
    ''' the two together.
    ''' </summary>
    Private Sub LinkButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton11.Click
        Server.Transfer("newdataloca.aspx")
    End Sub

    Private Sub LinkButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton12.Click
        Server.Transfer("WEBKIM.aspx")
    End Sub

    Private Sub LinkButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton13.Click
        Server.Transfer("WEBNEJ.aspx")
    End Sub

    Private Sub LinkButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton14.Click
        Server.Transfer("WEBPBJ.aspx")
    End Sub

    Private Sub LinkButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton15.Click
        Server.Transfer("JWGLHUSJBY.aspx")
    End Sub

    Private Sub LinkButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton16.Click
        Server.Transfer("myJWGL_LOG1.ASPX")
    End Sub

    Private Sub Linkbutton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton17.Click
        Server.Transfer("ADDEDITCSD.ASPX")
    End Sub

    Private Sub Linkbutton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton18.Click
        Server.Transfer("ADDCSDJFZJ.ASPX")
    End Sub

    Private Sub Linkbutton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton19.Click
        Server.Transfer("SERVERCSDJFZJ.ASPX")
    End Sub

    Private Sub Linkbutton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton20.Click
        Server.Transfer("EXCELDATAGOTOWEB.ASPX")
    End Sub

    Private Sub Linkbutton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton21.Click
        Server.Transfer("QSTOLYZJW.ASPX")
    End Sub

    Private Sub Linkbutton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton22.Click
        Server.Transfer("JWGLUSERNAME.ASPX")
    End Sub

    Protected Sub Linkbutton23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton23.Click
        Server.Transfer("mydeyepyserver.aspx")
    End Sub

    Protected Sub LinkButton24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton24.Click
        Server.Transfer("MYQSCREAT.aspx")
    End Sub

    Protected Sub Linkbutton25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton25.Click
        Server.Transfer("MYQSLISTCHECK.aspx")
    End Sub

    Protected Sub Linkbutton26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton26.Click
        Server.Transfer("MYJCBW.aspx")
    End Sub

    Protected Sub Linkbutton27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Linkbutton27.Click
        ' As in the other handlers, Server.Transfer ends this page's execution once the target
        ' page has run, so any code placed after it would not execute.
        Server.Transfer("MYBZN.aspx")
    End Sub
End Class
