Imports Xunit.Runners

''' <summary>
''' Runs this assembly's tests in this process. frmMain reads Environment.GetCommandLineArgs, so a
''' runner's own arguments would be taken for a file to open: without arguments every test runs
''' but those with the trait "Argument", and with a .log file as the argument only those run.
''' </summary>
Module Runner
    Function Main(args As String()) As Integer
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        Dim passed, failed As Integer
        Dim done As New Threading.ManualResetEvent(False)
        Dim runner = AssemblyRunner.WithAppDomain(GetType(Runner).Assembly.Location, shadowCopy:=False)
        runner.TestCaseFilter = Function(t) t.Traits.ContainsKey("Argument") = (args.Length > 0)
        runner.OnTestPassed = Sub(i) passed += 1
        runner.OnTestFailed =
            Sub(i)
                failed += 1
                Console.WriteLine("FAILED " & i.TestDisplayName & vbLf & i.ExceptionMessage & vbLf & i.ExceptionStackTrace)
            End Sub
        runner.OnExecutionComplete = Sub(i) done.Set()
        runner.Start(parallel:=False)
        done.WaitOne()
        Console.WriteLine("tests: " & passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function
End Module
