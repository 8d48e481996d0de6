''' <summary>
''' Passes the photo HUIMAGE stored under the slot-7 Session keys, with its type, length and name,
''' to deliverfile.
''' </summary>
Public Class IMAGELIST7
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Me.Page, Session("MYFILEDATA7"), Session("MYFILETYPE7"), Session("MYFILELEN7"), Session("MYFILENAME7"))
    End Sub

End Class
