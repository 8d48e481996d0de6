''' <summary>
''' Sends the file held in the session slots ending in 1 (data, content type, length, name) to the
''' browser through deliverfile, ignoring any error from that call.
''' </summary>
Public Class IMAGELIST1
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求该方法调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置初始化页的用户代码
        On Error Resume Next
        deliverfile(Page, Session("MYFILEDATA1"), Session("MYFILETYPE1"), Session("MYFILELEN1"), Session("MYFILENAME1"))
    End Sub

End Class
