' Teaching resources: addwjname enters them, USERLOG signs a visitor in, the headers embed the banner.
Partial Public Class PublicPagesTests
    ' Opens 课件 (WJNAME12) from the header link given and enters a resource with its file through addwjname.
    Private Shared Sub AddResource(b As Browser, menuLink As String, title As String, data As Byte())
        ' The menu link is posted on the current page, which must carry that header.
        b.Post(F(), menuLink)
        ' An absolute path is used because the menu post may have moved Url into aspfile/.
        b.Open("/aspfile/addwjname.ASPX")
        b.Post(F("TextBox1", title, "TextBox2", "王老师", "DropDownList1", "初二", "DropDownList2", "数学", "TextBox3", "说明", "Button1", "上传"), , Tuple.Create("File1", "kj.bin", "application/octet-stream", data))
    End Sub

    ' A new account (password pw1) on the home page's 注册; the session is signed in with it.
    Private Shared Function Register(account As String) As Browser
        Dim b = Home()
        b.Post(F("Button2", "注册"))
        ' TextBox2 and TextBox3 match, and pw1 is the password later sign-ins use.
        b.Post(F("TextBox1", account, "TextBox2", "pw1", "TextBox3", "pw1", "TextBox4", "王五", "TextBox6", "一中", "Button1", "注册"))
        StringAssert.Contains("成功注册", b.Html)
        Return b
    End Function

    <Test>
    Public Sub RegistrationRefusesAConfirmationThatDiffers()
        Dim b = Home()
        b.Post(F("Button2", "注册"))
        ' Only the confirmation differs, so the missing success text comes from that check.
        b.Post(F("TextBox1", Tag(), "TextBox2", "pw1", "TextBox3", "pw2", "TextBox4", "王五", "TextBox6", "一中", "Button1", "注册"))
        StringAssert.DoesNotContain("成功注册", b.Html)
    End Sub

    <Test>
    Public Sub ResourceAddedIsFoundAndDownloaded()
        Dim title = Tag()
        Dim data = Text.Encoding.UTF8.GetBytes("课件 " & title)
        ' The tag serves as both the account name and the resource title.
        Dim b = Register(title)
        ' The signed-in session uses Webmenu1's link, while a fresh one uses Webindex11's.
        AddResource(b, "Webmenu1$LinkButton6", title, data)
        StringAssert.Contains("成功上传", b.Html)
        b.Post(F(), "Webmenu1$LinkButton6")
        b.Post(F("TextBox1", title, "DropDownList3", "标题"), "LinkButton1")
        b.Post(F(), b.Target(title))
        StringAssert.Contains("初二", b.Html)
        CollectionAssert.AreEqual(data, b.Post(F(), "LinkButton1"))
    End Sub

    <Test>
    Public Sub AddwjnameRefusesAnEmptyTitle()
        Dim b = Home()
        ' The title is a single space, with a one-byte file.
        AddResource(b, "Webindex11$LinkButton6", " ", {1})
        StringAssert.Contains("请录入文件标题", b.Html)
    End Sub

    <Test>
    Public Sub UserlogSignsInAVisitorSoTheDownloadWorks()
        Dim title = Tag()
        Dim data = Text.Encoding.UTF8.GetBytes("课件 " & title)
        ' The resource is added by another session. The browser below starts anonymous.
        AddResource(Register(title), "Webmenu1$LinkButton6", title, data)
        Dim b = Home()
        b.Post(F(), "Webindex11$LinkButton6")
        ' Linkbutton2 opens USERLOG.
        b.Post(F(), "Linkbutton2")
        Dim code = Text.RegularExpressions.Regex.Match(b.Html, "name=""Button3"" value=""(\d+)""").Groups(1).Value
        b.Post(F("TextBox1", title, "TextBox2", "pw1", "TextBox3", code, "Button1", "登陆"))
        StringAssert.Contains(title & "欢迎您", b.Html)
        b.Post(F(), "Webindex11$LinkButton6")
        b.Post(F("TextBox1", title, "DropDownList3", "标题"), "LinkButton1")
        ' This takes the first ticked box in the search result, which is the resource just found.
        Dim tick = Text.RegularExpressions.Regex.Match(b.Html, "name=""([^""]*CHKSELECT)""").Groups(1).Value
        ' With the box ticked, Linkbutton2 answers with the file's bytes.
        CollectionAssert.AreEqual(data, b.Post(F(tick, "on"), "Linkbutton2"))
    End Sub

    <Test>
    Public Sub HeadersEmbedTheBannerThatMyJwglLogSaves()
        Dim b = Home()
        ' The lambda reads b at call time. Resolving src against the current address makes a root
        ' page and an aspfile/ page give the same path.
        Dim banner = Function() New Uri(b.Url, Text.RegularExpressions.Regex.Match(b.Html, "<embed src=""([^""]*)""").Groups(1).Value).AbsolutePath
        Assert.AreEqual("/IMGE/AJWFLASH.swf", banner())
        b.Open("/aspfile/addwjname.ASPX")
        Assert.AreEqual("/IMGE/AJWFLASH.swf", banner())
    End Sub
End Class
