' imageout.aspx: streams the picture or file a page put into Session MYFILEDATA/TYPE/LEN/NAME (no slot
' number), as the IMAGELISTn pages do for their slots; the school profile, student, teacher, leader and
' chart pages show it through ImageUrl "imageout.aspx".
Public Class imageout
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        deliverfile(Page, Session("MYFILEDATA"), Session("MYFILETYPE"), Session("MYFILELEN"), Session("MYFILENAME"))
    End Sub

End Class
