''' <summary>
''' List of one document table (aspfile/WJBMserver.ASPX, opened by the home-page sections): the
''' caller puts the title in Session("HU_JXTX"), the query in Session("my_sql") and the table in
''' Session("MYSQLDATANAME"). A click opens the detail page, or the edit page for administrators.
''' </summary>
Public Class WJBMserver
    Inherits System.Web.UI.Page
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents CheckBox1 As System.Web.UI.WebControls.CheckBox
    Protected WithEvents DataGrid1 As System.Web.UI.WebControls.DataGrid

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Page.IsPostBack = False Then
            Label1.Text = Session("HU_JXTX")
            CheckBox1.Visible = (Session("SYSTEMADMIN") = True)
            DataGrid1.DataSource = READ_table(Session("my_sql"), sqlconnid)
            DataGrid1.DataBind()
        End If
    End Sub

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged
        Session("LOCAPAGE") = "select * from " & Session("MYSQLDATANAME") & " WHERE ID=" & Convert.ToInt64(Trim(DataGrid1.SelectedItem.Cells(5).Text))
        If CheckBox1.Checked Then
            Session("CheckEditORaddi") = True
            Server.Transfer("addbwwj.ASPX")
        Else
            Session("CheckEditORaddi") = False
            Server.Transfer("LISTBWWJ.ASPX")
        End If
    End Sub

End Class
