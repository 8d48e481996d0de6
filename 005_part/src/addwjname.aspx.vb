' addwjname.ASPX, where wjnameserver sends an administrator who ticks 编辑 (Session CheckEditORaddi
' True, the row in Session("LOCAPAGE")); opened otherwise, it adds a resource with its file to the
' table in Session("MYSQLDATANAME") as type Session("LOCATYPE"). Module1's WJNAME_UPDATE saves it.
Public Class addwjname
    Inherits System.Web.UI.Page
    Protected WithEvents TextBox1, TextBox2, TextBox3 As TextBox
    Protected WithEvents DropDownList1, DropDownList2 As DropDownList
    Protected WithEvents File1 As HtmlInputFile
    Protected WithEvents Button1 As Button
    Protected WithEvents ltlAlert As Literal

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Fields are filled only on the first request in edit mode, so a postback keeps what the
        ' user typed. When the lookup in Session("LOCAPAGE") does not return exactly one row, the
        ' form stays blank.
        If Not Page.IsPostBack And Session("CheckEditORaddi") = True Then
            Dim myt1 As DataTable = READ_table(Session("LOCAPAGE"), sqlconnid)
            If myt1.Rows.Count = 1 Then
                TextBox1.Text = myt1.Rows(0)("文件标题").ToString
                TextBox2.Text = myt1.Rows(0)("文件作者").ToString
                ' When the list holds items but not the stored 年级 or 科目 value, setting
                ' SelectedValue throws, and no handler here catches it.
                DropDownList1.SelectedValue = myt1.Rows(0)("年级").ToString
                DropDownList2.SelectedValue = myt1.Rows(0)("科目").ToString
                TextBox3.Text = myt1.Rows(0)("内容题要").ToString
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            ltlAlert.Text = "alert('请录入文件标题')"
            Exit Sub
        End If
        If Trim(TextBox2.Text) = "" Then
            ltlAlert.Text = "alert('请录入作者姓名')"
            Exit Sub
        End If
        Dim myt1 As DataTable
        If Session("CheckEditORaddi") = True Then
            myt1 = READ_table(Session("LOCAPAGE"), sqlconnid)
        Else
            ' This query is used for the table's columns. The added row becomes Rows(0) when the
            ' query returns no row, and the With block below then fills it.
            myt1 = READ_table("select * from " & Session("MYSQLDATANAME") & " where id=0", sqlconnid)
            myt1.Rows.Add(myt1.NewRow())
            ' A new resource takes its type from Session("LOCATYPE") and starts with a click count
            ' of 0. An edited record keeps both of its stored values.
            myt1.Rows(0)("文件类型") = Session("LOCATYPE")
            myt1.Rows(0)("点击次数") = 0
        End If
        With myt1.Rows(0)
            .Item("文件标题") = Trim(TextBox1.Text)
            .Item("文件作者") = Trim(TextBox2.Text)
            .Item("年级") = DropDownList1.SelectedValue
            .Item("科目") = DropDownList2.SelectedValue
            .Item("内容题要") = TextBox3.Text
            ' The publish date is reset to now on every save, edits included.
            .Item("发布日期") = DateTime.Now
            ' File columns change only when a non-empty file is posted, so an edit without a new
            ' file keeps the stored file.
            If File1.PostedFile IsNot Nothing AndAlso File1.PostedFile.ContentLength > 0 Then
                .Item("文件内容") = getbytearrayfromfilefield(File1)
                .Item("文件格式") = filefideldtype(File1)
                .Item("文件长度") = filefideldlength(File1)
                .Item("文件名称") = filefideldfilename(File1)
            End If
        End With
        If WJNAME_UPDATE(myt1, sqlconnid, Session("MYSQLDATANAME")) Then
            ' Edit mode is cleared on success, so a further click on the same page inserts a new
            ' record instead of updating the edited one again.
            Session("CheckEditORaddi") = False
            ltlAlert.Text = "alert('成功上传,谢谢你的支持')"
        Else
            ltlAlert.Text = "alert('上传不成功,请重新上传')"
        End If
    End Sub
End Class
