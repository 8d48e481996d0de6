' Jobs of the 教务管理 pages through the running site (site/start.sh, http://127.0.0.1:8080/),
' logged in through INDEXWEB as a 教务管理 user. No page creates the first such user without being
' logged in, so the fixture seeds it (and the school, classes, subjects, students and a teacher the
' jobs need, which no page of the project enters) through 002's READ_table/INasDEL.
<TestFixture>
Partial Public Class JiaowuPagesTests
    Private Shared ReadOnly SiteUrl As New Uri("http://127.0.0.1:8080/")
    Private Shared ReadOnly SiteDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site"))
    ''' <summary>
    ''' Connects to the same database file the running site uses, so rows seeded here are what the
    ''' pages show.
    ''' </summary>
    Private Shared ReadOnly Db As String = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & Path.Combine(SiteDir, "data/sqldata2011.MDF") & ";Integrated Security=True;Connect Timeout=60;User Instance=True"
    ''' <summary>
    ''' Set once per fixture run in SeedSchool; Login signs in as this user unless it is given
    ''' another name.
    ''' </summary>
    Private Shared User As String

    ' A browser with a cookie jar: the last page, and its form posted back as a browser posts it.
    Private Class Browser
        ''' <summary>
        ''' The jar is public so SlotPicture can send this session's cookie from a separate
        ''' WebClient.
        ''' </summary>
        Public ReadOnly Jar As New Net.CookieContainer
        Public Url As Uri = SiteUrl
        Public Html As String = ""

        Public Sub Open(url As String, Optional body As Byte() = Nothing, Optional type As String = Nothing)
            Dim req = CType(Net.WebRequest.Create(New Uri(Me.Url, url)), Net.HttpWebRequest)
            req.CookieContainer = Jar
            If body IsNot Nothing Then
                req.Method = "POST"
                req.ContentType = type
                Using s = req.GetRequestStream() : s.Write(body, 0, body.Length) : End Using
            End If
            Try
                Using resp = req.GetResponse(), r As New StreamReader(resp.GetResponseStream(), Text.Encoding.UTF8)
                    Me.Url = resp.ResponseUri
                    Html = r.ReadToEnd()
                End Using
            Catch ex As Net.WebException When ex.Response IsNot Nothing
                Using r As New StreamReader(ex.Response.GetResponseStream())
                    Throw New Exception(url & ": " & Text.RegularExpressions.Regex.Replace(r.ReadToEnd(), "<[^>]+>|\s+", " "))
                End Using
            End Try
        End Sub

        ' Posts the (first) form with its fields as shown (text, checked boxes, selected options), the
        ' given ones changed; a button is given as its name with value Nothing (its caption is sent). With a file
        ' (name and bytes) it goes multipart, the file as File1, as a browser posts a form with a file box.
        Public Sub Post(Optional target As String = "", Optional fields As Dictionary(Of String, String) = Nothing, Optional fileName As String = Nothing, Optional data As Byte() = Nothing)
            Dim all As New Dictionary(Of String, String)
            Dim form = Rx(Html, "<form[^>]*>.*?</form>")(0).Value
            ' Inputs are gathered the way a browser sends them: text, hidden and password always,
            ' checkboxes and radios only when checked. Buttons are sent only when given in fields.
            For Each m As Text.RegularExpressions.Match In Rx(form, "<input[^>]*>")
                Dim type = Attr(m.Value, "type"), name = Attr(m.Value, "name")
                ' Disabled inputs are left out, whatever their type.
                If m.Value.Contains("disabled=") Then Continue For
                If type = "text" OrElse type = "hidden" OrElse type = "password" OrElse ((type = "checkbox" OrElse type = "radio") AndAlso m.Value.Contains("checked")) Then
                    ' A checked checkbox with no value attribute sends "on", the browser default.
                    all(name) = If(type = "checkbox" AndAlso Not m.Value.Contains("value="), "on", Attr(m.Value, "value"))
                End If
            Next
            For Each m As Text.RegularExpressions.Match In Rx(form, "<select[^>]*>.*?</select>")
                ' A select sends its selected option, or its first option if none is selected.
                Dim opt = Text.RegularExpressions.Regex.Match(m.Value, "<option[^>]*selected[^>]*>")
                If Not opt.Success Then opt = Text.RegularExpressions.Regex.Match(m.Value, "<option[^>]*>")
                ' A list box (a select with size) that has nothing selected sends nothing, unlike
                ' a drop-down.
                If Not opt.Value.Contains("selected") AndAlso Text.RegularExpressions.Regex.IsMatch(m.Value, "^<select[^>]*\ssize=") Then Continue For
                ' A select with no options sends nothing.
                If opt.Success Then all(Attr(m.Value, "name")) = Attr(opt.Value, "value")
            Next
            For Each m As Text.RegularExpressions.Match In Rx(form, "<textarea[^>]*>.*?</textarea>")
                ' A textarea sends its decoded content; Singleline lets that content span several
                ' lines.
                all(Attr(m.Value, "name")) = Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Match(m.Value, ">(.*)</textarea>", Text.RegularExpressions.RegexOptions.Singleline).Groups(1).Value)
            Next
            ' Every post sets __EVENTTARGET: empty for a button post, or the control's name, so
            ' that Post("LinkButton24") acts as that link's postback.
            all("__EVENTTARGET") = target
            all("__EVENTARGUMENT") = ""
            If fields IsNot Nothing Then
                For Each kv In fields
                    ' A Nothing value sends the value attribute of the form's input with that
                    ' name, which is a button's caption. If no such input exists, Rx(...)(0)
                    ' throws.
                    all(kv.Key) = If(kv.Value, Attr(Rx(form, "<input[^>]*name=""" & Text.RegularExpressions.Regex.Escape(kv.Key) & """[^>]*>")(0).Value, "value"))
                Next
            End If
            Dim action = Attr(Text.RegularExpressions.Regex.Match(form, "<form[^>]*>").Value, "action")
            If fileName Is Nothing Then
                ' Without a file, the fields go URL-encoded, with keys and values percent-escaped
                ' from UTF-8.
                Open(action, Text.Encoding.UTF8.GetBytes(String.Join("&", all.Select(Function(kv) Uri.EscapeDataString(kv.Key) & "=" & Uri.EscapeDataString(kv.Value)))), "application/x-www-form-urlencoded")
                Exit Sub
            End If
            ' A new random boundary is made for each multipart post.
            Dim boundary = "----" & Tag()
            Dim ms As New MemoryStream
            Dim put = Sub(x As Byte()) ms.Write(x, 0, x.Length)
            For Each kv In all
                put(Text.Encoding.UTF8.GetBytes("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & kv.Key & """" & vbCrLf & vbCrLf & kv.Value & vbCrLf))
            Next
            ' The file always goes last, as File1, after every other field.
            put(Text.Encoding.UTF8.GetBytes("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""File1""; filename=""" & fileName & """" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & vbCrLf))
            put(data)
            put(Text.Encoding.UTF8.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf))
            Open(action, ms.ToArray(), "multipart/form-data; boundary=" & boundary)
        End Sub

        ' The cells (trimmed text) of each table row of the page.
        Public Function Rows() As List(Of String())
            ' A row with no td or th cells gives an empty array. Cell text keeps any inner tags;
            ' only entities are decoded and the ends trimmed.
            Return Rx(Html, "<tr[^>]*>.*?</tr>").Cast(Of Text.RegularExpressions.Match).Select(Function(r) Rx(r.Value, "<t[dh][^>]*>(.*?)</t[dh]>").Cast(Of Text.RegularExpressions.Match).Select(Function(c) Net.WebUtility.HtmlDecode(c.Groups(1).Value).Trim()).ToArray()).ToList()
        End Function

        Public Shared Function Rx(s As String, pattern As String) As Text.RegularExpressions.MatchCollection
            ' Singleline makes . match newlines, so every pattern can span lines of the page.
            Return Text.RegularExpressions.Regex.Matches(s, pattern, Text.RegularExpressions.RegexOptions.Singleline)
        End Function

        Public Shared Function Attr(tag As String, name As String) As String
            ' Only double-quoted attributes are found, and an absent attribute gives "".
            Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
        End Function
    End Class

    Private Shared Function F(ParamArray kv As String()) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        ' Keys and values come in pairs; a repeated key keeps the later value.
        For i = 0 To kv.Length - 1 Step 2 : d(kv(i)) = kv(i + 1) : Next
        Return d
    End Function

    Private Shared Function Tag() As String
        ' Four hex digits are enough to tell apart the names made in one run.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 4)
    End Function

    Private Shared Sub Seed(table As String, where As String, insert As String)
        ' Inserts only when the WHERE clause finds no row, so repeated runs reuse existing rows. A
        ' failed insert shows its SQL in the assertion message.
        If 校园资源信息管理系统.Module1.READ_table("SELECT * FROM " & table & " WHERE " & where, Db).Rows.Count = 0 Then
            Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("INSERT INTO " & table & " " & insert, Db), insert)
        End If
    End Sub

    <OneTimeSetUp>
    Public Sub SeedSchool()
        If Environment.GetEnvironmentVariable("NTLM_USER_FILE") Is Nothing Then Environment.SetEnvironmentVariable("NTLM_USER_FILE", Path.Combine(SiteDir, "run/ntlm_user"))
        ' Each run signs in as a new staff user whose password is pw7.
        User = Tag()
        ' With 1=1, a school is added only when SCHOOLNAME has no row at all.
        Seed("SCHOOLNAME", "1=1", "(学校名称) VALUES ('测试中学')")
        Seed("PBJ", "班级='(1)'", "(班级) VALUES ('(1)')")
        Seed("PBJ", "班级='全级'", "(班级) VALUES ('全级')")
        Seed("KIM", "科目='语文'", "(科目,优分,良分,合分,差分) VALUES ('语文',85,75,60,40)")
        Seed("KIM", "科目='数学'", "(科目,优分,良分,合分,差分) VALUES ('数学',85,75,60,40)")
        ' 使用权限 1 with empty grade, class and subject; StaffLoginReachesMymainWithLinksByRights
        ' shows that 1 gives the full menu.
        Seed("JWGL_LOG", "用户名='" & User & "'", "(用户名,密码,使用权限,年级,班级,科目) VALUES ('" & User & "','pw7',1,'','','')")
    End Sub

    ' A grade of its own with class (1) and these students (学号, 姓名, 性别).
    Private Shared Function NewClass(ParamArray students As String()) As String
        ' Each call makes a new grade, so its class (1) holds only the students given here.
        Dim grade = Tag()
        Seed("NEJ", "年级='" & grade & "'", "(年级) VALUES ('" & grade & "')")
        ' Students come in triples of 学号, 姓名 and 性别; a count that is not a multiple of three
        ' throws. 班别 is the grade followed by (1).
        For i = 0 To students.Length - 1 Step 3
            Seed("HU", "学号='" & students(i) & "'", "(学号,姓名,性别,班别,学籍变动,密码) VALUES ('" & students(i) & "','" & students(i + 1) & "','" & students(i + 2) & "','" & grade & "(1)','','1')")
        Next
        Return grade
    End Function

    ' Home page, INDEXWEB login (the fixture's user, or the one given) with the captcha shown on its button, MYMAIN. (A fresh site's first home-page
    ' load writes the machine code into bin/, which restarts the application and ends the session: open again.)
    Private Shared Function Login(Optional name As String = Nothing, Optional pw As String = "pw7") As Browser
        Dim b As New Browser
        Dim t = DateTime.Now
        Do
            Try
                b.Open("INDEX.ASPX")
                b.Open("aspfile/INDEXWEB.ASPX")
            Catch ex As Exception When DateTime.Now - t < TimeSpan.FromMinutes(3)
                Threading.Thread.Sleep(1000)
            End Try
        Loop Until b.Html.Contains("name=""Button6""")
        ' Button1 is given as Nothing, so its caption is sent the way a click sends it.
        b.Post("", F("DropDownList1", If(name, User), "TextBox2", pw, "TextBox9", Browser.Attr(Browser.Rx(b.Html, "<input[^>]*name=""Button6""[^>]*>")(0).Value, "value"), "Button1", Nothing))
        StringAssert.Contains("综合信息平台", b.Html)
        Return b
    End Function

    ' What the page's one picture slot (IMAGELISTn.ASPX) captioned with this text serves.
    Private Shared Function SlotPicture(b As Browser, caption As String) As Byte()
        ' Matches an IMAGELISTn.ASPX source followed by the caption, with no other src= in
        ' between. Exactly one such slot must exist.
        Dim slot = Browser.Rx(b.Html, "src=""(IMAGELIST\d+\.ASPX)""(?:(?!src=).)*?" & caption)
        Assert.AreEqual(1, slot.Count, "no picture slot for " & caption)
        Using c As New Net.WebClient
            ' The session cookie is copied from the jar, so the picture is fetched within the
            ' logged-in session.
            c.Headers(Net.HttpRequestHeader.Cookie) = b.Jar.GetCookieHeader(SiteUrl)
            Return c.DownloadData(New Uri(b.Url, slot(0).Groups(1).Value))
        End Using
    End Function

    <Test>
    Public Sub ScoreSheetCreatedFilledAndListedWithTotalsAndRanks()
        Dim s = Tag()
        Dim grade = NewClass(s & "1", "甲" & s, "男", s & "2", "乙" & s, "女", s & "3", "丙" & s, "男")
        Dim b = Login()
        b.Post("LinkButton24")
        b.Post("", F("DropDownList4", "第一学期", "DropDownList5", "中段", "DropDownList1", grade, "DropDownList2", "(1)", "Button2", Nothing))
        StringAssert.Contains("成绩数据成功创建", b.Html)
        b.Post("LinkButton2")
        b.Post("LinkButton4")
        ' Scores are 语文 then 数学 for each student, giving totals 185, 150 and 178, so the ranks are
        ' 1, 3 and 2.
        Dim scores = New Dictionary(Of String, Integer()) From {{"甲" & s, {90, 95}}, {"乙" & s, {80, 70}}, {"丙" & s, {88, 90}}}
        b.Post("", F("DropDownList4", "第一学期", "DropDownList5", "中段", "DropDownList1", grade, "DropDownList2", "(1)", "DropDownList6", "语文", "BUTTON1", Nothing))
        For k = 0 To 1
            ' In the second round, the DropDownList6 postback switches the sheet to 数学 before the
            ' edits are read.
            If k = 1 Then b.Post("DropDownList6", F("DropDownList6", "数学"))
            Dim edits As New Dictionary(Of String, String)
            For Each row As Text.RegularExpressions.Match In Browser.Rx(b.Html, "<tr[^>]*>.*?</tr>")
                For Each st In scores
                    ' A row belongs to a student when a cell starts with that name. That row's
                    ' OBJQSEDITKM input name receives the round's score.
                    If row.Value.Contains(">" & st.Key) Then edits(Browser.Attr(Browser.Rx(row.Value, "<input[^>]*OBJQSEDITKM[^>]*>")(0).Value, "name")) = CStr(st.Value(k))
                Next
            Next
            ' Each of the three students must be found exactly once, otherwise the save would be
            ' partial.
            Assert.AreEqual(3, edits.Count)
            b.Post("OBJQSKMSAVE", edits)
            StringAssert.Contains("数据保存成功", b.Html)
        Next
        b.Post("LinkButton2")
        b.Post("Linkbutton7")
        ' Finds the checkbox-list entries labelled 语文 and 数学 and keeps their input names.
        Dim subjects = Browser.Rx(b.Html, "<input[^>]*name=""(CheckBoxList1\$\d+)""[^>]*>(?:(?!<input).)*?<label[^>]*>(语文|数学)</label>")
        Assert.AreEqual(2, subjects.Count)
        ' The list page is kept so the 班级对比 query can post from the same form later.
        Dim list = b.Html
        b.Post("", F("DropDownList4", "第一学期", "DropDownList5", "中段", "DropDownList1", grade, "DropDownList2", "(1)", subjects(0).Groups(1).Value, Nothing, subjects(1).Groups(1).Value, Nothing, "Button1", Nothing))
        Dim rows = b.Rows()
        ' Column positions are taken from the header row that contains 总分.
        Dim head = rows.First(Function(r) r.Contains("总分")).ToList()
        Dim expect = New Dictionary(Of String, String()) From {{"甲" & s, {"185", "1"}}, {"乙" & s, {"150", "3"}}, {"丙" & s, {"178", "2"}}}
        For Each st In expect
            Dim row = rows.First(Function(r) r(head.IndexOf("姓名")) = st.Key)
            ' Totals are compared as numbers, so 185 and 185.0 count as equal.
            Assert.AreEqual(CDbl(st.Value(0)), CDbl(row(head.IndexOf("总分"))), st.Key)
            Assert.AreEqual(st.Value(1), row(head.IndexOf("级名")), st.Key)
            ' With only one class in the grade, 级名 and 班名 give the same rank.
            Assert.AreEqual(st.Value(1), row(head.IndexOf("班名")), st.Key)
        Next
        ' 班级对比 counts every subject's scores: 良好 (75 and up) is 3 of the 语文 scores and 2 of the 数学 ones.
        b.Html = list
        ' Posting from the restored list page with Button4 runs the comparison for both subjects.
        b.Post("", F("DropDownList4", "第一学期", "DropDownList5", "中段", "DropDownList1", grade, "DropDownList2", "(1)", subjects(0).Groups(1).Value, Nothing, subjects(1).Groups(1).Value, Nothing, "TextBox1", "30", "Button4", Nothing))
        rows = b.Rows()
        ' The class column header uses full-width parentheses, unlike the 班别 values stored in HU.
        Dim column = rows.First(Function(r) r.Contains("项目")).ToList().IndexOf(grade & "（1）")
        Assert.AreEqual("5", rows.First(Function(r) r(0) = "良好人数")(column))
        ' 5 良好 scores out of 6 (3 subjects × 2... that is, 3 students × 2 subjects) gives 5/6,
        ' shown as 83.3%.
        Assert.AreEqual("83.3%", rows.First(Function(r) r(0) = "良好率")(column))
    End Sub

    <Test>
    Public Sub MoralEvaluationCommentSavedShowsInStudentLookup()
        Dim s = Tag()
        Dim grade = NewClass(s & "1", "丁" & s, "女")
        Dim comment = "该生学习认真 " & s
        Dim b = Login()
        b.Post("Linkbutton8")
        b.Post("", F("DropDownList4", "第一学期", "DropDownList1", grade, "DropDownList2", "(1)", "BUTTON1", Nothing))
        ' The option value starts with 学号 followed by two spaces and the name; the exact value is
        ' read from the page so it can be posted back.
        Dim student = Browser.Attr(Browser.Rx(b.Html, "<option[^>]*value=""[^""]*" & s & "1  丁" & s & """[^>]*>")(0).Value, "value")
        b.Post("ListBox2", F("ListBox2", student))
        b.Post("", F("ADD_PI", Nothing))
        ' The 90 score, the comment and the 优秀 grade are saved together with SAVE_PI.
        b.Post("", F("TextBox1", "90", "TextBox7", comment, "DropDownList1", "优秀", "SAVE_PI", Nothing))
        StringAssert.Contains("数据新增成功", b.Html)
        ' Each post from here on moves through the pages toward the student lookup, using the page
        ' that the previous post returned.
        b.Post("LinkButton8")
        b.Post("", F("Button3", Nothing))
        b.Post("LinkButton5")
        b.Post("", F("Button3", Nothing))
        b.Post("DropDownList1", F("DropDownList1", grade))
        b.Post("ListBox1", F("ListBox1", student))
        b.Post("LinkButton7")
        ' The lookup must show a row that carries both the student's name and the saved comment.
        Assert.IsTrue(b.Rows().Any(Function(r) r.Contains("丁" & s) AndAlso r.Contains(comment)), "no evaluation row")
    End Sub

    <Test>
    Public Sub HeadTeacherAssignmentAddedAndListed()
        Dim teacher = Tag()
        ' A grade with no students is enough for a head-teacher assignment.
        Dim grade = NewClass()
        ' The teacher is stored with status 在岗教工, and the teacher's name is then chosen in
        ' DropDownList5.
        Seed("CSD", "姓名='" & teacher & "'", "(姓名,变动情况) VALUES ('" & teacher & "','在岗教工')")
        Dim b = Login()
        b.Post("Linkbutton27")
        b.Post("DropDownList1", F("DropDownList1", grade))
        b.Post("DropDownList2", F("DropDownList2", "(1)"))
        b.Post("", F("Button1", Nothing))
        b.Post("", F("DropDownList5", teacher, "Button3", Nothing))
        StringAssert.Contains("数据新增成功", b.Html)
        b.Post("", F("Button6", Nothing))
        ' The listing shows the class as the grade followed by (1), in ASCII parentheses.
        Assert.IsTrue(b.Rows().Any(Function(r) r.Contains(grade & "(1)") AndAlso r.Contains(teacher)), "no assignment row")
    End Sub

    <Test>
    Public Sub GradeAddedAndRemoved()
        Dim grade = Tag()
        Dim b = Login()
        b.Post("LinkButton13")
        b.Post("", F("TextBox1", grade, "Button1", Nothing))
        ' The new grade must appear as the text of an option.
        StringAssert.Contains(">" & grade, b.Html)
        ' The pattern allows trailing spaces in the option value, so the exact value is posted
        ' back.
        b.Post("ListBox1", F("ListBox1", Browser.Attr(Browser.Rx(b.Html, "<option[^>]*value=""" & grade & " *""[^>]*>")(0).Value, "value")))
        b.Post("", F("Button2", Nothing))
        ' After Button2 removes the selected grade, no option with its name remains.
        StringAssert.DoesNotContain(">" & grade, b.Html)
    End Sub
End Class
