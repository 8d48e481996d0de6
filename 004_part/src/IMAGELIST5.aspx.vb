Partial Public Class IMAGELIST5
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器需要该方法调用
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' On Error Resume Next skips any error raised while reading the session or inside deliverfile,
    ''' so this handler ends without throwing.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面
        On Error Resume Next
        ' Data, type, length and name come from the four session entries ending in 5, so they must
        ' already be set in this session.
        deliverfile(Me.Page, Session("MYFILEDATA5"), Session("MYFILETYPE5"), Session("MYFILELEN5"), Session("MYFILENAME5"))
    End Sub

End Class
