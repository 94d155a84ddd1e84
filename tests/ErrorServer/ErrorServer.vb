' A server for the tests that writes more to its error stream than a pipe holds, then one line to
' its output, and runs until it is killed.
Module ErrorServer
    Sub Main()
        For number As Integer = 1 To 1000
            Console.Error.WriteLine(New String("e"c, 200))
        Next
        Console.WriteLine("Errors written.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
