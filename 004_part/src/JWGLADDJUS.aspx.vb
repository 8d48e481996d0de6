''' <summary>
''' Lets the server installation be registered. On first load it decrypts a stored registration file
''' and compares its number with a value computed from the machine code getval. If there is no file
''' or the number doesn't match, it shows that machine code. Button1_Click checks a typed code with
''' the same formula and, if it matches, saves it encrypted, so later loads see the page as
''' registered while the file stays in the DATA folder.
''' </summary>
Public Class JWGLADDJUS
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Button2 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Shadows ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

#Region " Web Form Designer Generated Code "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要将修改放在此放置于此处的代码中
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        If Not Page.IsPostBack Then
            ' Dir gives an empty result when the file is absent, so a missing file goes straight
            ' to showing the machine code.
            If Dir(MY_FILEPATH & "\DATA\注册码.JWGL") <> "" Then
                Dim getregcode As Integer = 523782343
                Dim regodenum As Integer = 0
                Dim srt1 As String
                ' Any failure while decrypting or parsing leaves regodenum at 0, and Val also
                ' gives 0 for non-numeric text, so a damaged file is reported as an incorrect code
                ' instead of raising an error.
                Try
                    srt1 = Trim(DecryptFile1(MY_FILEPATH & "\DATA\注册码.JWGL", "bghdsong"))
                    regodenum = Val(srt1)
                Catch ss As Exception
                    regodenum = 0
                End Try
                ' This formula must stay identical to the one in Button1_Click, or a code accepted
                ' there would be rejected here on the next load.
                If Math.Abs(Int((getval - getregcode) / 4)) + 245 = regodenum Then
                    Label2.Text = "已注册为正式用户 "
                    ' Once the stored code is valid, registering again is blocked.
                    Button1.Enabled = False
                Else
                    Label4.Text = "注册码不正确，请重新注册。"
                    ' Str puts a leading space before a non-negative number.
                    Label2.Text = "服务器端机器码: " & Str(getval)
                End If
            Else
                Label2.Text = "服务器端机器码: " & Str(getval)
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim restlastget As Int16 = 0
        Dim getregcode As Integer = 523782343
        ' Val reads only the leading numeric part of the trimmed text, so trailing non-digits are
        ' ignored and an empty box counts as 0.
        If Math.Abs(Int((getval - getregcode) / 4)) + 245 = Val(Trim(TextBox1.Text)) Then
            ' Only a matching code is written, and it uses the same key Page_Load decrypts with,
            ' so the next fresh load shows the registered state.
            EncryptFile1(Trim(TextBox1.Text), MY_FILEPATH & "\DATA\注册码.JWGL", "bghdsong")
            Label4.Text = "注册成功,多谢您使用本软件。请不要删除本系统文件,否则须重新获得注册码 ！！！"
        Else
            Label4.Text = "注册不成功,请重新注册码"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Response.Redirect("../index.aspx")
    End Sub
End Class
