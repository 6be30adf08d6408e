Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

' Runs the tests in this exe, so that Application.StartupPath is the tests' output folder
Module Program
    <STAThread>
    Function Main() As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        ' Zero test workers keeps the tests on the calling thread rather than on parallel workers,
        ' so they run on this STA main thread.
        runner.Load(Reflection.Assembly.GetExecutingAssembly(), New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        ' The null listener ignores progress events and the empty filter selects every test, so
        ' results are only reported after the whole run.
        Dim result As ITestResult = runner.Run(TestListener.NULL, TestFilter.Empty)
        Montre(result)
        Console.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed")
        ' The failure count is the exit code, so zero means everything passed.
        Return result.FailCount
    End Function

    Sub Montre(ByVal r As ITestResult)
        ' Only leaf results (individual tests) are printed; suites with children are just walked
        ' recursively below.
        If Not r.HasChildren Then
            Console.WriteLine(r.ResultState.Status.ToString() & "  " & r.FullName)
            If r.ResultState.Status = TestStatus.Failed Then Console.WriteLine(r.Message & vbLf & r.StackTrace)
        End If
        For Each c As ITestResult In r.Children
            Montre(c)
        Next
    End Sub
End Module
