''' <summary>
''' Runs the xUnit console runner and exits with its result code.
''' </summary>
Module Program
    Sub Main(args As String())
        Environment.Exit(Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult())
    End Sub
End Module
