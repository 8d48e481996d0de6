Imports System.data.sqlclient
Imports System.IO
Imports System.Text.RegularExpressions
Partial Public Class LISTCSDJFZJ
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState


    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

#End Region

    '在此处放置用户代码以初始化页面
    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        If Session("jwgl_log_user") = "" Then
            ' When the session holds no logged-in user value, a notice is written and Response.End
            ' stops the request, so LOCA never runs for that visitor.
            Response.Write("对不起,你可能是非法用户,不能直接运行本页。或者你已关闭主页窗口,请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Postbacks come from the two link buttons; the labels keep their earlier text through
        ' view state, so the record is read only on the first request.
        If Me.Page.IsPostBack = False Then
            LOCA()
        End If
    End Sub
    Sub LOCA()
        ' Any failing step, such as a missing session key or a null column, is skipped and the
        ' next line runs, so the labels can end up only partly filled.
        On Error Resume Next

        Dim mytable As DataTable
        Dim htmltext As String
        Dim detail As String = ""
        '------------------------
        mytable = READ_table(Session("LOCAPAGE"), sqlconnid)
        '------------------------
        If mytable.Rows.Count = 1 Then
            ' The four columns are joined with no separator and then HTML-encoded, so Label1 shows
            ' them as plain text.
            Label1.Text = Server.HtmlEncode(mytable.Rows(0).Item("学年度") & mytable.Rows(0).Item("学期") & mytable.Rows(0).Item("姓名") & mytable.Rows(0).Item("类型"))
            detail = "  科目： " & mytable.Rows(0).Item("科目")
            htmltext = mytable.Rows(0).Item("内容")
            ' The stored content goes into Label3 without encoding, so any markup saved in it is
            ' rendered by the browser.
            Label3.Text = htmltext
            ' A zero file length hides and disables the download link, so LOCAFILE cannot be
            ' reached for records without an attachment.
            If mytable.Rows(0).Item("文件长度") = 0 Then
                LinkButton1.Enabled = False
                LinkButton1.Visible = False
            End If
            LinkButton1.Text = Server.HtmlEncode(mytable.Rows(0).Item("文件名称"))
            detail = "     " & detail & "  发文时间:  " & Convert.ToString(mytable.Rows(0).Item("发布日期"))
            '-----------------------------------------------------------
        End If
        ' detail is still empty unless exactly one row came back, which leaves Label2 blank.
        Label2.Text = Server.HtmlEncode(detail)
        mytable.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the bytes into the Internet cache folder under the given name and returns a page that
    ''' shows that file as a 160 by 120 image.
    ''' </summary>
    Private Function imagetohtml(ByVal mydata() As Byte, ByVal filecoun As Integer, ByVal imagename As String) As String
        Dim perm As String = _
        System.Environment.GetFolderPath( _
        Environment.SpecialFolder.InternetCache)
        Dim filepath As String
        filepath = perm & "\" & imagename

        ' Dir returns an empty name when no matching file exists, so a file already saved under
        ' this name is reused and not rewritten.
        If Dir(filepath, FileAttribute.Normal) = "" Then
            Dim objstream As New FileStream(filepath, FileMode.Append, FileAccess.Write)
            objstream.Write(mydata, 0, filecoun)
            objstream.Close()
        End If

        Dim newfilepath As String = Regex.Replace(filepath, "[\\]", "/")
        imagetohtml = "<html>" & "<body>" & "<img border='0' " & _
        " src=" & "' " & "file:///" & newfilepath & " " & "'" & " " & _
        " width= " & "'" & "160" & "' " & " height=" & "'" & "120" & _
        "' " & " " & ">" & "</body>" & "</html>"
    End Function
    Private Function strtohtml(ByVal mytext As String) As String
        Dim a As String
        Dim j As Integer
        a = "<html>" & "<span>"
        '找回车符号，并改为<br>
        For j = 1 To Len(mytext)
            ' Mid is 1-based, and each character is checked on its own; a carriage return (13) is
            ' copied unchanged.
            If Mid(mytext, j, 1) = Convert.ToChar(10) Then    '  查回车符，则换行
                a = a & "<br>"

            ElseIf Mid(mytext, j, 1) = " " Then ' 查空格号，并改为html的&nbsp;
                a = a & "&nbsp;"
            Else
                a = a & Mid(mytext, j, 1)
            End If
        Next
        '-------------------------------------------------        
        a = a & "</span>" & "</html>"
        Strtohtml = a
    End Function

    Private Sub Linkbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linkbutton2.Click
        ' Server.Transfer runs the other page within this request, so the browser address does not
        ' change.
        Server.Transfer("SERVERCSDJFZJ.ASPX")
    End Sub
    Private Sub LOCAFILE()
        On Error Resume Next
        Dim data() As Byte
        Dim fileaccess As Integer = 0
        Dim format As String = ""
        Dim filename As String = ""


        Dim mytable As DataTable
        '------------------------
        mytable = READ_table(Session("LOCAPAGE"), sqlconnid)

        '------------------------
        If mytable.Rows.Count = 1 Then
            fileaccess = mytable.Rows(0).Item("文件长度")
            format = mytable.Rows(0).Item("文件格式")
            filename = mytable.Rows(0).Item("文件名称")
            ' ReDim allocates fileaccess+1 bytes, but the next line replaces the array with the
            ' column value.
            ReDim data(fileaccess)
            data = mytable.Rows(0).Item("文件内容")
        End If
        ' fileaccess stays 0 when no single row was read, so nothing is sent to deliverfile.
        If fileaccess <> 0 Then
            data = mytable.Rows(0).Item("文件内容")
            '-----------------------
            deliverfile(Page, data, format, fileaccess, filename)
        End If
        mytable.Dispose()
        '   -----------------------
    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        LOCAFILE()
    End Sub

End Class
