' Teacher records, plans and summaries, yearly score figures through the running
' site, logged in as the 教务管理 user of JiaowuPagesTests.
Partial Public Class JiaowuPagesTests
    Private Shared ReadOnly Photo As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mP8z8BQDwAEhQGAhKmMIQAAAABJRU5ErkJggg==")

    <Test>
    Public Sub TeacherAddedWithPhotoShowsInTeacherGallery()
        Dim name = Tag()
        Dim b = Login()
        b.Post("Linkbutton17")
        ' The teacher is saved with the photo as an uploaded file.
        b.Post("", F("TextBox1", name, "TextBox2", "语文组", "Button1", Nothing), "p.png", Photo)
        StringAssert.Contains("数据保存成功", b.Html)
        b.Open("INDEXWEB.ASPX")
        b.Post("Webmenu1$LinkButton3")
        b.Post("LinkButton4")
        ' The slot is found by a pattern, so the name and the group may be split by any
        ' whitespace.
        CollectionAssert.AreEqual(Photo, SlotPicture(b, name & "\s+语文组"))
    End Sub

    <Test>
    Public Sub TeacherWithoutNameIsRefused()
        Dim b = Login()
        b.Post("Linkbutton17")
        ' Counting options before the refused save shows afterwards that no teacher was added.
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
        ' Target LinkButton1 submits the plan with plan.txt attached.
        b.Post("LinkButton1", F("TextBox1", name, "FreeTextBox1", "<p>计划 " & name & "</p>"), "plan.txt", Text.Encoding.UTF8.GetBytes("附件 " & name))
        StringAssert.Contains("成功上传", b.Html)
        b.Post("Linkbutton2")
        b.Post("Linkbutton19")
        ' The link's postback target is read with the quotes encoded as &#39;.
        b.Post(Browser.Rx(b.Html, "__doPostBack\(&#39;([^&]+)&#39;[^>]*>" & name & "</a>")(0).Groups(1).Value)
        StringAssert.Contains(name & "工作计划", b.Html)
        StringAssert.Contains("<p>计划 " & name & "</p>", b.Html)
        b.Post("LinkButton1")
        ' The attachment comes back as the whole page text.
        Assert.AreEqual("附件 " & name, b.Html)
    End Sub

    <Test>
    Public Sub YearFiguresBuiltFromFinalScoresForTypelyjw()
        Dim grade = NewClass()
        ' Three 期末 scores (90, 70, 50) are seeded, plus a 中段 0. Only 期末 rows count, giving 3
        ' students and a mean of 70. Counting the 0 would give 4 students and a mean of 52.5.
        For Each score In {"'期末',90", "'期末',70", "'期末',50", "'中段',0"}
            Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("INSERT INTO QS (学年度,学期,班别,考试类型,语文) VALUES ('2001--2002','第一学期','" & grade & "(1)'," & score & ")", Db))
        Next
        Dim b = Login()
        b.Post("Linkbutton21")
        b.Post("", F("DropDownList1", "2001--2002", "DropDownList2", "第一学期", "Button1", Nothing))
        StringAssert.Contains(grade, b.Html)
        ' typelyjw's query and columns
        Dim row = 校园资源信息管理系统.Module1.READ_table("SELECT * FROM LYZJW WHERE 学年度='2001--2002' AND 学期='第一' AND 年级='" & grade & "'", Db).Rows(0)
        ' Of the three scores, two count towards 合 and one towards 优. This gives 66.7 and 33.3,
        ' rounded to one decimal.
        Assert.AreEqual({3, 70, 66.7, 33.3}, {CDbl(row("学生人数")), CDbl(row("语文")), CDbl(row("语文合")), CDbl(row("语文优"))})
    End Sub
End Class
