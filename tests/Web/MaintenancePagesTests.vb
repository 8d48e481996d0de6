' The 教务管理 pages that keep subjects, classes, the own password and the teaching assignments
' (WEBKIM, WEBPBJ, JWGLUSERNAME, MYJCBW), each seen by its reader.
Partial Public Class JiaowuPagesTests

    <Test>
    Public Sub SubjectAndClassAddedAreOfferedByScoreStatistics()
        ' The class name is cut to the first four characters of the tag.
        Dim subject = Tag(), cls = Tag().Substring(0, 4)
        Dim b = Login()
        b.Post("LinkButton12")
        ' One post fills the subject and its four figures and presses Button1. The statistics page
        ' below must show them in this order.
        b.Post("", F("TextBox1", subject, "TextBox2", "86", "TextBox3", "76", "TextBox4", "61", "TextBox5", "41", "Button1", Nothing))
        b.Post("LinkButton1")
        b.Post("LinkButton14")
        b.Post("", F("TextBox1", cls, "Button1", Nothing))
        b.Post("LinkButton1")
        ' Linkbutton7 opens the page that offers subjects as labels and classes as options. The
        ' new subject and class must both appear there.
        b.Post("Linkbutton7")
        StringAssert.Contains(">" & subject & "</label>", b.Html)
        StringAssert.Contains(">" & cls & "</option>", b.Html)
        b.Post("LinkButton1")
        b.Post("Linkbutton25")
        ' The lazy .*? skips the markup between cells, and " *" lets the name carry trailing
        ' spaces. The match only holds if 86, 76, 61 and 41 follow the subject in that order.
        StringAssert.IsMatch("(?s)>" & subject & " *<.*?>86<.*?>76<.*?>61<.*?>41<", b.Html)
        ' Removed again: the score lists take every subject as a column of QS.
        Dim kept = {{"LinkButton12", subject}, {"LinkButton14", cls}}
        ' Row 0 deletes the subject on its page, and row 1 deletes the class on its page. Each
        ' starts from the menu, selects the entry in ListBox1 and presses Button2.
        For k = 0 To 1
            b.Post("LinkButton1")
            b.Post(kept(k, 0))
            b.Post("ListBox1", F("ListBox1", kept(k, 1)))
            b.Post("", F("Button2", Nothing))
            StringAssert.DoesNotContain(">" & kept(k, 1) & "<", b.Html)
        Next
    End Sub

    <Test>
    Public Sub PasswordChangedLogsInWithTheNewOne()
        Dim name = Tag()
        ' The account is written straight into JWGL_LOG with password old1 and 使用权限 1.
        Seed("JWGL_LOG", "用户名='" & name & "'", "(用户名,密码,使用权限,年级,班级,科目) VALUES ('" & name & "','old1',1,'','','')")
        Dim b = Login(name, "old1")
        b.Post("Linkbutton22")
        b.Post("", F("TextBox1", "old1", "TextBox2", "new2", "Button1", Nothing))
        StringAssert.Contains("密码修改成功", b.Html)
        ' A fresh session signing in with new2 must reach the portal page.
        StringAssert.Contains("综合信息平台", Login(name, "new2").Html)
    End Sub

    <Test>
    Public Sub TeachingAssignmentEnteredIsListed()
        Dim teacher = Tag()
        Dim grade = NewClass()
        Dim b = Login()
        b.Post("Linkbutton26")
        b.Post("", F("DropDownList1", grade, "DropDownList2", "(1)", "DropDownList4", "语文", "TextBox1", teacher, "Button1", Nothing))
        ' SequenceEqual needs a row of exactly these three cells in this order.
        Assert.IsTrue(b.Rows().Any(Function(r) r.SequenceEqual({grade & "(1)", "语文", teacher})), "no assignment row")
    End Sub

    <Test>
    Public Sub MaintenancePagesRefuseAnEmptyRequiredField()
        Dim b = Login()
        ' Each entry is "menu link, field left empty, expected message", split on spaces. None of
        ' the messages may contain a space.
        For Each p In {"LinkButton12 TextBox1 请输入科目", "LinkButton14 TextBox1 请输入班级", "Linkbutton26 TextBox1 请输入任课教师", "Linkbutton22 TextBox2 请输入新密码"}
            Dim s = p.Split(" "c)
            b.Post(s(0))
            b.Post("", F(s(1), "", "Button1", Nothing))
            StringAssert.Contains(s(2), b.Html)
            ' This returns to the menu so the next entry's link is on the page.
            b.Post("LinkButton1")
        Next
    End Sub
End Class
