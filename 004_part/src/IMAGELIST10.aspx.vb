''' <summary>
''' Sends back a file kept in session under the keys ending in 10, passing the stored data, type,
''' length and name to deliverfile together with this page; any error raised on the way is skipped.
''' </summary>
Public Class IMAGELIST10
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: Web 窗体设计器要求使用该调用。
        '不要使用代码编辑器修改它。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA10"), Session("MYFILETYPE10"), Session("MYFILELEN10"), Session("MYFILENAME10"))
    End Sub

End Class
