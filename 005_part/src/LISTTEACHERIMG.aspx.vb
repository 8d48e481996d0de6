''' <summary>
''' Shows one teacher record and its stored photo, once the index page's login has set a session
''' flag. On the first load, LOCA reads the record chosen by the "LOCAPAGE" session value, fills the
''' labels and copies the photo's length, format, name and bytes into session keys. Image1 then
''' points at imageout.aspx. Clicking LinkButton1 runs LOCAFILE, which reads the same record again
''' and passes the bytes to deliverfile. Two helpers turn bytes or text into HTML fragments.
''' </summary>
Public Class LISTTEACHERIMG
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
#Region " Web 窗体设计器生成的代码 "

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    '注意: 以下占位符声明是 Web 窗体设计器所必需的。
    '不要删除或移动它。
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        '在此处放置初始化页的用户代码
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '在此处放置用户代码以初始化页面
        ' A missing session value compares equal to False, so visitors who never logged in are
        ' stopped, and Response.End ends the request before LOCA runs.
        If Session("usenamw_index_true") = False Then
            Response.Write("对不起,你不能直接运行本页。请重新运行 INDEX.ASPX 登陆主页")
            Response.End()
        End If
        ' Only the first request fills the page; postbacks such as the download click keep the
        ' label values from view state.
        If Me.Page.IsPostBack = False Then

            Call LOCA()
        End If
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row comes back; zero or several rows leave the labels and image
    ''' unchanged.
    ''' </summary>
    Private Sub LOCA()
        Dim mymsg As String = "<html><span>"
        Dim datar As DataTable
        Dim myerrcoun As Integer
        ' With this handler on, a failing statement is skipped and execution goes on with the next
        ' one.
        On Error Resume Next
        myerrcoun = 0

        datar = READ_table(Session("LOCAPAGE"), sqlconnid)
        If datar.Rows.Count = 1 Then
            Me.Label1.Text = Server.HtmlEncode(datar.Rows(0).Item("姓名") & " " & datar.Rows(0).Item("科组"))
            ' A zero photo length hides the download link, so LOCAFILE is only reached for records
            ' that have a photo.
            If datar.Rows(0).Item("相片长度") = 0 Then
                LinkButton1.Enabled = False
                LinkButton1.Visible = False
            End If
            Dim mymemo As String = datar.Rows(0).Item("备注")
            Dim mydata() As Byte
            Dim myfilelen As Integer = 0
            Dim myfiletype As String
            Dim myfilename As String
            myfilelen = datar.Rows(0).Item("相片长度")
            myfiletype = datar.Rows(0).Item("相片格式")
            myfilename = datar.Rows(0).Item("相片名称")
            ReDim mydata(myfilelen)
            mydata = datar.Rows(0).Item("相片")

            Me.Label3.Text = Server.HtmlEncode(mymemo)

            ' The photo is kept in session so that a later request in the same session can reach
            ' it; the page itself holds only a URL, never the bytes.
            Session("MYFILELEN") = datar.Rows(0).Item("相片长度")
            Session("MYFILETYPE") = datar.Rows(0).Item("相片格式")
            Session("MYFILENAME") = datar.Rows(0).Item("相片名称")
            Session("MYFILEDATA") = datar.Rows(0).Item("相片")
            ' A length of zero means no photo, so the image control is hidden rather than given a
            ' URL.
            If Session("MYFILELEN") = 0 Then
                Me.Image1.Visible = False
            Else
                Me.Image1.ImageUrl = ("imageout.aspx")

            End If

            If myerrcoun = 0 Then
                myerrcoun = 1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the row again rather than using the session copy, so the download follows the current
    ''' table contents.
    ''' </summary>
    Private Sub LOCAFILE()
        Dim datar As DataTable
        Dim st3, myfilename As String
        Dim sr As Integer
        Dim mydata() As Byte
        Dim myfilelen As Integer = 0
        st3 = ""
        myfilename = ""
        On Error Resume Next
        datar = READ_table(Session("LOCAPAGE"), sqlconnid)
        If datar.Rows.Count = 1 Then

            myfilelen = datar.Rows(0).Item("相片长度")
            st3 = datar.Rows(0).Item("相片格式")
            myfilename = datar.Rows(0).Item("相片名称")
            ReDim mydata(myfilelen)
            mydata = datar.Rows(0).Item("相片")
        End If

        ' If no single row was found, myfilelen stays 0 and nothing is delivered.
        If myfilelen <> 0 Then
            mydata = datar.Rows(0).Item("相片")
            deliverfile(Me.Page, mydata, st3, myfilelen, myfilename)
        End If
    End Sub


    Private Sub LinkButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkButton1.Click
        Call LOCAFILE()
    End Sub
    Private Function imagetohtml(ByVal mydata() As Byte, ByVal filecoun As Integer, ByVal imagename As String) As String
        Dim myfilepath, mythmlfilepath, ss As String
        Dim myintertpath As String
        myintertpath = System.Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
        myfilepath = myintertpath & "\" & imagename
        ' Dir returns an empty string when no normal file matches, so an existing file is reused,
        ' not appended to.
        If Dir(myfilepath, FileAttribute.Normal) = "" Then
            Dim files1 As New System.IO.FileStream(myfilepath, IO.FileMode.Append, IO.FileAccess.Write)
            files1.Write(mydata, 0, filecoun)
            files1.Close()
        End If
        ' Backslashes become forward slashes for the URL, for example C:\Cache\a.jpg becomes
        ' C:/Cache/a.jpg.
        mythmlfilepath = System.Text.RegularExpressions.Regex.Replace(myfilepath, "[\\]", "/")
        ss = "<body><p>&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;<img border='0'  src='" & " file:///" & mythmlfilepath & " '  width= '320'  height='240'  ></p></body>"
        imagetohtml = ss
    End Function
    ''' <summary>
    ''' Copies the text one character at a time, turning line feeds into &lt;br&gt; and spaces into
    ''' &amp;nbsp;. For example, "a b", a line feed and "c" give "a&amp;nbsp;b&lt;br&gt;c".
    ''' </summary>
    Private Function strtohtml(ByVal mytext As String) As String
        Dim myr As Integer
        Dim s1, s2 As String
        s2 = ""
        myr = 0
        Dim theconst1 As Integer = 1
        Dim theconst2 As Integer = Len(mytext)
        For myr = theconst1 To theconst2
            s1 = Mid(mytext, myr, 1)
            If s1 = Convert.ToChar(10) Then
                s2 = s2 & "<br>"
            Else
                If s1 = " " Then
                    s2 = s2 & "&nbsp;"
                Else
                    s2 = s2 & Mid(mytext, myr, 1)
                End If
            End If
        Next

        strtohtml = s2
    End Function
End Class
