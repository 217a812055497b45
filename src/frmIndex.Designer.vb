<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndex
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndex))
        Me.btnRun = New System.Windows.Forms.Button()
        Me.fbdServerLocation = New System.Windows.Forms.FolderBrowserDialog()
        Me.wbcDownload = New System.Net.WebClient()
        Me.fbdImportWorld = New System.Windows.Forms.FolderBrowserDialog()
        Me.menMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbxLaunchServerAutomatically = New System.Windows.Forms.CheckBox()
        Me.tabWorldCopier = New System.Windows.Forms.TabPage()
        Me.rdbImportWorldToGame = New System.Windows.Forms.RadioButton()
        Me.rdbImportWorldToServer = New System.Windows.Forms.RadioButton()
        Me.btnImportWorld = New System.Windows.Forms.Button()
        Me.txtImportWorldPath = New System.Windows.Forms.TextBox()
        Me.btnBrowseImportWorld = New System.Windows.Forms.Button()
        Me.lblImportWorld = New System.Windows.Forms.Label()
        Me.btnDeleteWorldGame = New System.Windows.Forms.Button()
        Me.btnDeleteWorldServer = New System.Windows.Forms.Button()
        Me.lblGameWorlds = New System.Windows.Forms.Label()
        Me.lblServerWorlds = New System.Windows.Forms.Label()
        Me.btnMoveWorldGameToServer = New System.Windows.Forms.Button()
        Me.btnMoveWorldServerToGame = New System.Windows.Forms.Button()
        Me.btnCopyWorldServerToGame = New System.Windows.Forms.Button()
        Me.btnCopyWorldGameToServer = New System.Windows.Forms.Button()
        Me.lstGameWorlds = New System.Windows.Forms.ListBox()
        Me.lstServerWorlds = New System.Windows.Forms.ListBox()
        Me.tabPlayerSettings = New System.Windows.Forms.TabPage()
        Me.tbcPlayerSettings = New System.Windows.Forms.TabControl()
        Me.tabOps = New System.Windows.Forms.TabPage()
        Me.btnOpsClear = New System.Windows.Forms.Button()
        Me.btnOpsRemove = New System.Windows.Forms.Button()
        Me.txtOps = New System.Windows.Forms.TextBox()
        Me.btnOpsAdd = New System.Windows.Forms.Button()
        Me.lstOps = New System.Windows.Forms.ListBox()
        Me.tabBannedPlayers = New System.Windows.Forms.TabPage()
        Me.btnBannedPlayersClear = New System.Windows.Forms.Button()
        Me.btnBannedPlayersRemove = New System.Windows.Forms.Button()
        Me.txtBannedPlayers = New System.Windows.Forms.TextBox()
        Me.btnBannedPlayersAdd = New System.Windows.Forms.Button()
        Me.lstBannedPlayers = New System.Windows.Forms.ListBox()
        Me.tabBannedIps = New System.Windows.Forms.TabPage()
        Me.btnBannedIpsClear = New System.Windows.Forms.Button()
        Me.lstBannedIps = New System.Windows.Forms.ListBox()
        Me.btnBannedIpsRemove = New System.Windows.Forms.Button()
        Me.txtBannedIps = New System.Windows.Forms.TextBox()
        Me.btnBannedIpsAdd = New System.Windows.Forms.Button()
        Me.tabWhiteList = New System.Windows.Forms.TabPage()
        Me.btnWhiteListClear = New System.Windows.Forms.Button()
        Me.lstWhiteList = New System.Windows.Forms.ListBox()
        Me.btnWhiteListRemove = New System.Windows.Forms.Button()
        Me.txtWhiteList = New System.Windows.Forms.TextBox()
        Me.btnWhiteListAdd = New System.Windows.Forms.Button()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.nudAllocatedRam = New System.Windows.Forms.NumericUpDown()
        Me.lblAllocatedRam = New System.Windows.Forms.Label()
        Me.nudQueryPort = New System.Windows.Forms.NumericUpDown()
        Me.lblQueryPort = New System.Windows.Forms.Label()
        Me.nudRconPort = New System.Windows.Forms.NumericUpDown()
        Me.lblRconPort = New System.Windows.Forms.Label()
        Me.txtRconPassword = New System.Windows.Forms.TextBox()
        Me.txtServerMessage = New System.Windows.Forms.TextBox()
        Me.txtServerLocation = New System.Windows.Forms.TextBox()
        Me.lblRconPassword = New System.Windows.Forms.Label()
        Me.cbxEnableQuery = New System.Windows.Forms.CheckBox()
        Me.cbxDebug = New System.Windows.Forms.CheckBox()
        Me.cbxEnableRcon = New System.Windows.Forms.CheckBox()
        Me.cbxPvp = New System.Windows.Forms.CheckBox()
        Me.cbxAllowFlight = New System.Windows.Forms.CheckBox()
        Me.cbxWhiteList = New System.Windows.Forms.CheckBox()
        Me.cbxSpawnAnimals = New System.Windows.Forms.CheckBox()
        Me.cbxOnlineMode = New System.Windows.Forms.CheckBox()
        Me.cbxSpawnMonsters = New System.Windows.Forms.CheckBox()
        Me.cbxAllowNether = New System.Windows.Forms.CheckBox()
        Me.lblServerMessage = New System.Windows.Forms.Label()
        Me.cmbDifficulty = New System.Windows.Forms.ComboBox()
        Me.lblDifficulty = New System.Windows.Forms.Label()
        Me.cmbGameMode = New System.Windows.Forms.ComboBox()
        Me.lblGameMode = New System.Windows.Forms.Label()
        Me.nudServerPort = New System.Windows.Forms.NumericUpDown()
        Me.lblServerPort = New System.Windows.Forms.Label()
        Me.btnLevelSeedAdd = New System.Windows.Forms.Button()
        Me.btnLevelSeedRemove = New System.Windows.Forms.Button()
        Me.cmbLevelSeed = New System.Windows.Forms.ComboBox()
        Me.lblLevelSeed = New System.Windows.Forms.Label()
        Me.btnServerIpAdd = New System.Windows.Forms.Button()
        Me.btnServerIpRemove = New System.Windows.Forms.Button()
        Me.cmbServerIp = New System.Windows.Forms.ComboBox()
        Me.lblServerIp = New System.Windows.Forms.Label()
        Me.lblMaxPlayers = New System.Windows.Forms.Label()
        Me.nudMaxPlayers = New System.Windows.Forms.NumericUpDown()
        Me.nudVeiwDistance = New System.Windows.Forms.NumericUpDown()
        Me.lblVeiwDistance = New System.Windows.Forms.Label()
        Me.btnServerLocationBrowse = New System.Windows.Forms.Button()
        Me.lblServerLocation = New System.Windows.Forms.Label()
        Me.cmbWorldName = New System.Windows.Forms.ComboBox()
        Me.cmbServerType = New System.Windows.Forms.ComboBox()
        Me.lblServerType = New System.Windows.Forms.Label()
        Me.lblWorldName = New System.Windows.Forms.Label()
        Me.tbcMain = New System.Windows.Forms.TabControl()
        Me.menMain.SuspendLayout()
        Me.tabWorldCopier.SuspendLayout()
        Me.tabPlayerSettings.SuspendLayout()
        Me.tbcPlayerSettings.SuspendLayout()
        Me.tabOps.SuspendLayout()
        Me.tabBannedPlayers.SuspendLayout()
        Me.tabBannedIps.SuspendLayout()
        Me.tabWhiteList.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        CType(Me.nudAllocatedRam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudQueryPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRconPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVeiwDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(354, 523)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(75, 23)
        Me.btnRun.TabIndex = 2
        Me.btnRun.Text = "Run"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'wbcDownload
        '
        Me.wbcDownload.BaseAddress = ""
        Me.wbcDownload.CachePolicy = Nothing
        Me.wbcDownload.Credentials = Nothing
        Me.wbcDownload.Encoding = CType(resources.GetObject("wbcDownload.Encoding"), System.Text.Encoding)
        Me.wbcDownload.Headers = CType(resources.GetObject("wbcDownload.Headers"), System.Net.WebHeaderCollection)
        Me.wbcDownload.QueryString = CType(resources.GetObject("wbcDownload.QueryString"), System.Collections.Specialized.NameValueCollection)
        Me.wbcDownload.UseDefaultCredentials = False
        '
        'fbdImportWorld
        '
        Me.fbdImportWorld.ShowNewFolderButton = False
        '
        'menMain
        '
        Me.menMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.menMain.Location = New System.Drawing.Point(0, 0)
        Me.menMain.Name = "menMain"
        Me.menMain.Size = New System.Drawing.Size(440, 24)
        Me.menMain.TabIndex = 4
        Me.menMain.Text = "Menu"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRun, Me.msiSave, Me.msiCheckForUpdates, Me.msiRefresh, Me.msiClose})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'msiRun
        '
        Me.msiRun.Name = "msiRun"
        Me.msiRun.Size = New System.Drawing.Size(173, 22)
        Me.msiRun.Text = "Run"
        '
        'msiSave
        '
        Me.msiSave.Name = "msiSave"
        Me.msiSave.Size = New System.Drawing.Size(173, 22)
        Me.msiSave.Text = "Save"
        '
        'msiCheckForUpdates
        '
        Me.msiCheckForUpdates.Name = "msiCheckForUpdates"
        Me.msiCheckForUpdates.Size = New System.Drawing.Size(173, 22)
        Me.msiCheckForUpdates.Text = "Check For Updates"
        '
        'msiRefresh
        '
        Me.msiRefresh.Name = "msiRefresh"
        Me.msiRefresh.Size = New System.Drawing.Size(173, 22)
        Me.msiRefresh.Text = "Refresh"
        '
        'msiClose
        '
        Me.msiClose.Name = "msiClose"
        Me.msiClose.Size = New System.Drawing.Size(173, 22)
        Me.msiClose.Text = "Close"
        '
        'cbxLaunchServerAutomatically
        '
        Me.cbxLaunchServerAutomatically.AutoSize = True
        Me.cbxLaunchServerAutomatically.Checked = My.MySettings.Default.scbxLaunchServerAutomatically
        Me.cbxLaunchServerAutomatically.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxLaunchServerAutomatically.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "scbxLaunchServerAutomatically", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbxLaunchServerAutomatically.Location = New System.Drawing.Point(25, 527)
        Me.cbxLaunchServerAutomatically.Name = "cbxLaunchServerAutomatically"
        Me.cbxLaunchServerAutomatically.Size = New System.Drawing.Size(161, 17)
        Me.cbxLaunchServerAutomatically.TabIndex = 3
        Me.cbxLaunchServerAutomatically.Text = "Launch Server Automatically"
        Me.cbxLaunchServerAutomatically.UseVisualStyleBackColor = True
        '
        'tabWorldCopier
        '
        Me.tabWorldCopier.Controls.Add(Me.rdbImportWorldToGame)
        Me.tabWorldCopier.Controls.Add(Me.rdbImportWorldToServer)
        Me.tabWorldCopier.Controls.Add(Me.btnImportWorld)
        Me.tabWorldCopier.Controls.Add(Me.txtImportWorldPath)
        Me.tabWorldCopier.Controls.Add(Me.btnBrowseImportWorld)
        Me.tabWorldCopier.Controls.Add(Me.lblImportWorld)
        Me.tabWorldCopier.Controls.Add(Me.btnDeleteWorldGame)
        Me.tabWorldCopier.Controls.Add(Me.btnDeleteWorldServer)
        Me.tabWorldCopier.Controls.Add(Me.lblGameWorlds)
        Me.tabWorldCopier.Controls.Add(Me.lblServerWorlds)
        Me.tabWorldCopier.Controls.Add(Me.btnMoveWorldGameToServer)
        Me.tabWorldCopier.Controls.Add(Me.btnMoveWorldServerToGame)
        Me.tabWorldCopier.Controls.Add(Me.btnCopyWorldServerToGame)
        Me.tabWorldCopier.Controls.Add(Me.btnCopyWorldGameToServer)
        Me.tabWorldCopier.Controls.Add(Me.lstGameWorlds)
        Me.tabWorldCopier.Controls.Add(Me.lstServerWorlds)
        Me.tabWorldCopier.Location = New System.Drawing.Point(4, 22)
        Me.tabWorldCopier.Name = "tabWorldCopier"
        Me.tabWorldCopier.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWorldCopier.Size = New System.Drawing.Size(409, 464)
        Me.tabWorldCopier.TabIndex = 1
        Me.tabWorldCopier.Text = "World Copier"
        Me.tabWorldCopier.UseVisualStyleBackColor = True
        '
        'rdbImportWorldToGame
        '
        Me.rdbImportWorldToGame.AutoSize = True
        Me.rdbImportWorldToGame.Location = New System.Drawing.Point(151, 438)
        Me.rdbImportWorldToGame.Name = "rdbImportWorldToGame"
        Me.rdbImportWorldToGame.Size = New System.Drawing.Size(132, 17)
        Me.rdbImportWorldToGame.TabIndex = 15
        Me.rdbImportWorldToGame.Text = "Import World To Game"
        Me.rdbImportWorldToGame.UseVisualStyleBackColor = True
        '
        'rdbImportWorldToServer
        '
        Me.rdbImportWorldToServer.AutoSize = True
        Me.rdbImportWorldToServer.Checked = True
        Me.rdbImportWorldToServer.Location = New System.Drawing.Point(10, 438)
        Me.rdbImportWorldToServer.Name = "rdbImportWorldToServer"
        Me.rdbImportWorldToServer.Size = New System.Drawing.Size(135, 17)
        Me.rdbImportWorldToServer.TabIndex = 14
        Me.rdbImportWorldToServer.TabStop = True
        Me.rdbImportWorldToServer.Text = "Import World To Server"
        Me.rdbImportWorldToServer.UseVisualStyleBackColor = True
        '
        'btnImportWorld
        '
        Me.btnImportWorld.Location = New System.Drawing.Point(328, 435)
        Me.btnImportWorld.Name = "btnImportWorld"
        Me.btnImportWorld.Size = New System.Drawing.Size(75, 23)
        Me.btnImportWorld.TabIndex = 13
        Me.btnImportWorld.Text = "Import World"
        Me.btnImportWorld.UseVisualStyleBackColor = True
        '
        'txtImportWorldPath
        '
        Me.txtImportWorldPath.Location = New System.Drawing.Point(10, 409)
        Me.txtImportWorldPath.Name = "txtImportWorldPath"
        Me.txtImportWorldPath.Size = New System.Drawing.Size(312, 20)
        Me.txtImportWorldPath.TabIndex = 12
        '
        'btnBrowseImportWorld
        '
        Me.btnBrowseImportWorld.Location = New System.Drawing.Point(328, 407)
        Me.btnBrowseImportWorld.Name = "btnBrowseImportWorld"
        Me.btnBrowseImportWorld.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseImportWorld.TabIndex = 11
        Me.btnBrowseImportWorld.Text = "Browse"
        Me.btnBrowseImportWorld.UseVisualStyleBackColor = True
        '
        'lblImportWorld
        '
        Me.lblImportWorld.AutoSize = True
        Me.lblImportWorld.Location = New System.Drawing.Point(7, 393)
        Me.lblImportWorld.Name = "lblImportWorld"
        Me.lblImportWorld.Size = New System.Drawing.Size(67, 13)
        Me.lblImportWorld.TabIndex = 10
        Me.lblImportWorld.Text = "Import World"
        '
        'btnDeleteWorldGame
        '
        Me.btnDeleteWorldGame.Location = New System.Drawing.Point(169, 247)
        Me.btnDeleteWorldGame.Name = "btnDeleteWorldGame"
        Me.btnDeleteWorldGame.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteWorldGame.TabIndex = 9
        Me.btnDeleteWorldGame.Text = "Delete-->"
        Me.btnDeleteWorldGame.UseVisualStyleBackColor = True
        '
        'btnDeleteWorldServer
        '
        Me.btnDeleteWorldServer.Location = New System.Drawing.Point(169, 218)
        Me.btnDeleteWorldServer.Name = "btnDeleteWorldServer"
        Me.btnDeleteWorldServer.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteWorldServer.TabIndex = 8
        Me.btnDeleteWorldServer.Text = "<--Delete"
        Me.btnDeleteWorldServer.UseVisualStyleBackColor = True
        '
        'lblGameWorlds
        '
        Me.lblGameWorlds.AutoSize = True
        Me.lblGameWorlds.Location = New System.Drawing.Point(293, 3)
        Me.lblGameWorlds.Name = "lblGameWorlds"
        Me.lblGameWorlds.Size = New System.Drawing.Size(71, 13)
        Me.lblGameWorlds.TabIndex = 7
        Me.lblGameWorlds.Text = "Game Worlds"
        '
        'lblServerWorlds
        '
        Me.lblServerWorlds.AutoSize = True
        Me.lblServerWorlds.Location = New System.Drawing.Point(47, 3)
        Me.lblServerWorlds.Name = "lblServerWorlds"
        Me.lblServerWorlds.Size = New System.Drawing.Size(74, 13)
        Me.lblServerWorlds.TabIndex = 6
        Me.lblServerWorlds.Text = "Server Worlds"
        '
        'btnMoveWorldGameToServer
        '
        Me.btnMoveWorldGameToServer.Location = New System.Drawing.Point(169, 160)
        Me.btnMoveWorldGameToServer.Name = "btnMoveWorldGameToServer"
        Me.btnMoveWorldGameToServer.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveWorldGameToServer.TabIndex = 5
        Me.btnMoveWorldGameToServer.Text = "<--Move"
        Me.btnMoveWorldGameToServer.UseVisualStyleBackColor = True
        '
        'btnMoveWorldServerToGame
        '
        Me.btnMoveWorldServerToGame.Location = New System.Drawing.Point(169, 189)
        Me.btnMoveWorldServerToGame.Name = "btnMoveWorldServerToGame"
        Me.btnMoveWorldServerToGame.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveWorldServerToGame.TabIndex = 4
        Me.btnMoveWorldServerToGame.Text = "Move-->"
        Me.btnMoveWorldServerToGame.UseVisualStyleBackColor = True
        '
        'btnCopyWorldServerToGame
        '
        Me.btnCopyWorldServerToGame.Location = New System.Drawing.Point(169, 131)
        Me.btnCopyWorldServerToGame.Name = "btnCopyWorldServerToGame"
        Me.btnCopyWorldServerToGame.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyWorldServerToGame.TabIndex = 3
        Me.btnCopyWorldServerToGame.Text = "Copy-->"
        Me.btnCopyWorldServerToGame.UseVisualStyleBackColor = True
        '
        'btnCopyWorldGameToServer
        '
        Me.btnCopyWorldGameToServer.Location = New System.Drawing.Point(169, 102)
        Me.btnCopyWorldGameToServer.Name = "btnCopyWorldGameToServer"
        Me.btnCopyWorldGameToServer.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyWorldGameToServer.TabIndex = 2
        Me.btnCopyWorldGameToServer.Text = "<-- Copy"
        Me.btnCopyWorldGameToServer.UseVisualStyleBackColor = True
        '
        'lstGameWorlds
        '
        Me.lstGameWorlds.FormattingEnabled = True
        Me.lstGameWorlds.Location = New System.Drawing.Point(250, 20)
        Me.lstGameWorlds.Name = "lstGameWorlds"
        Me.lstGameWorlds.Size = New System.Drawing.Size(156, 368)
        Me.lstGameWorlds.TabIndex = 1
        '
        'lstServerWorlds
        '
        Me.lstServerWorlds.FormattingEnabled = True
        Me.lstServerWorlds.Location = New System.Drawing.Point(6, 20)
        Me.lstServerWorlds.Name = "lstServerWorlds"
        Me.lstServerWorlds.Size = New System.Drawing.Size(157, 368)
        Me.lstServerWorlds.TabIndex = 0
        '
        'tabPlayerSettings
        '
        Me.tabPlayerSettings.Controls.Add(Me.tbcPlayerSettings)
        Me.tabPlayerSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabPlayerSettings.Name = "tabPlayerSettings"
        Me.tabPlayerSettings.Size = New System.Drawing.Size(409, 464)
        Me.tabPlayerSettings.TabIndex = 2
        Me.tabPlayerSettings.Text = "Player Settings"
        Me.tabPlayerSettings.UseVisualStyleBackColor = True
        '
        'tbcPlayerSettings
        '
        Me.tbcPlayerSettings.Controls.Add(Me.tabOps)
        Me.tbcPlayerSettings.Controls.Add(Me.tabBannedPlayers)
        Me.tbcPlayerSettings.Controls.Add(Me.tabBannedIps)
        Me.tbcPlayerSettings.Controls.Add(Me.tabWhiteList)
        Me.tbcPlayerSettings.Location = New System.Drawing.Point(3, 3)
        Me.tbcPlayerSettings.Name = "tbcPlayerSettings"
        Me.tbcPlayerSettings.SelectedIndex = 0
        Me.tbcPlayerSettings.Size = New System.Drawing.Size(403, 458)
        Me.tbcPlayerSettings.TabIndex = 0
        '
        'tabOps
        '
        Me.tabOps.Controls.Add(Me.btnOpsClear)
        Me.tabOps.Controls.Add(Me.btnOpsRemove)
        Me.tabOps.Controls.Add(Me.txtOps)
        Me.tabOps.Controls.Add(Me.btnOpsAdd)
        Me.tabOps.Controls.Add(Me.lstOps)
        Me.tabOps.Location = New System.Drawing.Point(4, 22)
        Me.tabOps.Name = "tabOps"
        Me.tabOps.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOps.Size = New System.Drawing.Size(395, 432)
        Me.tabOps.TabIndex = 0
        Me.tabOps.Text = "Ops"
        Me.tabOps.UseVisualStyleBackColor = True
        '
        'btnOpsClear
        '
        Me.btnOpsClear.Location = New System.Drawing.Point(234, 403)
        Me.btnOpsClear.Name = "btnOpsClear"
        Me.btnOpsClear.Size = New System.Drawing.Size(75, 23)
        Me.btnOpsClear.TabIndex = 4
        Me.btnOpsClear.Text = "Clear"
        Me.btnOpsClear.UseVisualStyleBackColor = True
        '
        'btnOpsRemove
        '
        Me.btnOpsRemove.Location = New System.Drawing.Point(315, 403)
        Me.btnOpsRemove.Name = "btnOpsRemove"
        Me.btnOpsRemove.Size = New System.Drawing.Size(74, 23)
        Me.btnOpsRemove.TabIndex = 3
        Me.btnOpsRemove.Text = "Remove"
        Me.btnOpsRemove.UseVisualStyleBackColor = True
        '
        'txtOps
        '
        Me.txtOps.Location = New System.Drawing.Point(7, 375)
        Me.txtOps.Name = "txtOps"
        Me.txtOps.Size = New System.Drawing.Size(302, 20)
        Me.txtOps.TabIndex = 2
        '
        'btnOpsAdd
        '
        Me.btnOpsAdd.Location = New System.Drawing.Point(315, 373)
        Me.btnOpsAdd.Name = "btnOpsAdd"
        Me.btnOpsAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnOpsAdd.TabIndex = 1
        Me.btnOpsAdd.Text = "Add"
        Me.btnOpsAdd.UseVisualStyleBackColor = True
        '
        'lstOps
        '
        Me.lstOps.FormattingEnabled = True
        Me.lstOps.Location = New System.Drawing.Point(4, 5)
        Me.lstOps.Name = "lstOps"
        Me.lstOps.Size = New System.Drawing.Size(385, 355)
        Me.lstOps.TabIndex = 0
        '
        'tabBannedPlayers
        '
        Me.tabBannedPlayers.Controls.Add(Me.btnBannedPlayersClear)
        Me.tabBannedPlayers.Controls.Add(Me.btnBannedPlayersRemove)
        Me.tabBannedPlayers.Controls.Add(Me.txtBannedPlayers)
        Me.tabBannedPlayers.Controls.Add(Me.btnBannedPlayersAdd)
        Me.tabBannedPlayers.Controls.Add(Me.lstBannedPlayers)
        Me.tabBannedPlayers.Location = New System.Drawing.Point(4, 22)
        Me.tabBannedPlayers.Name = "tabBannedPlayers"
        Me.tabBannedPlayers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBannedPlayers.Size = New System.Drawing.Size(395, 432)
        Me.tabBannedPlayers.TabIndex = 1
        Me.tabBannedPlayers.Text = "Banned Players"
        Me.tabBannedPlayers.UseVisualStyleBackColor = True
        '
        'btnBannedPlayersClear
        '
        Me.btnBannedPlayersClear.Location = New System.Drawing.Point(234, 404)
        Me.btnBannedPlayersClear.Name = "btnBannedPlayersClear"
        Me.btnBannedPlayersClear.Size = New System.Drawing.Size(75, 23)
        Me.btnBannedPlayersClear.TabIndex = 8
        Me.btnBannedPlayersClear.Text = "Clear"
        Me.btnBannedPlayersClear.UseVisualStyleBackColor = True
        '
        'btnBannedPlayersRemove
        '
        Me.btnBannedPlayersRemove.Location = New System.Drawing.Point(315, 404)
        Me.btnBannedPlayersRemove.Name = "btnBannedPlayersRemove"
        Me.btnBannedPlayersRemove.Size = New System.Drawing.Size(74, 23)
        Me.btnBannedPlayersRemove.TabIndex = 7
        Me.btnBannedPlayersRemove.Text = "Remove"
        Me.btnBannedPlayersRemove.UseVisualStyleBackColor = True
        '
        'txtBannedPlayers
        '
        Me.txtBannedPlayers.Location = New System.Drawing.Point(7, 376)
        Me.txtBannedPlayers.Name = "txtBannedPlayers"
        Me.txtBannedPlayers.Size = New System.Drawing.Size(302, 20)
        Me.txtBannedPlayers.TabIndex = 6
        '
        'btnBannedPlayersAdd
        '
        Me.btnBannedPlayersAdd.Location = New System.Drawing.Point(315, 374)
        Me.btnBannedPlayersAdd.Name = "btnBannedPlayersAdd"
        Me.btnBannedPlayersAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnBannedPlayersAdd.TabIndex = 5
        Me.btnBannedPlayersAdd.Text = "Add"
        Me.btnBannedPlayersAdd.UseVisualStyleBackColor = True
        '
        'lstBannedPlayers
        '
        Me.lstBannedPlayers.FormattingEnabled = True
        Me.lstBannedPlayers.Location = New System.Drawing.Point(4, 6)
        Me.lstBannedPlayers.Name = "lstBannedPlayers"
        Me.lstBannedPlayers.Size = New System.Drawing.Size(385, 355)
        Me.lstBannedPlayers.TabIndex = 4
        '
        'tabBannedIps
        '
        Me.tabBannedIps.Controls.Add(Me.btnBannedIpsClear)
        Me.tabBannedIps.Controls.Add(Me.lstBannedIps)
        Me.tabBannedIps.Controls.Add(Me.btnBannedIpsRemove)
        Me.tabBannedIps.Controls.Add(Me.txtBannedIps)
        Me.tabBannedIps.Controls.Add(Me.btnBannedIpsAdd)
        Me.tabBannedIps.Location = New System.Drawing.Point(4, 22)
        Me.tabBannedIps.Name = "tabBannedIps"
        Me.tabBannedIps.Size = New System.Drawing.Size(395, 432)
        Me.tabBannedIps.TabIndex = 2
        Me.tabBannedIps.Text = "Banned Ips"
        Me.tabBannedIps.UseVisualStyleBackColor = True
        '
        'btnBannedIpsClear
        '
        Me.btnBannedIpsClear.Location = New System.Drawing.Point(234, 404)
        Me.btnBannedIpsClear.Name = "btnBannedIpsClear"
        Me.btnBannedIpsClear.Size = New System.Drawing.Size(75, 23)
        Me.btnBannedIpsClear.TabIndex = 9
        Me.btnBannedIpsClear.Text = "Clear"
        Me.btnBannedIpsClear.UseVisualStyleBackColor = True
        '
        'lstBannedIps
        '
        Me.lstBannedIps.FormattingEnabled = True
        Me.lstBannedIps.Location = New System.Drawing.Point(4, 3)
        Me.lstBannedIps.Name = "lstBannedIps"
        Me.lstBannedIps.Size = New System.Drawing.Size(385, 355)
        Me.lstBannedIps.TabIndex = 8
        '
        'btnBannedIpsRemove
        '
        Me.btnBannedIpsRemove.Location = New System.Drawing.Point(315, 404)
        Me.btnBannedIpsRemove.Name = "btnBannedIpsRemove"
        Me.btnBannedIpsRemove.Size = New System.Drawing.Size(74, 23)
        Me.btnBannedIpsRemove.TabIndex = 7
        Me.btnBannedIpsRemove.Text = "Remove"
        Me.btnBannedIpsRemove.UseVisualStyleBackColor = True
        '
        'txtBannedIps
        '
        Me.txtBannedIps.Location = New System.Drawing.Point(7, 376)
        Me.txtBannedIps.Name = "txtBannedIps"
        Me.txtBannedIps.Size = New System.Drawing.Size(302, 20)
        Me.txtBannedIps.TabIndex = 6
        '
        'btnBannedIpsAdd
        '
        Me.btnBannedIpsAdd.Location = New System.Drawing.Point(315, 374)
        Me.btnBannedIpsAdd.Name = "btnBannedIpsAdd"
        Me.btnBannedIpsAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnBannedIpsAdd.TabIndex = 5
        Me.btnBannedIpsAdd.Text = "Add"
        Me.btnBannedIpsAdd.UseVisualStyleBackColor = True
        '
        'tabWhiteList
        '
        Me.tabWhiteList.Controls.Add(Me.btnWhiteListClear)
        Me.tabWhiteList.Controls.Add(Me.lstWhiteList)
        Me.tabWhiteList.Controls.Add(Me.btnWhiteListRemove)
        Me.tabWhiteList.Controls.Add(Me.txtWhiteList)
        Me.tabWhiteList.Controls.Add(Me.btnWhiteListAdd)
        Me.tabWhiteList.Location = New System.Drawing.Point(4, 22)
        Me.tabWhiteList.Name = "tabWhiteList"
        Me.tabWhiteList.Size = New System.Drawing.Size(395, 432)
        Me.tabWhiteList.TabIndex = 3
        Me.tabWhiteList.Text = "White List"
        Me.tabWhiteList.UseVisualStyleBackColor = True
        '
        'btnWhiteListClear
        '
        Me.btnWhiteListClear.Location = New System.Drawing.Point(234, 405)
        Me.btnWhiteListClear.Name = "btnWhiteListClear"
        Me.btnWhiteListClear.Size = New System.Drawing.Size(75, 23)
        Me.btnWhiteListClear.TabIndex = 13
        Me.btnWhiteListClear.Text = "Clear"
        Me.btnWhiteListClear.UseVisualStyleBackColor = True
        '
        'lstWhiteList
        '
        Me.lstWhiteList.FormattingEnabled = True
        Me.lstWhiteList.Location = New System.Drawing.Point(4, 4)
        Me.lstWhiteList.Name = "lstWhiteList"
        Me.lstWhiteList.Size = New System.Drawing.Size(385, 355)
        Me.lstWhiteList.TabIndex = 12
        '
        'btnWhiteListRemove
        '
        Me.btnWhiteListRemove.Location = New System.Drawing.Point(315, 405)
        Me.btnWhiteListRemove.Name = "btnWhiteListRemove"
        Me.btnWhiteListRemove.Size = New System.Drawing.Size(74, 23)
        Me.btnWhiteListRemove.TabIndex = 11
        Me.btnWhiteListRemove.Text = "Remove"
        Me.btnWhiteListRemove.UseVisualStyleBackColor = True
        '
        'txtWhiteList
        '
        Me.txtWhiteList.Location = New System.Drawing.Point(7, 377)
        Me.txtWhiteList.Name = "txtWhiteList"
        Me.txtWhiteList.Size = New System.Drawing.Size(302, 20)
        Me.txtWhiteList.TabIndex = 10
        '
        'btnWhiteListAdd
        '
        Me.btnWhiteListAdd.Location = New System.Drawing.Point(315, 375)
        Me.btnWhiteListAdd.Name = "btnWhiteListAdd"
        Me.btnWhiteListAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnWhiteListAdd.TabIndex = 9
        Me.btnWhiteListAdd.Text = "Add"
        Me.btnWhiteListAdd.UseVisualStyleBackColor = True
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.nudAllocatedRam)
        Me.tabSettings.Controls.Add(Me.lblAllocatedRam)
        Me.tabSettings.Controls.Add(Me.nudQueryPort)
        Me.tabSettings.Controls.Add(Me.lblQueryPort)
        Me.tabSettings.Controls.Add(Me.nudRconPort)
        Me.tabSettings.Controls.Add(Me.lblRconPort)
        Me.tabSettings.Controls.Add(Me.txtRconPassword)
        Me.tabSettings.Controls.Add(Me.txtServerMessage)
        Me.tabSettings.Controls.Add(Me.txtServerLocation)
        Me.tabSettings.Controls.Add(Me.lblRconPassword)
        Me.tabSettings.Controls.Add(Me.cbxEnableQuery)
        Me.tabSettings.Controls.Add(Me.cbxDebug)
        Me.tabSettings.Controls.Add(Me.cbxEnableRcon)
        Me.tabSettings.Controls.Add(Me.cbxPvp)
        Me.tabSettings.Controls.Add(Me.cbxAllowFlight)
        Me.tabSettings.Controls.Add(Me.cbxWhiteList)
        Me.tabSettings.Controls.Add(Me.cbxSpawnAnimals)
        Me.tabSettings.Controls.Add(Me.cbxOnlineMode)
        Me.tabSettings.Controls.Add(Me.cbxSpawnMonsters)
        Me.tabSettings.Controls.Add(Me.cbxAllowNether)
        Me.tabSettings.Controls.Add(Me.lblServerMessage)
        Me.tabSettings.Controls.Add(Me.cmbDifficulty)
        Me.tabSettings.Controls.Add(Me.lblDifficulty)
        Me.tabSettings.Controls.Add(Me.cmbGameMode)
        Me.tabSettings.Controls.Add(Me.lblGameMode)
        Me.tabSettings.Controls.Add(Me.nudServerPort)
        Me.tabSettings.Controls.Add(Me.lblServerPort)
        Me.tabSettings.Controls.Add(Me.btnLevelSeedAdd)
        Me.tabSettings.Controls.Add(Me.btnLevelSeedRemove)
        Me.tabSettings.Controls.Add(Me.cmbLevelSeed)
        Me.tabSettings.Controls.Add(Me.lblLevelSeed)
        Me.tabSettings.Controls.Add(Me.btnServerIpAdd)
        Me.tabSettings.Controls.Add(Me.btnServerIpRemove)
        Me.tabSettings.Controls.Add(Me.cmbServerIp)
        Me.tabSettings.Controls.Add(Me.lblServerIp)
        Me.tabSettings.Controls.Add(Me.lblMaxPlayers)
        Me.tabSettings.Controls.Add(Me.nudMaxPlayers)
        Me.tabSettings.Controls.Add(Me.nudVeiwDistance)
        Me.tabSettings.Controls.Add(Me.lblVeiwDistance)
        Me.tabSettings.Controls.Add(Me.btnServerLocationBrowse)
        Me.tabSettings.Controls.Add(Me.lblServerLocation)
        Me.tabSettings.Controls.Add(Me.cmbWorldName)
        Me.tabSettings.Controls.Add(Me.cmbServerType)
        Me.tabSettings.Controls.Add(Me.lblServerType)
        Me.tabSettings.Controls.Add(Me.lblWorldName)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSettings.Size = New System.Drawing.Size(409, 464)
        Me.tabSettings.TabIndex = 0
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.UseVisualStyleBackColor = True
        '
        'nudAllocatedRam
        '
        Me.nudAllocatedRam.Location = New System.Drawing.Point(246, 335)
        Me.nudAllocatedRam.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudAllocatedRam.Name = "nudAllocatedRam"
        Me.nudAllocatedRam.Size = New System.Drawing.Size(53, 20)
        Me.nudAllocatedRam.TabIndex = 47
        Me.nudAllocatedRam.Value = New Decimal(New Integer() {1024, 0, 0, 0})
        '
        'lblAllocatedRam
        '
        Me.lblAllocatedRam.AutoSize = True
        Me.lblAllocatedRam.Location = New System.Drawing.Point(164, 337)
        Me.lblAllocatedRam.Name = "lblAllocatedRam"
        Me.lblAllocatedRam.Size = New System.Drawing.Size(76, 13)
        Me.lblAllocatedRam.TabIndex = 46
        Me.lblAllocatedRam.Text = "Allocated Ram"
        '
        'nudQueryPort
        '
        Me.nudQueryPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sQueryPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nudQueryPort.Location = New System.Drawing.Point(116, 309)
        Me.nudQueryPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudQueryPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudQueryPort.Name = "nudQueryPort"
        Me.nudQueryPort.Size = New System.Drawing.Size(287, 20)
        Me.nudQueryPort.TabIndex = 45
        Me.nudQueryPort.Value = My.MySettings.Default.sQueryPort
        '
        'lblQueryPort
        '
        Me.lblQueryPort.AutoSize = True
        Me.lblQueryPort.Location = New System.Drawing.Point(6, 311)
        Me.lblQueryPort.Name = "lblQueryPort"
        Me.lblQueryPort.Size = New System.Drawing.Size(57, 13)
        Me.lblQueryPort.TabIndex = 44
        Me.lblQueryPort.Text = "Query Port"
        '
        'nudRconPort
        '
        Me.nudRconPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sRconPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nudRconPort.Location = New System.Drawing.Point(116, 283)
        Me.nudRconPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRconPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRconPort.Name = "nudRconPort"
        Me.nudRconPort.Size = New System.Drawing.Size(287, 20)
        Me.nudRconPort.TabIndex = 41
        Me.nudRconPort.Value = My.MySettings.Default.sRconPort
        '
        'lblRconPort
        '
        Me.lblRconPort.AutoSize = True
        Me.lblRconPort.Location = New System.Drawing.Point(6, 285)
        Me.lblRconPort.Name = "lblRconPort"
        Me.lblRconPort.Size = New System.Drawing.Size(55, 13)
        Me.lblRconPort.TabIndex = 40
        Me.lblRconPort.Text = "Rcon Port"
        '
        'txtRconPassword
        '
        Me.txtRconPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sRconPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtRconPassword.Location = New System.Drawing.Point(116, 257)
        Me.txtRconPassword.Name = "txtRconPassword"
        Me.txtRconPassword.Size = New System.Drawing.Size(287, 20)
        Me.txtRconPassword.TabIndex = 39
        Me.txtRconPassword.Text = My.MySettings.Default.sRconPassword
        '
        'txtServerMessage
        '
        Me.txtServerMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sServerMessage", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtServerMessage.Location = New System.Drawing.Point(116, 230)
        Me.txtServerMessage.MaxLength = 59
        Me.txtServerMessage.Name = "txtServerMessage"
        Me.txtServerMessage.Size = New System.Drawing.Size(287, 20)
        Me.txtServerMessage.TabIndex = 27
        Me.txtServerMessage.Text = My.MySettings.Default.sServerMessage
        '
        'txtServerLocation
        '
        Me.txtServerLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sServerLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtServerLocation.Location = New System.Drawing.Point(116, 41)
        Me.txtServerLocation.Name = "txtServerLocation"
        Me.txtServerLocation.Size = New System.Drawing.Size(206, 20)
        Me.txtServerLocation.TabIndex = 6
        Me.txtServerLocation.Text = My.MySettings.Default.sServerLocation
        '
        'lblRconPassword
        '
        Me.lblRconPassword.AutoSize = True
        Me.lblRconPassword.Location = New System.Drawing.Point(6, 260)
        Me.lblRconPassword.Name = "lblRconPassword"
        Me.lblRconPassword.Size = New System.Drawing.Size(82, 13)
        Me.lblRconPassword.TabIndex = 38
        Me.lblRconPassword.Text = "Rcon Password"
        '
        'cbxEnableQuery
        '
        Me.cbxEnableQuery.AutoSize = True
        Me.cbxEnableQuery.Location = New System.Drawing.Point(113, 441)
        Me.cbxEnableQuery.Name = "cbxEnableQuery"
        Me.cbxEnableQuery.Size = New System.Drawing.Size(90, 17)
        Me.cbxEnableQuery.TabIndex = 37
        Me.cbxEnableQuery.Text = "Enable Query"
        Me.cbxEnableQuery.UseVisualStyleBackColor = True
        '
        'cbxDebug
        '
        Me.cbxDebug.AutoSize = True
        Me.cbxDebug.Location = New System.Drawing.Point(316, 418)
        Me.cbxDebug.Name = "cbxDebug"
        Me.cbxDebug.Size = New System.Drawing.Size(58, 17)
        Me.cbxDebug.TabIndex = 36
        Me.cbxDebug.Text = "Debug"
        Me.cbxDebug.UseVisualStyleBackColor = True
        '
        'cbxEnableRcon
        '
        Me.cbxEnableRcon.AutoSize = True
        Me.cbxEnableRcon.Location = New System.Drawing.Point(9, 441)
        Me.cbxEnableRcon.Name = "cbxEnableRcon"
        Me.cbxEnableRcon.Size = New System.Drawing.Size(88, 17)
        Me.cbxEnableRcon.TabIndex = 35
        Me.cbxEnableRcon.Text = "Enable Rcon"
        Me.cbxEnableRcon.UseVisualStyleBackColor = True
        '
        'cbxPvp
        '
        Me.cbxPvp.AutoSize = True
        Me.cbxPvp.Location = New System.Drawing.Point(9, 418)
        Me.cbxPvp.Name = "cbxPvp"
        Me.cbxPvp.Size = New System.Drawing.Size(47, 17)
        Me.cbxPvp.TabIndex = 34
        Me.cbxPvp.Text = "PVP"
        Me.cbxPvp.UseVisualStyleBackColor = True
        '
        'cbxAllowFlight
        '
        Me.cbxAllowFlight.AutoSize = True
        Me.cbxAllowFlight.Location = New System.Drawing.Point(316, 395)
        Me.cbxAllowFlight.Name = "cbxAllowFlight"
        Me.cbxAllowFlight.Size = New System.Drawing.Size(79, 17)
        Me.cbxAllowFlight.TabIndex = 33
        Me.cbxAllowFlight.Text = "Allow Flight"
        Me.cbxAllowFlight.UseVisualStyleBackColor = True
        '
        'cbxWhiteList
        '
        Me.cbxWhiteList.AutoSize = True
        Me.cbxWhiteList.Location = New System.Drawing.Point(224, 418)
        Me.cbxWhiteList.Name = "cbxWhiteList"
        Me.cbxWhiteList.Size = New System.Drawing.Size(73, 17)
        Me.cbxWhiteList.TabIndex = 32
        Me.cbxWhiteList.Text = "White List"
        Me.cbxWhiteList.UseVisualStyleBackColor = True
        '
        'cbxSpawnAnimals
        '
        Me.cbxSpawnAnimals.AutoSize = True
        Me.cbxSpawnAnimals.Location = New System.Drawing.Point(9, 395)
        Me.cbxSpawnAnimals.Name = "cbxSpawnAnimals"
        Me.cbxSpawnAnimals.Size = New System.Drawing.Size(98, 17)
        Me.cbxSpawnAnimals.TabIndex = 31
        Me.cbxSpawnAnimals.Text = "Spawn Animals"
        Me.cbxSpawnAnimals.UseVisualStyleBackColor = True
        '
        'cbxOnlineMode
        '
        Me.cbxOnlineMode.AutoSize = True
        Me.cbxOnlineMode.Location = New System.Drawing.Point(113, 418)
        Me.cbxOnlineMode.Name = "cbxOnlineMode"
        Me.cbxOnlineMode.Size = New System.Drawing.Size(86, 17)
        Me.cbxOnlineMode.TabIndex = 30
        Me.cbxOnlineMode.Text = "Online Mode"
        Me.cbxOnlineMode.UseVisualStyleBackColor = True
        '
        'cbxSpawnMonsters
        '
        Me.cbxSpawnMonsters.AutoSize = True
        Me.cbxSpawnMonsters.Location = New System.Drawing.Point(113, 395)
        Me.cbxSpawnMonsters.Name = "cbxSpawnMonsters"
        Me.cbxSpawnMonsters.Size = New System.Drawing.Size(105, 17)
        Me.cbxSpawnMonsters.TabIndex = 29
        Me.cbxSpawnMonsters.Text = "Spawn Monsters"
        Me.cbxSpawnMonsters.UseVisualStyleBackColor = True
        '
        'cbxAllowNether
        '
        Me.cbxAllowNether.AutoSize = True
        Me.cbxAllowNether.Location = New System.Drawing.Point(224, 395)
        Me.cbxAllowNether.Name = "cbxAllowNether"
        Me.cbxAllowNether.Size = New System.Drawing.Size(86, 17)
        Me.cbxAllowNether.TabIndex = 28
        Me.cbxAllowNether.Text = "Allow Nether"
        Me.cbxAllowNether.UseVisualStyleBackColor = True
        '
        'lblServerMessage
        '
        Me.lblServerMessage.AutoSize = True
        Me.lblServerMessage.Location = New System.Drawing.Point(6, 233)
        Me.lblServerMessage.Name = "lblServerMessage"
        Me.lblServerMessage.Size = New System.Drawing.Size(84, 13)
        Me.lblServerMessage.TabIndex = 26
        Me.lblServerMessage.Text = "Server Message"
        '
        'cmbDifficulty
        '
        Me.cmbDifficulty.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sDifficulty", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDifficulty.FormattingEnabled = True
        Me.cmbDifficulty.Items.AddRange(New Object() {"Peaceful", "Easy", "Normal", "Hard"})
        Me.cmbDifficulty.Location = New System.Drawing.Point(116, 203)
        Me.cmbDifficulty.Name = "cmbDifficulty"
        Me.cmbDifficulty.Size = New System.Drawing.Size(287, 21)
        Me.cmbDifficulty.TabIndex = 25
        '
        'lblDifficulty
        '
        Me.lblDifficulty.AutoSize = True
        Me.lblDifficulty.Location = New System.Drawing.Point(6, 206)
        Me.lblDifficulty.Name = "lblDifficulty"
        Me.lblDifficulty.Size = New System.Drawing.Size(47, 13)
        Me.lblDifficulty.TabIndex = 24
        Me.lblDifficulty.Text = "Difficulty"
        '
        'cmbGameMode
        '
        Me.cmbGameMode.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sGameMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbGameMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGameMode.FormattingEnabled = True
        Me.cmbGameMode.Items.AddRange(New Object() {"Survival", "Creative"})
        Me.cmbGameMode.Location = New System.Drawing.Point(116, 176)
        Me.cmbGameMode.Name = "cmbGameMode"
        Me.cmbGameMode.Size = New System.Drawing.Size(287, 21)
        Me.cmbGameMode.TabIndex = 23
        '
        'lblGameMode
        '
        Me.lblGameMode.AutoSize = True
        Me.lblGameMode.Location = New System.Drawing.Point(6, 179)
        Me.lblGameMode.Name = "lblGameMode"
        Me.lblGameMode.Size = New System.Drawing.Size(65, 13)
        Me.lblGameMode.TabIndex = 22
        Me.lblGameMode.Text = "Game Mode"
        '
        'nudServerPort
        '
        Me.nudServerPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sServerPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nudServerPort.Location = New System.Drawing.Point(116, 149)
        Me.nudServerPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudServerPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudServerPort.Name = "nudServerPort"
        Me.nudServerPort.Size = New System.Drawing.Size(287, 20)
        Me.nudServerPort.TabIndex = 21
        Me.nudServerPort.Value = My.MySettings.Default.sServerPort
        '
        'lblServerPort
        '
        Me.lblServerPort.AutoSize = True
        Me.lblServerPort.Location = New System.Drawing.Point(6, 151)
        Me.lblServerPort.Name = "lblServerPort"
        Me.lblServerPort.Size = New System.Drawing.Size(60, 13)
        Me.lblServerPort.TabIndex = 20
        Me.lblServerPort.Text = "Server Port"
        '
        'btnLevelSeedAdd
        '
        Me.btnLevelSeedAdd.Location = New System.Drawing.Point(351, 120)
        Me.btnLevelSeedAdd.Name = "btnLevelSeedAdd"
        Me.btnLevelSeedAdd.Size = New System.Drawing.Size(23, 23)
        Me.btnLevelSeedAdd.TabIndex = 19
        Me.btnLevelSeedAdd.Text = "+"
        Me.btnLevelSeedAdd.UseVisualStyleBackColor = True
        '
        'btnLevelSeedRemove
        '
        Me.btnLevelSeedRemove.AccessibleName = ""
        Me.btnLevelSeedRemove.Location = New System.Drawing.Point(380, 120)
        Me.btnLevelSeedRemove.Name = "btnLevelSeedRemove"
        Me.btnLevelSeedRemove.Size = New System.Drawing.Size(23, 23)
        Me.btnLevelSeedRemove.TabIndex = 18
        Me.btnLevelSeedRemove.Text = "-"
        Me.btnLevelSeedRemove.UseVisualStyleBackColor = True
        '
        'cmbLevelSeed
        '
        Me.cmbLevelSeed.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sLevelSeed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbLevelSeed.FormattingEnabled = True
        Me.cmbLevelSeed.Location = New System.Drawing.Point(116, 122)
        Me.cmbLevelSeed.Name = "cmbLevelSeed"
        Me.cmbLevelSeed.Size = New System.Drawing.Size(229, 21)
        Me.cmbLevelSeed.TabIndex = 17
        Me.cmbLevelSeed.Text = My.MySettings.Default.sLevelSeed
        '
        'lblLevelSeed
        '
        Me.lblLevelSeed.AutoSize = True
        Me.lblLevelSeed.Location = New System.Drawing.Point(6, 126)
        Me.lblLevelSeed.Name = "lblLevelSeed"
        Me.lblLevelSeed.Size = New System.Drawing.Size(61, 13)
        Me.lblLevelSeed.TabIndex = 16
        Me.lblLevelSeed.Text = "Level Seed"
        '
        'btnServerIpAdd
        '
        Me.btnServerIpAdd.Location = New System.Drawing.Point(351, 93)
        Me.btnServerIpAdd.Name = "btnServerIpAdd"
        Me.btnServerIpAdd.Size = New System.Drawing.Size(23, 23)
        Me.btnServerIpAdd.TabIndex = 15
        Me.btnServerIpAdd.Text = "+"
        Me.btnServerIpAdd.UseVisualStyleBackColor = True
        '
        'btnServerIpRemove
        '
        Me.btnServerIpRemove.AccessibleName = ""
        Me.btnServerIpRemove.Location = New System.Drawing.Point(380, 93)
        Me.btnServerIpRemove.Name = "btnServerIpRemove"
        Me.btnServerIpRemove.Size = New System.Drawing.Size(23, 23)
        Me.btnServerIpRemove.TabIndex = 14
        Me.btnServerIpRemove.Text = "-"
        Me.btnServerIpRemove.UseVisualStyleBackColor = True
        '
        'cmbServerIp
        '
        Me.cmbServerIp.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sServerIp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbServerIp.FormattingEnabled = True
        Me.cmbServerIp.Location = New System.Drawing.Point(116, 95)
        Me.cmbServerIp.Name = "cmbServerIp"
        Me.cmbServerIp.Size = New System.Drawing.Size(229, 21)
        Me.cmbServerIp.TabIndex = 13
        Me.cmbServerIp.Text = My.MySettings.Default.sServerIp
        '
        'lblServerIp
        '
        Me.lblServerIp.AutoSize = True
        Me.lblServerIp.Location = New System.Drawing.Point(6, 99)
        Me.lblServerIp.Name = "lblServerIp"
        Me.lblServerIp.Size = New System.Drawing.Size(50, 13)
        Me.lblServerIp.TabIndex = 12
        Me.lblServerIp.Text = "Server Ip"
        '
        'lblMaxPlayers
        '
        Me.lblMaxPlayers.AutoSize = True
        Me.lblMaxPlayers.Location = New System.Drawing.Point(6, 364)
        Me.lblMaxPlayers.Name = "lblMaxPlayers"
        Me.lblMaxPlayers.Size = New System.Drawing.Size(64, 13)
        Me.lblMaxPlayers.TabIndex = 11
        Me.lblMaxPlayers.Text = "Max Players"
        '
        'nudMaxPlayers
        '
        Me.nudMaxPlayers.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sMaxPlayers", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nudMaxPlayers.Location = New System.Drawing.Point(116, 362)
        Me.nudMaxPlayers.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudMaxPlayers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxPlayers.Name = "nudMaxPlayers"
        Me.nudMaxPlayers.Size = New System.Drawing.Size(41, 20)
        Me.nudMaxPlayers.TabIndex = 10
        Me.nudMaxPlayers.Value = My.MySettings.Default.sMaxPlayers
        '
        'nudVeiwDistance
        '
        Me.nudVeiwDistance.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sVeiwDistance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nudVeiwDistance.Location = New System.Drawing.Point(116, 335)
        Me.nudVeiwDistance.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudVeiwDistance.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudVeiwDistance.Name = "nudVeiwDistance"
        Me.nudVeiwDistance.Size = New System.Drawing.Size(42, 20)
        Me.nudVeiwDistance.TabIndex = 9
        Me.nudVeiwDistance.Value = My.MySettings.Default.sVeiwDistance
        '
        'lblVeiwDistance
        '
        Me.lblVeiwDistance.AutoSize = True
        Me.lblVeiwDistance.Location = New System.Drawing.Point(6, 337)
        Me.lblVeiwDistance.Name = "lblVeiwDistance"
        Me.lblVeiwDistance.Size = New System.Drawing.Size(75, 13)
        Me.lblVeiwDistance.TabIndex = 8
        Me.lblVeiwDistance.Text = "Veiw Distance"
        '
        'btnServerLocationBrowse
        '
        Me.btnServerLocationBrowse.Location = New System.Drawing.Point(328, 39)
        Me.btnServerLocationBrowse.Name = "btnServerLocationBrowse"
        Me.btnServerLocationBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnServerLocationBrowse.TabIndex = 5
        Me.btnServerLocationBrowse.Text = "Browse"
        Me.btnServerLocationBrowse.UseVisualStyleBackColor = True
        '
        'lblServerLocation
        '
        Me.lblServerLocation.AutoSize = True
        Me.lblServerLocation.Location = New System.Drawing.Point(6, 44)
        Me.lblServerLocation.Name = "lblServerLocation"
        Me.lblServerLocation.Size = New System.Drawing.Size(82, 13)
        Me.lblServerLocation.TabIndex = 4
        Me.lblServerLocation.Text = "Server Location"
        '
        'cmbWorldName
        '
        Me.cmbWorldName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sWorldName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbWorldName.FormattingEnabled = True
        Me.cmbWorldName.Items.AddRange(New Object() {"Exe", "Jar", "Bukkit"})
        Me.cmbWorldName.Location = New System.Drawing.Point(116, 68)
        Me.cmbWorldName.Name = "cmbWorldName"
        Me.cmbWorldName.Size = New System.Drawing.Size(287, 21)
        Me.cmbWorldName.TabIndex = 3
        Me.cmbWorldName.Text = My.MySettings.Default.sWorldName
        '
        'cmbServerType
        '
        Me.cmbServerType.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sServerType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbServerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbServerType.FormattingEnabled = True
        Me.cmbServerType.Items.AddRange(New Object() {"Exe", "Jar", "Bukkit"})
        Me.cmbServerType.Location = New System.Drawing.Point(116, 12)
        Me.cmbServerType.Name = "cmbServerType"
        Me.cmbServerType.Size = New System.Drawing.Size(287, 21)
        Me.cmbServerType.TabIndex = 2
        '
        'lblServerType
        '
        Me.lblServerType.AutoSize = True
        Me.lblServerType.Location = New System.Drawing.Point(6, 15)
        Me.lblServerType.Name = "lblServerType"
        Me.lblServerType.Size = New System.Drawing.Size(65, 13)
        Me.lblServerType.TabIndex = 1
        Me.lblServerType.Text = "Server Type"
        '
        'lblWorldName
        '
        Me.lblWorldName.AutoSize = True
        Me.lblWorldName.Location = New System.Drawing.Point(6, 71)
        Me.lblWorldName.Name = "lblWorldName"
        Me.lblWorldName.Size = New System.Drawing.Size(66, 13)
        Me.lblWorldName.TabIndex = 0
        Me.lblWorldName.Text = "World Name"
        '
        'tbcMain
        '
        Me.tbcMain.Controls.Add(Me.tabSettings)
        Me.tbcMain.Controls.Add(Me.tabPlayerSettings)
        Me.tbcMain.Controls.Add(Me.tabWorldCopier)
        Me.tbcMain.Location = New System.Drawing.Point(12, 27)
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.SelectedIndex = 0
        Me.tbcMain.Size = New System.Drawing.Size(417, 490)
        Me.tbcMain.TabIndex = 1
        '
        'frmIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 553)
        Me.Controls.Add(Me.cbxLaunchServerAutomatically)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.tbcMain)
        Me.Controls.Add(Me.menMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.menMain
        Me.Name = "frmIndex"
        Me.Text = "ServerCrafter"
        Me.menMain.ResumeLayout(False)
        Me.menMain.PerformLayout()
        Me.tabWorldCopier.ResumeLayout(False)
        Me.tabWorldCopier.PerformLayout()
        Me.tabPlayerSettings.ResumeLayout(False)
        Me.tbcPlayerSettings.ResumeLayout(False)
        Me.tabOps.ResumeLayout(False)
        Me.tabOps.PerformLayout()
        Me.tabBannedPlayers.ResumeLayout(False)
        Me.tabBannedPlayers.PerformLayout()
        Me.tabBannedIps.ResumeLayout(False)
        Me.tabBannedIps.PerformLayout()
        Me.tabWhiteList.ResumeLayout(False)
        Me.tabWhiteList.PerformLayout()
        Me.tabSettings.ResumeLayout(False)
        Me.tabSettings.PerformLayout()
        CType(Me.nudAllocatedRam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudQueryPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRconPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVeiwDistance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents cbxLaunchServerAutomatically As System.Windows.Forms.CheckBox
    Friend WithEvents fbdServerLocation As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents wbcDownload As System.Net.WebClient
    Friend WithEvents fbdImportWorld As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents menMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents tabWorldCopier As System.Windows.Forms.TabPage
    Friend WithEvents rdbImportWorldToGame As System.Windows.Forms.RadioButton
    Friend WithEvents rdbImportWorldToServer As System.Windows.Forms.RadioButton
    Friend WithEvents btnImportWorld As System.Windows.Forms.Button
    Friend WithEvents txtImportWorldPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseImportWorld As System.Windows.Forms.Button
    Friend WithEvents lblImportWorld As System.Windows.Forms.Label
    Private WithEvents btnDeleteWorldGame As System.Windows.Forms.Button
    Private WithEvents btnDeleteWorldServer As System.Windows.Forms.Button
    Private WithEvents lblGameWorlds As System.Windows.Forms.Label
    Private WithEvents lblServerWorlds As System.Windows.Forms.Label
    Private WithEvents btnMoveWorldGameToServer As System.Windows.Forms.Button
    Private WithEvents btnMoveWorldServerToGame As System.Windows.Forms.Button
    Private WithEvents btnCopyWorldServerToGame As System.Windows.Forms.Button
    Private WithEvents btnCopyWorldGameToServer As System.Windows.Forms.Button
    Private WithEvents lstGameWorlds As System.Windows.Forms.ListBox
    Private WithEvents lstServerWorlds As System.Windows.Forms.ListBox
    Friend WithEvents tabPlayerSettings As System.Windows.Forms.TabPage
    Friend WithEvents tbcPlayerSettings As System.Windows.Forms.TabControl
    Friend WithEvents tabOps As System.Windows.Forms.TabPage
    Friend WithEvents btnOpsClear As System.Windows.Forms.Button
    Friend WithEvents btnOpsRemove As System.Windows.Forms.Button
    Friend WithEvents txtOps As System.Windows.Forms.TextBox
    Friend WithEvents btnOpsAdd As System.Windows.Forms.Button
    Friend WithEvents lstOps As System.Windows.Forms.ListBox
    Friend WithEvents tabBannedPlayers As System.Windows.Forms.TabPage
    Friend WithEvents btnBannedPlayersClear As System.Windows.Forms.Button
    Friend WithEvents btnBannedPlayersRemove As System.Windows.Forms.Button
    Friend WithEvents txtBannedPlayers As System.Windows.Forms.TextBox
    Friend WithEvents btnBannedPlayersAdd As System.Windows.Forms.Button
    Friend WithEvents lstBannedPlayers As System.Windows.Forms.ListBox
    Friend WithEvents tabBannedIps As System.Windows.Forms.TabPage
    Friend WithEvents btnBannedIpsClear As System.Windows.Forms.Button
    Friend WithEvents lstBannedIps As System.Windows.Forms.ListBox
    Friend WithEvents btnBannedIpsRemove As System.Windows.Forms.Button
    Friend WithEvents txtBannedIps As System.Windows.Forms.TextBox
    Friend WithEvents btnBannedIpsAdd As System.Windows.Forms.Button
    Friend WithEvents tabWhiteList As System.Windows.Forms.TabPage
    Friend WithEvents btnWhiteListClear As System.Windows.Forms.Button
    Friend WithEvents lstWhiteList As System.Windows.Forms.ListBox
    Friend WithEvents btnWhiteListRemove As System.Windows.Forms.Button
    Friend WithEvents txtWhiteList As System.Windows.Forms.TextBox
    Friend WithEvents btnWhiteListAdd As System.Windows.Forms.Button
    Private WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents nudAllocatedRam As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAllocatedRam As System.Windows.Forms.Label
    Private WithEvents nudQueryPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblQueryPort As System.Windows.Forms.Label
    Private WithEvents nudRconPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRconPort As System.Windows.Forms.Label
    Friend WithEvents txtRconPassword As System.Windows.Forms.TextBox
    Private WithEvents txtServerMessage As System.Windows.Forms.TextBox
    Private WithEvents txtServerLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblRconPassword As System.Windows.Forms.Label
    Friend WithEvents cbxEnableQuery As System.Windows.Forms.CheckBox
    Friend WithEvents cbxDebug As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEnableRcon As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPvp As System.Windows.Forms.CheckBox
    Private WithEvents cbxAllowFlight As System.Windows.Forms.CheckBox
    Private WithEvents cbxWhiteList As System.Windows.Forms.CheckBox
    Private WithEvents cbxSpawnAnimals As System.Windows.Forms.CheckBox
    Private WithEvents cbxOnlineMode As System.Windows.Forms.CheckBox
    Private WithEvents cbxSpawnMonsters As System.Windows.Forms.CheckBox
    Private WithEvents cbxAllowNether As System.Windows.Forms.CheckBox
    Private WithEvents lblServerMessage As System.Windows.Forms.Label
    Private WithEvents cmbDifficulty As System.Windows.Forms.ComboBox
    Private WithEvents lblDifficulty As System.Windows.Forms.Label
    Private WithEvents cmbGameMode As System.Windows.Forms.ComboBox
    Private WithEvents lblGameMode As System.Windows.Forms.Label
    Private WithEvents nudServerPort As System.Windows.Forms.NumericUpDown
    Private WithEvents lblServerPort As System.Windows.Forms.Label
    Private WithEvents btnLevelSeedAdd As System.Windows.Forms.Button
    Private WithEvents btnLevelSeedRemove As System.Windows.Forms.Button
    Private WithEvents cmbLevelSeed As System.Windows.Forms.ComboBox
    Private WithEvents lblLevelSeed As System.Windows.Forms.Label
    Private WithEvents btnServerIpAdd As System.Windows.Forms.Button
    Private WithEvents btnServerIpRemove As System.Windows.Forms.Button
    Private WithEvents cmbServerIp As System.Windows.Forms.ComboBox
    Private WithEvents lblServerIp As System.Windows.Forms.Label
    Private WithEvents lblMaxPlayers As System.Windows.Forms.Label
    Private WithEvents nudMaxPlayers As System.Windows.Forms.NumericUpDown
    Private WithEvents nudVeiwDistance As System.Windows.Forms.NumericUpDown
    Private WithEvents lblVeiwDistance As System.Windows.Forms.Label
    Private WithEvents btnServerLocationBrowse As System.Windows.Forms.Button
    Private WithEvents lblServerLocation As System.Windows.Forms.Label
    Private WithEvents cmbWorldName As System.Windows.Forms.ComboBox
    Private WithEvents cmbServerType As System.Windows.Forms.ComboBox
    Private WithEvents lblServerType As System.Windows.Forms.Label
    Private WithEvents lblWorldName As System.Windows.Forms.Label
    Private WithEvents tbcMain As System.Windows.Forms.TabControl
End Class
