''' <summary>
''' The start: runs MainForm until the tray menu's exit ends the application.
''' </summary>
Module Program
    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New MainForm)
    End Sub
End Module
