' Passes this page and the file data, type, length and name held in the 12-suffixed session
' entries to deliverfile on every load.
Imports System.IO.StringReader
Imports System.Data.SqlClient

Public Class IMAGELIST12
    Inherits System.Web.UI.Page

#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '不要删除或移动这个过程的任何代码。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error raised during the call is skipped, so no error page is shown.
        On Error Resume Next
        Call deliverfile(Me.Page, Session("MYFILEDATA12"), Session("MYFILETYPE12"), Session("MYFILELEN12"), Session("MYFILENAME12"))

    End Sub

End Class
