' Student and graduate records: ADDEDITHU, ADDEDITLJS, MYLJSLIST, JWGLHUSJBY,
' each entry seen by the page that reads it (MYHULIST and its photo wall HUIMAGE, INDEXWEB's student and
' graduate logins, listdataLJSNEW3).
Partial Public Class JiaowuPagesTests

    ' A student's (在校生) or graduate's (毕业生) login on INDEXWEB in class (1) of the grade.
    Private Shared Function StudentLogin(kind As String, name As String, pw As String, grade As String, Optional year As String = Nothing) As Browser
        Dim b As New Browser
        b.Open("INDEX.ASPX")
        ' INDEX.ASPX is opened first in the same session, before INDEXWEB.
        b.Open("aspfile/INDEXWEB.ASPX")
        b.Post("", F("RadioButtonList1", kind, "TextBox1", name, "TextBox8", pw, "DropDownList2", grade, "DropDownList3", "(1)", "TextBox10", year,
                     "TextBox11", Browser.Attr(Browser.Rx(b.Html, "<input[^>]*name=""Button6""[^>]*>")(0).Value, "value"), "Button4", Nothing))
        Return b
    End Function

    ' The list entry (its id) of the student with this 学号.
    Private Shared Function Listed(b As Browser, no As String) As String
        ' This matches the first option whose text starts with the 学号 followed by a space. For
        ' example, value="42" gives "42".
        Return Browser.Rx(b.Html, "<option[^>]*value=""(\d+)""[^>]*>" & no & " ")(0).Groups(1).Value
    End Function

    <Test>
    Public Sub StudentsAddedEditedDeletedOnADDEDITHUSeenByMyhulistAndStudentLogin()
        Dim s = Tag()
        Dim grade = NewClass()
        Dim b = Login()
        b.Post("LinkButton2")
        ' The postback on DropDownList1 loads the class before any entry.
        b.Post("DropDownList1", F("DropDownList1", grade, "DropDownList2", "(1)"))
        ' With no 学号 (HUTEXT1), the entry must be refused.
        b.Post("", F("HUTEXT3", "甲" & s, "Button1", Nothing))
        StringAssert.Contains("请录入学号和姓名", b.Html)
        For Each st In {"1甲", "2乙"}
            ' st(0) gives 学号 s&"1" and password pw1, and st(1) gives the name 甲 plus the tag.
            b.Post("", F("HUTEXT1", s & st(0), "HUTEXT3", st(1) & s, "HUTEXT17", "pw" & st(0), "Button1", Nothing), "p.png", Photo)
            StringAssert.Contains("数据新增成功", b.Html)
        Next
        b.Post("ListBox1", F("ListBox1", Listed(b, s & "1")))
        StringAssert.Contains("value=""甲" & s & """", b.Html)
        ' An empty file name with zero bytes edits the record without replacing the photo.
        b.Post("", F("HUTEXT3", "丙" & s, "Button2", Nothing), "", New Byte() {})
        StringAssert.Contains("数据编辑成功", b.Html)
        b.Post("ListBox1", F("ListBox1", Listed(b, s & "2")))
        b.Post("", F("Button3", Nothing))
        StringAssert.Contains("数据删除成功", b.Html)
        b.Post("LinkButton1")
        b.Post("LinkButton5")
        b.Post("", F("DropDownList1", grade, "DropDownList2", "(1)", "Button1", Nothing))
        ' Joining each row's cells with commas lets the name checks look at whole rows.
        Dim names = b.Rows().Select(Function(r) String.Join(",", r)).ToList()
        Assert.IsTrue(names.Any(Function(r) r.Contains("丙" & s)), "edited student not listed")
        Assert.IsFalse(names.Any(Function(r) r.Contains("甲" & s) OrElse r.Contains("乙" & s)), "old name or deleted student listed")
        ' The photo entered with the student, kept by the edit without a file, on the class photo wall (HUIMAGE).
        b.Open("myhulist.aspx")
        b.Post("", F("DropDownList1", grade, "DropDownList2", "(1)", "Button4", Nothing))
        CollectionAssert.AreEqual(Photo, SlotPicture(b, "丙" & s))
        ' The renamed student still signs in with pw1, which the edit left unchanged.
        StringAssert.Contains("丙" & s & "学生学籍表", StudentLogin("在校生", "丙" & s, "pw1", grade).Html)
    End Sub

    <Test>
    Public Sub GraduatesAddedEditedDeletedOnADDEDITLJSSeenByMYLJSLISTAndGraduateLogin()
        Dim s = Tag()
        Dim grade = NewClass()
        Dim b = Login()
        b.Post("LinkButton3")
        ' TextBox3 sets the 届别 2003 before the class is chosen.
        b.Post("DropDownList1", F("TextBox3", "2003", "DropDownList1", grade, "DropDownList2", "(1)"))
        ' An empty Textbox2 (届别) must be refused.
        b.Post("", F("HUTEXT1", s & "1", "HUTEXT3", "甲" & s, "Textbox2", "", "Button1", Nothing))
        StringAssert.Contains("请录入学号、姓名和届别", b.Html)
        For Each st In {"1甲", "2乙"}
            b.Post("", F("HUTEXT1", s & st(0), "HUTEXT3", st(1) & s, "HUTEXT17", "pw" & st(0), "Textbox2", "2003", "Button1", Nothing))
            StringAssert.Contains("数据新增成功", b.Html)
        Next
        b.Post("ListBox1", F("ListBox1", Listed(b, s & "1")))
        ' The rename also sets HUTEXT12 to 升学, which both the list and the login page must show.
        b.Post("", F("HUTEXT3", "丙" & s, "HUTEXT12", "升学", "Button2", Nothing))
        StringAssert.Contains("数据编辑成功", b.Html)
        b.Post("ListBox1", F("ListBox1", Listed(b, s & "2")))
        b.Post("", F("Button3", Nothing))
        StringAssert.Contains("数据删除成功", b.Html)
        b.Post("LinkButton1")
        b.Post("LinkButton6")
        ' The graduate list is asked for 2003 and class (1).
        b.Post("", F("TextBox1", "2003", "DropDownList1", grade, "DropDownList2", "(1)", "Button1", Nothing))
        Dim rows = b.Rows()
        Assert.IsTrue(rows.Any(Function(r) r.Contains("丙" & s) AndAlso r.Contains("升学")), "edited graduate not listed")
        Assert.IsFalse(rows.Any(Function(r) r.Contains("甲" & s) OrElse r.Contains("乙" & s)), "old name or deleted graduate listed")
        Dim g = StudentLogin("毕业生", "丙" & s, "pw1", grade, "2003")
        StringAssert.Contains("丙" & s & "毕业生学籍查询表", g.Html)
        StringAssert.Contains("value=""升学""", g.Html)
    End Sub

    <Test>
    Public Sub GradeGraduatedOnJWGLHUSJBYFoundByGraduateLoginWithScores()
        Dim s = Tag()
        Dim grade = NewClass(s & "1", "甲" & s, "男")
        ' A score of 91 is seeded for the student, to follow the student into the graduate
        ' records.
        Seed("QS", "学号='" & s & "1'", "(学年度,学期,考试类型,学号,姓名,性别,班别,语文) VALUES ('2001--2002','第一学期','中段','" & s & "1','甲" & s & "','男','" & grade & "(1)',91)")
        Dim b = Login()
        b.Post("LinkButton15")
        ' Without 届别 the move is refused.
        b.Post("", F("DropDownList1", grade, "TextBox1", "", "Button1", Nothing))
        StringAssert.Contains("请选择年级并录入届别", b.Html)
        b.Post("", F("DropDownList1", grade, "TextBox1", "2002", "Button1", Nothing))
        StringAssert.Contains("学生已转为2002届毕业生", b.Html)
        ' UNION ALL counts rows for the student in both HU and QS. Zero means both were removed.
        Assert.AreEqual(0, 校园资源信息管理系统.Module1.READ_table("SELECT 学号 FROM HU WHERE 学号='" & s & "1' UNION ALL SELECT 学号 FROM QS WHERE 学号='" & s & "1'", Db).Rows.Count)
        Dim g = StudentLogin("毕业生", "甲" & s, "1", grade, "2002")
        StringAssert.Contains("甲" & s & "毕业生学籍查询表", g.Html)
        g.Post("LinkButton5")
        ' The cell only has to start with 91, so a formatted value such as 91.0 still passes.
        Assert.IsTrue(g.Rows().Any(Function(r) r.Contains("2001--2002") AndAlso r.Any(Function(c) c.StartsWith("91"))), "score row not moved")
    End Sub
End Class
