' Test papers and moving questions of the Windows Forms program, in local mode against the SQL Server
' stand-in: the module's globals set as frmLogin sets them for 本机SQL2005数据库, on a fresh bank (a temp
' DATA/数学题库.MDF made from the shipped DATA/schema.sql). The forms are driven through their controls and handlers;
' each modal form the program opens gets its step from a timer once it shows, and message boxes are answered Yes.
<TestFixture>
Public Class PapersTests
    Inherits LocalBankTests
    ''' <summary>
    ''' Pairs of form type name and step, used strictly in order: Drive only ever looks at the head
    ''' entry. A form of another type that shows first does not skip the queue, so steps must be
    ''' added in the order their forms open.
    ''' </summary>
    Private ReadOnly Steps As New List(Of KeyValuePair(Of String, Action(Of Form)))

    ''' <summary>
    ''' NUnit runs the base class's OneTimeSetUp (MakeBank) first, but no SetUp has run yet, so
    ''' LogInLocalMode is called here to set the connection globals before Sql is used. Rows seeded
    ''' here are shared by every test in the fixture.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub SeedBank()
        LogInLocalMode()
        ' The only 考试类型 row in the bank, which is why the paper header is expected to read 期中考试.
        Sql("INSERT INTO TS (科目,题型) VALUES ('数学科','选择题')")
        Sql("INSERT INTO 考试类型 (考试级别) VALUES ('期中考试')")
    End Sub

    ''' <summary>
    ''' Drops steps left over when a test fails before its forms showed, so they cannot act on the
    ''' next test's forms; the base TearDown still disposes the forms.
    ''' </summary>
    <TearDown>
    Public Sub ClearSteps()
        Steps.Clear()
    End Sub

    ''' <summary>
    ''' Answers message boxes Yes, and hands the next step its form once that form shows (through BeginInvoke, so a
    ''' step that opens a modal form does not hold up the timer).
    ''' </summary>
    Private Sub Drive() Handles Driver.Tick
        ' A snapshot, because answering a message box closes it and changes OpenForms while the
        ' loop runs.
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            ' Every message box is answered, whether or not a step is waiting.
            If form.GetType().Name = "MessageBoxForm" Then
                form.DialogResult = DialogResult.Yes
            ElseIf Steps.Count > 0 AndAlso form.Visible AndAlso form.GetType().Name = Steps(0).Key Then
                Dim run = Steps(0).Value
                ' Removed before posting: the timer keeps ticking while the step runs, and would
                ' otherwise hand the same step out again.
                Steps.RemoveAt(0)
                ' BeginInvoke returns at once and the step runs later on the UI loop; a ShowDialog
                ' inside it starts a nested loop in which Tick still fires and drives the next
                ' form.
                form.BeginInvoke(run, form)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new grade with one chapter and unit, as MY_NEJ, MY_KIM and MY_KIMJX store them, and questions 选择题1..n
    ''' there, as the bank holds them; gives the grade.
    ''' </summary>
    Private Shared Function NewGrade(ByVal chapter As String, ByVal unit As String, ByVal questions As Integer) As String
        ' Six hex digits of a new GUID give each test its own grade, since the bank is shared by
        ' all the fixture's tests.
        Dim grade = "年级" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Grade, chapter and unit are inserted top down, each row repeating the keys of the level
        ' above.
        Sql("INSERT INTO NEJ (科目,年级)VALUES ('数学科','" & grade & "')")
        Sql("INSERT INTO KM (科目,年级,章节) VALUES ('数学科','" & grade & "','" & chapter & "')")
        Sql("INSERT INTO KIMJX (科目,年级,章节,单元) VALUES ('数学科','" & grade & "','" & chapter & "','" & unit & "')")
        ' With questions = 0 the loop does not run, which gives an empty target grade; otherwise
        ' 题目号码 runs 1..n.
        For n = 1 To questions
            ' 用题次数 starts at 0 so a test can see building a paper raise it to 1.
            Sql("INSERT INTO TQ (科目,年级,章节,单元,题目类型,题目号码,题目难度,题目信度,题目效度,用题次数) VALUES ('数学科','" & grade & "','" & chapter & "','" & unit & "','选择题'," & n & ",'容易题',0.8,0.9,0)")
        Next
        Return grade
    End Function

    ''' <summary>
    ''' 人工组卷: my_TQ_auto1 makes the paper with two sections and opens MY_TQ_auto, where ticking the grade picks all
    ''' its questions into the first section at 5 points each; gives the paper's ID.
    ''' </summary>
    Private Function BuildPaper(ByVal grade As String, ByVal name As String) As Integer
        ' Set by the second step, so the form can be disposed once ShowDialog returns.
        Dim auto As Form = Nothing
        Steps.Add(New KeyValuePair(Of String, Action(Of Form))("my_TQ_auto1", Sub(f)
                                                                                  Find(Of TextBox)(f, "Text1").Text = name
                                                                                  Find(Of ComboBox)(f, "CoBKIM").SelectedItem = grade
                                                                                  ' Text4 = "2" asks for the two sections the paper
                                                                                  ' test expects.
                                                                                  Find(Of TextBox)(f, "Text4").Text = "2"
                                                                                  Find(Of Button)(f, "Command1").PerformClick()
                                                                              End Sub))
        Steps.Add(New KeyValuePair(Of String, Action(Of Form))("MY_TQ_auto", Sub(f)
                                                                                 auto = f
                                                                                 Dim root = Find(Of TreeView)(f, "TreeView1").Nodes(0)
                                                                                 root.Checked = True
                                                                                 ' Setting Checked from code raises AfterCheck with
                                                                                 ' TreeViewAction.Unknown; the handler is invoked
                                                                                 ' directly with ByMouse, the action a user's click
                                                                                 ' gives it.
                                                                                 f.GetType().GetMethod("TreeView1_AfterCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {root.TreeView, New TreeViewEventArgs(root, TreeViewAction.ByMouse)})
                                                                                 ' 5 points for each of the grade's questions: two
                                                                                 ' questions give a 大题分数 of 10.
                                                                                 Find(Of TextBox)(f, "Text5").Text = "5"
                                                                                 ' Command1 runs before Command2; both are needed
                                                                                 ' before the modal forms close.
                                                                                 Find(Of Button)(f, "Command1").PerformClick()
                                                                                 Find(Of Button)(f, "Command2").PerformClick()
                                                                             End Sub))
        ' Blocks until both modal forms close, with the timer running the two steps meanwhile.
        Open("my_TQ_auto1").ShowDialog()
        ' If a step is left, its form never showed and the paper was not built as planned.
        Assert.AreEqual(0, Steps.Count)
        ' Closing only hides the program's one MY_TQ_auto: shown again, it can keep the score typed for the paper before,
        ' and typing the same leaves Command1 off. Disposed, the next paper gets a new one.
        auto.Dispose()
        ' The paper ID is read from the module global that the forms leave set.
        Return ixlelix.Module1.MY_DATA3_ID
    End Function

    <Test>
    Public Sub PaperBuiltInMy_TQ_auto1AndMY_TQ_autoHoldsItsSectionsAndQuestions()
        Dim grade = NewGrade("第一章", "第一单元", 2)
        Dim paper = BuildPaper(grade, "期中试卷")
        Dim head = Rows("SELECT * FROM 试卷 WHERE ID=" & paper)(0)
        ' Values are trimmed before comparing, so padding in the stored text does not matter.
        Assert.AreEqual({"期中试卷", "期中考试", "100", grade}, {Trim(head("试卷名称")), Trim(head("考试类型")), CStr(head("试卷总分")), Trim(head("年级"))})
        Dim sections = Rows("SELECT * FROM 大题描述 WHERE 试卷ID=" & paper & " ORDER BY ID")
        ' Both questions land in the first section: 2 × 5 points = 10.
        Assert.AreEqual({"第1题", "选择题", "2", "10"}, {Trim(sections(0)("题目说明")), Trim(sections(0)("题目类型")), CStr(sections(0)("题目数量")), CStr(sections(0)("大题分数"))})
        ' The second section, asked for by Text4 = "2", stays empty.
        Assert.AreEqual({"第2题", "", "0", "0"}, {Trim(sections(1)("题目说明")), Trim(sections(1)("题目类型")), CStr(sections(1)("题目数量")), CStr(sections(1)("大题分数"))})
        Assert.AreEqual(2, sections.Count)
        Dim bank = Rows("SELECT * FROM TQ WHERE 年级='" & grade & "' ORDER BY ID")
        Dim questions = Rows("SELECT * FROM 试题库 WHERE 试卷ID=" & paper & " ORDER BY ID")
        ' Each 试题库 row points at the first section through 试题ID and at its TQ row through 题库ID,
        ' matched in ID order.
        Assert.AreEqual({sections(0)("ID"), sections(0)("ID")}, {questions(0)("试题ID"), questions(1)("试题ID")})
        Assert.AreEqual({bank(0)("ID"), bank(1)("ID")}, {questions(0)("题库ID"), questions(1)("题库ID")})
        ' 用题次数 rises from the 0 that NewGrade stored.
        Assert.AreEqual({1, 1}, {bank(0)("用题次数"), bank(1)("用题次数")})
        Assert.AreEqual(Today, bank(0)("用题时间"))
    End Sub

    <Test>
    Public Sub PaperDeletedInMY_TQshaLosesItsSectionsAndQuestions()
        Dim grade = NewGrade("第一章", "第一单元", 2)
        Dim paper = BuildPaper(grade, "月考试卷")
        ' Show rather than ShowDialog, so the test keeps control and drives the form itself.
        Dim papers = Open("MY_TQsha")
        papers.Show()
        Find(Of ComboBox)(papers, "CoBKIM").SelectedItem = grade
        Dim tree = Find(Of TreeView)(papers, "TreeView1")
        ' Str puts a leading space before a non-negative number, so paper 7 has the key "TREEKEY1
        ' 7"; only top-level nodes are searched.
        tree.SelectedNode = tree.Nodes.Find("TREEKEY1" & Str(paper), False)(0)
        ' The confirmation box is answered Yes by Drive.
        Find(Of Button)(papers, "Command2").PerformClick()
        Assert.AreEqual(0, Rows("SELECT * FROM 试卷 WHERE ID=" & paper).Count)
        Assert.AreEqual(0, Rows("SELECT * FROM 大题描述 WHERE 试卷ID=" & paper).Count)
        Assert.AreEqual(0, Rows("SELECT * FROM 试题库 WHERE 试卷ID=" & paper).Count)
        ' The grade held only this paper, so its tree ends up empty.
        Assert.AreEqual(0, tree.Nodes.Count)
    End Sub

    <Test>
    Public Sub QuestionWithIDAbove32767DeletedInMY_TQshaAfterSelectingAnotherIsTheOneRemoved()
        Dim grade = NewGrade("第一章", "第一单元", 2)
        Dim paper = BuildPaper(grade, "单元测验")
        Dim first = Rows("SELECT * FROM 试题库 WHERE 试卷ID=" & paper & " ORDER BY ID")(0)
        ' IDENTITY_INSERT lets the row take ID 40000, above 32767, with the same links as the
        ' first row.
        Sql("SET IDENTITY_INSERT 试题库 ON INSERT INTO 试题库 (ID,试卷ID,试题ID,题库ID) VALUES (40000," & paper & "," & first("试题ID") & "," & first("题库ID") & ") SET IDENTITY_INSERT 试题库 OFF")
        Dim papers = Open("MY_TQsha")
        papers.Show()
        Find(Of ComboBox)(papers, "CoBKIM").SelectedItem = grade
        Dim tree = Find(Of TreeView)(papers, "TreeView1")
        ' Another question is selected first, so the delete must act on the later selection, not
        ' on an earlier one.
        tree.SelectedNode = tree.Nodes.Find("TREEKEY3" & Str(first("ID")), True)(0)
        tree.SelectedNode = tree.Nodes.Find("TREEKEY3" & Str(40000), True)(0)
        ' The menu item is reached through a non-public instance property of the form.
        CType(papers.GetType().GetProperty("删除题目", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(papers), ToolStripMenuItem).PerformClick()
        Assert.AreEqual(0, Rows("SELECT * FROM 试题库 WHERE ID=40000").Count)
        ' The paper's two original rows remain, so the first question selected was not the one
        ' removed.
        Assert.AreEqual(2, Rows("SELECT * FROM 试题库 WHERE 试卷ID=" & paper).Count)
    End Sub

    <Test>
    Public Sub QuestionTickedAndAddedInMY_TQshaOnASelectedPaperJoinsThatPapersSectionOfItsType()
        Dim grade = NewGrade("第一章", "第一单元", 2)
        Dim paper = BuildPaper(grade, "周测试卷")
        Dim ticked = Rows("SELECT * FROM TQ WHERE 年级='" & grade & "' ORDER BY ID")(0)("ID")
        Dim papers = Open("MY_TQsha")
        papers.Show()
        Find(Of ComboBox)(papers, "CoBKIM").SelectedItem = grade
        ' CoBKIM fills the paper tree and ComboBox1 fills the bank tree TreeView2, both for the
        ' same grade here.
        Find(Of ComboBox)(papers, "ComboBox1").SelectedItem = grade
        Dim tree = Find(Of TreeView)(papers, "TreeView1")
        tree.SelectedNode = tree.Nodes.Find("TREEKEY1" & Str(paper), False)(0)
        Dim leaf = Find(Of TreeView)(papers, "TreeView2").Nodes.Find("tree_id" & Str(ticked), True)(0)
        leaf.Checked = True
        papers.GetType().GetMethod("TreeView2_AfterCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(papers, {leaf.TreeView, New TreeViewEventArgs(leaf, TreeViewAction.ByMouse)})
        CType(papers.GetType().GetProperty("新增题目", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(papers), ToolStripMenuItem).PerformClick()
        Dim section = Rows("SELECT * FROM 大题描述 WHERE 试卷ID=" & paper & " ORDER BY ID")(0)
        ' The section grows from 2 questions and 10 points to 3 and 15, which is 5 points per
        ' question.
        Assert.AreEqual({"3", "15"}, {CStr(section("题目数量")), CStr(section("大题分数"))})
        Dim questions = Rows("SELECT * FROM 试题库 WHERE 试卷ID=" & paper & " ORDER BY ID")
        Assert.AreEqual(3, questions.Count)
        ' The new third row links the first section to the ticked TQ row.
        Assert.AreEqual({section("ID"), ticked}, {questions(2)("试题ID"), questions(2)("题库ID")})
    End Sub

    <Test>
    Public Sub QuestionMovedInMY_TQTFChangesOnlyItsGradeChapterAndUnit()
        Dim from = NewGrade("第一章", "第一单元", 2)
        ' A target grade with no questions, so its chapter and unit are the only values the moved
        ' row can take.
        Dim target = NewGrade("第二章", "第三单元", 0)
        Dim before = Rows("SELECT * FROM TQ WHERE 年级='" & from & "' ORDER BY ID")
        Dim move = Open("MY_TQTF")
        move.Show()
        Find(Of ComboBox)(move, "CoBKIM").SelectedItem = from
        ' Only Checked is set here; no AfterCheck handler is invoked.
        Find(Of TreeView)(move, "TreeView1").Nodes.Find("tree_id" & Str(before(0)("ID")), True)(0).Checked = True
        Find(Of ComboBox)(move, "ComboBox1").SelectedItem = target
        Find(Of Button)(move, "Command1").PerformClick()
        Dim moved = Rows("SELECT * FROM TQ WHERE ID=" & before(0)("ID"))(0)
        ' Every column except 年级, 章节 and 单元 must come through the move unchanged.
        For Each column As DataColumn In moved.Table.Columns
            Select Case column.ColumnName
                Case "年级", "章节", "单元"
                Case Else
                    Assert.AreEqual(before(0)(column.ColumnName), moved(column), column.ColumnName)
            End Select
        Next
        Assert.AreEqual({target, "第二章", "第三单元"}, {moved("年级"), moved("章节"), moved("单元")})
        ' The question that was not ticked keeps its whole row.
        Assert.AreEqual(before(1).ItemArray, Rows("SELECT * FROM TQ WHERE ID=" & before(1)("ID"))(0).ItemArray)
    End Sub
End Class
