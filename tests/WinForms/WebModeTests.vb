' Web-service mode of the Windows Forms program: its data layer (ixlelix.Module1) with
' WEBSERVERorSQLSERVER set, against the stand-in web service (stubs/sqltqService/start.sh, 127.0.0.1:8090)
' on the bank 数学题库.
<TestFixture>
Public Class WebModeTests
    ''' <summary>
    ''' Runs before every test, so each test reaches the service at this address and works in this
    ''' bank.
    ''' </summary>
    <SetUp>
    Public Sub LogInWebMode()
        ixlelix.Module1.WEBSERVERorSQLSERVER = True
        ixlelix.Module1.httpsqpip = "127.0.0.1:8090"
        ixlelix.Module1.MY_KIM_CONS_NAME = "数学题库"
    End Sub

    <Test>
    Public Sub LoginSeesWhetherTheServiceAnswers()
        Assert.IsTrue(ixlelix.Module1.myinteintconn("http://127.0.0.1:8090/sqltqService.asmx"))
        ' Nothing is expected to listen on port 1, so myinteintconn must return False there rather
        ' than throw.
        Assert.IsFalse(ixlelix.Module1.myinteintconn("http://127.0.0.1:1/sqltqService.asmx"))
    End Sub

    <Test>
    Public Sub GradeAddedAndReadBack()
        ' An eight-character random suffix makes each run insert a new grade, so the read-back
        ' count is exactly 1.
        Dim grade = "年级" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.IsTrue(ixlelix.Module1.INSERTTABLE("INSERT INTO NEJ (科目,年级)VALUES ('数学科','" & grade & "')", Nothing))
        Assert.AreEqual(1, ixlelix.Module1.READTABLE("SELECT * FROM NEJ WHERE 科目='数学科'AND 年级='" & grade & "'", Nothing).Rows.Count)
    End Sub

    <Test>
    Public Sub QuestionSavedWithTQDATATABLAndReadBack()
        Dim unit = "单元" & Guid.NewGuid().ToString("N")
        Dim sql = "SELECT * FROM TQ where 年级='七年级'AND 科目='数学科' AND 章节='第一章' AND 单元='" & unit & "' AND 题目类型='选择题'"
        ' The unit is unique, so this returns an empty table with TQ's columns, used as the
        ' template for the new row.
        Dim tq = ixlelix.Module1.READTABLE(sql, Nothing)
        Dim row = tq.NewRow
        row("科目") = "数学科" : row("年级") = "七年级" : row("章节") = "第一章" : row("单元") = unit : row("题目类型") = "选择题"
        row("题目难度") = "容易题" : row("题目信度") = 0.8 : row("题目效度") = 0.9 : row("题目号码") = 1
        row("题目内容") = 校园资源信息管理系统.Module1.Encrypt("{\rtf1 1+1=?}", "KEY_HERE")
        row("题目答案") = 校园资源信息管理系统.Module1.Encrypt("{\rtf1 2}", "KEY_HERE")
        row("输入时间") = Today : row("用题时间") = Today : row("用题次数") = 0
        tq.Rows.Add(row)
        Assert.IsTrue(ixlelix.Module1.TQDATATABL(tq, "数学题库", Nothing, True))
        Dim back = ixlelix.Module1.READTABLE(sql, Nothing)
        Assert.AreEqual(1, back.Rows.Count)
        ' The decrypted content is expected to equal the stored RTF followed by
        ' Environment.NewLine.
        Assert.AreEqual("{\rtf1 1+1=?}" & Environment.NewLine, 校园资源信息管理系统.Module1.Decrypt(back.Rows(0)("题目内容"), "KEY_HERE"))
    End Sub
End Class
