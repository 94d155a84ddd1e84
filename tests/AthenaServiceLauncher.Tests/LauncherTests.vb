Imports MySqlConnector

''' <summary>
''' The launcher's jobs, each through MainForm as a user works it. Every test starts without a
''' settings file, from the defaults, which point at the stand-in database.
''' </summary>
Public Class LauncherTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so deleting the settings file here
    ''' gives every test the defaults from SettingsInitialize. A test that needs other values writes
    ''' the file afterwards with WriteSettings, before its first WithForm. File.Delete does not
    ''' throw when the file is absent.
    ''' </summary>
    Public Sub New()
        IO.File.Delete(SettingsFile)
    End Sub

    Private Shared Sub StartLogin(ByVal form As MainForm, ByVal path As String)
        ' Button.PerformClick does nothing for a button that cannot be selected, and controls on a
        ' tab page that is not shown cannot be selected, so each test selects the tab before it
        ' clicks a button on it.
        form.tabControl.SelectedTab = form.tPageLogin
        form.txtLoginServerPath.Text = path
        form.btLoginServerStart.PerformClick()
    End Sub

    '--------------------------------------------------------Start-------------------------------------------------------------
    <Fact>
    Public Sub Start_ShowsTheSavedLanguagePathsAndDatabaseFields()
        ' The file names no port and no user, so those keep their defaults, 3306 and ragnarok; the
        ' password matches the database, so the form connects at start.
        WriteSettings("SETTINGS_GENERAL_LANGUAGE=en_us", "SETTINGS_PATH_LOGIN=/srv/login.exe", "SETTINGS_PATH_CHAR=/srv/char.exe",
                      "SETTINGS_PATH_MAP=/srv/map.exe", "SETTINGS_DATABASE_HOST=localhost", "SETTINGS_DATABASE_PASSWORD=ragnarok")
        WithForm(Sub(form)
                     Dim english As New English_en_us
                     ' Only the Settings and About titles follow the language; the three server
                     ' tabs keep the same titles in every language.
                     Assert.Equal({"Login", "Char", "Map", english.Settings, english.About}, form.tabControl.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
                     Assert.Equal(english.StartAll, form.btStartAll.Text)
                     Assert.Equal("/srv/login.exe", form.txtLoginServerPath.Text)
                     Assert.Equal("/srv/char.exe", form.txtCharServerPath.Text)
                     Assert.Equal("/srv/map.exe", form.txtMapServerPath.Text)
                     ' The host box shows host and port joined by a colon: "localhost" from the
                     ' file and the default "3306" give "localhost:3306".
                     Assert.Equal("localhost:3306", form.txtDatabaseHost.Text)
                     Assert.Equal("ragnarok", form.txtDatabaseUser.Text)
                     ' The status bar gives the result of the connection attempt made at start, in
                     ' the saved language.
                     Assert.Equal(english.DbSuccess, form.tslabStatus.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithoutSettingsFile_UsesTheDefaults()
        WithForm(Sub(form)
                     Dim chinese As New Chinese_zh_cn
                     ' With no file, the language stays zh_cn, so the button texts come from
                     ' Chinese_zh_cn.
                     Assert.Equal(chinese.StartAll, form.btStartAll.Text)
                     Assert.Equal("", form.txtLoginServerPath.Text)
                     Assert.Equal("127.0.0.1:3306", form.txtDatabaseHost.Text)
                     Assert.Equal("ragnarok", form.txtDatabaseName.Text)
                     Assert.Equal(chinese.DbSuccess, form.tslabStatus.Text)
                 End Sub)
    End Sub

    '--------------------------------------------------------Browse------------------------------------------------------------
    <Fact>
    Public Sub Browse_FillsTheBoxWithTheChosenFile()
        WithForm(Sub(form)
                     form.tabControl.SelectedTab = form.tPageChar
                     ' Reply types the GameServer path into the file dialog and presses Open; the
                     ' one entry in shown is the dialog's title.
                     Dim shown As List(Of String) = Reply(GameServer, Sub() form.btCharServerPathBrowser.PerformClick())
                     Assert.Single(shown)
                     Assert.Equal(GameServer, form.txtCharServerPath.Text)
                 End Sub)
    End Sub

    '------------------------------------------------------Start, Stop---------------------------------------------------------
    <Fact>
    Public Sub StartServer_ListsItsNumberedLines_KeepingAtMostTheSetRows()
        ' A limit of 3 rows makes the list drop its oldest row once a fourth arrives.
        WriteSettings("SETTINGS_COMMAND_MAX=3")
        WithForm(Sub(form)
                     StartLogin(form, GameServer)
                     ' While a server runs, its Start button is off and its Stop button on.
                     Assert.False(form.btLoginServerStart.Enabled)
                     Assert.True(form.btLoginServerStop.Enabled)

                     ' The start line and three numbered lines: row 1 has been dropped.
                     Assert.True(WaitFor(Function() form.lvLogin.Items.Count > 0 AndAlso form.lvLogin.Items(0).Text = "2"))
                     Dim rows = form.lvLogin.Items.Cast(Of ListViewItem)().ToList()
                     Assert.Equal({"2", "3", "4"}, rows.Select(Function(r) r.Text))
                     Assert.Equal({"Line 1", "Line 2", "Line 3"}, rows.Select(Function(r) r.SubItems(2).Text))
                     ' Sub-item 1 holds the time the line arrived, as yyyy-MM-dd HH:mm:ss;
                     ' sub-item 2 holds the text.
                     Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$", rows(0).SubItems(1).Text)

                     ' A server that writes much to its error stream goes on to its output lines.
                     form.tabControl.SelectedTab = form.tPageChar
                     form.txtCharServerPath.Text = IO.Path.Combine(Folder, "ErrorServer.exe")
                     form.btCharServerStart.PerformClick()
                     ' The wait passes once the Char list holds a single row whose text is that
                     ' server's output line.
                     Assert.True(WaitFor(Function() form.lvChar.Items.Count = 1 AndAlso form.lvChar.Items(0).SubItems(2).Text = "Errors written."))
                 End Sub)
    End Sub

    <Fact>
    Public Sub StartServer_WithAPathToNoFile_ShowsInvalidAndStartsNothing()
        WithForm(Sub(form)
                     ' A path to no file brings up one message box, answered OK, and no process
                     ' starts.
                     Dim shown As List(Of String) = Reply("OK", Sub() StartLogin(form, IO.Path.Combine(Folder, "missing.exe")))
                     Assert.Equal({"Login Server is invalid"}, shown)
                     ' The buttons keep the state they had before the click, so the server can be
                     ' started again.
                     Assert.True(form.btLoginServerStart.Enabled)
                     Assert.False(form.btLoginServerStop.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StopServer_AsksAndOnlyYesStopsIt()
        WithForm(Sub(form)
                     StartLogin(form, GameServer)
                     ' One row means the server has printed its start line.
                     Assert.True(WaitFor(Function() form.lvLogin.Items.Count = 1))

                     ' Answering No leaves the server running: it prints its next numbered line,
                     ' and the list grows to two rows.
                     Reply("No", Sub() form.btLoginServerStop.PerformClick())
                     Assert.True(WaitFor(Function() form.lvLogin.Items.Count = 2))
                     Assert.True(form.btLoginServerStop.Enabled)

                     ' The Exited event that follows the kill asks nothing more.
                     Dim shown As List(Of String) = Reply("Yes", Sub()
                                                                     form.btLoginServerStop.PerformClick()
                                                                     Pump(1.5)
                                                                 End Sub)
                     Assert.Single(shown)
                     Assert.StartsWith("Login server will be stopped.", shown(0))
                     Assert.True(form.btLoginServerStart.Enabled)
                     Assert.False(form.btLoginServerStop.Enabled)
                     ' The two rows stay after the stop: stopping a server does not clear its
                     ' list.
                     Assert.Equal(2, form.lvLogin.Items.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ServerThatEndsByItself_AsksAndYesResetsTheTab_AfterNoItIsNoLongerRunning()
        ' The browser stand-in prints one line and ends.
        WithForm(Sub(form)
                     ' This program ends by itself, and its exit brings up the same question as
                     ' the Stop button. Yes returns the tab to its stopped state. The result of
                     ' WaitFor is not checked here; the asserts after it are.
                     Dim shown As List(Of String) = Reply("Yes", Sub()
                                                                     StartLogin(form, IO.Path.Combine(Folder, "iexplore.exe"))
                                                                     WaitFor(Function() form.btLoginServerStart.Enabled)
                                                                 End Sub)
                     Assert.Single(shown)
                     Assert.StartsWith("Login server will be stopped.", shown(0))
                     Assert.True(form.btLoginServerStart.Enabled)
                     Assert.False(form.btLoginServerStop.Enabled)

                     ' Quitting asks nothing, as no server runs.
                     shown = Reply("No", Sub()
                                             ' This time the question is answered No. The three
                                             ' seconds of pumping let the program end and the
                                             ' question appear.
                                             StartLogin(form, IO.Path.Combine(Folder, "iexplore.exe"))
                                             Pump(3)
                                             ' Quit brings up no further message, so after the No
                                             ' the tab no longer counts as running a server.
                                             form.退出ToolStripMenuItem.PerformClick()
                                             Pump(1.5)
                                         End Sub)
                     Assert.Single(shown)
                     ' Quitting disposes the form, unlike closing the window.
                     Assert.True(form.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StartAll_StartsEveryServer_StopAllAsksOnlyWhenOneRuns()
        ' All three paths name the same program, so Start All has a valid file for each server.
        WriteSettings("SETTINGS_PATH_LOGIN=" & GameServer, "SETTINGS_PATH_CHAR=" & GameServer, "SETTINGS_PATH_MAP=" & GameServer)
        WithForm(Sub(form)
                     ' With no server running, Stop All brings up no message.
                     Assert.Empty(Reply("Yes", Sub() form.btStopAll.PerformClick()))

                     form.btStartAll.PerformClick()
                     ' Or and And here evaluate every operand; a single Start button left on makes
                     ' the check fail.
                     Assert.False(form.btLoginServerStart.Enabled Or form.btCharServerStart.Enabled Or form.btMapServerStart.Enabled)
                     Assert.True(WaitFor(Function() form.lvLogin.Items.Count > 0 AndAlso form.lvChar.Items.Count > 0 AndAlso form.lvMap.Items.Count > 0))

                     ' Stop All asks once for all three servers; No leaves them running.
                     Assert.Single(Reply("No", Sub() form.btStopAll.PerformClick()))
                     Assert.True(form.btMapServerStop.Enabled)

                     ' One Yes stops every server, and the pump lets each Exited event set the
                     ' buttons back.
                     Dim shown As List(Of String) = Reply("Yes", Sub()
                                                                     form.btStopAll.PerformClick()
                                                                     Pump(1.5)
                                                                 End Sub)
                     Assert.Single(shown)
                     Assert.True(form.btLoginServerStart.Enabled And form.btCharServerStart.Enabled And form.btMapServerStart.Enabled)
                     Assert.False(form.btLoginServerStop.Enabled Or form.btCharServerStop.Enabled Or form.btMapServerStop.Enabled)
                 End Sub)
    End Sub

    '--------------------------------------------------------Counts------------------------------------------------------------
    Private Shared Sub Database(ByVal sql As String, ByVal ParamArray values() As Integer)
        ' Connects with the default settings' values on a connection of its own, apart from
        ' AppGlobals.Connection, so the tests can change rows while the form runs.
        Using connection As New MySqlConnection("Server=127.0.0.1;Port=3306;Database=ragnarok;User ID=ragnarok;Password=ragnarok")
            connection.Open()
            Using cmd As New MySqlCommand(sql, connection)
                ' The values bind by position to @p0, @p1 and so on, in the order they are passed.
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Counts_FollowTheDatabaseWhileAllServersRun()
        ' One command runs the three statements and empties the tables, so only the rows below are
        ' counted.
        Database("DELETE FROM `char`; DELETE FROM `vendings`; DELETE FROM `buyingstores`")
        ' Characters 1 to 3 are online, 4 is not. 2 runs an offline shop, 3 an offline buying store.
        Database("INSERT INTO `char` (`char_id`, `online`) VALUES (1, @p0), (2, @p0), (3, @p0), (4, @p1)", 1, 0)
        Database("INSERT INTO `vendings` (`id`, `char_id`, `autotrade`) VALUES (1, 1, @p0), (2, 2, @p1), (3, 4, @p1)", 0, 1)
        Database("INSERT INTO `buyingstores` (`id`, `char_id`, `autotrade`) VALUES (1, 3, @p0)", 1)
        WriteSettings("SETTINGS_PATH_LOGIN=" & GameServer, "SETTINGS_PATH_CHAR=" & GameServer, "SETTINGS_PATH_MAP=" & GameServer)
        WithForm(Sub(form)
                     ' Online, actual, online and offline sale, online and offline purchase.
                     Dim labels As Func(Of String) = Function() String.Join(",", {form.labOnlineCount, form.labActualCount, form.labOnlineSaleCount, form.labOfflineSaleCount,
                                                                                 form.labOnlineBuyCount, form.labOfflineBuyCount}.Select(Function(l) l.Text.Split("-"c).Last().Trim()))
                     form.btStartAll.PerformClick()
                     ' Worked case: online is characters 1 to 3, so 3. Actual leaves out 2, which
                     ' has an offline shop, and 3, which has an offline buying store, so 1. Online
                     ' sale is vending 1, so 1. Offline sale is vendings 2 and 3, so 2; character
                     ' 4 being offline does not change that count. Online purchase is 0 and
                     ' offline purchase is 1.
                     Dim expected As String = "3,1,1,2,0,1"
                     ' Each wait lasts up to four seconds, enough for the counts to refresh; on
                     ' failure the second argument puts the current labels in the message.
                     Assert.True(WaitFor(Function() labels() = expected, 4), labels())

                     Database("UPDATE `char` SET `online` = @p0 WHERE `char_id` = 1", 0)
                     ' With character 1 offline, online drops to 2 and actual to 0. Its vending
                     ' row still has autotrade 0, so online sale stays 1.
                     expected = "2,0,1,2,0,1"
                     Assert.True(WaitFor(Function() labels() = expected, 4), labels())

                     form.tabControl.SelectedTab = form.tPageMap
                     Reply("Yes", Sub() form.btMapServerStop.PerformClick())
                     expected = "0,0,0,0,0,0"
                     ' With the map server stopped, every count reads 0 even though the rows
                     ' remain.
                     Assert.True(WaitFor(Function() labels() = expected, 4), labels())
                 End Sub)
    End Sub

    '-------------------------------------------------------Settings-----------------------------------------------------------
    <Fact>
    Public Sub DatabaseOk_WithHostAndPort_SavesTheFieldsAndReconnects()
        ' A wrong saved password makes the connection at start fail.
        WriteSettings("SETTINGS_DATABASE_PASSWORD=wrong")
        WithForm(Sub(form)
                     Dim chinese As New Chinese_zh_cn
                     Assert.Equal(chinese.DbFailed, form.tslabStatus.Text)

                     form.tabControl.SelectedTab = form.tPageSettings
                     ' Spaces around the host, the colon and the port are trimmed before the two
                     ' are stored apart.
                     form.txtDatabaseHost.Text = " 127.0.0.1 : 3306 "
                     form.txtDatabasePassword.Text = "ragnarok"
                     form.btDatabaseOk.PerformClick()
                     ' OK saves the fields and connects again at once, so the status changes
                     ' without a restart.
                     Assert.Equal(chinese.DbSuccess, form.tslabStatus.Text)
                     Assert.Equal("127.0.0.1", AppSettings.SETTINGS_DATABASE_HOST)
                     Assert.Equal("3306", AppSettings.SETTINGS_DATABASE_PORT)
                     Assert.Equal("ragnarok", AppSettings.SETTINGS_DATABASE_PASSWORD)
                 End Sub)
    End Sub

    <Fact>
    Public Sub DatabaseOk_KeepsTheLoadedPort_TakesPort3306ForAHostAlone_FailsOnAWrongPassword()
        WriteSettings("SETTINGS_DATABASE_PORT=1")
        WithForm(Sub(form)
                     form.tabControl.SelectedTab = form.tPageSettings
                     form.txtDatabasePassword.Text = "ragnarok"
                     form.btDatabaseOk.PerformClick()
                     Assert.Equal("1", AppSettings.SETTINGS_DATABASE_PORT)

                     form.txtDatabaseHost.Text = "localhost"
                     ' A host with no port stores port 3306.
                     form.btDatabaseOk.PerformClick()
                     Assert.Equal("3306", AppSettings.SETTINGS_DATABASE_PORT)
                     Assert.Equal(New Chinese_zh_cn().DbSuccess, form.tslabStatus.Text)

                     ' A wrong password shows DbFailed again, so each OK reports its own attempt.
                     form.txtDatabasePassword.Text = "wrong"
                     form.btDatabaseOk.PerformClick()
                     Assert.Equal(New Chinese_zh_cn().DbFailed, form.tslabStatus.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub DatabaseCancel_PutsTheSavedValuesBack()
        WithForm(Sub(form)
                     form.tabControl.SelectedTab = form.tPageSettings
                     form.txtDatabaseHost.Text = "elsewhere"
                     form.txtDatabaseName.Text = "other"
                     form.txtDatabaseUser.Text = "someone"
                     form.txtDatabasePassword.Text = "secret"
                     ' Cancel fills the boxes again from the AppSettings values, here the
                     ' defaults, and drops the edits.
                     form.btDatabaseCancel.PerformClick()
                     Assert.Equal({"127.0.0.1:3306", "ragnarok", "ragnarok", "ragnarok"},
                                  {form.txtDatabaseHost.Text, form.txtDatabaseName.Text, form.txtDatabaseUser.Text, form.txtDatabasePassword.Text})
                 End Sub)
    End Sub

    '--------------------------------------------------------Language----------------------------------------------------------
    <Fact>
    Public Sub LanguageMenu_SwitchesEveryLabel()
        WithForm(Sub(form)
                     ' Each tuple pairs a menu item with the Language object whose texts that item
                     ' should put on the form.
                     For Each choice In {Tuple.Create(form.繁体中文ToolStripMenuItem, CType(New Chinese_zh_tw, Language)),
                                         Tuple.Create(form.EnglishToolStripMenuItem, CType(New English_en_us, Language)),
                                         Tuple.Create(form.简体中文ToolStripMenuItem, CType(New Chinese_zh_cn, Language))}
                         choice.Item1.PerformClick()
                         Dim language As Language = choice.Item2
                         Assert.Equal({language.Settings, language.About}, {form.tPageSettings.Text, form.tPageAbout.Text})
                         ' The list's column headers change too, not only the buttons and labels.
                         Assert.Equal({language.Line, language.Datetime, language.Message}, form.lvMap.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
                         Assert.Equal({language.CharPath, language.Browser, language.Start, language.Stop},
                                      {form.labCharServerPath.Text, form.btCharServerPathBrowser.Text, form.btCharServerStart.Text, form.btCharServerStop.Text})
                         Assert.Equal({language.StartAll, language.StopAll, language.Database, language.DbPassword, language.Cancel, language.DbSuccess},
                                      {form.btStartAll.Text, form.btStopAll.Text, form.gbDatabase.Text, form.labDatabasePassword.Text, form.btDatabaseCancel.Text, form.tslabStatus.Text})
                         ' No server runs, so each count label shows its caption followed by " -
                         ' 0".
                         Assert.Equal(language.OfflinePurchase & " - 0", form.labOfflineBuyCount.Text)
                     Next
                 End Sub)
    End Sub

    '---------------------------------------------------------Tray-------------------------------------------------------------
    <Fact>
    Public Sub ClosingTheWindow_OnlyMinimizes_AndTheTrayMenuBringsItBack()
        WithForm(Sub(form)
                     ' Closing the window only minimizes the form and keeps it alive for the tray
                     ' menu.
                     form.Close()
                     Assert.True(WaitFor(Function() form.WindowState = FormWindowState.Minimized))
                     Assert.False(form.IsDisposed)

                     ' This tray menu item restores the window to its normal state.
                     form.打开主界面ToolStripMenuItem.PerformClick()
                     Assert.True(WaitFor(Function() form.WindowState = FormWindowState.Normal))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Quit_AsksStopsTheServersWritesTheSettings_AndTheNextStartShowsThem()
        WithForm(Sub(form)
                     form.EnglishToolStripMenuItem.PerformClick()
                     form.tabControl.SelectedTab = form.tPageMap
                     ' Browsing fills the Map path, which the Start button then uses.
                     Reply(GameServer, Sub() form.btMapServerPathBrowser.PerformClick())
                     form.btMapServerStart.PerformClick()
                     form.tabControl.SelectedTab = form.tPageSettings
                     form.txtDatabaseHost.Text = "localhost:3306"
                     form.txtDatabaseName.Text = "ragnarok"
                     ' OK stores the host and name in AppSettings, so the quit below writes them
                     ' to the file.
                     form.btDatabaseOk.PerformClick()

                     ' Quitting asks once, because the map server runs. Yes stops it, writes the
                     ' settings and disposes the form.
                     Dim shown As List(Of String) = Reply("Yes", Sub()
                                                                     form.退出ToolStripMenuItem.PerformClick()
                                                                     Pump(1.5)
                                                                 End Sub)
                     Assert.Single(shown)
                     Assert.True(form.IsDisposed)
                 End Sub)
        ' The constructor has already run for this test, so the file written at quit is still
        ' there when the second form loads it.
        WithForm(Sub(form)
                     Assert.Equal(New English_en_us().StartAll, form.btStartAll.Text)
                     Assert.Equal(GameServer, form.txtMapServerPath.Text)
                     Assert.Equal("localhost:3306", form.txtDatabaseHost.Text)
                     Assert.Equal(New English_en_us().DbSuccess, form.tslabStatus.Text)
                 End Sub)
    End Sub

    '---------------------------------------------------------About------------------------------------------------------------
    <Fact>
    Public Sub ForumLink_StartsTheBrowserStandIn()
        ' Mono finds the program in the working folder, as the README's start command sets it.
        Environment.CurrentDirectory = Folder
        ' The form is shown with the test folder as the working folder, where the link's program
        ' is looked up.
        WithForm(Sub(form)
                     form.tabControl.SelectedTab = form.tPageAbout
                     ' OnLinkClicked is protected, so it is reached through reflection to raise
                     ' LinkClicked as a mouse click would. The test has no asserts: it fails only
                     ' if the handler throws, and Invoke wraps that exception in a
                     ' TargetInvocationException.
                     Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                     onLinkClicked.Invoke(form.linkForum, {New LinkLabelLinkClickedEventArgs(form.linkForum.Links(0))})
                 End Sub)
    End Sub

End Class
