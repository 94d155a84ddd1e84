' Stand-in for the game's login, char and map servers, which are not rebuilt here. The launcher
' starts this one .exe for each of the three: it prints a line saying it has started, then a
' numbered line every second, until it is killed.
Module GameServer
    Sub Main()
        Console.WriteLine("Server stand-in has started.")
        Dim number As Integer = 0
        Do
            Threading.Thread.Sleep(1000)
            number += 1
            Console.WriteLine("Line " & number)
        Loop
    End Sub
End Module
