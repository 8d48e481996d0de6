Public Class IMAGELIST3
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA3"), Session("MYFILETYPE3"), Session("MYFILELEN3"), Session("MYFILENAME3"))
    End Sub

End Class
