Public Class IMAGELIST4
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA4"), Session("MYFILETYPE4"), Session("MYFILELEN4"), Session("MYFILENAME4"))
    End Sub

End Class
