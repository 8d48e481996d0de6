' Webmenu2: footer of the public pages under aspfile/, the same lines as the home page's footer
' (Webindex2): version and copyright, and the online count.
Public Class Webmenu2
    Inherits System.Web.UI.UserControl

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "版本号:" + SFWVILISBN + " 软件设计:elsaro   版权所有:   " + SCHOOL_NAME + " 2005--" & Date.Now.Year
        Label2.Text = "目前在线人数：" & Application("visitor_num") & "  人 ;  " & Session("MY_COUN_ID")
    End Sub
End Class
