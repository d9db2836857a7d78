Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>
''' Runs this assembly's tests in its own process, so that Application.StartupPath is this folder,
''' where the program and its data files are copied. An argument is a regular expression that
''' chooses tests by full name. Ends with "N passed, N failed".
''' </summary>
Module Program
    Private Class Listener
        Implements ITestListener
        Public Passed, Failed As Integer
        ' NUnit captures Console while a test runs; results go to the console the run began with.
        Public Out As IO.TextWriter = Console.Out
        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub
        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            If result.HasChildren Then Return
            If result.ResultState.Status = TestStatus.Passed Then
                Passed += 1
                Out.WriteLine("ok   " & result.FullName)
            Else
                Failed += 1
                Out.WriteLine("FAIL " & result.FullName & vbLf & result.Message & vbLf & result.StackTrace)
            End If
        End Sub
        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            Out.Write(output.Text)
        End Sub
        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

    <STAThread>
    Function Main(args As String()) As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object) From {{"SynchronousEvents", True}, {"NumberOfTestWorkers", 0}})
        Dim filter As ITestFilter = TestFilter.Empty
        If args.Length > 0 Then filter = TestFilter.FromXml(TNode.FromXml("<filter><test re=""1"">" & Security.SecurityElement.Escape(args(0)) & "</test></filter>"))
        Dim listener As New Listener
        runner.Run(listener, filter)
        Console.WriteLine(listener.Passed & " passed, " & listener.Failed & " failed")
        Return If(listener.Failed = 0 And listener.Passed > 0, 0, 1)
    End Function
End Module
