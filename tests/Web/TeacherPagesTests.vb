' Teacher records, plans and summaries, yearly score figures (issue 16, items 4-6) through the running
' site, logged in as the 教务管理 user of JiaowuPagesTests.
Partial Public Class JiaowuPagesTests
    Private Shared ReadOnly Photo As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mP8z8BQDwAEhQGAhKmMIQAAAABJRU5ErkJggg==")

    ' Posts the page's form as a browser posts a form with a file field (multipart): its hidden fields,
    ' these fields and the file as File1 (the Browser above posts no files).
    Private Shared Sub PostFile(b As Browser, target As String, fields As Dictionary(Of String, String), fileName As String, data As Byte())
        For Each m As Text.RegularExpressions.Match In Browser.Rx(b.Html, "<input[^>]*type=""hidden""[^>]*>")
            If Not fields.ContainsKey(Browser.Attr(m.Value, "name")) Then fields(Browser.Attr(m.Value, "name")) = Browser.Attr(m.Value, "value")
        Next
        fields("__EVENTTARGET") = target
        Dim boundary = "----" & Tag()
        Dim ms As New MemoryStream
        Dim put = Sub(s As String)
                      Dim x = Text.Encoding.UTF8.GetBytes(s)
                      ms.Write(x, 0, x.Length)
                  End Sub
        For Each kv In fields
            put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & kv.Key & """" & vbCrLf & vbCrLf & kv.Value & vbCrLf)
        Next
        put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""File1""; filename=""" & fileName & """" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & vbCrLf)
        ms.Write(data, 0, data.Length)
        put(vbCrLf & "--" & boundary & "--" & vbCrLf)
        Dim req = CType(Net.WebRequest.Create(New Uri(b.Url, Browser.Attr(Browser.Rx(b.Html, "<form[^>]*>")(0).Value, "action"))), Net.HttpWebRequest)
        req.CookieContainer = b.Jar
        req.Method = "POST"
        req.ContentType = "multipart/form-data; boundary=" & boundary
        Using s = req.GetRequestStream() : ms.WriteTo(s) : End Using
        Using resp = req.GetResponse(), r As New StreamReader(resp.GetResponseStream())
            b.Url = resp.ResponseUri
            b.Html = r.ReadToEnd()
        End Using
    End Sub

    <Test>
    Public Sub TeacherAddedWithPhotoShowsInTeacherGallery()
        Dim name = Tag()
        Dim b = Login()
        b.Post("Linkbutton17")
        PostFile(b, "", F("TextBox1", name, "TextBox2", "语文组", "Button1", "新增"), "p.png", Photo)
        StringAssert.Contains("数据保存成功", b.Html)
        b.Open("INDEXWEB.ASPX")
        b.Post("Webmenu1$LinkButton3")
        b.Post("LinkButton4")
        Dim slot = Browser.Rx(b.Html, "src=""(IMAGELIST\d+\.ASPX)""(?:(?!src=).)*?" & name & "\s+语文组")
        Assert.AreEqual(1, slot.Count, "no gallery slot for " & name)
        Using c As New Net.WebClient
            c.Headers(Net.HttpRequestHeader.Cookie) = b.Jar.GetCookieHeader(SiteUrl)
            CollectionAssert.AreEqual(Photo, c.DownloadData(New Uri(b.Url, slot(0).Groups(1).Value)))
        End Using
    End Sub

    <Test>
    Public Sub TeacherWithoutNameIsRefused()
        Dim b = Login()
        b.Post("Linkbutton17")
        Dim teachers = Browser.Rx(b.Html, "<option").Count
        b.Post("", F("TextBox2", "语文组", "Button1", Nothing))
        StringAssert.Contains("alert('请录入姓名')", b.Html)
        Assert.AreEqual(teachers, Browser.Rx(b.Html, "<option").Count)
    End Sub

    <Test>
    Public Sub PlanIsListedAndShownWithItsAttachment()
        Dim name = Tag()
        Dim b = Login()
        b.Post("Linkbutton18")
        PostFile(b, "LinkButton1", F("TextBox1", name, "FreeTextBox1", "<p>计划 " & name & "</p>"), "plan.txt", Text.Encoding.UTF8.GetBytes("附件 " & name))
        StringAssert.Contains("成功上传", b.Html)
        b.Post("Linkbutton2")
        b.Post("Linkbutton19")
        b.Post(Browser.Rx(b.Html, "__doPostBack\(&#39;([^&]+)&#39;[^>]*>" & name & "</a>")(0).Groups(1).Value)
        StringAssert.Contains(name & "工作计划", b.Html)
        StringAssert.Contains("<p>计划 " & name & "</p>", b.Html)
        b.Post("LinkButton1")
        Assert.AreEqual("附件 " & name, b.Html)
    End Sub

    <Test>
    Public Sub YearFiguresBuiltFromFinalScoresForTypelyjw()
        Dim grade = NewClass()
        For Each score In {"'期末',90", "'期末',70", "'期末',50", "'中段',0"}
            Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("INSERT INTO QS (学年度,学期,班别,考试类型,语文) VALUES ('2001--2002','第一学期','" & grade & "(1)'," & score & ")", Db))
        Next
        Dim b = Login()
        b.Post("Linkbutton21")
        b.Post("", F("DropDownList1", "2001--2002", "DropDownList2", "第一学期", "Button1", Nothing))
        StringAssert.Contains(grade, b.Html)
        ' typelyjw's query and columns
        Dim row = 校园资源信息管理系统.Module1.READ_table("SELECT * FROM LYZJW WHERE 学年度='2001--2002' AND 学期='第一' AND 年级='" & grade & "'", Db).Rows(0)
        Assert.AreEqual({3, 70, 66.7, 33.3}, {CDbl(row("学生人数")), CDbl(row("语文")), CDbl(row("语文合")), CDbl(row("语文优"))})
    End Sub
End Class
