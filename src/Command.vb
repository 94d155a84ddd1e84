Imports System.Threading

''' <summary>
''' Wraps one server executable. It starts the program with redirected output, raises each output
''' line with its arrival time, and can kill the process.
''' </summary>
Public Class Command

    Private WithEvents proc_ As Process
    Private fInfo_ As System.IO.FileInfo
    Private fileName_ As String
    Private beforeTime_ As DateTime
    Private afterTime_ As DateTime
    Private isRunning_ As Boolean

    Public Event OnMessageReceived(ByVal dt As DateTime, ByVal message As String)
    Public Event OnClosed()

    Public Sub New(ByVal path As String)
        fInfo_ = New System.IO.FileInfo(path)
        Initialize()
    End Sub

    Private Sub Initialize()

        beforeTime_ = DateTime.Now
        proc_ = New Process
        afterTime_ = DateTime.Now

        proc_.StartInfo.CreateNoWindow = True
        proc_.StartInfo.FileName = fInfo_.FullName
        ' Redirecting the standard streams requires UseShellExecute to be False.
        proc_.StartInfo.UseShellExecute = False
        ' Standard error is not read here, so it stays the launcher's own: a redirected one would fill
        ' its pipe and block the server.
        proc_.StartInfo.RedirectStandardError = False
        proc_.StartInfo.RedirectStandardInput = True
        proc_.StartInfo.RedirectStandardOutput = True
        ' Exited, and so OnClosed, is raised only with this set.
        proc_.EnableRaisingEvents = True
    End Sub

    Public Sub Start()
        proc_.Start()
        isRunning_ = True
        Dim th As New Thread(AddressOf MonitorMessage)
        th.Start()
    End Sub

    Public Sub Close()
        ' isRunning_ is cleared first, so an Exited event that the kill brings finds the server
        ' stopped. Kill throws on a process that has already exited, so only a running one is killed.
        isRunning_ = False
        If Not proc_.HasExited Then proc_.Kill()
    End Sub

    Private Sub MonitorMessage()
        While isRunning_
            ' EndOfStream waits until output arrives or the stream ends, so this thread blocks
            ' here between lines.
            If Not proc_.StandardOutput.EndOfStream AndAlso isRunning_ Then
                ' Raised on the reader thread, not the UI thread, so handlers must marshal any
                ' control access.
                RaiseEvent OnMessageReceived(DateTime.Now, proc_.StandardOutput.ReadLine)
            End If
            Thread.Sleep(10)
        End While
    End Sub

    Public ReadOnly Property IsRunning() As Boolean
        Get
            Return isRunning_
        End Get
    End Property

    Private Sub proc_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles proc_.Exited
        RaiseEvent OnClosed()
        ' The server has ended, whatever the answer to the stop prompt: the reader thread ends and
        ' IsRunning reports it.
        isRunning_ = False
    End Sub

End Class
