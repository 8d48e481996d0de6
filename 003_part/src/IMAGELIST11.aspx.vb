Public Class IMAGELIST11
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA11"), Session("MYFILETYPE11"), Session("MYFILELEN11"), Session("MYFILENAME11"))
    End Sub

End Class
