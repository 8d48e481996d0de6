' The Windows Forms program's start: frmLogin's trial check with the program copied to a temp folder and started
' there (xdotool answers its message and the registration dialog), and the master data and the USECHECK gate in local mode
' against the SQL Server stand-in, on a fresh bank (a temp DATA/数学题库.MDF made from the shipped DATA/schema.sql).
' Message boxes of forms opened here are answered Yes by a timer.
<TestFixture>
Public Class StartTests
    Inherits LocalBankTests
    Private ReadOnly Seen As New List(Of String)
    Private OnMain As Action(Of Form)

    ''' <summary>Notes each form that shows, answers message boxes Yes, closes MY_KIM and hands MY_MAIN to OnMain.</summary>
    Private Sub Drive() Handles Driver.Tick
        For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
            Seen.Add(form.GetType().Name)
            Select Case form.GetType().Name
                Case "MessageBoxForm"
                    form.DialogResult = DialogResult.Yes
                Case "MY_KIM"
                    form.Close()
                Case "MY_MAIN"
                    If OnMain IsNot Nothing Then form.BeginInvoke(OnMain, form)
                    OnMain = Nothing
            End Select
        Next
    End Sub

    Private Shared Function Member(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name).GetValue(form)
    End Function

    ''' <summary>Starts the copied program as a user would, in its folder, on the tests' display.</summary>
    Private Shared Function StartProgram(ByVal folder As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", "ixlelix.exe") With {.WorkingDirectory = folder, .UseShellExecute = False})
    End Function

    ''' <summary>Waits until the program has written a counter other than before (it then shows its message); gives it.</summary>
    Private Shared Function NextCounter(ByVal file As String, ByVal before As String) As String
        Dim until = Now.AddSeconds(60)
        Do While 校园资源信息管理系统.Module1.DecryptFile1(file, "jwglsong") = before
            Assert.Less(Now, until, "no counter after " & before)
            Threading.Thread.Sleep(200)
        Loop
        Threading.Thread.Sleep(3000)
        Return 校园资源信息管理系统.Module1.DecryptFile1(file, "jwglsong")
    End Function

    Private Shared Sub PressKey(ByVal key As String)
        Process.Start("xdotool", "key " & key).WaitForExit()
    End Sub

    <Test>
    Public Sub TrialCounterRisesByOnePerStartAndTheProgramEndsAt100()
        Dim folder = Path.Combine(Dir, "app")
        Directory.CreateDirectory(folder)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../001_ixlelix/src/bin/Release/net48"))
            If Not Path.GetFileName(f).Contains("\") Then File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
        Next
        ' The counter file as MY_CHECK names it (Application.StartupPath & "\WINVFP.DLL"). The count goes on from the
        ' machine's other counter files (a second mount point's WINBOOT.DLL), so the first start may give any number.
        Dim counter = folder & "\WINVFP.DLL"
        Dim counts As New List(Of String) From {""}
        For n = 1 To 2
            Using program = StartProgram(folder)
                Try
                    counts.Add(NextCounter(counter, counts.Last()))
                    PressKey("Return")
                    Assert.IsFalse(program.WaitForExit(3000), "the login form stays after the trial message")
                Finally
                    program.Kill()
                    program.WaitForExit()
                End Try
            End Using
        Next
        Assert.AreEqual(Val(counts(1)) + 1, Val(counts(2)))
        校园资源信息管理系统.Module1.EncryptFile1("100", counter, "jwglsong")
        Using program = StartProgram(folder)
            Try
                Assert.AreEqual("101", NextCounter(counter, "100"))
                PressKey("Escape")
                Assert.IsTrue(program.WaitForExit(10000), "the program ends once the registration dialog closes")
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Test>
    Public Sub GradeAddedInMY_NEJIsInTheBankAndTheTree()
        Dim grades = Open("MY_NEJ")
        grades.Show()
        CType(Member(grades, "MY_ADD"), Button).PerformClick()
        CType(Member(grades, "Text2"), TextBox).Text = "七年级"
        CType(Member(grades, "MY_SAVE"), Button).PerformClick()
        Assert.AreEqual({"七年级"}, Rows("SELECT * FROM NEJ WHERE 科目='数学科'").Cast(Of DataRow).Select(Function(r) Trim(r("年级"))).ToArray())
        Assert.AreEqual("七年级", CType(Member(grades, "TreeView1"), TreeView).Nodes(0).Text)
    End Sub

    <Test>
    Public Sub ChapterRefusedInMY_MAINWhileTheSubjectHasNoGrade()
        ixlelix.Module1.MY_KIM_CONS = "语文科"
        CType(Member(Open("MY_MAIN"), "MY_ADDKIM"), ToolStripMenuItem).PerformClick()
        CollectionAssert.Contains(Seen, "MessageBoxForm")
        CollectionAssert.DoesNotContain(Seen, "MY_KIM")
    End Sub

    <Test>
    Public Sub UserWithoutUSECHECKGetsMY_MAINWithDataEntryDisabled()
        Assert.IsTrue(ixlelix.Module1.INSERTTABLE("INSERT INTO USEM (NAME,PASSE,USECHECK) VALUES ('guest','pw',0)", ixlelix.Module1.SQLDATACONNSTRING))
        Dim enabled As New Dictionary(Of String, Boolean)
        OnMain = Sub(main)
                     For Each name In {"MY_ADDDATA", "MY_SIQJ", "MY_DO_SAVE", "MY_TQTFMENU", "TOOB1", "TOOB7", "MY_JALIXT", "TOOB8", "TOOB9"}
                         enabled(name) = CType(Member(main, name), ToolStripItem).Enabled
                     Next
                     main.Hide()
                 End Sub
        Dim login = Open("USEMA")
        login.Show()
        CType(Member(login, "Combo1"), ComboBox).Text = "guest"
        CType(Member(login, "Text2"), TextBox).Text = "pw"
        CType(Member(login, "Command1"), Button).PerformClick()
        Assert.AreEqual({False, False, False, False, False, False, True, True, True}, enabled.Values.ToArray())
    End Sub
End Class
