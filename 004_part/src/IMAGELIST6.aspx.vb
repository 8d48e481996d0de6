' On page load, passes the file bytes, type, length and name kept in session state to deliverfile
' along with the page.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Partial Public Class IMAGELIST6
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(sender As Object, e As EventArgs) Handles Me.Init
        ' CODEGEN: 该调用是 ASP.NET Web 窗体设计器所必需的。
        InitializeComponent()
    End Sub


    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' If a session entry is missing or a cast fails, the error is ignored and the load simply
        ' ends.
        On Error Resume Next
        deliverfile(Page, CType(Session("MYFILEDATA6"), Byte()), CStr(Session("MYFILETYPE6")), CInt(Session("MYFILELEN6")), CStr(Session("MYFILENAME6")))

    End Sub

End Class
