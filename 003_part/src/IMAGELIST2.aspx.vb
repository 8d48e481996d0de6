Public Class IMAGELIST2
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA2"), Session("MYFILETYPE2"), Session("MYFILELEN2"), Session("MYFILENAME2"))
    End Sub

End Class
