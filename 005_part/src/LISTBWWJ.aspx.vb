' Shows one stored document record on the page and lets the user download its attached content.
' Page_Load first checks a session flag, then on the first request LOCA reads the row selected by
' Session("LOCAPAGE") through READ_table, fills the labels and raises the record's hit count.
' LinkButton1_Click runs LOCAFILE, which reads the same row again and hands its bytes to
' deliverfile. Two helper functions build small HTML pages from byte or text content.
Imports System.Data.SqlClient
Partial Public Class LISTBWWJ
    Inherits System.Web.UI.Page


#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '在此处放置初始化页的用户代码
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing session value also compares equal to False here, so visitors without the flag
        ' get the message; Response.End stops the request, so LOCA never runs for them.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Postbacks such as the LinkButton click skip LOCA, so the record is not reread and the
        ' hit count is not raised twice.
        If Page.IsPostBack = False Then
            Call LOCA()
        End If

    End Sub
    Private Sub LOCA()
        ' Any failing statement is skipped and execution continues with the next one, so Label2
        ' still receives whatever tempcon holds at that point.
        On Error Resume Next
        Dim myt As DataTable
        Dim mysql As String
        Dim tempcon As String = ""
        Dim temptitle As String
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '定位
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        myt = READ_table(Session("LOCAPAGE"), sqlconnid)
        ' Only a result of exactly one row fills the page; with zero or several rows, Label1 and
        ' Label3 keep their markup text and Label2 is set to an empty string.
        If myt.Rows.Count = 1 Then
            Me.Label1.Text = Server.HtmlEncode(Convert.ToString(myt.Rows(0).Item("文件标题")))
            tempcon = "  文件作者： " & Server.HtmlEncode(Convert.ToString(myt.Rows(0).Item("文件作者")))
            ' A zero file length means there is nothing to download, so the link is both disabled
            ' and hidden.
            If myt.Rows(0).Item("文件长度") = 0 Then
                Me.LinkButton1.Enabled = False
                Me.LinkButton1.Visible = False
            End If
            tempcon = tempcon & "     " & "  发文部门:  " & Server.HtmlEncode(Convert.ToString(myt.Rows(0).Item("文件部门")))
            temptitle = myt.Rows(0).Item("内容题要")

            Dim filelong As Integer = 0
            Dim myconten() As Byte
            Dim filetype As String
            Dim filename As String

            filelong = myt.Rows(0).Item("文件长度")
            filetype = myt.Rows(0).Item("文件格式")
            filename = myt.Rows(0).Item("文件名称")
            ReDim myconten(filelong)
            myconten = myt.Rows(0).Item("文件内容")

            Me.Label3.Text = Server.HtmlEncode(temptitle)
           
            ' The spaces are added in front, giving author, then department, then date in Label2;
            ' the date is the only part not HTML-encoded.
            tempcon = "     " & tempcon & "  发文时间:  " & Convert.ToString(myt.Rows(0).Item("发布日期"))
            Dim myid As Integer
            ' The id is read before the table is disposed because the update below needs it.
            myid = myt.Rows(0).Item("id")
            myt.Dispose()

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '点击次数修改 
            ' The count rises by one in the database itself; a missing or -1 count is written as 1.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            mysql = "update " & Session("MYSQLDATANAME") & "  set 点击次数=case when coalesce(点击次数,-1)=-1 then 1 else 点击次数+1 end where id=" & myid


            ' This runs only inside the one-row branch, so each first load of a found record adds
            ' exactly one click.
            INasDEL(mysql, sqlconnid)
            
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '定位完成
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Me.Label2.Text = tempcon

    End Sub

    ''' <summary>
    ''' Rereads the record at click time because none of LOCA's local values survive the postback.
    ''' </summary>
    Private Sub LOCAFILE()
        On Error Resume Next
        Dim myt As DataTable
        Dim mybyte() As Byte
        Dim filelong As Integer = 0
        Dim filetype As String
        Dim filename As String

        filetype = ""
        filename = ""
        myt = READ_table(Session("LOCAPAGE"), sqlconnid)
        If myt.Rows.Count = 1 Then
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '定位
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '示例文件长度
            filelong = myt.Rows(0).Item("文件长度")
            filetype = myt.Rows(0).Item("文件格式")
            filename = myt.Rows(0).Item("文件名称")
            ReDim mybyte(filelong)
            mybyte = myt.Rows(0).Item("文件内容")
        End If
        ' filelong stays 0 when the row count is not 1 or the stored length is 0, so nothing is
        ' delivered in either case.
        If filelong <> 0 Then
            mybyte = myt.Rows(0).Item("文件内容")
            deliverfile(Page, mybyte, filetype, filelong, filename)
        End If
        myt.Dispose()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '定位完成
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    End Sub

    Private Sub LinkButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Call LOCAFILE()
    End Sub

    Private Function imagetohtml(ByVal mydata() As Byte, ByVal filecoun As Integer, ByVal imagename As String) As String
        Dim rfile As String


        Dim imagepath As String
        Dim filename2 As String
        Dim functiontemp As String
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '获取系统IE的临时文件夹
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        filename2 = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)

        rfile = filename2 & "\" & imagename
        ' Dir returns an empty string only when no file of that name exists, so an existing file
        ' is kept and not rewritten.
        If Dir(rfile) = "" Then
            Dim FW As New System.IO.FileStream(rfile, IO.FileMode.Append, System.IO.FileAccess.Write)
            FW.Write(mydata, 0, filecoun)
            FW.Close()
        End If

        ' Backslashes become forward slashes for the URL, e.g. a\b.jpg becomes a/b.jpg.
        imagepath = System.Text.RegularExpressions.Regex.Replace(rfile, "[\\]", "/")

        functiontemp = "<html><body><img border='0'  src=' file:///" & imagepath & " '  width= '160'  height='120'  ></body></html>"


        imagetohtml = functiontemp
    End Function

    ''' <summary>
    ''' For "a b", a line feed, then "c", the result is
    ''' &lt;html&gt;&lt;span&gt;a&amp;nbsp;b&lt;br&gt;c&lt;/span&gt;&lt;/html&gt;; carriage returns
    ''' are copied unchanged.
    ''' </summary>
    Private Function strtohtml(ByVal mytext As String) As String
        Dim I As Integer
        Dim htmlintext As String
        htmlintext = "<html><span>"
        ' Mid is 1-based; line feeds become <br>, spaces become &nbsp;, and everything else is
        ' copied unchanged.
        For I = 1 To Len(mytext)
            If Mid(mytext, I, 1) = Convert.ToChar(10) Then
                htmlintext = htmlintext & "<br>"
            ElseIf Mid(mytext, I, 1) = " " Then
                htmlintext = htmlintext & "&nbsp;"
            Else
                htmlintext = htmlintext & Mid(mytext, I, 1)
            End If

        Next
        htmlintext = htmlintext & "</span></html>"
        strtohtml = htmlintext
    End Function
End Class
