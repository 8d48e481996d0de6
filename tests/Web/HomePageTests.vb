' Jobs of the home page, its licence check, the portal users and the 教务管理 login, through the running
' site (site/start.sh, http://127.0.0.1:8080/). Runs first: on a fresh database it fills the school profile the
' first run asks for.
<TestFixture, Order(1)>
Public Class HomePageTests
    Private Shared ReadOnly SiteUrl As New Uri("http://127.0.0.1:8080/")
    ''' <summary>
    ''' The site folder lies four levels above the test binaries. Sql uses it for the database file,
    ''' and the NTLM default uses it for run/ntlm_user.
    ''' </summary>
    Private Shared ReadOnly SiteDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site"))

    ' A browser with a cookie jar; Post sends back the last page's form with its hidden fields.
    Private Class Browser
        ''' <summary>
        ''' One jar serves every request of a Browser, so its Opens and Posts share one server
        ''' session; a new Browser starts a new session.
        ''' </summary>
        Private ReadOnly Jar As New Net.CookieContainer
        Public Url As Uri = SiteUrl
        Public Html As String = ""

        Public Function Open(url As String, Optional form As Byte() = Nothing, Optional type As String = Nothing) As String
            ' The url is resolved against the last response's address, so relative links and form
            ' actions resolve as they would on that page.
            Dim req = CType(Net.WebRequest.Create(New Uri(Me.Url, url)), Net.HttpWebRequest)
            req.CookieContainer = Jar
            If form IsNot Nothing Then
                req.Method = "POST"
                req.ContentType = type
                Using s = req.GetRequestStream() : s.Write(form, 0, form.Length) : End Using
            End If
            Using resp = req.GetResponse(), r As New StreamReader(resp.GetResponseStream())
                ' Url takes the final address after any redirects, and later relative requests
                ' start from there.
                Me.Url = resp.ResponseUri
                Html = r.ReadToEnd()
            End Using
            Return Html
        End Function

        ' Posts the page's first form as a browser does (its own hidden fields and action, multipart, an empty part for each file box).
        Public Function Post(ParamArray fields As String()) As String
            Dim all As New Dictionary(Of String, String)
            Dim form = Text.RegularExpressions.Regex.Match(Html, "<form[^>]*>.*?</form>", Text.RegularExpressions.RegexOptions.Singleline).Value
            ' Only hidden inputs, such as the view state, are copied from the page. Visible fields
            ' are sent only when they are passed in fields.
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(form, "<input[^>]*type=""hidden""[^>]*>")
                all(Attr(m.Value, "name")) = Attr(m.Value, "value")
            Next
            ' fields holds name/value pairs that override hidden fields of the same name. An odd
            ' count throws when it reaches fields(i + 1).
            For i = 0 To fields.Length - 1 Step 2 : all(fields(i)) = fields(i + 1) : Next
            Dim body As New Text.StringBuilder
            For Each f In all
                ' Each field becomes one part, delimited by the boundary b that the content type
                ' below declares.
                body.Append("--b" & vbCrLf & "Content-Disposition: form-data; name=""" & f.Key & """" & vbCrLf & vbCrLf & f.Value & vbCrLf)
            Next
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(form, "<input[^>]*type=""file""[^>]*>")
                ' Each file box goes as an empty part with an empty filename, which is what a
                ' browser sends when no file is chosen.
                body.Append("--b" & vbCrLf & "Content-Disposition: form-data; name=""" & Attr(m.Value, "name") & """; filename=""""" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & vbCrLf & vbCrLf)
            Next
            body.Append("--b--" & vbCrLf)
            Dim action = Attr(Text.RegularExpressions.Regex.Match(form, "<form[^>]*>").Value, "action")
            ' Posting goes through Open, so the response becomes the new Html and Url, ready for
            ' the next Post.
            Return Open(action, Text.Encoding.UTF8.GetBytes(body.ToString()), "multipart/form-data; boundary=b")
        End Function

        ' The captcha as the page shows it: the text of the button next to the box.
        Public Function Captcha(button As String) As String
            ' The captcha is read from the page currently held, so it must come from the page that
            ' carries the login form. It is empty if no input has that id.
            Return Attr(Text.RegularExpressions.Regex.Match(Html, "<input[^>]*id=""" & button & """[^>]*>").Value, "value")
        End Function

        Private Shared Function Attr(tag As String, name As String) As String
            ' Only double-quoted attributes are found; an absent attribute gives "". Entities are
            ' decoded, so the text comes back as shown.
            Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
        End Function
    End Class

    Friend Shared Function Sql(text As String, ParamArray values As Object()) As Object
        ' NTLM_USER_FILE is set before the connection opens, unless the environment already
        ' provides it.
        If Environment.GetEnvironmentVariable("NTLM_USER_FILE") Is Nothing Then Environment.SetEnvironmentVariable("NTLM_USER_FILE", Path.Combine(SiteDir, "run/ntlm_user"))
        Using cn As New SqlClient.SqlConnection("Data Source=.\SQLEXPRESS;AttachDbFilename=" & Path.Combine(SiteDir, "data/sqldata2011.MDF") & ";Integrated Security=True;Connect Timeout=60;User Instance=True"),
              cmd As New SqlClient.SqlCommand(text, cn)
            For i = 0 To values.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, values(i)) : Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Tag() As String
        ' The T prefix plus eight hex digits of a new GUID gives names that differ between tests
        ' and between runs.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    <OneTimeSetUp>
    Public Sub FirstRun()
        Dim b As New Browser
        ' A home page that asks for 学校基本情况 is answered once with a school name; otherwise the
        ' profile step is skipped.
        If b.Open("INDEX.ASPX").Contains("学校基本情况") Then
            b.Post("TextBox2", "示例中学", "Button1", "新增")
            StringAssert.Contains("数据新增成功", b.Html)
        End If
        ' The first counted load writes the machine code into bin/App_Webjvbrhlbwr.dll: Mono restarts the application
        ' at once (sessions end) and that request may get no answer.
        If File.Exists(Path.Combine(SiteDir, "bin/App_Webjvbrhlbwr.dll")) Then Return
        Dim first = Net.WebRequest.Create(New Uri(SiteUrl, "INDEX.ASPX"))
        ' The request may get no answer, so a 5-second timeout bounds it. Its WebException is
        ' expected and ignored, and the sleep gives the restarted application time before the
        ' first test.
        first.Timeout = 5000
        Try
            first.GetResponse().Close()
        Catch ex As Net.WebException
        End Try
        Threading.Thread.Sleep(3000)
    End Sub

    <Test>
    Public Sub TrialCountsEachHomeLoadAndEndsAfter900()
        ' Both counters are saved and written back in Finally, so later tests and runs see the
        ' original trial state.
        Dim saved = {Sql("select mystr from counname where id=1"), Sql("select usecoun from CHJWGL where id=1")}
        Try
            ' The counter 898 sits between the fixed digits and is encrypted with Module1.Encrypt.
            ' Both tables get the same value.
            Dim count898 = 校园资源信息管理系统.Module1.Encrypt("12345" & "898" & "54321", "YOURKEY1")
            Sql("update counname set mystr=@p0 WHERE ID=1", count898)
            Sql("update CHJWGL set USECOUN=@p0 WHERE ID=1", count898)
            Dim b As New Browser
            ' Starting from 898, the first two loads still show 试用版 and the third shows 试用期已满.
            ' This is the test name's "ends after 900", with each home load counting one.
            StringAssert.Contains("试用版", b.Open("/INDEX.ASPX"))
            StringAssert.Contains("试用版", b.Open("/INDEX.ASPX"))
            StringAssert.Contains("试用期已满", b.Open("/INDEX.ASPX"))
        Finally
            Sql("update counname set mystr=@p0 WHERE ID=1", saved(0))
            Sql("update CHJWGL set USECOUN=@p0 WHERE ID=1", saved(1))
        End Try
    End Sub

    ' A registration code is never below 245: "1" is wrong on every machine.
    <Test>
    Public Sub RegistrationRefusesAWrongCodeAndTheTrialGoesOn()
        Dim file = Path.Combine(SiteDir, "data/注册码.JWGL")
        Dim b As New Browser
        b.Open("/INDEX.ASPX")
        b.Open("aspfile/JWGLADDJUS.ASPX")
        StringAssert.Contains("注册不成功", b.Post("TextBox1", "1", "Button1", "注册"))
        ' A refused code must leave no registration file behind.
        Assert.IsFalse(IO.File.Exists(file))
        Try
            校园资源信息管理系统.Module1.EncryptFile1("1", file, "bghdsong")
            StringAssert.Contains("试用版", b.Open("/INDEX.ASPX"))
        Finally
            ' The file is deleted in Finally, so no later test or run starts registered.
            IO.File.Delete(file)
        End Try
    End Sub

    <Test>
    Public Sub PortalUserRegistersAndLogsInOnlyWithTheRightCaptcha()
        ' A fresh name per run keeps the registration from clashing with earlier ones.
        Dim name = Tag()
        Dim b As New Browser
        b.Open("/INDEX.ASPX")
        ' Button2 on the home page leads to the registration form, which the next Post fills.
        b.Post("Button2", "注册")
        b.Post("TextBox1", name, "TextBox2", "pw1", "TextBox3", "pw1", "TextBox4", "张三", "TextBox6", "一中", "Button1", "注册")
        StringAssert.Contains("成功注册", b.Html)
        ' A new Browser means a new session, so the login does not inherit anything from the
        ' registration session.
        b = New Browser
        b.Open("/INDEX.ASPX")
        ' 0000 is sent as a wrong captcha. The retry then reads the real one from Button3 on the
        ' page that refused the first attempt.
        b.Post("TextBox1", name, "TextBox2", "pw1", "TextBox3", "0000", "Button1", "登陆")
        StringAssert.Contains("验正码不正确", b.Html)
        b.Post("TextBox1", name, "TextBox2", "pw1", "TextBox3", b.Captcha("Button3"), "Button1", "登陆")
        StringAssert.Contains(name & "欢迎您", b.Html)
    End Sub

    <Test>
    Public Sub StaffLoginReachesMymainWithLinksByRights()
        Dim full = Tag(), restricted = Tag()
        ' Two staff users who differ only in 使用权限 (True or False), so any difference in their
        ' menus comes from that flag.
        Sql("insert into JWGL_LOG (用户名,密码,使用权限,年级,班级,科目) values (@p0,'pw',@p1,'初三','(1)','语文')", full, True)
        Sql("insert into JWGL_LOG (用户名,密码,使用权限,年级,班级,科目) values (@p0,'pw',@p1,'初三','(1)','语文')", restricted, False)
        Dim menu = Function(user As String)
                       Dim b As New Browser
                       b.Open("/INDEX.ASPX")
                       ' Posting __EVENTTARGET with the control's unique id does what clicking
                       ' that LinkButton does through __doPostBack.
                       b.Post("__EVENTTARGET", "Webindex11$LinkButton10")
                       b.Post("DropDownList1", user, "TextBox2", "pw", "TextBox9", b.Captcha("Button5"), "Button1", "登陆")
                       Return b
                   End Function
        ' The LinkButton1 postback may appear with plain quotes or with &#39;, so the pattern
        ' accepts both.
        Dim school = New Text.RegularExpressions.Regex("__doPostBack\((?:'|&#39;)LinkButton1(?:'|&#39;)")
        Dim fullMenu = menu(full), restrictedMenu = menu(restricted)
        StringAssert.Contains("综合信息平台", fullMenu.Html)
        Assert.IsTrue(school.IsMatch(fullMenu.Html))
        StringAssert.Contains("综合信息平台", restrictedMenu.Html)
        ' The restricted user gets the same page, but without the LinkButton1 link.
        Assert.IsFalse(school.IsMatch(restrictedMenu.Html))
        restrictedMenu.Post("__EVENTTARGET", "LinkButton10")
        ' LinkButton10 brings the restricted user back to the home page.
        Assert.AreEqual("/index.aspx", restrictedMenu.Url.AbsolutePath)
    End Sub
End Class
