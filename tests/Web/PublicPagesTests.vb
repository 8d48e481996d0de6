' Jobs of the public aspfile pages through the running site (site/start.sh, http://127.0.0.1:8080/).
<TestFixture>
Partial Public Class PublicPagesTests
    ''' <summary>
    ''' Every relative address resolves against this root. It is also where a new Browser starts.
    ''' </summary>
    Private Shared ReadOnly SiteUrl As New Uri("http://127.0.0.1:8080/")
    ''' <summary>
    ''' This resolves four directories up from the test output directory.
    ''' </summary>
    Private Shared ReadOnly SiteDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site"))

    ' A browser with a cookie jar: the last HTML page, its form posted back with its hidden fields.
    Private Class Browser
        ''' <summary>
        ''' One cookie jar per browser keeps the server session across all its requests. Home
        ''' depends on this.
        ''' </summary>
        Public ReadOnly Jar As New Net.CookieContainer
        ''' <summary>
        ''' The address follows the last HTML page, so relative links resolve from the page just
        ''' shown.
        ''' </summary>
        Public Url As Uri = SiteUrl
        Public Html As String = ""

        Public Function Open(url As String, Optional body As Byte() = Nothing, Optional type As String = Nothing) As Byte()
            Dim req = CType(Net.WebRequest.Create(New Uri(Me.Url, url)), Net.HttpWebRequest)
            req.CookieContainer = Jar
            If body IsNot Nothing Then
                req.Method = "POST"
                req.ContentType = type
                ' The body is written before GetResponse sends the request.
                Using s = req.GetRequestStream() : s.Write(body, 0, body.Length) : End Using
            End If
            Using resp = req.GetResponse(), ms As New MemoryStream
                resp.GetResponseStream().CopyTo(ms)
                ' Only HTML replaces Url and Html. A downloaded file leaves the last page in
                ' place, so a later Post still finds its form. The bytes are returned either way.
                If resp.ContentType.StartsWith("text/html") Then
                    Me.Url = resp.ResponseUri
                    ' The page is always decoded as UTF-8, whatever charset the response names.
                    Html = Text.Encoding.UTF8.GetString(ms.ToArray())
                End If
                Return ms.ToArray()
            End Using
        End Function

        ' Posts the page's first form: its hidden fields, the given fields, an optional file field (name, file name, type, bytes).
        Public Function Post(fields As Dictionary(Of String, String), Optional target As String = "", Optional file As Tuple(Of String, String, String, Byte()) = Nothing) As Byte()
            Dim all As New Dictionary(Of String, String)
            ' Singleline lets the lazy match span lines and stop at the first </form>. With no
            ' form, the action is empty and the post goes to the current address.
            Dim form = Text.RegularExpressions.Regex.Match(Html, "<form[^>]*>.*?</form>", Text.RegularExpressions.RegexOptions.Singleline).Value
            ' Only hidden inputs, such as view state, are copied. Visible fields are sent only
            ' when given in fields.
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(form, "<input[^>]*type=""hidden""[^>]*>")
                all(Attr(m.Value, "name")) = Attr(m.Value, "value")
            Next
            ' This mimics __doPostBack. With an empty target, a button name and value in fields,
            ' such as "Button2","上传", tell the server which button was pressed.
            all("__EVENTTARGET") = target
            all("__EVENTARGUMENT") = ""
            ' Given fields are applied last, so they override a hidden field of the same name.
            For Each kv In fields : all(kv.Key) = kv.Value : Next
            Dim action = Attr(Text.RegularExpressions.Regex.Match(form, "<form[^>]*>").Value, "action")
            ' A fresh GUID keeps the boundary out of any field value.
            Dim boundary = "----b" & Guid.NewGuid().ToString("N")
            Dim ms As New MemoryStream
            Dim put = Sub(s As String)
                          Dim b = Text.Encoding.UTF8.GetBytes(s)
                          ms.Write(b, 0, b.Length)
                      End Sub
            For Each kv In all
                ' Each value is written as raw UTF-8 text in its own part, with no escaping.
                put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & kv.Key & """" & vbCrLf & vbCrLf & kv.Value & vbCrLf)
            Next
            If file IsNot Nothing Then
                ' The file part names the field, file name and content type. Its bytes go in
                ' unchanged and are followed by CRLF before the next boundary.
                put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & file.Item1 & """; filename=""" & file.Item2 & """" & vbCrLf & "Content-Type: " & file.Item3 & vbCrLf & vbCrLf)
                ms.Write(file.Item4, 0, file.Item4.Length)
                put(vbCrLf)
            End If
            ' The closing boundary ends with "--".
            put("--" & boundary & "--" & vbCrLf)
            Return Open(action, ms.ToArray(), "multipart/form-data; boundary=" & boundary)
        End Function

        ' The address of the plain link showing this text.
        Public Function Href(linkText As String) As String
            ' This returns the first match's address, or an empty string when no link matches.
            Return Text.RegularExpressions.Regex.Match(Html, "href=""([^""]*)""[^>]*>" & linkText & "</a>").Groups(1).Value
        End Function

        ' The __doPostBack target of the link showing this text.
        Public Function Target(linkText As String) As String
            ' ASP.NET may write the quotes as &#39;, so both forms are accepted, with spaces
            ' allowed around the text. A target may not contain ' or &.
            Dim m = Text.RegularExpressions.Regex.Match(Html, "__doPostBack\((?:'|&#39;)([^'&]+)(?:'|&#39;)[^>]*>\s*" & Text.RegularExpressions.Regex.Escape(linkText) & "\s*</a>")
            ' A missing link fails the test here, instead of posting an empty target.
            Assert.IsTrue(m.Success, "no link " & linkText)
            Return m.Groups(1).Value
        End Function

        Private Shared Function Attr(tag As String, name As String) As String
            ' \b keeps the name from matching the tail of a longer attribute name. HtmlDecode
            ' restores entities such as &amp;, so values go back as a browser would send them.
            Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
        End Function
    End Class

    Private Shared ReadOnly Picture As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mP8z8BQDwAEhQGAhKmMIQAAAABJRU5ErkJggg==")

    Private Shared Function F(ParamArray kv As String()) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        ' Arguments pair up as key, value, and a repeated key keeps its last value. An odd count
        ' throws IndexOutOfRangeException on the last key.
        For i = 0 To kv.Length - 1 Step 2 : d(kv(i)) = kv(i + 1) : Next
        Return d
    End Function

    Private Shared Function Tag() As String
        ' This gives "T" plus 10 hex digits, 11 characters in all, such as "T3f9a0c1b2d". The
        ' value is unique per run and easy to find in a page.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ' A session that opened the home page, as every aspfile page demands.
    Private Shared Function Home() As Browser
        Dim b As New Browser
        ' This is relative to SiteUrl because a new browser starts at the root.
        b.Open("INDEX.ASPX")
        Return b
    End Function

    Private Shared Sub AddDocument(b As Browser, section As String, title As String, file As Tuple(Of String, String, String, Byte()))
        ' The upload link is found on the current page, so the browser must be on the home page.
        b.Open(b.Href("上传文件"))
        ' The empty second argument makes this a plain Button2 submit, with the file as an extra
        ' part.
        b.Post(F("RadioButtonList1", section, "TextBox1", title, "TextBox2", "张老师", "TextBox4", "教务处", "FreeTextBox1", "<p>内容 " & title & "</p>", "Button2", "上传"), , file)
        StringAssert.Contains("数据新增成功", b.Html)
    End Sub

    <Test>
    Public Sub DocumentWithAttachmentShowsInListAndDetailAndDownloads()
        Dim b = Home()
        Dim title = Tag()
        ' Padding the attachment to over 3000 bytes makes the download compare a real body.
        Dim data = Text.Encoding.UTF8.GetBytes("附件 " & title & " " & New String("x"c, 3000))
        AddDocument(b, "校园新闻", title, Tuple.Create("File1", "附件.txt", "application/octet-stream", data))
        ' An absolute path is needed because the upload left Url under aspfile/.
        b.Open("/INDEX.ASPX")
        b.Post(F(), "LinkButton1")
        StringAssert.Contains("校园新闻信息汇编", b.Html)
        b.Post(F(), b.Target(title))
        StringAssert.Contains("发文部门:  教务处", b.Html)
        ' On the detail page LinkButton1 answers with the file, so Post returns its bytes.
        CollectionAssert.AreEqual(data, b.Post(F(), "LinkButton1"))
    End Sub

    <Test>
    Public Sub GalleryPictureIsServedByItsSlotPage()
        Dim b = Home()
        Dim title = Tag()
        AddDocument(b, "图片新闻", title, Tuple.Create("File1", "p.png", "image/png", Picture))
        b.Open("/INDEX.ASPX")
        b.Post(F(), "LinkButton2")
        b.Open(b.Href("图片浏览"))
        ' The tempered part (?:(?!src=).)*? allows no other src= between the slot and the title.
        ' This ties each IMAGELIST page to the nearest title after it.
        Dim slot = Text.RegularExpressions.Regex.Match(b.Html, "src=""([^""]*IMAGELIST\d+\.ASPX)""(?:(?!src=).)*?" & title, Text.RegularExpressions.RegexOptions.Singleline)
        Assert.IsTrue(slot.Success, "no slot for " & title)
        ' The slot page answers with image bytes, which must equal the uploaded picture.
        CollectionAssert.AreEqual(Picture, b.Open(slot.Groups(1).Value))
    End Sub

    <Test>
    Public Sub LeaderProfileAddedIsFoundInLeaderList()
        Dim b = Home()
        Dim name = Tag()
        b.Open("aspfile/addlyda.ASPX")
        b.Post(F("Textbox1", name, "Textbox2", "办公室", "Textbox3", "校长室", "RadioButtonList1", "女", "RadioButtonList2", "1", "Textbox4", "校长 2020--2026", "Textbox5", "1", "FreeTextBox1", "<p>简历</p>", "Button2", "保存"), , Tuple.Create("File1", "photo.png", "image/png", Picture))
        StringAssert.Contains("成功上传", b.Html)
        b.Post(F(), "Webmenu1$LinkButton2")
        ' The search looks for the name in 文件标题 and is started by LinkButton1.
        b.Post(F("TextBox1", name, "DropDownList1", "文件标题"), "LinkButton1")
        b.Post(F(), b.Target(name))
        StringAssert.Contains("发文部门:  校长室", b.Html)
        ' LinkButton1 on the detail page returns the photo bytes.
        CollectionAssert.AreEqual(Picture, b.Post(F(), "LinkButton1"))
    End Sub

    <Test>
    Public Sub AwardAddedIsFoundInAwardList()
        Dim b = Home()
        Dim award = Tag()
        b.Open(b.Href("录入获奖"))
        ' Target LinkButton1 submits the award entry.
        b.Post(F("TextBox1", award, "Textbox4", "李老师", "Textbox3", "市教育局", "Textbox2", "2024.06"), "LinkButton1")
        StringAssert.Contains("成功上传", b.Html)
        ' Webmenu1$LinkButton4 opens the award list.
        b.Post(F(), "Webmenu1$LinkButton4")
        StringAssert.Contains(award, b.Html)
    End Sub

    <Test>
    Public Sub AwardsTickedInTheListAreDeletedOneAfterAnother()
        ' An administrator: a registered account with 系统管理 set, signed in on USERLOG.
        Dim account = Tag()
        Dim b = Register(account)
        ' The flag is set in the database after registration, before signing in on USERLOG.
        HomePageTests.Sql("UPDATE WJUSER SET 系统管理=1 WHERE 用户呢称=@p0", account)
        b.Open("/aspfile/USERLOG.ASPX")
        ' The page shows a number as Button3's value and expects it typed back in TextBox3.
        b.Post(F("TextBox1", account, "TextBox2", "pw1", "TextBox3", Text.RegularExpressions.Regex.Match(b.Html, "name=""Button3"" value=""(\d+)""").Groups(1).Value, "Button1", "登陆"))
        Dim awards = {Tag(), Tag(), Tag()}
        For Each award In awards
            ' Each round returns home, because the 录入获奖 link is found on the home page.
            b.Open("/INDEX.ASPX")
            b.Open(b.Href("录入获奖"))
            b.Post(F("TextBox1", award, "Textbox4", "李老师", "Textbox3", "市教育局", "Textbox2", "2024.06"), "LinkButton1")
        Next
        b.Post(F(), "Webmenu1$LinkButton4")
        ' The checkbox chosen is the one whose name ends in CHKSELECT, in the same table row as
        ' the award, with no </tr> in between. b.Html is read at each call.
        Dim tick = Function(award As String) Text.RegularExpressions.Regex.Match(b.Html, "name=""([^""]*CHKSELECT)""(?:(?!</tr>).)*?" & award, Text.RegularExpressions.RegexOptions.Singleline).Groups(1).Value
        ' The second delete picks its row from the list as the first delete left it.
        b.Post(F(tick(awards(0)), "on"), "DELEDATA")
        b.Post(F(tick(awards(2)), "on"), "DELEDATA")
        b.Post(F(), "Webmenu1$LinkButton4")
        ' Only the middle award may remain.
        StringAssert.Contains(awards(1), b.Html)
        StringAssert.DoesNotContain(awards(0), b.Html)
        StringAssert.DoesNotContain(awards(2), b.Html)
    End Sub
End Class
