' Runs the NUnit tests of this assembly under Mono and prints "N passed, N failed".
' Usage: mono Tests.exe [--test REGEX]
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Public Class Program
    ''' <summary>
    ''' Receives the NUnit runner's events; Out must be set before Run, and the three counters are
    ''' read after Run returns.
    ''' </summary>
    Private Class Listener
        Implements ITestListener
        Public Out As TextWriter
        Public Passed, Failed, Skipped As Integer
        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub
        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            ' Suite results for the assembly and its fixtures arrive here too; skipping them keeps
            ' the counts to individual test cases.
            If result.Test.IsSuite Then Return
            Select Case result.ResultState.Status
                Case TestStatus.Passed
                    Passed += 1 : Out.WriteLine("PASS " & result.FullName)
                Case TestStatus.Failed
                    Failed += 1 : Out.WriteLine("FAIL " & result.FullName & ": " & result.Message & vbLf & result.StackTrace)
                ' Every status other than Passed and Failed, such as Skipped or Inconclusive, is
                ' counted as skipped.
                Case Else
                    Skipped += 1 : Out.WriteLine("SKIP " & result.FullName & ": " & result.Message)
            End Select
        End Sub
        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            Out.Write(output.Text)
        End Sub
        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

    Public Shared Function Main(args As String()) As Integer
        Dim listener As New Listener With {.Out = Console.Out}
        Dim filter As ITestFilter = TestFilter.Empty
        ' Only exactly two arguments of the form --test REGEX narrow the run. The pattern is
        ' XML-escaped, and re="1" makes it a regular expression matched against test names.
        If args.Length = 2 AndAlso args(0) = "--test" Then
            filter = TestFilter.FromXml("<filter><test re=""1"">" & Security.SecurityElement.Escape(args(1)) & "</test></filter>")
        End If
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(Reflection.Assembly.GetExecutingAssembly(), New Dictionary(Of String, Object)())
        runner.Run(listener, filter)
        listener.Out.WriteLine(String.Format("{0} passed, {1} failed, {2} skipped", listener.Passed, listener.Failed, listener.Skipped))
        ' The exit code is the number of failed tests, so zero means none failed.
        Return listener.Failed
    End Function
End Class
