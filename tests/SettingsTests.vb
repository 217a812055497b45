' The Settings tab, Save and Run.
Public Class SettingsTests
    <Fact>
    Public Sub PlusAddsTypedTextOnceAndMinusRemovesIt()
        Dim Index As ServerCrafter.frmIndex = StartIndex(NewFolder())
        Dim cmbServerIp As ComboBox = Find(Of ComboBox)(Index, "cmbServerIp")
        For Each Typed As String In {"10.0.0.1", "", "10.0.0.2", "10.0.0.1"}
            cmbServerIp.Text = Typed
            Click(Index, "btnServerIpAdd")
        Next
        Assert.Equal({"10.0.0.1", "10.0.0.2"}, Items(Index, "cmbServerIp"))
        cmbServerIp.Text = "10.0.0.1"
        ' Remove takes the item that matches the combo box's text.
        Click(Index, "btnServerIpRemove")
        Assert.Equal({"10.0.0.2"}, Items(Index, "cmbServerIp"))

        Dim cmbLevelSeed As ComboBox = Find(Of ComboBox)(Index, "cmbLevelSeed")
        ' The level seed list keeps the same rules: empty text and a repeat add nothing.
        For Each Typed As String In {"42", "", "42"}
            cmbLevelSeed.Text = Typed
            Click(Index, "btnLevelSeedAdd")
        Next
        Assert.Equal({"42"}, Items(Index, "cmbLevelSeed"))
        cmbLevelSeed.Text = "42"
        Click(Index, "btnLevelSeedRemove")
        ' Removing the only seed leaves the list empty.
        Assert.Empty(Items(Index, "cmbLevelSeed"))
    End Sub

    <Fact>
    Public Sub SaveKeepsTheListsForTheNextStartWithoutRepeats()
        Dim Folder As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        ' SelectedItem is used, so each value must already be one of its combo box's items.
        Dim Choices As New Dictionary(Of String, String) From {{"cmbServerType", "Bukkit"}, {"cmbGameMode", "Creative"}, {"cmbDifficulty", "Hard"}}
        For Each Choice As KeyValuePair(Of String, String) In Choices
            Find(Of ComboBox)(Index, Choice.Key).SelectedItem = Choice.Value
        Next
        For Each Typed As String In {"10.0.0.1", "10.0.0.2"}
            Find(Of ComboBox)(Index, "cmbServerIp").Text = Typed
            Click(Index, "btnServerIpAdd")
        Next
        Find(Of ComboBox)(Index, "cmbLevelSeed").Text = "42"
        Click(Index, "btnLevelSeedAdd")
        Index.msiSave.PerformClick()
        Find(Of ComboBox)(Index, "cmbServerIp").Text = "10.0.0.2"
        Click(Index, "btnServerIpRemove")
        Index.msiClose.PerformClick()

        ' Fresh:=False keeps the saved settings, and the same folder keeps the same config folder.
        Index = StartIndex(Folder, Fresh:=False)

        Assert.Equal({"10.0.0.1"}, Items(Index, "cmbServerIp"))
        Assert.Equal({"42"}, Items(Index, "cmbLevelSeed"))
        ' The stored seed list must hold 42 once even though Save and a restart both passed over
        ' it.
        Assert.Equal({"42"}, ServerCrafter.My.Settings.scmbLevelSeed.Cast(Of String))
        For Each Choice As KeyValuePair(Of String, String) In Choices
            Assert.Equal(Choice.Value, Find(Of ComboBox)(Index, Choice.Key).Text)
        Next
    End Sub

    <Fact>
    Public Sub EachBoxEnablesItsControls()
        Dim Index As ServerCrafter.frmIndex = StartIndex(NewFolder())
        ' Maps each check box to the controls it must enable; the port boxes are found by name,
        ' the rest are fields of the form.
        Dim Followers As New Dictionary(Of String, Control()) From {
            {"cbxEnableRcon", {Index.txtRconPassword, Find(Of Control)(Index, "nudRconPort")}},
            {"cbxEnableQuery", {Find(Of Control)(Index, "nudQueryPort"), Index.cbxDebug}},
            {"cbxWhiteList", {Index.lstWhiteList, Index.txtWhiteList, Index.btnWhiteListAdd, Index.btnWhiteListRemove, Index.btnWhiteListClear}}}
        For Each Box As KeyValuePair(Of String, Control()) In Followers
            ' True and then False, so both enabling and disabling are checked.
            For Each Checked As Boolean In {True, False}
                Find(Of CheckBox)(Index, Box.Key).Checked = Checked
                Assert.All(Box.Value, Sub(Follower) Assert.Equal(Checked, Follower.Enabled))
            Next
        Next
    End Sub

    <Fact>
    Public Sub RunWritesServerPropertiesFromTheSettingsTab()
        Dim Folder As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        Find(Of ComboBox)(Index, "cmbWorldName").Text = "Valley"
        Find(Of ComboBox)(Index, "cmbGameMode").Text = "Creative"
        Find(Of ComboBox)(Index, "cmbDifficulty").Text = "Hard"
        Find(Of ComboBox)(Index, "cmbServerIp").Text = "10.0.0.1"
        Find(Of CheckBox)(Index, "cbxPvp").Checked = True
        Find(Of CheckBox)(Index, "cbxEnableRcon").Checked = True
        Index.txtRconPassword.Text = "secret"

        Click(Index, "btnRun")

        Dim Lines As String() = IO.File.ReadAllLines(IO.Path.Combine(Folder, "server.properties"))
        Assert.Equal("#Minecraft server properties", Lines(0))
        ' The first line is the header and the second is not compared; Creative is written as
        ' gamemode=1 and Hard as difficulty=3, unchecked boxes as False, and the port fields keep
        ' their defaults.
        Assert.Equal({"level-name=Valley", "gamemode=1", "difficulty=3", "allow-nether=False", "view-distance=10",
                      "spawn-monsters=False", "online-mode=False", "spawn-animals=False", "max-players=20",
                      "server-ip=10.0.0.1", "pvp=True", "level-seed=", "server-port=25565", "allow-flight=False",
                      "enable-rcon=True", "rcon.password=secret", "rcon.port=25575", "enable-query=False"}, Lines.Skip(2))

        Find(Of CheckBox)(Index, "cbxEnableRcon").Checked = False
        Find(Of CheckBox)(Index, "cbxEnableQuery").Checked = True
        ' The menu's Run rewrites the file, as the button did.
        Index.msiRun.PerformClick()

        Lines = IO.File.ReadAllLines(IO.Path.Combine(Folder, "server.properties"))
        ' Index 16 is enable-rcon, as in the first file (two header lines and fourteen entries
        ' before it); with RCON off its password and port lines are gone, and Query adds debug and
        ' query.port.
        Assert.Equal({"enable-rcon=False", "enable-query=True", "debug=False", "query.port=25565"}, Lines.Skip(16))
    End Sub

    <Fact>
    Public Sub RunWritesAndStartsTheBatchFileOfAnExistingServer()
        Dim Folder As String = NewFolder()
        ' The jar only needs to exist; it is empty.
        IO.File.WriteAllText(IO.Path.Combine(Folder, "Minecraft_Server.jar"), "")
        ' The batch file's access time tells that it was read to start.
        Dim BatchFile As String = NewBatchFile(Folder, "runbjarbatch.bat")
        ' Any later read moves the access time past the year 2000.
        IO.File.SetLastAccessTimeUtc(BatchFile, New Date(2000, 1, 1))
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        Find(Of ComboBox)(Index, "cmbServerType").Text = "Jar"
        Index.cbxLaunchServerAutomatically.Checked = True

        Click(Index, "btnRun")

        ' A year past 2000 shows the batch file was opened after the reset above.
        Assert.True(IO.File.GetLastAccessTimeUtc(BatchFile).Year > 2000)
        Dim Lines As String() = IO.File.ReadAllLines(BatchFile)
        Assert.Equal("@ECHO OFF", Lines(0))
        ' The second line runs the quoted java.exe with 1024 MB memory options on the server's
        ' jar.
        Assert.EndsWith("java.exe"" -Xmx1024M -Xms1024M -jar Minecraft_Server.jar", Lines(1))
        Assert.Equal("pause", Lines(2))
    End Sub
End Class
