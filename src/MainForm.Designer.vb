<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon does not join components, and left to its finalizer it hangs
                ' the exit.
                Tray.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.lvLogin = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.btStartAll = New System.Windows.Forms.Button()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tPageLogin = New System.Windows.Forms.TabPage()
        Me.btLoginServerStop = New System.Windows.Forms.Button()
        Me.btLoginServerStart = New System.Windows.Forms.Button()
        Me.txtLoginServerPath = New System.Windows.Forms.TextBox()
        Me.labLoginServerPath = New System.Windows.Forms.Label()
        Me.btLoginServerPathBrowser = New System.Windows.Forms.Button()
        Me.tPageChar = New System.Windows.Forms.TabPage()
        Me.btCharServerStop = New System.Windows.Forms.Button()
        Me.btCharServerStart = New System.Windows.Forms.Button()
        Me.txtCharServerPath = New System.Windows.Forms.TextBox()
        Me.labCharServerPath = New System.Windows.Forms.Label()
        Me.btCharServerPathBrowser = New System.Windows.Forms.Button()
        Me.lvChar = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.tPageMap = New System.Windows.Forms.TabPage()
        Me.btMapServerStop = New System.Windows.Forms.Button()
        Me.btMapServerStart = New System.Windows.Forms.Button()
        Me.txtMapServerPath = New System.Windows.Forms.TextBox()
        Me.labMapServerPath = New System.Windows.Forms.Label()
        Me.btMapServerPathBrowser = New System.Windows.Forms.Button()
        Me.lvMap = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.tPageSettings = New System.Windows.Forms.TabPage()
        Me.gbDatabase = New System.Windows.Forms.GroupBox()
        Me.btDatabaseCancel = New System.Windows.Forms.Button()
        Me.txtDatabaseName = New System.Windows.Forms.TextBox()
        Me.labDatabaseName = New System.Windows.Forms.Label()
        Me.txtDatabaseHost = New System.Windows.Forms.TextBox()
        Me.labDatabaseHost = New System.Windows.Forms.Label()
        Me.btDatabaseOk = New System.Windows.Forms.Button()
        Me.txtDatabasePassword = New System.Windows.Forms.TextBox()
        Me.txtDatabaseUser = New System.Windows.Forms.TextBox()
        Me.labDatabasePassword = New System.Windows.Forms.Label()
        Me.labDatabaseUser = New System.Windows.Forms.Label()
        Me.tPageAbout = New System.Windows.Forms.TabPage()
        Me.linkForum = New System.Windows.Forms.LinkLabel()
        Me.labForum = New System.Windows.Forms.Label()
        Me.labSelveza = New System.Windows.Forms.Label()
        Me.labQqNo = New System.Windows.Forms.Label()
        Me.labEmailAddress = New System.Windows.Forms.LinkLabel()
        Me.labEmail = New System.Windows.Forms.Label()
        Me.labQq = New System.Windows.Forms.Label()
        Me.labDeveloper = New System.Windows.Forms.Label()
        Me.labVersion = New System.Windows.Forms.Label()
        Me.labTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btStopAll = New System.Windows.Forms.Button()
        Me.labOnlineCount = New System.Windows.Forms.Label()
        Me.labActualCount = New System.Windows.Forms.Label()
        Me.labOfflineBuyCount = New System.Windows.Forms.Label()
        Me.labOfflineSaleCount = New System.Windows.Forms.Label()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.tslabStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.labOnlineSaleCount = New System.Windows.Forms.Label()
        Me.labOnlineBuyCount = New System.Windows.Forms.Label()
        Me.Tray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.menuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.打开主界面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabControl.SuspendLayout()
        Me.tPageLogin.SuspendLayout()
        Me.tPageChar.SuspendLayout()
        Me.tPageMap.SuspendLayout()
        Me.tPageSettings.SuspendLayout()
        Me.gbDatabase.SuspendLayout()
        Me.tPageAbout.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.menuTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvLogin
        '
        Me.lvLogin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvLogin.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvLogin.FullRowSelect = True
        Me.lvLogin.GridLines = True
        Me.lvLogin.Location = New System.Drawing.Point(6, 6)
        Me.lvLogin.Name = "lvLogin"
        Me.lvLogin.Size = New System.Drawing.Size(869, 370)
        Me.lvLogin.TabIndex = 0
        Me.lvLogin.UseCompatibleStateImageBehavior = False
        Me.lvLogin.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "行"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "时间"
        Me.ColumnHeader2.Width = 164
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "记录"
        Me.ColumnHeader3.Width = 609
        '
        'btStartAll
        '
        Me.btStartAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStartAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btStartAll.Location = New System.Drawing.Point(723, 443)
        Me.btStartAll.Name = "btStartAll"
        Me.btStartAll.Size = New System.Drawing.Size(75, 23)
        Me.btStartAll.TabIndex = 1
        Me.btStartAll.Text = "全部启动"
        Me.btStartAll.UseVisualStyleBackColor = True
        '
        'tabControl
        '
        Me.tabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabControl.Controls.Add(Me.tPageLogin)
        Me.tabControl.Controls.Add(Me.tPageChar)
        Me.tabControl.Controls.Add(Me.tPageMap)
        Me.tabControl.Controls.Add(Me.tPageSettings)
        Me.tabControl.Controls.Add(Me.tPageAbout)
        Me.tabControl.Location = New System.Drawing.Point(0, 0)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(889, 437)
        Me.tabControl.TabIndex = 2
        '
        'tPageLogin
        '
        Me.tPageLogin.Controls.Add(Me.btLoginServerStop)
        Me.tPageLogin.Controls.Add(Me.btLoginServerStart)
        Me.tPageLogin.Controls.Add(Me.txtLoginServerPath)
        Me.tPageLogin.Controls.Add(Me.labLoginServerPath)
        Me.tPageLogin.Controls.Add(Me.btLoginServerPathBrowser)
        Me.tPageLogin.Controls.Add(Me.lvLogin)
        Me.tPageLogin.Location = New System.Drawing.Point(4, 22)
        Me.tPageLogin.Name = "tPageLogin"
        Me.tPageLogin.Padding = New System.Windows.Forms.Padding(3)
        Me.tPageLogin.Size = New System.Drawing.Size(881, 411)
        Me.tPageLogin.TabIndex = 0
        Me.tPageLogin.Text = "Login"
        Me.tPageLogin.UseVisualStyleBackColor = True
        '
        'btLoginServerStop
        '
        Me.btLoginServerStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btLoginServerStop.Enabled = False
        Me.btLoginServerStop.Location = New System.Drawing.Point(800, 382)
        Me.btLoginServerStop.Name = "btLoginServerStop"
        Me.btLoginServerStop.Size = New System.Drawing.Size(75, 23)
        Me.btLoginServerStop.TabIndex = 5
        Me.btLoginServerStop.Text = "停止"
        Me.btLoginServerStop.UseVisualStyleBackColor = True
        '
        'btLoginServerStart
        '
        Me.btLoginServerStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btLoginServerStart.Location = New System.Drawing.Point(719, 382)
        Me.btLoginServerStart.Name = "btLoginServerStart"
        Me.btLoginServerStart.Size = New System.Drawing.Size(75, 23)
        Me.btLoginServerStart.TabIndex = 4
        Me.btLoginServerStart.Text = "启动"
        Me.btLoginServerStart.UseVisualStyleBackColor = True
        '
        'txtLoginServerPath
        '
        Me.txtLoginServerPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLoginServerPath.Location = New System.Drawing.Point(120, 384)
        Me.txtLoginServerPath.Name = "txtLoginServerPath"
        Me.txtLoginServerPath.Size = New System.Drawing.Size(512, 20)
        Me.txtLoginServerPath.TabIndex = 3
        '
        'labLoginServerPath
        '
        Me.labLoginServerPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labLoginServerPath.AutoSize = True
        Me.labLoginServerPath.Location = New System.Drawing.Point(8, 387)
        Me.labLoginServerPath.Name = "labLoginServerPath"
        Me.labLoginServerPath.Size = New System.Drawing.Size(106, 13)
        Me.labLoginServerPath.TabIndex = 2
        Me.labLoginServerPath.Text = "Login Server 路径："
        '
        'btLoginServerPathBrowser
        '
        Me.btLoginServerPathBrowser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btLoginServerPathBrowser.Location = New System.Drawing.Point(638, 382)
        Me.btLoginServerPathBrowser.Name = "btLoginServerPathBrowser"
        Me.btLoginServerPathBrowser.Size = New System.Drawing.Size(75, 23)
        Me.btLoginServerPathBrowser.TabIndex = 1
        Me.btLoginServerPathBrowser.Text = "浏览"
        Me.btLoginServerPathBrowser.UseVisualStyleBackColor = True
        '
        'tPageChar
        '
        Me.tPageChar.Controls.Add(Me.btCharServerStop)
        Me.tPageChar.Controls.Add(Me.btCharServerStart)
        Me.tPageChar.Controls.Add(Me.txtCharServerPath)
        Me.tPageChar.Controls.Add(Me.labCharServerPath)
        Me.tPageChar.Controls.Add(Me.btCharServerPathBrowser)
        Me.tPageChar.Controls.Add(Me.lvChar)
        Me.tPageChar.Location = New System.Drawing.Point(4, 22)
        Me.tPageChar.Name = "tPageChar"
        Me.tPageChar.Padding = New System.Windows.Forms.Padding(3)
        Me.tPageChar.Size = New System.Drawing.Size(881, 411)
        Me.tPageChar.TabIndex = 1
        Me.tPageChar.Text = "Char"
        Me.tPageChar.UseVisualStyleBackColor = True
        '
        'btCharServerStop
        '
        Me.btCharServerStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCharServerStop.Enabled = False
        Me.btCharServerStop.Location = New System.Drawing.Point(800, 382)
        Me.btCharServerStop.Name = "btCharServerStop"
        Me.btCharServerStop.Size = New System.Drawing.Size(75, 23)
        Me.btCharServerStop.TabIndex = 11
        Me.btCharServerStop.Text = "停止"
        Me.btCharServerStop.UseVisualStyleBackColor = True
        '
        'btCharServerStart
        '
        Me.btCharServerStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCharServerStart.Location = New System.Drawing.Point(719, 382)
        Me.btCharServerStart.Name = "btCharServerStart"
        Me.btCharServerStart.Size = New System.Drawing.Size(75, 23)
        Me.btCharServerStart.TabIndex = 10
        Me.btCharServerStart.Text = "启动"
        Me.btCharServerStart.UseVisualStyleBackColor = True
        '
        'txtCharServerPath
        '
        Me.txtCharServerPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCharServerPath.Location = New System.Drawing.Point(120, 384)
        Me.txtCharServerPath.Name = "txtCharServerPath"
        Me.txtCharServerPath.Size = New System.Drawing.Size(512, 20)
        Me.txtCharServerPath.TabIndex = 9
        '
        'labCharServerPath
        '
        Me.labCharServerPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labCharServerPath.AutoSize = True
        Me.labCharServerPath.Location = New System.Drawing.Point(8, 387)
        Me.labCharServerPath.Name = "labCharServerPath"
        Me.labCharServerPath.Size = New System.Drawing.Size(102, 13)
        Me.labCharServerPath.TabIndex = 8
        Me.labCharServerPath.Text = "Char Server 路径："
        '
        'btCharServerPathBrowser
        '
        Me.btCharServerPathBrowser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCharServerPathBrowser.Location = New System.Drawing.Point(638, 382)
        Me.btCharServerPathBrowser.Name = "btCharServerPathBrowser"
        Me.btCharServerPathBrowser.Size = New System.Drawing.Size(75, 23)
        Me.btCharServerPathBrowser.TabIndex = 7
        Me.btCharServerPathBrowser.Text = "浏览"
        Me.btCharServerPathBrowser.UseVisualStyleBackColor = True
        '
        'lvChar
        '
        Me.lvChar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvChar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvChar.FullRowSelect = True
        Me.lvChar.GridLines = True
        Me.lvChar.Location = New System.Drawing.Point(6, 6)
        Me.lvChar.Name = "lvChar"
        Me.lvChar.Size = New System.Drawing.Size(869, 370)
        Me.lvChar.TabIndex = 6
        Me.lvChar.UseCompatibleStateImageBehavior = False
        Me.lvChar.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "行"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "时间"
        Me.ColumnHeader5.Width = 164
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "记录"
        Me.ColumnHeader6.Width = 609
        '
        'tPageMap
        '
        Me.tPageMap.Controls.Add(Me.btMapServerStop)
        Me.tPageMap.Controls.Add(Me.btMapServerStart)
        Me.tPageMap.Controls.Add(Me.txtMapServerPath)
        Me.tPageMap.Controls.Add(Me.labMapServerPath)
        Me.tPageMap.Controls.Add(Me.btMapServerPathBrowser)
        Me.tPageMap.Controls.Add(Me.lvMap)
        Me.tPageMap.Location = New System.Drawing.Point(4, 22)
        Me.tPageMap.Name = "tPageMap"
        Me.tPageMap.Size = New System.Drawing.Size(881, 411)
        Me.tPageMap.TabIndex = 2
        Me.tPageMap.Text = "Map"
        Me.tPageMap.UseVisualStyleBackColor = True
        '
        'btMapServerStop
        '
        Me.btMapServerStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMapServerStop.Enabled = False
        Me.btMapServerStop.Location = New System.Drawing.Point(800, 382)
        Me.btMapServerStop.Name = "btMapServerStop"
        Me.btMapServerStop.Size = New System.Drawing.Size(75, 23)
        Me.btMapServerStop.TabIndex = 11
        Me.btMapServerStop.Text = "停止"
        Me.btMapServerStop.UseVisualStyleBackColor = True
        '
        'btMapServerStart
        '
        Me.btMapServerStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMapServerStart.Location = New System.Drawing.Point(719, 382)
        Me.btMapServerStart.Name = "btMapServerStart"
        Me.btMapServerStart.Size = New System.Drawing.Size(75, 23)
        Me.btMapServerStart.TabIndex = 10
        Me.btMapServerStart.Text = "启动"
        Me.btMapServerStart.UseVisualStyleBackColor = True
        '
        'txtMapServerPath
        '
        Me.txtMapServerPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMapServerPath.Location = New System.Drawing.Point(120, 384)
        Me.txtMapServerPath.Name = "txtMapServerPath"
        Me.txtMapServerPath.Size = New System.Drawing.Size(512, 20)
        Me.txtMapServerPath.TabIndex = 9
        '
        'labMapServerPath
        '
        Me.labMapServerPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labMapServerPath.AutoSize = True
        Me.labMapServerPath.Location = New System.Drawing.Point(8, 387)
        Me.labMapServerPath.Name = "labMapServerPath"
        Me.labMapServerPath.Size = New System.Drawing.Size(101, 13)
        Me.labMapServerPath.TabIndex = 8
        Me.labMapServerPath.Text = "Map Server 路径："
        '
        'btMapServerPathBrowser
        '
        Me.btMapServerPathBrowser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btMapServerPathBrowser.Location = New System.Drawing.Point(638, 382)
        Me.btMapServerPathBrowser.Name = "btMapServerPathBrowser"
        Me.btMapServerPathBrowser.Size = New System.Drawing.Size(75, 23)
        Me.btMapServerPathBrowser.TabIndex = 7
        Me.btMapServerPathBrowser.Text = "浏览"
        Me.btMapServerPathBrowser.UseVisualStyleBackColor = True
        '
        'lvMap
        '
        Me.lvMap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMap.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvMap.FullRowSelect = True
        Me.lvMap.GridLines = True
        Me.lvMap.Location = New System.Drawing.Point(6, 6)
        Me.lvMap.Name = "lvMap"
        Me.lvMap.Size = New System.Drawing.Size(869, 370)
        Me.lvMap.TabIndex = 6
        Me.lvMap.UseCompatibleStateImageBehavior = False
        Me.lvMap.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "行"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "时间"
        Me.ColumnHeader8.Width = 164
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "记录"
        Me.ColumnHeader9.Width = 609
        '
        'tPageSettings
        '
        Me.tPageSettings.Controls.Add(Me.gbDatabase)
        Me.tPageSettings.Location = New System.Drawing.Point(4, 22)
        Me.tPageSettings.Name = "tPageSettings"
        Me.tPageSettings.Size = New System.Drawing.Size(881, 411)
        Me.tPageSettings.TabIndex = 3
        Me.tPageSettings.Text = "设置"
        Me.tPageSettings.UseVisualStyleBackColor = True
        '
        'gbDatabase
        '
        Me.gbDatabase.Controls.Add(Me.btDatabaseCancel)
        Me.gbDatabase.Controls.Add(Me.txtDatabaseName)
        Me.gbDatabase.Controls.Add(Me.labDatabaseName)
        Me.gbDatabase.Controls.Add(Me.txtDatabaseHost)
        Me.gbDatabase.Controls.Add(Me.labDatabaseHost)
        Me.gbDatabase.Controls.Add(Me.btDatabaseOk)
        Me.gbDatabase.Controls.Add(Me.txtDatabasePassword)
        Me.gbDatabase.Controls.Add(Me.txtDatabaseUser)
        Me.gbDatabase.Controls.Add(Me.labDatabasePassword)
        Me.gbDatabase.Controls.Add(Me.labDatabaseUser)
        Me.gbDatabase.Location = New System.Drawing.Point(8, 3)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(243, 180)
        Me.gbDatabase.TabIndex = 0
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "数据库"
        '
        'btDatabaseCancel
        '
        Me.btDatabaseCancel.Location = New System.Drawing.Point(126, 142)
        Me.btDatabaseCancel.Name = "btDatabaseCancel"
        Me.btDatabaseCancel.Size = New System.Drawing.Size(94, 23)
        Me.btDatabaseCancel.TabIndex = 9
        Me.btDatabaseCancel.Text = "取消"
        Me.btDatabaseCancel.UseVisualStyleBackColor = True
        '
        'txtDatabaseName
        '
        Me.txtDatabaseName.Location = New System.Drawing.Point(78, 55)
        Me.txtDatabaseName.Name = "txtDatabaseName"
        Me.txtDatabaseName.Size = New System.Drawing.Size(142, 20)
        Me.txtDatabaseName.TabIndex = 8
        '
        'labDatabaseName
        '
        Me.labDatabaseName.AutoSize = True
        Me.labDatabaseName.Location = New System.Drawing.Point(17, 58)
        Me.labDatabaseName.Name = "labDatabaseName"
        Me.labDatabaseName.Size = New System.Drawing.Size(55, 13)
        Me.labDatabaseName.TabIndex = 7
        Me.labDatabaseName.Text = "数据库："
        '
        'txtDatabaseHost
        '
        Me.txtDatabaseHost.Location = New System.Drawing.Point(78, 29)
        Me.txtDatabaseHost.Name = "txtDatabaseHost"
        Me.txtDatabaseHost.Size = New System.Drawing.Size(142, 20)
        Me.txtDatabaseHost.TabIndex = 6
        '
        'labDatabaseHost
        '
        Me.labDatabaseHost.AutoSize = True
        Me.labDatabaseHost.Location = New System.Drawing.Point(17, 32)
        Me.labDatabaseHost.Name = "labDatabaseHost"
        Me.labDatabaseHost.Size = New System.Drawing.Size(55, 13)
        Me.labDatabaseHost.TabIndex = 4
        Me.labDatabaseHost.Text = "服务器："
        '
        'btDatabaseOk
        '
        Me.btDatabaseOk.Location = New System.Drawing.Point(20, 142)
        Me.btDatabaseOk.Name = "btDatabaseOk"
        Me.btDatabaseOk.Size = New System.Drawing.Size(94, 23)
        Me.btDatabaseOk.TabIndex = 1
        Me.btDatabaseOk.Text = "确定"
        Me.btDatabaseOk.UseVisualStyleBackColor = True
        '
        'txtDatabasePassword
        '
        Me.txtDatabasePassword.Location = New System.Drawing.Point(78, 107)
        Me.txtDatabasePassword.Name = "txtDatabasePassword"
        Me.txtDatabasePassword.Size = New System.Drawing.Size(142, 20)
        Me.txtDatabasePassword.TabIndex = 3
        Me.txtDatabasePassword.UseSystemPasswordChar = True
        '
        'txtDatabaseUser
        '
        Me.txtDatabaseUser.Location = New System.Drawing.Point(78, 81)
        Me.txtDatabaseUser.Name = "txtDatabaseUser"
        Me.txtDatabaseUser.Size = New System.Drawing.Size(142, 20)
        Me.txtDatabaseUser.TabIndex = 2
        '
        'labDatabasePassword
        '
        Me.labDatabasePassword.AutoSize = True
        Me.labDatabasePassword.Location = New System.Drawing.Point(17, 110)
        Me.labDatabasePassword.Name = "labDatabasePassword"
        Me.labDatabasePassword.Size = New System.Drawing.Size(43, 13)
        Me.labDatabasePassword.TabIndex = 1
        Me.labDatabasePassword.Text = "密码："
        '
        'labDatabaseUser
        '
        Me.labDatabaseUser.AutoSize = True
        Me.labDatabaseUser.Location = New System.Drawing.Point(17, 84)
        Me.labDatabaseUser.Name = "labDatabaseUser"
        Me.labDatabaseUser.Size = New System.Drawing.Size(55, 13)
        Me.labDatabaseUser.TabIndex = 0
        Me.labDatabaseUser.Text = "用户名："
        '
        'tPageAbout
        '
        Me.tPageAbout.Controls.Add(Me.linkForum)
        Me.tPageAbout.Controls.Add(Me.labForum)
        Me.tPageAbout.Controls.Add(Me.labSelveza)
        Me.tPageAbout.Controls.Add(Me.labQqNo)
        Me.tPageAbout.Controls.Add(Me.labEmailAddress)
        Me.tPageAbout.Controls.Add(Me.labEmail)
        Me.tPageAbout.Controls.Add(Me.labQq)
        Me.tPageAbout.Controls.Add(Me.labDeveloper)
        Me.tPageAbout.Controls.Add(Me.labVersion)
        Me.tPageAbout.Controls.Add(Me.labTitle)
        Me.tPageAbout.Controls.Add(Me.Label4)
        Me.tPageAbout.Location = New System.Drawing.Point(4, 22)
        Me.tPageAbout.Name = "tPageAbout"
        Me.tPageAbout.Size = New System.Drawing.Size(881, 411)
        Me.tPageAbout.TabIndex = 4
        Me.tPageAbout.Text = "关于"
        Me.tPageAbout.UseVisualStyleBackColor = True
        '
        'linkForum
        '
        Me.linkForum.AutoSize = True
        Me.linkForum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.linkForum.Location = New System.Drawing.Point(407, 177)
        Me.linkForum.Name = "linkForum"
        Me.linkForum.Size = New System.Drawing.Size(159, 20)
        Me.linkForum.TabIndex = 11
        Me.linkForum.TabStop = True
        Me.linkForum.Text = "http://www.forum.example"
        '
        'labForum
        '
        Me.labForum.AutoSize = True
        Me.labForum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labForum.Location = New System.Drawing.Point(305, 177)
        Me.labForum.Name = "labForum"
        Me.labForum.Size = New System.Drawing.Size(96, 20)
        Me.labForum.TabIndex = 9
        Me.labForum.Text = "teltaTia 论坛:"
        '
        'labSelveza
        '
        Me.labSelveza.AutoSize = True
        Me.labSelveza.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labSelveza.Location = New System.Drawing.Point(407, 231)
        Me.labSelveza.Name = "labSelveza"
        Me.labSelveza.Size = New System.Drawing.Size(92, 20)
        Me.labSelveza.TabIndex = 8
        Me.labSelveza.Text = "工具组 Selveza"
        '
        'labQqNo
        '
        Me.labQqNo.AutoSize = True
        Me.labQqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labQqNo.Location = New System.Drawing.Point(407, 282)
        Me.labQqNo.Name = "labQqNo"
        Me.labQqNo.Size = New System.Drawing.Size(90, 20)
        Me.labQqNo.TabIndex = 7
        Me.labQqNo.Text = "123456789"
        '
        'labEmailAddress
        '
        Me.labEmailAddress.AutoSize = True
        Me.labEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labEmailAddress.Location = New System.Drawing.Point(407, 334)
        Me.labEmailAddress.Name = "labEmailAddress"
        Me.labEmailAddress.Size = New System.Drawing.Size(131, 20)
        Me.labEmailAddress.TabIndex = 6
        Me.labEmailAddress.TabStop = True
        Me.labEmailAddress.Text = "developer@mail.example"
        '
        'labEmail
        '
        Me.labEmail.AutoSize = True
        Me.labEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labEmail.Location = New System.Drawing.Point(349, 334)
        Me.labEmail.Name = "labEmail"
        Me.labEmail.Size = New System.Drawing.Size(52, 20)
        Me.labEmail.TabIndex = 5
        Me.labEmail.Text = "Email:"
        '
        'labQq
        '
        Me.labQq.AutoSize = True
        Me.labQq.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labQq.Location = New System.Drawing.Point(364, 282)
        Me.labQq.Name = "labQq"
        Me.labQq.Size = New System.Drawing.Size(37, 20)
        Me.labQq.TabIndex = 4
        Me.labQq.Text = "QQ:"
        '
        'labDeveloper
        '
        Me.labDeveloper.AutoSize = True
        Me.labDeveloper.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labDeveloper.Location = New System.Drawing.Point(340, 231)
        Me.labDeveloper.Name = "labDeveloper"
        Me.labDeveloper.Size = New System.Drawing.Size(61, 20)
        Me.labDeveloper.TabIndex = 2
        Me.labDeveloper.Text = "开发者:"
        '
        'labVersion
        '
        Me.labVersion.AutoSize = True
        Me.labVersion.BackColor = System.Drawing.Color.PowderBlue
        Me.labVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labVersion.Location = New System.Drawing.Point(593, 95)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(46, 20)
        Me.labVersion.TabIndex = 1
        Me.labVersion.Text = "V 1.0"
        '
        'labTitle
        '
        Me.labTitle.AutoSize = True
        Me.labTitle.BackColor = System.Drawing.Color.PowderBlue
        Me.labTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labTitle.Location = New System.Drawing.Point(237, 55)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(402, 31)
        Me.labTitle.TabIndex = 0
        Me.labTitle.Text = "teltaTiaEathena Server Launcher"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.PowderBlue
        Me.Label4.Location = New System.Drawing.Point(0, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(881, 90)
        Me.Label4.TabIndex = 3
        '
        'btStopAll
        '
        Me.btStopAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btStopAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btStopAll.Location = New System.Drawing.Point(804, 443)
        Me.btStopAll.Name = "btStopAll"
        Me.btStopAll.Size = New System.Drawing.Size(75, 23)
        Me.btStopAll.TabIndex = 3
        Me.btStopAll.Text = "全部停止"
        Me.btStopAll.UseVisualStyleBackColor = True
        '
        'labOnlineCount
        '
        Me.labOnlineCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labOnlineCount.AutoSize = True
        Me.labOnlineCount.Location = New System.Drawing.Point(12, 448)
        Me.labOnlineCount.Name = "labOnlineCount"
        Me.labOnlineCount.Size = New System.Drawing.Size(70, 13)
        Me.labOnlineCount.TabIndex = 4
        Me.labOnlineCount.Text = "在线人数 - 0"
        '
        'labActualCount
        '
        Me.labActualCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labActualCount.AutoSize = True
        Me.labActualCount.Location = New System.Drawing.Point(112, 448)
        Me.labActualCount.Name = "labActualCount"
        Me.labActualCount.Size = New System.Drawing.Size(70, 13)
        Me.labActualCount.TabIndex = 5
        Me.labActualCount.Text = "实际人数 - 0"
        '
        'labOfflineBuyCount
        '
        Me.labOfflineBuyCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labOfflineBuyCount.AutoSize = True
        Me.labOfflineBuyCount.Location = New System.Drawing.Point(512, 448)
        Me.labOfflineBuyCount.Name = "labOfflineBuyCount"
        Me.labOfflineBuyCount.Size = New System.Drawing.Size(70, 13)
        Me.labOfflineBuyCount.TabIndex = 6
        Me.labOfflineBuyCount.Text = "离线采购 - 0"
        '
        'labOfflineSaleCount
        '
        Me.labOfflineSaleCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labOfflineSaleCount.AutoSize = True
        Me.labOfflineSaleCount.Location = New System.Drawing.Point(412, 448)
        Me.labOfflineSaleCount.Name = "labOfflineSaleCount"
        Me.labOfflineSaleCount.Size = New System.Drawing.Size(70, 13)
        Me.labOfflineSaleCount.TabIndex = 7
        Me.labOfflineSaleCount.Text = "离线出售 - 0"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslabStatus})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 475)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(889, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 8
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'tslabStatus
        '
        Me.tslabStatus.Name = "tslabStatus"
        Me.tslabStatus.Size = New System.Drawing.Size(0, 17)
        '
        'labOnlineSaleCount
        '
        Me.labOnlineSaleCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labOnlineSaleCount.AutoSize = True
        Me.labOnlineSaleCount.Location = New System.Drawing.Point(212, 448)
        Me.labOnlineSaleCount.Name = "labOnlineSaleCount"
        Me.labOnlineSaleCount.Size = New System.Drawing.Size(70, 13)
        Me.labOnlineSaleCount.TabIndex = 9
        Me.labOnlineSaleCount.Text = "在线出售 - 0"
        '
        'labOnlineBuyCount
        '
        Me.labOnlineBuyCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labOnlineBuyCount.AutoSize = True
        Me.labOnlineBuyCount.Location = New System.Drawing.Point(312, 448)
        Me.labOnlineBuyCount.Name = "labOnlineBuyCount"
        Me.labOnlineBuyCount.Size = New System.Drawing.Size(70, 13)
        Me.labOnlineBuyCount.TabIndex = 10
        Me.labOnlineBuyCount.Text = "在线采购 - 0"
        '
        'Tray
        '
        Me.Tray.ContextMenuStrip = Me.menuTray
        Me.Tray.Icon = CType(resources.GetObject("Tray.Icon"), System.Drawing.Icon)
        Me.Tray.Text = "teltaTiaEatena Server Launcher"
        Me.Tray.Visible = True
        '
        'menuTray
        '
        Me.menuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开主界面ToolStripMenuItem, Me.语言ToolStripMenuItem, Me.ToolStripSeparator1, Me.退出ToolStripMenuItem})
        Me.menuTray.Name = "menuTray"
        Me.menuTray.Size = New System.Drawing.Size(135, 76)
        '
        '打开主界面ToolStripMenuItem
        '
        Me.打开主界面ToolStripMenuItem.Name = "打开主界面ToolStripMenuItem"
        Me.打开主界面ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.打开主界面ToolStripMenuItem.Text = "打开主界面"
        '
        '语言ToolStripMenuItem
        '
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文ToolStripMenuItem, Me.繁体中文ToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        Me.语言ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.语言ToolStripMenuItem.Text = "语言"
        '
        '简体中文ToolStripMenuItem
        '
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        '
        '繁体中文ToolStripMenuItem
        '
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.繁体中文ToolStripMenuItem.Text = "繁体中文"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 497)
        Me.Controls.Add(Me.labOnlineBuyCount)
        Me.Controls.Add(Me.labOnlineSaleCount)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.labOfflineSaleCount)
        Me.Controls.Add(Me.labOfflineBuyCount)
        Me.Controls.Add(Me.labActualCount)
        Me.Controls.Add(Me.labOnlineCount)
        Me.Controls.Add(Me.btStopAll)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.btStartAll)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "teltaTiaEathena Server Launcher"
        Me.tabControl.ResumeLayout(False)
        Me.tPageLogin.ResumeLayout(False)
        Me.tPageLogin.PerformLayout()
        Me.tPageChar.ResumeLayout(False)
        Me.tPageChar.PerformLayout()
        Me.tPageMap.ResumeLayout(False)
        Me.tPageMap.PerformLayout()
        Me.tPageSettings.ResumeLayout(False)
        Me.gbDatabase.ResumeLayout(False)
        Me.gbDatabase.PerformLayout()
        Me.tPageAbout.ResumeLayout(False)
        Me.tPageAbout.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.menuTray.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvLogin As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btStartAll As System.Windows.Forms.Button
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents tPageLogin As System.Windows.Forms.TabPage
    Friend WithEvents tPageChar As System.Windows.Forms.TabPage
    Friend WithEvents tPageMap As System.Windows.Forms.TabPage
    Friend WithEvents btLoginServerStop As System.Windows.Forms.Button
    Friend WithEvents btLoginServerStart As System.Windows.Forms.Button
    Friend WithEvents txtLoginServerPath As System.Windows.Forms.TextBox
    Friend WithEvents labLoginServerPath As System.Windows.Forms.Label
    Friend WithEvents btLoginServerPathBrowser As System.Windows.Forms.Button
    Friend WithEvents btCharServerStop As System.Windows.Forms.Button
    Friend WithEvents btCharServerStart As System.Windows.Forms.Button
    Friend WithEvents txtCharServerPath As System.Windows.Forms.TextBox
    Friend WithEvents labCharServerPath As System.Windows.Forms.Label
    Friend WithEvents btCharServerPathBrowser As System.Windows.Forms.Button
    Friend WithEvents lvChar As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btMapServerStop As System.Windows.Forms.Button
    Friend WithEvents btMapServerStart As System.Windows.Forms.Button
    Friend WithEvents txtMapServerPath As System.Windows.Forms.TextBox
    Friend WithEvents labMapServerPath As System.Windows.Forms.Label
    Friend WithEvents btMapServerPathBrowser As System.Windows.Forms.Button
    Friend WithEvents lvMap As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btStopAll As System.Windows.Forms.Button
    Friend WithEvents tPageSettings As System.Windows.Forms.TabPage
    Friend WithEvents gbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents btDatabaseOk As System.Windows.Forms.Button
    Friend WithEvents txtDatabasePassword As System.Windows.Forms.TextBox
    Friend WithEvents txtDatabaseUser As System.Windows.Forms.TextBox
    Friend WithEvents labDatabasePassword As System.Windows.Forms.Label
    Friend WithEvents labDatabaseUser As System.Windows.Forms.Label
    Friend WithEvents labOnlineCount As System.Windows.Forms.Label
    Friend WithEvents labActualCount As System.Windows.Forms.Label
    Friend WithEvents labOfflineBuyCount As System.Windows.Forms.Label
    Friend WithEvents labOfflineSaleCount As System.Windows.Forms.Label
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents tslabStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btDatabaseCancel As System.Windows.Forms.Button
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents labDatabaseName As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseHost As System.Windows.Forms.TextBox
    Friend WithEvents labDatabaseHost As System.Windows.Forms.Label
    Friend WithEvents labOnlineSaleCount As System.Windows.Forms.Label
    Friend WithEvents labOnlineBuyCount As System.Windows.Forms.Label
    Friend WithEvents Tray As System.Windows.Forms.NotifyIcon
    Friend WithEvents menuTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 打开主界面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 繁体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tPageAbout As System.Windows.Forms.TabPage
    Friend WithEvents labDeveloper As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents linkForum As System.Windows.Forms.LinkLabel
    Friend WithEvents labForum As System.Windows.Forms.Label
    Friend WithEvents labSelveza As System.Windows.Forms.Label
    Friend WithEvents labQqNo As System.Windows.Forms.Label
    Friend WithEvents labEmailAddress As System.Windows.Forms.LinkLabel
    Friend WithEvents labEmail As System.Windows.Forms.Label
    Friend WithEvents labQq As System.Windows.Forms.Label
End Class
