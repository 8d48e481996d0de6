' HUIMAGE.aspx, where myhulist's 班级相片 button goes with Session my_sql (学号, 姓名, 班别 of the class's
' students); no code of that name came with the project. Shows their photos (HU 相片) twelve to a page
' through the IMAGELIST1..12 slot pages, as csdserverimageTEACHER shows the teachers'.
Public Class HUIMAGE
    Inherits System.Web.UI.Page
    Protected WithEvents Label3 As Label
    Protected WithEvents LinkButton1, LinkButton2, LinkButton3, LinkButton4, LinkButton5, LinkButton6 As LinkButton
    Protected WithEvents DataList1 As DataList

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("jwgl_log_user") = "" Then
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        If Not Page.IsPostBack Then
            MYLOAD_PAGE(1)
        End If
    End Sub

    ' Shows page n (kept within the pages there are) and puts each student's photo into the Session
    ' keys of its slot: the k-th student of a page is IMAGELISTk.ASPX.
    Private Sub MYLOAD_PAGE(ByVal n As Integer)
        Dim hu As DataTable = READ_table(Session("my_sql"), sqlconnid)
        Dim pagecount As Integer = (hu.Rows.Count + 11) \ 12
        n = Math.Max(1, Math.Min(n, pagecount))
        Session("currentpage") = n
        Dim dat As New DataTable
        dat.Columns.Add("相片路径")
        dat.Columns.Add("姓名")
        Dim i, it As Integer
        For i = (n - 1) * 12 To Math.Min(hu.Rows.Count, n * 12) - 1
            it = i Mod 12 + 1
            Dim photo As New DataTable
            Dim myadapter As New SqlClient.SqlDataAdapter("SELECT 相片,相片长度,相片格式,相片名称 FROM HU WHERE 学号=@no AND 姓名=@name AND 班别=@bj", sqlconnid)
            myadapter.SelectCommand.Parameters.AddWithValue("@no", hu.Rows(i).Item("学号"))
            myadapter.SelectCommand.Parameters.AddWithValue("@name", hu.Rows(i).Item("姓名"))
            myadapter.SelectCommand.Parameters.AddWithValue("@bj", hu.Rows(i).Item("班别"))
            myadapter.Fill(photo)
            If photo.Rows.Count = 1 Then
                Session("MYFILEDATA" & it) = photo.Rows(0).Item("相片")
                Session("MYFILETYPE" & it) = photo.Rows(0).Item("相片格式")
                Session("MYFILELEN" & it) = photo.Rows(0).Item("相片长度")
                Session("MYFILENAME" & it) = photo.Rows(0).Item("相片名称")
            Else
                Session("MYFILEDATA" & it) = Nothing
            End If
            dat.Rows.Add("IMAGELIST" & it & ".ASPX", Trim(hu.Rows(i).Item("学号").ToString) & " " & Trim(hu.Rows(i).Item("姓名").ToString))
        Next
        DataList1.DataSource = dat
        DataList1.DataBind()
        Label3.Text = "第 " & n & "页 / 共 " & pagecount & "页(共有 " & hu.Rows.Count & " 学生)"
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        MYLOAD_PAGE(1)
    End Sub

    Private Sub LinkButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton2.Click
        MYLOAD_PAGE(Session("currentpage") - 1)
    End Sub

    Private Sub LinkButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton3.Click
        MYLOAD_PAGE(Session("currentpage") + 1)
    End Sub

    Private Sub LinkButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton4.Click
        MYLOAD_PAGE(Integer.MaxValue)
    End Sub

    Private Sub LinkButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton5.Click
        Server.Transfer("MYHULIST.aspx")
    End Sub

    Private Sub LinkButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton6.Click
        Server.Transfer("MYMAIN.aspx")
    End Sub
End Class
