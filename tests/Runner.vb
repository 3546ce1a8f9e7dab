' Runs the tests in this process (started with no arguments, as the program is), or only those with the
' trait CommandLine when started with arguments, and ends with the line "N passed, N failed".
Imports Xunit.Runners

Module Runner
    Sub Main()
        Dim passed, failed As Integer
        Dim done As New Threading.ManualResetEvent(False)
        Dim r = AssemblyRunner.WithoutAppDomain(Reflection.Assembly.GetExecutingAssembly().Location)
        r.OnTestPassed = Sub(i) Threading.Interlocked.Increment(passed)
        r.OnTestFailed = Sub(i)
                             Threading.Interlocked.Increment(failed)
                             Console.WriteLine("FAILED " & i.TestDisplayName & ": " & i.ExceptionMessage & vbLf & i.ExceptionStackTrace)
                         End Sub
        r.OnExecutionComplete = Sub(i) done.Set()
        r.TestCaseFilter = Function(t) (Command() <> "") = t.Traits.ContainsKey("CommandLine")
        r.Start(parallel:=False)
        done.WaitOne()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0 AndAlso passed > 0, 0, 1))
    End Sub
End Module
