''' <summary>
''' Passes the photo HUIMAGE stored under the slot-8 Session keys, with its type, length and name,
''' to deliverfile.
''' </summary>
Public Class IMAGELIST8
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA8"), Session("MYFILETYPE8"), Session("MYFILELEN8"), Session("MYFILENAME8"))
    End Sub

End Class
