' Questions, lesson plans, the exercise demo, the rich-text table and the drawing primitives of the Windows Forms
' program, in local mode against the SQL Server stand-in: the module's globals set as frmLogin sets them for
' 本机SQL2005数据库, on a fresh bank (a temp DATA/数学题库.MDF made from the shipped DATA/schema.sql). The forms are
' driven through their controls and handlers as a user drives them; their message boxes are answered Yes.
<TestFixture>
Public Class QuestionsDrawingTests
    Inherits LocalBankTests

    ''' <summary>
    ''' Called here because no SetUp has run when NUnit calls the OneTimeSetUp, and Sql needs the
    ''' connection globals.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub SeedBank()
        LogInLocalMode()
        ' One 选择题 row in TS is shared by every test in the fixture.
        Sql("INSERT INTO TS (科目,题型) VALUES ('数学科','选择题')")
    End Sub

    ''' <summary>
    ''' A snapshot of the message boxes, since answering Yes closes them while the loop runs.
    ''' </summary>
    Private Sub AnswerYes() Handles Driver.Tick
        For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            form.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>
    ''' A new grade with chapter 第一章 and its unit 第一单元, as MY_NEJ, MY_KIM and MY_KIMJX store them.
    ''' </summary>
    Private Shared Function NewGrade() As String
        ' A random six-hex suffix keeps each test's grade apart in the shared bank.
        Dim grade = "年级" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Grade, then chapter, then unit, each row repeating the keys above it.
        For Each statement In {"INSERT INTO NEJ (科目,年级)VALUES ('数学科','" & grade & "')", "INSERT INTO KM (科目,年级,章节) VALUES ('数学科','" & grade & "','第一章')", "INSERT INTO KIMJX (科目,年级,章节,单元) VALUES ('数学科','" & grade & "','第一章','第一单元')"}
            Sql(statement)
        Next
        Return grade
    End Function

    ''' <summary>
    ''' Assigning to the function name sets its result; Show is non-modal, so the caller keeps
    ''' driving the form.
    ''' </summary>
    Private Shared Function OpenShown(ByVal name As String) As Form
        OpenShown = Open(name)
        OpenShown.Show()
    End Function

    ''' <summary>
    ''' Takes the ID of the first row, and fails when the query returns no rows.
    ''' </summary>
    Private Shared Function Id(ByVal sql As String) As Integer
        Return Rows(sql)(0)("ID")
    End Function

    <Test>
    Public Sub QuestionSavedInMY_TQReadsBackInMY_TQ_JXLXAndMY_TQsha()
        Dim grade = NewGrade()
        Dim tq = OpenShown("MY_TQ")
        Find(Of ComboBox)(tq, "CoBKIM").SelectedItem = grade
        Find(Of Button)(tq, "MY_ADD").PerformClick()
        ' Chinese, × and ² (two-digit escapes) followed by letters that read as hex digits, π and α (three-digit escapes).
        Dim question = "计算：(-3)+5=？ 5×ab，3²cd，25℃，πr²，∠α=30°"
        Find(Of RichTextBox)(tq, "MY_LYSH").Text = question
        Find(Of RichTextBox)(tq, "MY_TAOW").Text = "答：πr²"
        Find(Of Button)(tq, "MY_SAVE").PerformClick()
        ' The first question saved in a new grade is looked up by 题目号码 = 1.
        Dim key = "tree_id" & Str(Id("SELECT ID FROM TQ WHERE 年级='" & grade & "' AND 题目号码=1"))

        ' The same question is read back through both forms, each opened fresh and filled by
        ' choosing the grade.
        For Each reader In {"MY_TQ", "MY_TQ_JXLX"}
            Dim demo = OpenShown(reader)
            Find(Of ComboBox)(demo, "CoBKIM").SelectedItem = grade
            Dim tree = Find(Of TreeView)(demo, "TreeView1")
            tree.SelectedNode = tree.Nodes.Find(key, True)(0)
            ' TrimEnd drops the line break that loaded rich text can end with.
            Assert.AreEqual(question, Find(Of RichTextBox)(demo, "MY_LYSH").Text.TrimEnd(), reader)
            Assert.AreEqual("答：πr²", Find(Of RichTextBox)(demo, "MY_TAOW").Text.TrimEnd(), reader)
        Next

        Dim papers = OpenShown("MY_TQsha")
        Find(Of ComboBox)(papers, "ComboBox1").SelectedItem = grade
        Dim bank = Find(Of TreeView)(papers, "TreeView2")
        ' Ticking the question shows it too.
        bank.Nodes.Find(key, True)(0).Checked = True
        ' AfterCheck is invoked directly, since setting Checked from code gives the handler
        ' TreeViewAction.Unknown instead of a click.
        papers.GetType().GetMethod("TreeView2_AfterCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(papers, {bank, New TreeViewEventArgs(bank.Nodes.Find(key, True)(0), TreeViewAction.ByMouse)})
        Assert.AreEqual(question, Find(Of RichTextBox)(papers, "MY_LYSH").Text.TrimEnd())
        ' Selecting the node must show the same text as ticking it.
        bank.SelectedNode = bank.Nodes.Find(key, True)(0)
        Assert.AreEqual(question, Find(Of RichTextBox)(papers, "MY_LYSH").Text.TrimEnd())
    End Sub

    <Test>
    Public Sub ChapterAddedInMY_KIMOnAGradeWithoutChaptersIsFiledUnderThatGrade()
        Dim withChapter = NewGrade()
        ' This grade gets an NEJ row but no KM rows.
        Dim bare = "年级" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Sql("INSERT INTO NEJ (科目,年级)VALUES ('数学科','" & bare & "')")
        Dim chapters = OpenShown("MY_KIM")
        Dim grades = Find(Of TreeView)(chapters, "TreeView1").Nodes.Cast(Of TreeNode)()
        ' A chapter of the other grade is selected first, so the new chapter must follow the later
        ' selection of the bare grade.
        Find(Of TreeView)(chapters, "TreeView1").SelectedNode = grades.First(Function(n) n.Text = withChapter).Nodes(0)
        Find(Of TreeView)(chapters, "TreeView1").SelectedNode = grades.First(Function(n) n.Text = bare)
        Find(Of Button)(chapters, "MY_ADD").PerformClick()
        Find(Of TextBox)(chapters, "Text1").Text = "第二章"
        Find(Of Button)(chapters, "MY_SAVE").PerformClick()
        ' Exactly one KM row under the bare grade.
        Assert.AreEqual(1, Rows("SELECT * FROM KM WHERE 年级='" & bare & "' AND 章节='第二章'").Count)
    End Sub

    <Test>
    Public Sub ChapterRenamedInMY_KIMTakesItsUnitsQuestionsAndLessonPlansAlong()
        Dim grade = NewGrade()
        ' One TQ row and one JX row under the chapter and unit about to be renamed.
        For Each table In {"TQ", "JX"}
            Sql("INSERT INTO " & table & " (科目,年级,章节,单元) VALUES ('数学科','" & grade & "','第一章','第一单元')")
        Next
        Dim chapters = OpenShown("MY_KIM")
        Dim tree = Find(Of TreeView)(chapters, "TreeView1")
        ' The first child of the grade's node is its one chapter, 第一章.
        tree.SelectedNode = tree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = grade).Nodes(0)
        Find(Of Button)(chapters, "MY_EDIT").PerformClick()
        Find(Of TextBox)(chapters, "Text1").Text = "第一章有理数"
        Find(Of Button)(chapters, "MY_SAVE").PerformClick()
        ' The unit, the question and the lesson plan each carry the new chapter name.
        For Each table In {"KIMJX", "TQ", "JX"}
            Assert.AreEqual(1, Rows("SELECT * FROM " & table & " WHERE 年级='" & grade & "' AND 章节='第一章有理数'").Count, table)
        Next
    End Sub

    <Test>
    Public Sub QuestionAddedInMY_TQAfterADeleteTakesANewNumber()
        Dim grade = NewGrade()
        ' Questions numbered 1, 2 and 3 in the grade.
        For n = 1 To 3
            Sql("INSERT INTO TQ (科目,年级,章节,单元,题目类型,题目号码) VALUES ('数学科','" & grade & "','第一章','第一单元','选择题'," & n & ")")
        Next
        Dim tq = OpenShown("MY_TQ")
        Find(Of ComboBox)(tq, "CoBKIM").SelectedItem = grade
        Dim tree = Find(Of TreeView)(tq, "TreeView1")
        tree.SelectedNode = tree.Nodes.Find("tree_id" & Str(Id("SELECT ID FROM TQ WHERE 年级='" & grade & "' AND 题目号码=2")), True)(0)
        ' Deletes number 2; the confirmation is answered Yes by AnswerYes.
        Find(Of Button)(tq, "MY_DELE").PerformClick()
        Find(Of Button)(tq, "MY_ADD").PerformClick()
        Find(Of RichTextBox)(tq, "MY_LYSH").Text = "1+1=？"
        Find(Of RichTextBox)(tq, "MY_TAOW").Text = "2"
        Find(Of Button)(tq, "MY_SAVE").PerformClick()
        ' The gap at 2 stays, and the new question comes after 3, giving 1, 3, 4.
        CollectionAssert.AreEqual({1, 3, 4}, Rows("SELECT 题目号码 FROM TQ WHERE 年级='" & grade & "' ORDER BY 题目号码").Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    <Test>
    Public Sub LessonPlanSavedInMY_JXFindsTheQuestionTickedInMY_TQ_JXLX()
        Dim grade = NewGrade()
        Dim tq = OpenShown("MY_TQ")
        Find(Of ComboBox)(tq, "CoBKIM").SelectedItem = grade
        Find(Of Button)(tq, "MY_ADD").PerformClick()
        Find(Of RichTextBox)(tq, "MY_LYSH").Text = "计算：(-3)+5=？"
        Find(Of Button)(tq, "MY_SAVE").PerformClick()
        ' The grade's only question gives the node key used in MY_TQ_JXLX.
        Dim key = "tree_id" & Str(Id("SELECT ID FROM TQ WHERE 年级='" & grade & "'"))
        Dim plan = OpenShown("MY_JX")
        Find(Of ComboBox)(plan, "CoBKIM").SelectedItem = grade
        Find(Of Button)(plan, "MY_ADD").PerformClick()
        Find(Of TextBox)(plan, "MY_LECH").Text = "有理数的加法"
        Find(Of RichTextBox)(plan, "MY_LYSH").Text = "例：3+(-2)=1，温差5℃，πa"
        Find(Of Button)(plan, "MY_SAVE").PerformClick()
        Dim lesson = Id("SELECT ID FROM JX WHERE 年级='" & grade & "' AND 课题名称='有理数的加法'")
        ' The rebuilt tree reselects the new plan, which makes it the lesson of 习题演示.
        Assert.AreEqual(lesson, ixlelix.Module1.MYLOCAJXTQID)
        ' A second MY_JX instance, so the plan text is read back from the bank, not from the first
        ' form.
        Dim again = OpenShown("MY_JX")
        Find(Of ComboBox)(again, "CoBKIM").SelectedItem = grade
        Dim plans = Find(Of TreeView)(again, "TreeView1")
        plans.SelectedNode = plans.Nodes.Find("tree_id" & Str(lesson), True)(0)
        Assert.AreEqual("例：3+(-2)=1，温差5℃，πa", Find(Of RichTextBox)(again, "MY_LYSH").Text.TrimEnd())

        Dim demo = OpenShown("MY_TQ_JXLX")
        Find(Of ComboBox)(demo, "CoBKIM").SelectedItem = grade
        Dim leaf = Find(Of TreeView)(demo, "TreeView1").Nodes.Find(key, True)(0)
        ' Nothing is ticked before the lesson plan has a question.
        Assert.IsFalse(leaf.Checked)
        leaf.Checked = True
        demo.GetType().GetMethod("TreeView1_AfterCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(demo, {leaf.TreeView, New TreeViewEventArgs(leaf, TreeViewAction.ByMouse)})
        ' The ticked question is shown.
        Assert.AreEqual("计算：(-3)+5=？", Find(Of RichTextBox)(demo, "MY_LYSH").Text.TrimEnd())
        ' Disposed so the next OpenShown builds a new form and loads the tick from the bank.
        demo.Dispose()

        demo = OpenShown("MY_TQ_JXLX")
        Find(Of ComboBox)(demo, "CoBKIM").SelectedItem = grade
        Assert.IsTrue(Find(Of TreeView)(demo, "TreeView1").Nodes.Find(key, True)(0).Checked)
        ' The label counts the one ticked question.
        Assert.AreEqual("配套习题检索： 已选(1)题", Find(Of Label)(demo, "Label1").Text)
    End Sub

    <Test>
    Public Sub RICHinsertTableGivesATableOfTheAskedRowsAndColumns()
        Dim rtf = ixlelix.Module1.RICHinsertTable(3, 4, 2, 1)
        ' (?![a-z]) keeps \rowd out of the count: 3 rows, one \row each.
        Assert.AreEqual(3, Text.RegularExpressions.Regex.Matches(rtf, "\\row(?![a-z])").Count)
        ' 3 × 4 = 12 cells; the lookahead leaves out \cellx.
        Assert.AreEqual(12, Text.RegularExpressions.Regex.Matches(rtf, "\\cell(?![a-z])").Count)
        ' One \cellx per cell: 4 per row over 3 rows.
        Assert.AreEqual(12, Text.RegularExpressions.Regex.Matches(rtf, "\\cellx").Count)
        ' Loaded, each row ends in a line break (Mono's RichTextBox shows the cells of a row as one line).
        Dim box As New RichTextBox With {.Rtf = rtf}
        ' Three rows loaded give three line feeds.
        Assert.AreEqual(3, box.Text.Count(Function(c) c = vbLf))
    End Sub

    <Test>
    Public Sub MYPSET_XYDrawsAtThePixelOfTheAxisFormula()
        ixlelix.Module1.bmp = New Bitmap(400, 400)
        ' Traced: 200 + 3 / 1 × 200 / 10 = 260 and 200 − 4 / 2 × 200 / 10 = 160.
        ixlelix.Module1.X0 = 200 : ixlelix.Module1.Y0 = 200 : ixlelix.Module1.XY_coun = 5
        ixlelix.Module1.gjzbx_long_X = 1 : ixlelix.Module1.gjzbx_long_Y = 2
        ' px = X0 + x / gjzbx_long_X * X0 / (2 * XY_coun), py = Y0 - y / gjzbx_long_Y * Y0 / (2 * XY_coun): (3, 4) is (260, 160).
        Dim img As Bitmap = ixlelix.Module1.MYPSET_XY(3, 4, 2, Color.Red)
        ' The pixel that the formula gives is painted red.
        Assert.AreEqual(Color.Red.ToArgb(), img.GetPixel(260, 160).ToArgb())
        ' A new Bitmap starts with every pixel at alpha 0, and the size-2 point does not reach 10
        ' pixels to its left.
        Assert.AreEqual(0, img.GetPixel(250, 160).A)
    End Sub

    <Test>
    Public Sub SelectionDraggedUpwardsInMY_LINEIsCopiedAndCutFromWhereItWasDrawn()
        Dim board = OpenShown("MY_LINE")
        ' A red 40 × 30 patch at (100, 100) on a blue board, selected from its lower-right corner to its upper-left one.
        Dim g = Graphics.FromImage(ixlelix.Module1.bmp)
        g.Clear(Color.Blue)
        g.FillRectangle(Brushes.Red, 100, 100, 40, 30)
        Find(Of ToolStrip)(board, "Toolbar1").Items("ak14").PerformClick()
        Dim box = Find(Of PictureBox)(board, "PictureBox1")
        ' Calls Control's protected OnMouse methods on the PictureBox, so its mouse handlers run
        ' as they would for real input.
        Dim mouse = Sub(handler As String, x As Integer, y As Integer) GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        ' The drag runs from (140, 130) up to (100, 100), so the selection must come out as the 40
        ' × 30 rectangle at (100, 100).
        mouse("OnMouseDown", 140, 130)
        mouse("OnMouseMove", 100, 100)
        mouse("OnMouseUp", 100, 100)
        Dim edit As ToolStripMenuItem = Find(Of MenuStrip)(board, "MenuStrip1").Items("编辑ToolStripMenuItem")
        ' Copy and then cut must each leave exactly the patch in copybmp.
        For Each item In {"复制ToolStripMenuItem", "剪切ToolStripMenuItem"}
            edit.DropDownItems(item).PerformClick()
            Dim copied As Bitmap = ixlelix.Module1.copybmp
            Assert.AreEqual(New Size(40, 30), copied.Size, item)
            ' Red at both corners shows that the copy starts and ends on the patch, with no blue
            ' edge.
            Assert.AreEqual(Color.Red.ToArgb(), copied.GetPixel(0, 0).ToArgb(), item)
            Assert.AreEqual(Color.Red.ToArgb(), copied.GetPixel(39, 29).ToArgb(), item)
        Next
        ' The cut leaves the background colour in the selection and the board next to it as it was.
        Dim cut As Bitmap = ixlelix.Module1.bmp
        Assert.AreEqual(ixlelix.Module1.MYBMPBACKCOLO.ToArgb(), cut.GetPixel(100, 100).ToArgb())
        Assert.AreEqual(ixlelix.Module1.MYBMPBACKCOLO.ToArgb(), cut.GetPixel(139, 129).ToArgb())
        ' (150, 140) lies outside the selection and stays blue.
        Assert.AreEqual(Color.Blue.ToArgb(), cut.GetPixel(150, 140).ToArgb())
    End Sub

    <Test>
    Public Sub SizeBoxOfMY_LINELeftAtZeroOrTextKeepsTheDrawingBoard()
        Dim board = OpenShown("MY_LINE")
        Dim width = Find(Of ToolStrip)(board, "listTool").Items("IMAGEWITDHBOX")
        Dim validated = board.GetType().GetMethod("IMAGEWITDHBOX_Validated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim drawn = ixlelix.Module1.bmp
        ' Val makes the text 0.
        width.Text = "宽"
        validated.Invoke(board, {width, EventArgs.Empty})
        ' The same Bitmap object remains, so a width of 0 does not replace the board.
        Assert.AreSame(drawn, ixlelix.Module1.bmp)
        ' A new image is started before a real width is entered.
        CType(Find(Of MenuStrip)(board, "MenuStrip1").Items("文件ToolStripMenuItem"), ToolStripMenuItem).DropDownItems("新图象ToolStripMenuItem").PerformClick()
        width.Text = "300"
        validated.Invoke(board, {width, EventArgs.Empty})
        ' A width of 300 gives a 300-pixel-wide board.
        Assert.AreEqual(300, ixlelix.Module1.bmp.Width)
    End Sub

    <Test>
    Public Sub JABCGivesTheAnglesOfATriangle()
        ' A(0, 0), B(4, 0), C(0, 3): 90° at A, atan(3/4) = 36.87° at B, 53.13° at C.
        Assert.AreEqual(90, ixlelix.Module1.JABC(4, 0, 0, 0, 0, 3), 0.001)
        ' At B(4, 0) the angle is 36.87°, and 36.9 is expected within 0.001, so the result comes
        ' rounded to one decimal place.
        Assert.AreEqual(36.9, ixlelix.Module1.JABC(0, 0, 4, 0, 0, 3), 0.001)
        ' At C(0, 3) the angle is 53.13°, which comes back as 53.1.
        Assert.AreEqual(53.1, ixlelix.Module1.JABC(0, 0, 0, 3, 4, 0), 0.001)
    End Sub
End Class
