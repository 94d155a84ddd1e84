Imports System.Reflection
Imports System.Threading

' The settings, the database and the servers are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs MainForm as a user meets it: shown, on an STA thread of its own, with the message boxes and
''' file dialogs it opens answered from a timer on that thread.
''' </summary>
Friend Module Ui
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly GameServer As String = IO.Path.Combine(Folder, "GameServer.exe")
    Public ReadOnly SettingsFile As String = IO.Path.Combine(Folder, "Settings.ini")

    ''' <summary>
    ''' Runs body with a new MainForm shown, then stops what it left running and disposes it.
    ''' </summary>
    Public Sub WithForm(ByVal body As Action(Of MainForm))
        Dim failure As Exception = Nothing
        Dim uiThread As New Thread(Sub()
                                       Dim form As New MainForm
                                       Try
                                           form.Show()
                                           body(form)
                                       Catch ex As Exception
                                           failure = ex
                                       Finally
                                           If Not form.IsDisposed Then
                                               Reply("Yes", Sub() form.btStopAll.PerformClick())
                                               form.Dispose()
                                           End If
                                       End Try
                                   End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        uiThread.Join()
        If Not failure Is Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs action, pressing the button named answer in each message box it shows and choosing the
    ''' file answer in each file dialog. Returns the messages and dialog titles in order.
    ''' </summary>
    Public Function Reply(ByVal answer As String, ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       If message Is Nothing Then
                                           shown.Add(dialog.Text)
                                           dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
                                           dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                       Else
                                           shown.Add(CStr(message.GetValue(dialog)))
                                           dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' Pumps the form's messages until condition holds; False when it does not within the time.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Pumps the form's messages for the given time.
    ''' </summary>
    Public Sub Pump(ByVal seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    Public Sub WriteSettings(ByVal ParamArray lines() As String)
        IO.File.WriteAllLines(SettingsFile, lines)
    End Sub
End Module
