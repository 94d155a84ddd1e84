''' <summary>
''' The start: runs MainForm until the tray menu's exit ends the application.
''' </summary>
Module Program
    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Dim form As New MainForm
        Application.Run(form)
        ' Mono's NotifyIcon does not join the form's components, so the form leaves it undisposed,
        ' and its finalizer then hangs the exit.
        form.Tray.Dispose()
    End Sub
End Module
