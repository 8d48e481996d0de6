''' <summary>
''' Tracks visitors: application state holds a live count of sessions, raised in Session_Start and
''' lowered in Session_End. Row 1 of table chjwgl keeps a lasting total that each new session reads,
''' adds one to and writes back through READ_table and INasDEL. All changes to shared state run
''' under Application.Lock, so sessions starting at the same time update the total one at a time
''' within this application. The new total is stored in the session as a greeting, and the greeting
''' shows an empty number if the row is missing or the read fails.
''' </summary>
Public Class [Global]
    Inherits System.Web.HttpApplication

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)

        Dim setdata As System.AppDomain
        setdata = System.AppDomain.CurrentDomain
        ' Sets the AppDomain flag that SQL Server Compact checks before it will run inside an
        ' ASP.NET host, so it has to be set at startup, before any Compact connection opens.
        setdata.SetData("SQLServerCompactEditionUnderWebHosting", True)

        '在应用程序启动时引发
        Application.Lock()
        Application("visitor_num") = 0
        Application.UnLock()
    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        Dim tmp_count As Long
        Dim tmp6 As String
        Dim tmp3 As String
        Dim tmp5 As String
        tmp5 = ""
        tmp3 = ""
        tmp6 = ""

        Dim tjstr As String

        '在会议过程开始时引发
        Application.Lock()
        Application("visitor_num") = Application("visitor_num") + 1
        Application.UnLock()
        ' Timeout is in minutes, so 4800 keeps an idle session alive for 80 hours.
        Session.Timeout = 4800
        Session("LOCAPAGE") = ""
        Session("LOCATYPE") = ""
        Session("USERNAME") = ""
        Session("USETF") = False
        Session("usenamw_index_true") = False

        Application.Lock()
        Try
            sqlconnid = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & Me.Server.MapPath("data/sqldata2011.MDF") & ";Integrated Security=True;Connect Timeout=60;User Instance=True"

            tjstr = "select * from chjwgl where id=1"
            Dim tmp1 As DataTable = READ_table(tjstr, sqlconnid)
            If tmp1.Rows.Count <> 0 Then
                tmp6 = Trim(tmp1.Rows(0)("allcoun"))
                ' Val reads leading digits and gives 0 for text that is not numeric. For example,
                ' "41" gives 41, and tmp3 becomes "42". tmp_count is a Long, so totals past
                ' 32767 still advance.
                tmp_count = Val(tmp6)
                ' Str puts a leading space before a non-negative number, so Str(42) is " 42" and
                ' Trim is needed before the value goes into the SQL.
                tmp3 = Trim(Str(tmp_count + 1))
                tjstr = "update CHJWGL set allcoun='" & tmp3 & "'  WHERE ID=1"
                INasDEL(tjstr, sqlconnid)
            End If

        Catch EX As Exception
            Me.Response.Write("重要提示：如果Webschool目录是NTFS格式,所以在安装完后 必须设置文件夹 Webschool--属性---共享安全---USERS 用户的 '写入' 权限")
        Finally
            ' Session_Start holds the lock across the database call, so it is released here even
            ' when the query throws.
            Application.UnLock()
        End Try
        Session("MY_COUN_ID") = "你是第：" & tmp3 & "  访问者"
    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        '在每个请求的开始处引发
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        'On AuthenticateRequest
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        '在出现错误时引发
    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        '在会话结束时引发
        Application.Lock()
        Application("visitor_num") = Application("visitor_num") - 1
        Application.UnLock()
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        '在应用程序结束时引发
    End Sub

End Class
