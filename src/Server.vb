''' <summary>
''' Runs one server executable through Command and shows each line of its output as a row in a
''' ListView: a running number, a "yyyy-MM-dd HH:mm:ss" stamp and the text. The rows are changed
''' through lv_.Invoke because Command raises its events off the interface thread. Once the list
''' holds AppSettings.SETTINGS_COMMAND_MAX rows, the oldest row is removed before each new one is
''' added. The number keeps counting past removed rows, so with a maximum of 3 a fourth line leaves
''' rows 2, 3 and 4. Any exception in the handler is swallowed.
''' </summary>
Public Class Server
    Private lv_ As ListView
    Private WithEvents cmd_ As Command
    Private cmdCount_ As Integer = 0

    Public Event OnClosed()

    Public Sub New(ByVal lv As ListView, ByVal path As String)
        lv_ = lv
        cmd_ = New Command(path)
        lv_.Items.Clear()
    End Sub

    Public Sub Start()
        cmd_.Start()
    End Sub

    Public Sub Close()
        cmd_.Close()
    End Sub

    Private Sub cmd_OnMessageReceived(ByVal dt As Date, ByVal message As String) Handles cmd_.OnMessageReceived
        Try
            Dim lvi As New ListViewItem(CStr(cmdCount_ + 1))

            lvi.SubItems.Add(dt.ToString("yyyy-MM-dd HH:mm:ss"))
            lvi.SubItems.Add(message)

            cmdCount_ += 1

            If lv_.Items.Count >= AppSettings.SETTINGS_COMMAND_MAX AndAlso Me.IsRunning Then
                lv_.Invoke(Sub() Me.lv_.Items.RemoveAt(0))
            End If
            If Me.IsRunning Then lv_.Invoke(Sub() Me.lv_.Items.Add(lvi))
            If Me.IsRunning Then lv_.Invoke(Sub() Me.lv_.EnsureVisible(lv_.Items.Count - 1))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so OnClosed is raised on the ListView's thread. A server that
    ''' Close has stopped raises nothing.
    ''' </summary>
    Private Sub cmd_OnClosed() Handles cmd_.OnClosed
        If Me.IsRunning Then lv_.Invoke(Sub() RaiseEvent OnClosed())
    End Sub

    Public ReadOnly Property IsRunning() As Boolean
        Get
            Return cmd_.IsRunning
        End Get
    End Property

End Class
