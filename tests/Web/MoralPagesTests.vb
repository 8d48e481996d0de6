' The moral-education and class-photo pages (MYDEYEPY2, PISFLIST, HUIMAGE), through the
' running site as JiaowuPagesTests' other jobs are.
Partial Public Class JiaowuPagesTests

    ' MYMAIN → mydeyepy with the class of a new grade, 2020--2021 第一学期, then the given button.
    Private Shared Function Moral(grade As String, button As String) As Browser
        Dim b = Login()
        b.Post("Linkbutton8")
        ' The term, the class and the button go in one post, so the page acts on that selection at
        ' once.
        b.Post("", F("DropDownList3", "2020--2021", "DropDownList4", "第一学期", "DropDownList1", grade, "DropDownList2", "(1)", button, Nothing))
        Return b
    End Function

    <Test>
    Public Sub RewardEnteredShowsInRewardQuery()
        Dim s = Tag()
        Dim grade = NewClass(s & "1", "己" & s, "女")
        Dim b = Moral(grade, "Button2")
        StringAssert.Contains("学生奖励与处分录入表", b.Html)
        ' A single form shows the answer is MYDEYEPY2's page alone.
        Assert.AreEqual(1, Browser.Rx(b.Html, "<form").Count, "MYDEYEPY2 answered with more than its own page")
        ' The student is chosen by 学号 in DropDownList1. The record text carries the tag, so the
        ' query below can find it.
        b.Post("", F("DropDownList1", s & "1", "RadioButtonList1", "1", "TextBox2", "三好学生 " & s, "Button1", Nothing))
        StringAssert.Contains("数据新增成功", b.Html)
        b.Post("LinkButton2")
        b.Post("Linkbutton23")
        ' The query page takes the same term and class, plus DropDownList5 "T".
        b.Post("", F("DropDownList3", "2020--2021", "DropDownList4", "第一学期", "DropDownList1", grade, "DropDownList2", "(1)", "DropDownList5", "T", "Button5", Nothing))
        Assert.IsTrue(b.Rows().Any(Function(r) r.Contains("己" & s) AndAlso r.Contains("三好学生 " & s)), "no reward row")
    End Sub

    <Test>
    Public Sub RewardWithEmptyRecordIsRefused()
        Dim s = Tag()
        Dim b = Moral(NewClass(s & "1", "庚" & s, "男"), "Button2")
        ' The record is a single space and no student is chosen. Whitespace alone must count as
        ' empty.
        b.Post("", F("TextBox2", " ", "Button1", Nothing))
        StringAssert.Contains("alert('请选择学生并输入奖励或处分记录')", b.Html)
        ' The table is read directly, so a refusal that still saved a row would fail here.
        Assert.AreEqual(0, 校园资源信息管理系统.Module1.READ_table("SELECT * FROM JLSF WHERE 学号='" & s & "1'", Db).Rows.Count)
    End Sub

    <Test>
    Public Sub CommentSlipsShowAndPrintTheClassComments()
        Dim s = Tag()
        Dim grade = NewClass(s & "1", "辛" & s, "男")
        ' The comment is seeded for the same term and class that Moral selects, so BUTTON4 finds
        ' it.
        Seed("HU_PI", "学号='" & s & "1'", "(学年度,学期,学号,班别,姓名,班任评语) VALUES ('2020--2021','第一学期','" & s & "1','" & grade & "(1)','辛" & s & "','comment " & s & "')")
        Dim b = Moral(grade, "BUTTON4")
        Assert.IsTrue(b.Rows().Any(Function(r) r.Contains("辛" & s) AndAlso r.Contains("comment " & s)), "no slip")
        b.Post("", F("Button1", Nothing))
        ' The print view calls myprint() and still carries the comment text.
        StringAssert.Contains("myprint()", b.Html)
        StringAssert.Contains("comment " & s, b.Html)
    End Sub
End Class
