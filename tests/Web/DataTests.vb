' 002's data access (Module1.READ_table / INasDEL, the LINQ to SQL DataContext linqjwgldatasql) through the SQL Server
' stand-in, on a fresh database made from the shipped site/data/schema.sql, with 002's connection string.
<TestFixture>
Public Class DataTests
    ''' <summary>
    ''' Each run gets a fresh folder under the system temp directory, which the one-time teardown
    ''' deletes with its contents.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "datatests-" & Guid.NewGuid().ToString("N"))
    Private Shared ReadOnly Conn As String = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & Dir & "/data/sqldata2011.MDF;Integrated Security=True;Connect Timeout=60;User Instance=True"

    <OneTimeSetUp>
    Public Sub MakeDatabaseFolder()
        Directory.CreateDirectory(Path.Combine(Dir, "data"))
        ' The path climbs four folders from the test binaries to the repository's site folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site/data/schema.sql"), Path.Combine(Dir, "data/schema.sql"))
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveDatabaseFolder()
        Directory.Delete(Dir, True)
    End Sub

    <Test>
    Public Sub INasDELWritesAndREAD_tableReadsChineseText()
        ' INasDEL returns True for each statement that changes a row and False for the last
        ' DELETE, which matches nothing.
        Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("INSERT INTO JWGL_LOG (用户名,密码,使用权限,年级,班级,科目) VALUES ('张老师','123',1,'初三','(1)','语文')", Conn))
        Dim t = 校园资源信息管理系统.Module1.READ_table("SELECT * FROM JWGL_LOG WHERE 用户名='张老师'", Conn)
        Assert.AreEqual(1, t.Rows.Count)
        ' Trim allows for text padded to a fixed column width.
        Assert.AreEqual("语文", Trim(t.Rows(0)("科目")))
        ' The 使用权限 column, inserted as 1, reads back as Boolean True.
        Assert.AreEqual(True, t.Rows(0)("使用权限"))
        Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("UPDATE JWGL_LOG SET 科目='数学' WHERE 用户名='张老师'", Conn))
        Assert.AreEqual("数学", Trim(校园资源信息管理系统.Module1.READ_table("SELECT 科目 FROM JWGL_LOG WHERE 用户名='张老师'", Conn).Rows(0)(0)))
        Assert.IsTrue(校园资源信息管理系统.Module1.INasDEL("DELETE  FROM JWGL_LOG WHERE 用户名='张老师'", Conn))
        Assert.AreEqual(0, 校园资源信息管理系统.Module1.READ_table("SELECT * FROM JWGL_LOG WHERE 用户名='张老师'", Conn).Rows.Count)
        Assert.IsFalse(校园资源信息管理系统.Module1.INasDEL("DELETE  FROM JWGL_LOG WHERE 用户名='张老师'", Conn))
    End Sub

    <Test>
    Public Sub FailingStatementGivesEmptyTable()
        ' A failing statement does not throw: READ_table returns a table with no rows and no
        ' columns.
        Dim t = 校园资源信息管理系统.Module1.READ_table("SELECT * FROM 没有这张表", Conn)
        Assert.AreEqual(0, t.Rows.Count)
        Assert.AreEqual(0, t.Columns.Count)
    End Sub

    <Test>
    Public Sub LinqSaveGetsIdentityAndReadsBack()
        Dim link As New 校园资源信息管理系统.HTTPUSE With {.友情单位 = "北京四中", .链接地址 = "http://127.0.0.1/"}
        Using db As New 校园资源信息管理系统.linqjwgldatasql(Conn)
            Assert.IsTrue(db.DatabaseExists())
            db.HTTPUSE.InsertOnSubmit(link)
            db.SubmitChanges()
        End Using
        ' SubmitChanges writes the database-generated id back into the inserted object.
        Assert.Greater(link.id, 0)
        ' A second context reads from the database rather than from the first context's cache.
        Using db As New 校园资源信息管理系统.linqjwgldatasql(Conn)
            Assert.AreEqual("北京四中", db.HTTPUSE.First(Function(x) x.id = link.id).友情单位)
        End Using
    End Sub
End Class
