' Stand-in for the web browser (iexplore.exe) that the About tab's forum link starts, which this
' machine does not have. It prints the address it was asked to open.
Module iexplore
    Sub Main(ByVal args() As String)
        Console.WriteLine("iexplore stand-in: opening " & String.Join(" ", args))
    End Sub
End Module
