' Runs the tests, then ends the process at once: the forms' thread is still inside Home_Load of the last
' Home (see Harness), and Mono fails when it aborts that thread at a normal exit.
Module Program

    <Runtime.InteropServices.DllImport("libc")>
    Private Sub _exit(status As Integer)
    End Sub

    Function Main(args As String()) As Integer
        Dim result As Integer = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Console.Out.Flush()
        _exit(result)
        Return result
    End Function

End Module
