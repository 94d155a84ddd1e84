' Drives a Windows Forms control panel that launches and stops three external server executables,
' shows counts from the database and keeps settings. Each server slot works the same way. A browse
' button fills a path box and stores it in AppSettings. A start button builds a new Server from
' that path and its list view. A stop button asks before closing it, and the start and stop
' buttons are toggled opposite each other. Settings load first, ChangeLanguage applies captions
' from the chosen language object, and a timer refreshes counts while the database connection
' holds; the window's close only minimizes unless the tray exit runs Quit.
Imports Athena_Service_Launcher.Language
Imports Athena_Service_Launcher.Globals

Public Class MainForm

    ''' <summary>
    ''' Each server field stays Nothing until its start button runs, so every use below checks for
    ''' Nothing before IsRunning; WithEvents lets the OnClosed handlers attach to whatever instance
    ''' is assigned.
    ''' </summary>
    Private WithEvents loginServer As Server
    Private WithEvents charServer As Server
    Private WithEvents mapServer As Server
    ''' <summary>
    ''' Supplies the online, actual, buy and sale counts read on each timer tick.
    ''' </summary>
    Private statistic As New CountHandler
    ''' <summary>
    ''' Fires countTimer_Tick; its interval is set on load and it runs only while the last database
    ''' initialization succeeded.
    ''' </summary>
    Private WithEvents countTimer As New Timer
    ''' <summary>
    ''' Caption source for the chosen language, assigned on load and by the three language menu
    ''' items, then read by ChangeLanguage and the timer.
    ''' </summary>
    Dim currentLanguage As Language

    ''' <summary>
    ''' Mirrors the result of the last DatabaseInitialize call so ChangeLanguage can pick the
    ''' matching status text.
    ''' </summary>
    Dim isConnected As Boolean = False
    ''' <summary>
    ''' Set only by the tray exit item after Quit succeeds; while False, FormClosing turns a close
    ''' into a minimize.
    ''' </summary>
    Dim isClose As Boolean = False
    '-----------------------------------------------------Start All Button-------------------------------------------------------
    '启动所有
    Private Sub btStartAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStartAll.Click
        ' A slot is started only when it has no Server yet or its Server is not running, so a
        ' repeat click leaves running servers alone; a slot with a missing file shows its own
        ' error and the next slot is still tried.
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then

        Else
            btLoginServerStart_Click(Nothing, Nothing)
        End If

        If (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then

        Else
            btCharServerStart_Click(Nothing, Nothing)
        End If

        If (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then

        Else
            btMapServerStart_Click(Nothing, Nothing)
        End If
    End Sub

    '关闭所有
    Private Sub btStopAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStopAll.Click
        ' The empty branches only detect whether any server runs; if none does, the jump skips the
        ' question and goes straight to closing and resetting.
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then

        ElseIf (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then

        ElseIf (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then

        Else
            GoTo 1
        End If


        ' Any answer but Yes leaves every server and button as it was.
        If MessageBox.Show("One or more servers are running." & ControlChars.NewLine & "Do you want to exit?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

1:
        ' Only servers that exist and are running get closed, so a slot never started is skipped
        ' without error.
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then
            loginServer.Close()
        End If

        If (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then
            charServer.Close()
        End If

        If (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then
            mapServer.Close()
        End If


        ' All three slots return to the stopped button state regardless of which servers were
        ' actually closed.
        btLoginServerStart.Enabled = True
        btCharServerStart.Enabled = True
        btMapServerStart.Enabled = True

        btLoginServerStop.Enabled = False
        btCharServerStop.Enabled = False
        btMapServerStop.Enabled = False
    End Sub

    '----------------------------------------------------------------------------------------------------------------------------

    '----------------------------------------------------Login Server Tab Page---------------------------------------------------
    Private Sub btLoginServerPathBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLoginServerPathBrowser.Click
        SelectFile(txtLoginServerPath)
        ' Stored even when the dialog is cancelled, in which case the box's text is unchanged and
        ' that text is saved again.
        AppSettings.SETTINGS_PATH_LOGIN = txtLoginServerPath.Text.Trim()
    End Sub

    '启动登录服务器
    Private Sub btLoginServerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLoginServerStart.Click
        ' Only an existing file passes; a blank or mistyped path shows the error and leaves the
        ' buttons as they were.
        If IO.File.Exists(txtLoginServerPath.Text.Trim()) Then
            ' Each start builds a fresh Server, replacing any earlier instance and its event
            ' hookup, handed this tab's list view and the trimmed path.
            loginServer = New Server(lvLogin, txtLoginServerPath.Text.Trim())
            loginServer.Start()
            btLoginServerStart.Enabled = False
            btLoginServerStop.Enabled = True
        Else
            MessageBox.Show("Login Server is invalid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '关闭登录服务器
    Private Sub btLoginServerStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLoginServerStop.Click
        ' Declining keeps the server running and the buttons unchanged.
        If MessageBox.Show("Login server will be stopped." & ControlChars.NewLine & _
                           "Do you want to continue?", "Question", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' No Nothing check here; the OnClosed handler checks before calling, and the button path
        ' relies on an earlier start having assigned the field.
        loginServer.Close()

        btLoginServerStart.Enabled = True
        btLoginServerStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs when the Server raises OnClosed; it goes through the stop handler, prompt included,
    ''' only if IsRunning still reports True, otherwise nothing happens.
    ''' </summary>
    Private Sub loginServer_OnClosed() Handles loginServer.OnClosed
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then
            Call btLoginServerStop_Click(Nothing, Nothing)
        Else

        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------

    '------------------------------------------------------Char Server Tab Page--------------------------------------------------
    Private Sub btCharServerPathBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCharServerPathBrowser.Click
        SelectFile(txtCharServerPath)
        ' Same pattern as the login slot: the trimmed box text is saved whether or not a file was
        ' picked.
        AppSettings.SETTINGS_PATH_CHAR = txtCharServerPath.Text.Trim()
    End Sub

    '启动人物服务器
    Private Sub btCharServerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCharServerStart.Click
        ' A missing file shows the error and the char slot's buttons stay as they were.
        If IO.File.Exists(txtCharServerPath.Text.Trim()) Then
            charServer = New Server(lvChar, txtCharServerPath.Text.Trim())
            charServer.Start()
            btCharServerStart.Enabled = False
            btCharServerStop.Enabled = True
        Else
            MessageBox.Show("Char Server is invalid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '关闭人物服务器
    Private Sub btCharServerStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCharServerStop.Click
        If MessageBox.Show("Char server will be stopped." & ControlChars.NewLine & _
                           "Do you want to continue?", "Question", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        charServer.Close()

        btCharServerStart.Enabled = True
        btCharServerStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Reaches the stop handler and its prompt only while the char server still reports running.
    ''' </summary>
    Private Sub charServer_OnClosed() Handles charServer.OnClosed
        If (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then
            Call btCharServerStop_Click(Nothing, Nothing)
        Else

        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------

    '------------------------------------------------------Map Server Tab Page---------------------------------------------------
    Private Sub btMapServerPathBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapServerPathBrowser.Click
        ' Saved to settings at once, so Quit writes it out on exit.
        SelectFile(txtMapServerPath)
        AppSettings.SETTINGS_PATH_MAP = txtMapServerPath.Text.Trim()
    End Sub

    '启动地图服务器
    Private Sub btMapServerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapServerStart.Click
        ' The map slot starts only from an existing file, replacing any earlier mapServer
        ' instance.
        If IO.File.Exists(txtMapServerPath.Text.Trim()) Then
            mapServer = New Server(lvMap, txtMapServerPath.Text.Trim())
            mapServer.Start()
            btMapServerStart.Enabled = False
            btMapServerStop.Enabled = True
        Else
            MessageBox.Show("Map Server is invalid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '关闭地图服务器
    Private Sub btMapServerStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapServerStop.Click
        If MessageBox.Show("Map server will be stopped." & ControlChars.NewLine & _
                           "Do you want to continue?", "Question", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        mapServer.Close()

        btMapServerStart.Enabled = True
        btMapServerStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Same guard as the other slots: nothing happens unless the map server still reports running.
    ''' </summary>
    Private Sub mapServer_OnClosed() Handles mapServer.OnClosed
        If (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then
            Call btMapServerStop_Click(Nothing, Nothing)
        Else

        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------Form---------------------------------------------------------
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Globals and saved settings must be in place before the language is chosen from them and
        ' before the text boxes are filled.
        AppGlobals.SettingsInitialize()
        AppSettings.LoadSettings()
        ' Picks the caption object from the saved language, then ChangeLanguage applies it to
        ' every control at once.
        Select Case AppSettings.SETTINGS_GENERAL_LANGUAGE
            Case Globals.AppEnums.Language.zh_cn
                currentLanguage = New Chinese_zh_cn
            Case Globals.AppEnums.Language.zh_tw
                currentLanguage = New Chinese_zh_tw
            Case Globals.AppEnums.Language.en_us
                currentLanguage = New English_en_us
        End Select
        ChangeLanguage()

        txtLoginServerPath.Text = AppSettings.SETTINGS_PATH_LOGIN
        txtCharServerPath.Text = AppSettings.SETTINGS_PATH_CHAR
        txtMapServerPath.Text = AppSettings.SETTINGS_PATH_MAP

        ' Host and port are shown joined by a colon, the form btDatabaseOk_Click splits again.
        txtDatabaseHost.Text = AppSettings.SETTINGS_DATABASE_HOST & ":" & AppSettings.SETTINGS_DATABASE_PORT
        txtDatabaseName.Text = AppSettings.SETTINGS_DATABASE_NAME
        txtDatabaseUser.Text = AppSettings.SETTINGS_DATABASE_USER
        txtDatabasePassword.Text = AppSettings.SETTINGS_DATABASE_PASSWORD


        ' 3000 milliseconds, so counts refresh every three seconds while the timer runs.
        countTimer.Interval = 3000
        ' The timer runs only with a working database; on failure it is stopped and the status
        ' shows the failure text.
        If Not AppGlobals.DatabaseInitialize() Then
            isConnected = False
            tslabStatus.Text = currentLanguage.DbFailed
            countTimer.Stop()
        Else
            isConnected = True
            tslabStatus.Text = currentLanguage.DbSuccess
            countTimer.Start()
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clicking the window's close button minimizes instead; only the tray exit path sets
        ' isClose before Application.Exit, letting the close go through.
        If Not isClose Then
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------Methods------------------------------------------------------
    Private Sub SelectFile(ByVal control As TextBox)
        ' The Using block disposes the dialog on both paths, including the early exit taken when
        ' the user cancels, which leaves the box unchanged.
        Using ofd As New OpenFileDialog

            ofd.Multiselect = False
            ofd.Filter = "可执行文件 (*.EXE)|*.EXE"
            If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            control.Text = ofd.FileName
        End Using
    End Sub

    Private Sub countTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countTimer.Tick
        ' Real counts show only when all three servers exist and are running; if any one is
        ' missing or stopped, every label shows zero without querying CountHandler.
        If (Not loginServer Is Nothing) AndAlso (Not charServer Is Nothing) AndAlso (Not mapServer Is Nothing) _
            AndAlso loginServer.IsRunning AndAlso charServer.IsRunning AndAlso mapServer.IsRunning Then
            labOnlineCount.Text = currentLanguage.Online & " - " & statistic.GetOnlineCount()
            labActualCount.Text = currentLanguage.Actual & " - " & statistic.GetActualCount()

            ' Argument 0 feeds the online buy and sale labels and 1 the offline ones.
            labOnlineBuyCount.Text = currentLanguage.OnlinePurchase & " - " & statistic.GetBuyCount(0)
            labOnlineSaleCount.Text = currentLanguage.OnlineSale & " - " & statistic.GetSaleCount(0)
            labOfflineBuyCount.Text = currentLanguage.OfflinePurchase & " - " & statistic.GetBuyCount(1)
            labOfflineSaleCount.Text = currentLanguage.OfflineSale & " - " & statistic.GetSaleCount(1)
        Else
            labOnlineCount.Text = currentLanguage.Online & " - 0"
            labActualCount.Text = currentLanguage.Actual & " - 0"

            labOnlineBuyCount.Text = currentLanguage.OnlinePurchase & " - 0"
            labOnlineSaleCount.Text = currentLanguage.OnlineSale & " - 0"
            labOfflineBuyCount.Text = currentLanguage.OfflinePurchase & " - 0"
            labOfflineSaleCount.Text = currentLanguage.OfflineSale & " - 0"
        End If
    End Sub

    ''' <summary>
    ''' Same check as the stop-all button: the jump skips the question when no server runs, and the
    ''' result tells the caller whether to exit.
    ''' </summary>
    Private Function Quit() As Boolean
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then

        ElseIf (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then

        ElseIf (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then

        Else
            GoTo 1
        End If


        ' Only an explicit No cancels; returning False keeps the application open with all servers
        ' untouched.
        If MessageBox.Show("One or more servers are running." & ControlChars.NewLine & "Do you want to exit?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return False
        End If

1:
        ' Each running server is closed before settings are written.
        If (Not loginServer Is Nothing) AndAlso (loginServer.IsRunning) Then
            loginServer.Close()
        End If

        If (Not charServer Is Nothing) AndAlso (charServer.IsRunning) Then
            charServer.Close()
        End If

        If (Not mapServer Is Nothing) AndAlso (mapServer.IsRunning) Then
            mapServer.Close()
        End If

        ' Settings, including paths chosen by browsing and the selected language, are written only
        ' on this way out, after the servers are closed.
        Call AppSettings.WriteSettings()
        Return True
    End Function

    Private Sub btDatabaseOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDatabaseOk.Click
        ' With a colon the text before it is the host and the text after it the port, so srv:3307
        ' gives host srv and port 3307; with no colon the whole text is the host and the port
        ' becomes 3306. Parts after a second colon are dropped.
        If Not txtDatabaseHost.Text.Trim().Split(":"c).Length < 2 Then
            AppSettings.SETTINGS_DATABASE_HOST = txtDatabaseHost.Text.Trim().Split(":"c)(0).Trim()
            AppSettings.SETTINGS_DATABASE_PORT = txtDatabaseHost.Text.Trim().Split(":"c)(1).Trim()
        Else
            AppSettings.SETTINGS_DATABASE_HOST = txtDatabaseHost.Text.Trim()
            AppSettings.SETTINGS_DATABASE_PORT = "3306"
        End If
        AppSettings.SETTINGS_DATABASE_NAME = txtDatabaseName.Text.Trim()
        AppSettings.SETTINGS_DATABASE_USER = txtDatabaseUser.Text.Trim()
        AppSettings.SETTINGS_DATABASE_PASSWORD = txtDatabasePassword.Text.Trim()

        ' Reconnects at once with the new values and sets the flag, status and timer the same way
        ' as on load.
        If Not AppGlobals.DatabaseInitialize() Then
            isConnected = False
            tslabStatus.Text = currentLanguage.DbFailed
            countTimer.Stop()
        Else
            isConnected = True
            tslabStatus.Text = currentLanguage.DbSuccess
            countTimer.Start()
        End If
    End Sub

    Private Sub btDatabaseCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDatabaseCancel.Click
        ' Restores the boxes from the saved settings. The host box gets the host and its port, as on
        ' load, so that OK keeps the port.
        txtDatabaseHost.Text = AppSettings.SETTINGS_DATABASE_HOST & ":" & AppSettings.SETTINGS_DATABASE_PORT
        txtDatabaseName.Text = AppSettings.SETTINGS_DATABASE_NAME
        txtDatabaseUser.Text = AppSettings.SETTINGS_DATABASE_USER
        txtDatabasePassword.Text = AppSettings.SETTINGS_DATABASE_PASSWORD
    End Sub

    '托盘
    Private Sub NotifyIcon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tray.DoubleClick
        ' Only restores a minimized window; a window already shown is left as is.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub 打开主界面ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开主界面ToolStripMenuItem.Click
        ' Same restore as the tray double-click.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub 简体中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 简体中文ToolStripMenuItem.Click
        ' Each language item stores the choice in settings, so WriteSettings saves it on exit,
        ' then swaps the caption object and reapplies all captions.
        AppSettings.SETTINGS_GENERAL_LANGUAGE = AppEnums.Language.zh_cn
        currentLanguage = New Chinese_zh_cn
        Call ChangeLanguage()
    End Sub

    Private Sub 繁体中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繁体中文ToolStripMenuItem.Click
        ' Same sequence for the traditional Chinese captions.
        AppSettings.SETTINGS_GENERAL_LANGUAGE = AppEnums.Language.zh_tw
        currentLanguage = New Chinese_zh_tw
        Call ChangeLanguage()
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        AppSettings.SETTINGS_GENERAL_LANGUAGE = AppEnums.Language.en_us
        ' Same sequence for the English captions.
        currentLanguage = New English_en_us
        Call ChangeLanguage()
    End Sub

    ''' <summary>
    ''' Rewrites every caption from currentLanguage, including column headers 0 to 2 of each list
    ''' view, so each list view needs at least three columns.
    ''' </summary>
    Private Sub ChangeLanguage()
        tPageSettings.Text = currentLanguage.Settings
        tPageAbout.Text = currentLanguage.About

        lvLogin.Columns(0).Text = currentLanguage.Line
        lvLogin.Columns(1).Text = currentLanguage.Datetime
        lvLogin.Columns(2).Text = currentLanguage.Message
        labLoginServerPath.Text = currentLanguage.LoginPath
        btLoginServerPathBrowser.Text = currentLanguage.Browser
        btLoginServerStart.Text = currentLanguage.Start
        btLoginServerStop.Text = currentLanguage.Stop

        lvChar.Columns(0).Text = currentLanguage.Line
        lvChar.Columns(1).Text = currentLanguage.Datetime
        lvChar.Columns(2).Text = currentLanguage.Message
        labCharServerPath.Text = currentLanguage.CharPath
        btCharServerPathBrowser.Text = currentLanguage.Browser
        btCharServerStart.Text = currentLanguage.Start
        btCharServerStop.Text = currentLanguage.Stop

        lvMap.Columns(0).Text = currentLanguage.Line
        lvMap.Columns(1).Text = currentLanguage.Datetime
        lvMap.Columns(2).Text = currentLanguage.Message
        labMapServerPath.Text = currentLanguage.MapPath
        btMapServerPathBrowser.Text = currentLanguage.Browser
        btMapServerStart.Text = currentLanguage.Start
        btMapServerStop.Text = currentLanguage.Stop

        btStartAll.Text = currentLanguage.StartAll
        btStopAll.Text = currentLanguage.StopAll

        gbDatabase.Text = currentLanguage.Database
        labDatabaseHost.Text = currentLanguage.DbHost
        labDatabaseName.Text = currentLanguage.DbName
        labDatabaseUser.Text = currentLanguage.DbAccount
        labDatabasePassword.Text = currentLanguage.DbPassword
        btDatabaseOk.Text = currentLanguage.OK
        btDatabaseCancel.Text = currentLanguage.Cancel
        ' The status text is recomputed from isConnected because it is a caption too.
        If isConnected Then tslabStatus.Text = currentLanguage.DbSuccess Else tslabStatus.Text = currentLanguage.DbFailed
        ' Calling the tick handler directly relabels the count labels at once instead of waiting
        ' up to three seconds; it works whether or not the timer is running.
        countTimer_Tick(Nothing, Nothing)

    End Sub

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        ' Exits only if Quit returns True; isClose must be set before Application.Exit so
        ' FormClosing does not cancel the close.
        If Quit() Then
            isClose = True
            Application.Exit()
        End If
    End Sub


    Private Sub linkForum_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkForum.LinkClicked
        ' Starts the named browser executable with the forum page as its argument.
        System.Diagnostics.Process.Start("iexplore.exe", "http://www.forum.example")
    End Sub

    Private Sub labEmailAddress_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles labEmailAddress.LinkClicked
        ' Passing a mailto target to Process.Start hands it to the system's default mail handler.
        System.Diagnostics.Process.Start("mailto:developer@mail.example")
    End Sub
End Class
