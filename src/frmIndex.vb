Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Collections.Specialized
Public Class frmIndex
    Public URL As String
    Public Filename As String
    Public DownloaderMessage As String
    Public frmDownloaderClosed As Boolean
    ''' <summary>
    ''' Copies every file and subfolder of Src into Dest, recursing into subfolders and overwriting
    ''' any file that already has the same name. The overwrite prompt can appear only on the outer
    ''' call, and only when Dest exists and bQuiet is False, because recursive calls pass True.
    ''' Every path that does not throw returns True. Example: Src C:\a holding x.txt and sub\y.txt,
    ''' with Dest C:\b, yields C:\b\x.txt and C:\b\sub\y.txt.
    ''' </summary>
    Public Function CopyDirectory(ByVal Src As String, ByVal Dest As String, Optional ByVal bQuiet As Boolean = False) As Boolean
        ' check the source
        If Not System.IO.Directory.Exists(Src) Then
            ' Thrown before Dest is examined, so a missing source never creates or changes the
            ' destination.
            Throw New System.IO.DirectoryNotFoundException("The directory " & Src & " does not exists")
        End If
        ' check if the destination already exists
        If System.IO.Directory.Exists(Dest) = True AndAlso bQuiet = False Then
            ' The default button is Cancel (Button2), so pressing Enter leaves the destination
            ' untouched. OK falls through to the copy.
            If MessageBox.Show("directory " & Dest & " already exists." & vbCrLf & "If you continue, any files with the same name will be overwritten", "Continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Cancel Then
                ' I should receive an exception, but instead just return
                Return True
            End If
        End If
        ' if the destination path does not have a backslash at the end, add it
        If Not Dest.Substring(Dest.Length - 1, 1) = CStr(System.IO.Path.DirectorySeparatorChar) Then
            ' Ends Dest with a separator so that entry names can be added by plain concatenation.
            ' For example, C:\b becomes C:\b\ and then C:\b\x.txt.
            Dest &= System.IO.Path.DirectorySeparatorChar
        End If
        ' if the destination directory does not exist, attempt to create it
        If Not System.IO.Directory.Exists(Dest) Then
            ' CreateDirectory also creates any missing parent folders along the path.
            System.IO.Directory.CreateDirectory(Dest)
        End If
        ' Holds the full path of each entry in turn, whether it is a file or a folder.
        Dim files As String
        ' retrieve an array of files contained in the source directory, and loop through the array
        For Each files In System.IO.Directory.GetFileSystemEntries(Src)
            ' GetFileSystemEntries returns files and folders mixed together, so this test decides
            ' whether to recurse or to copy.
            If System.IO.Directory.Exists(files) Then
                ' if the current item is a directory, recursively call the CopyDirectory function
                CopyDirectory(files, Dest & _
                  System.IO.Path.GetFileName(files), True)
            Else
                ' if the current item is a file, copy it
                System.IO.File.Copy(files, Dest & _
                    System.IO.Path.GetFileName(files), True)
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Stores the request in the public fields, shows the downloader form modally, and then calls
    ''' its Download method. When Wait is True, it loops until frmDownloaderClosed reads True before
    ''' returning, so callers can use the file on the next line.
    ''' </summary>
    Private Sub DownloadFile(ByVal DownloadURL As String, ByVal DownloadFilename As String, ByVal Message As String, Optional ByVal Wait As Boolean = True)
        URL = DownloadURL
        Filename = DownloadFilename
        DownloaderMessage = Message
        frmDownloader.ShowDialog()
        frmDownloader.Download()
        If Wait Then
            Do
            Loop Until frmDownloaderClosed
        End If
    End Sub
    ''' <summary>
    ''' LoadSettings runs first so that txtServerLocation holds an existing folder before the world
    ''' and player lists are read from it. CheckedChanged then makes the dependent controls match
    ''' the checkbox states, and the two Update calls fill the lists.
    ''' </summary>
    Private Sub frmIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
        CheckForUpdates(True)
        CheckedChanged()
        UpdateWorldNames()
        UpdatePlayerSettings()
        ' Caps the RAM box at free physical memory in MiB minus 50. Example: 4294967296 bytes free
        ' / 1048576 = 4096, so the maximum becomes 4046.
        nudAllocatedRam.Maximum = (My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2) - 50
    End Sub
    ''' <summary>
    ''' Saves settings and rewrites server.properties on every click. Only when auto-launch is
    ''' checked does it go on to find the Java runtime, make sure the server file exists
    ''' (downloading it if absent), write a three-line batch file and start that file. With the box
    ''' unchecked, the click only persists settings and properties.
    ''' </summary>
    Private Sub Run(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click, msiRun.Click
        SaveSettings()
        Dim JavaLocation As String
        Dim BatchFileName As String
        Dim BatchWrite As StreamWriter
        ' Stays as the Exe file name when the combo text matches none of the three cases, and in
        ' that case nothing is launched below either.
        Dim ServerJar As String = "Minecraft_Server.exe"
        WriteProperties()
        ' Assigning Text here raises TextChanged, which rescans the world lists for the startup
        ' folder.
        If Not Directory.Exists(txtServerLocation.Text) Then
            txtServerLocation.Text = Application.StartupPath
        End If
        Select Case cmbServerType.Text
            Case "Exe"
                ServerJar = "Minecraft_Server.exe"
            Case "Jar"
                ServerJar = "Minecraft_Server.jar"
            Case "Bukkit"
                ServerJar = "craftbukkit-0.0.1-SNAPSHOT.jar"
        End Select
        If cbxLaunchServerAutomatically.Checked Then
            ' On a 64-bit OS the runtime is looked for under Program Files (x86), the 32-bit
            ' install location. In either branch jre7 is preferred, and the jre6 path is the
            ' fallback.
            If Environment.Is64BitOperatingSystem Then
                If File.Exists("C:\Program Files (x86)\Java\jre7\bin\java.exe") Then
                    JavaLocation = "C:\Program Files (x86)\Java\jre7\bin\java.exe"
                Else
                    JavaLocation = "C:\Program Files (x86)\Java\jre6\bin\java.exe"
                End If
            Else
                If File.Exists("C:\Program Files\Java\jre7\bin\java.exe") Then
                    JavaLocation = "C:\Program Files\Java\jre7\bin\java.exe"
                Else
                    JavaLocation = "C:\Program Files\Java\jre6\bin\java.exe"
                End If
            End If
            ' The three branches differ only in the server file and the batch file name. Each
            ' writes the same lines, for example "@ECHO OFF", then "<java path>" -Xmx1024M
            ' -Xms1024M -jar <server file>, then "pause", which keeps the console open after the
            ' server exits.
            Select Case cmbServerType.Text
                Case "Exe"
                    ' DownloadServer is called with the default Wait, so the file is in place
                    ' before the batch file that runs it is written.
                    If Not File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
                        DownloadServer("Exe")
                    End If
                    BatchFileName = txtServerLocation.Text & "\runbexeerver.bat"
                    If Not File.Exists(BatchFileName) Then
                        File.Create(BatchFileName).Dispose()
                    End If
                    ' StreamWriter(path) truncates an existing file, so the batch file is rebuilt
                    ' from scratch on every launch.
                    BatchWrite = New System.IO.StreamWriter(BatchFileName)
                    BatchWrite.Write("@ECHO OFF")
                    BatchWrite.WriteLine("")
                    ' The same RAM value is used for the initial and the maximum heap, so the
                    ' process reserves the whole amount up front. Convert.ToInt64 turns the
                    ' Decimal into a whole number, for example 1024 into 1024.
                    BatchWrite.Write("""" & JavaLocation & """ " & "-Xmx" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -Xms" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -jar " & ServerJar)
                    BatchWrite.WriteLine("")
                    BatchWrite.Write("pause")
                    BatchWrite.WriteLine("")
                    BatchWrite.Close()
                    ' The working directory is set to the server folder so that the bare -jar file
                    ' name, and the files the server reads and writes, resolve there instead of in
                    ' this program's folder.
                    Process.Start(New ProcessStartInfo(BatchFileName) With {.WorkingDirectory = txtServerLocation.Text})
                Case "Jar"
                    If Not File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
                        DownloadServer("Jar")
                    End If
                    ' The batch file name is specific to each server type, so switching types does
                    ' not overwrite another type's launcher.
                    Dim BatchFile As String = txtServerLocation.Text & "\runbjarbatch.bat"
                    If Not File.Exists(BatchFile) Then
                        File.Create(BatchFile).Dispose()
                    Else

                    End If
                    Dim sw As New StreamWriter(BatchFile)
                    sw.Write("@ECHO OFF")
                    sw.WriteLine("")

                    sw.Write("""" & JavaLocation & """ " & "-Xmx" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -Xms" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -jar " & ServerJar)
                    sw.WriteLine("")
                    sw.Write("pause")
                    sw.WriteLine("")
                    sw.Close()
                    Process.Start(New ProcessStartInfo(BatchFile) With {.WorkingDirectory = txtServerLocation.Text})
                Case "Bukkit"
                    If Not File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
                        DownloadServer("Bukkit")
                    End If

                    ' Same pattern as the other types, writing its own batch file name.
                    Dim BatchFile As String = txtServerLocation.Text & "\runbbukkitbatchserver.bat"
                    If Not File.Exists(BatchFile) Then
                        File.Create(BatchFile).Dispose()
                    Else

                    End If
                    Dim sw As New StreamWriter(BatchFile)
                    sw.Write("@ECHO OFF")
                    sw.WriteLine("")

                    sw.Write("""" & JavaLocation & """ " & "-Xmx" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -Xms" & Convert.ToInt64(nudAllocatedRam.Value).ToString & "M -jar " & ServerJar)
                    sw.WriteLine("")
                    sw.Write("pause")
                    sw.WriteLine("")
                    sw.Close()
                    Process.Start(New ProcessStartInfo(BatchFile) With {.WorkingDirectory = txtServerLocation.Text})
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Maps Type to the local server file name, deletes any existing copy, and then downloads a
    ''' fresh one into the server folder. The remote file is always saved under the local name that
    ''' Run looks for. An unrecognised Type keeps the Exe name, so that file is deleted and nothing
    ''' is downloaded.
    ''' </summary>
    Private Sub DownloadServer(ByVal Type As String)
        Dim ServerJar As String = "Minecraft_Server.exe"
        Select Case Type
            Case "Exe"
                ServerJar = "Minecraft_Server.exe"
            Case "Jar"
                ServerJar = "Minecraft_Server.jar"
            Case "Bukkit"
                ServerJar = "craftbukkit-0.0.1-SNAPSHOT.jar"
        End Select
        ' The delete forces a fresh download even if a copy was already present.
        If File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
            File.Delete(txtServerLocation.Text & "\" & ServerJar)
        End If
        Select Case Type
            Case "Exe"
                DownloadFile("https://s3.amazonaws.com/MinecraftDownload/launcher/Minecraft_Server.exe", txtServerLocation.Text & "\" & ServerJar, "Now Downloading Minecraft Server.exe...")
            Case "Jar"
                If Not File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
                    DownloadFile("https://s3.amazonaws.com/MinecraftDownload/launcher/minecraft_server.jar?", txtServerLocation.Text & "\" & ServerJar, "Now Downloading Minecraft Server.jar...")
                End If
            Case "Bukkit"
                If Not File.Exists(txtServerLocation.Text & "\" & ServerJar) Then
                    DownloadFile("http://ci.bukkit.org/job/dev-CraftBukkit/lastSuccessfulBuild/artifact/target/craftbukkit-1.0.0-SNAPSHOT.jar", txtServerLocation.Text & "\" & ServerJar, "Now Downloading CraftBukkit...")
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Rewrites server.properties as key=value lines from the form's controls. Combo text that
    ''' matches no case leaves the Integer at its default of 0, so an unknown game mode or
    ''' difficulty is written as 0. Checkbox values come from Boolean.ToString, so they appear as
    ''' True or False.
    ''' </summary>
    Private Sub WriteProperties()
        Dim GameModeInt As Integer
        Select Case cmbGameMode.Text
            Case "Survival"
                GameModeInt = 0
            Case "Creative"
                GameModeInt = 1
        End Select
        Dim DifficultyInt As Integer
        Select Case cmbDifficulty.Text
            Case "Peaceful"
                DifficultyInt = 0
            Case "Easy"
                DifficultyInt = 1
            Case "Normal"
                DifficultyInt = 2
            Case "Hard"
                DifficultyInt = 3
        End Select
        If Not File.Exists(txtServerLocation.Text & "\server.properties") Then
            File.Create(txtServerLocation.Text & "\server.properties").Dispose()
        End If
        ' StreamWriter(path) truncates the file, so any key this method does not write is gone
        ' after each save.
        Dim sw As New StreamWriter(txtServerLocation.Text & "\server.properties")
        sw.Write("#Minecraft server properties")
        sw.WriteLine("")
        ' Two lines starting with # act as header lines. The timestamp uses the machine's long
        ' date and time formats.
        sw.Write("#Created: " & Date.Now.ToLongDateString & " at " & Date.Now.ToLongTimeString)
        sw.WriteLine("")
        sw.Write("level-name=" & Trim(cmbWorldName.Text))
        sw.WriteLine("")
        sw.Write("gamemode=" & GameModeInt.ToString)
        sw.WriteLine("")
        sw.Write("difficulty=" & DifficultyInt.ToString)
        sw.WriteLine("")
        sw.Write("allow-nether=" & cbxAllowNether.Checked.ToString)
        sw.WriteLine("")
        sw.Write("view-distance=" & Trim(nudVeiwDistance.Value.ToString))
        sw.WriteLine("")
        sw.Write("spawn-monsters=" & cbxSpawnMonsters.Checked.ToString)
        sw.WriteLine("")
        sw.Write("online-mode=" & cbxOnlineMode.Checked.ToString)
        sw.WriteLine("")
        sw.Write("spawn-animals=" & cbxSpawnAnimals.Checked.ToString)
        sw.WriteLine("")
        sw.Write("max-players=" & Trim(nudMaxPlayers.Value.ToString))
        sw.WriteLine("")
        sw.Write("server-ip=" & Trim(cmbServerIp.Text))
        sw.WriteLine("")
        sw.Write("pvp=" & cbxPvp.Checked.ToString)
        sw.WriteLine("")
        sw.Write("level-seed=" & Trim(cmbLevelSeed.Text))
        sw.WriteLine("")
        sw.Write("server-port=" & Trim(nudServerPort.Value.ToString))
        sw.WriteLine("")
        sw.Write("allow-flight=" & cbxAllowFlight.Checked.ToString)
        sw.WriteLine("")
        sw.Write("enable-rcon=" & cbxEnableRcon.Checked.ToString)
        sw.WriteLine("")
        ' The password and port keys are written only while RCON is enabled, which matches the
        ' controls that CheckedChanged enables.
        If cbxEnableRcon.Checked Then
            sw.Write("rcon.password=" & Trim(txtRconPassword.Text))
            sw.WriteLine("")
            sw.Write("rcon.port=" & Trim(nudRconPort.Value.ToString))
            sw.WriteLine("")
        End If
        sw.Write("enable-query=" & cbxEnableQuery.Checked.ToString)
        sw.WriteLine("")
        ' The debug and query port keys are likewise written only while query is enabled.
        If cbxEnableQuery.Checked Then
            sw.Write("debug=" & cbxDebug.Checked.ToString)
            sw.WriteLine("")
            sw.Write("query.port=" & nudQueryPort.Value.ToString)
            sw.WriteLine("")
        End If
        sw.Close()
    End Sub
    ''' <summary>
    ''' Runs at load, on refresh and when the player tab or tab control is clicked. It empties all
    ''' four lists and refills each one from its text file in the server folder. A missing file
    ''' leaves its list empty. Empty lines are skipped, but other lines are added exactly as read,
    ''' without trimming.
    ''' </summary>
    Private Sub UpdatePlayerSettings() Handles tabPlayerSettings.Click, tbcPlayerSettings.Click
        lstBannedIps.Items.Clear()
        lstBannedPlayers.Items.Clear()
        lstOps.Items.Clear()
        lstWhiteList.Items.Clear()
        Dim BannedPlayersToRead As String = txtServerLocation.Text & "\banned-players.txt"
        If File.Exists(BannedPlayersToRead) Then
            For Each line As String In File.ReadLines(txtServerLocation.Text & "\banned-players.txt")
                If line.Length <> 0 Then
                    lstBannedPlayers.Items.Add(line)
                End If
            Next
        End If
        Dim BannedIpsToRead As String = txtServerLocation.Text & "\banned-ips.txt"
        If File.Exists(BannedIpsToRead) Then
            For Each line As String In File.ReadLines(txtServerLocation.Text & "\banned-ips.txt")
                If line.Length <> 0 Then
                    lstBannedIps.Items.Add(line)
                End If
            Next
        End If
        Dim OpsToRead As String = txtServerLocation.Text & "\ops.txt"
        If File.Exists(OpsToRead) Then
            For Each line As String In File.ReadLines(txtServerLocation.Text & "\ops.txt")
                If line.Length <> 0 Then
                    lstOps.Items.Add(line)
                End If
            Next
        End If
        Dim WhiteListToRead As String = txtServerLocation.Text & "\white-list.txt"
        If File.Exists(WhiteListToRead) Then
            For Each line As String In File.ReadLines(txtServerLocation.Text & "\white-list.txt")
                If line.Length <> 0 Then
                    lstWhiteList.Items.Add(line)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Saves each of the four lists to its text file in the server folder. An empty list gives an
    ''' empty file. For a non-empty list the file is rewritten once per item with the text built so
    ''' far, so the last write holds every item followed by a newline, plus one more line break from
    ''' WriteLine. Example: items a and b give a, b and a blank line. UpdatePlayerSettings skips
    ''' that blank line, so reading back gives the same list.
    ''' </summary>
    Private Sub WritePlayerSettings()
        Dim WhiteList As String = txtServerLocation.Text & "\white-list.txt"
        If File.Exists(WhiteList) Then

        Else
            File.Create(WhiteList).Dispose()
        End If
        ' Deleting and recreating leaves a zero-length file, because the loop below writes nothing
        ' for an empty list.
        If lstWhiteList.Items.Count = 0 Then
            File.Delete(WhiteList)
            File.Create(WhiteList).Dispose()
        End If
        Dim WLsb As New StringBuilder
        For Each whitelistPlayer In lstWhiteList.Items
            WLsb.AppendFormat("{0}{1}", whitelistPlayer, Environment.NewLine)
            Dim sw As New StreamWriter(WhiteList)
            sw.Write(WLsb.ToString())
            sw.WriteLine()
            sw.Close()
        Next

        Dim BannedPlayers As String = txtServerLocation.Text & "\banned-players.txt"
        If File.Exists(BannedPlayers) Then

        Else
            File.Create(BannedPlayers).Dispose()
        End If
        If lstBannedPlayers.Items.Count = 0 Then
            File.Delete(BannedPlayers)
            File.Create(BannedPlayers).Dispose()
        End If
        Dim BPsb As New StringBuilder
        For Each bannedPlayer In lstBannedPlayers.Items
            BPsb.AppendFormat("{0}{1}", bannedPlayer, Environment.NewLine)
            Dim sw As New StreamWriter(BannedPlayers)
            sw.Write(BPsb.ToString())
            sw.WriteLine()
            sw.Close()
        Next

        Dim BannedIps As String = txtServerLocation.Text & "\banned-ips.txt"
        If File.Exists(BannedIps) Then

        Else
            File.Create(BannedIps).Dispose()
        End If
        If lstBannedIps.Items.Count = 0 Then
            File.Delete(BannedIps)
            File.Create(BannedIps).Dispose()
        End If
        Dim BIsb As New StringBuilder
        For Each bannedIp In lstBannedIps.Items
            BIsb.AppendFormat("{0}{1}", bannedIp, Environment.NewLine)
            Dim sw As New StreamWriter(BannedIps)
            sw.Write(BIsb.ToString())
            sw.WriteLine()
            sw.Close()
        Next

        Dim Ops As String = txtServerLocation.Text & "\ops.txt"
        If File.Exists(Ops) Then

        Else
            File.Create(Ops).Dispose()
        End If
        If lstOps.Items.Count = 0 Then
            File.Delete(Ops)
            File.Create(Ops).Dispose()
        End If
        Dim OpSb As New StringBuilder
        For Each op In lstOps.Items
            OpSb.AppendFormat("{0}{1}", op, Environment.NewLine)
            Dim sw As New StreamWriter(Ops)
            sw.Write(OpSb.ToString())
            sw.WriteLine()
            sw.Close()
        Next


    End Sub
    ''' <summary>
    ''' Runs on FormClosed, from the Save menu, before each launch and at the end of
    ''' CheckForUpdates. The IP and seed collections are rebuilt from the combo items, so entries
    ''' removed in the UI also disappear from the stored settings.
    ''' </summary>
    Private Sub SaveSettings() Handles MyBase.FormClosed, msiSave.Click
        'Mono raises no TextChanged for a DropDownList, so their bindings never write these choices
        My.Settings.sServerType = cmbServerType.Text
        My.Settings.sGameMode = cmbGameMode.Text
        My.Settings.sDifficulty = cmbDifficulty.Text
        ' A new collection replaces the stored one rather than being appended to, so saving twice
        ' does not duplicate entries.
        My.Settings.scmbServerIp = New StringCollection
        For Each ServerIp In cmbServerIp.Items
            My.Settings.scmbServerIp.Add(CStr(ServerIp))
        Next
        My.Settings.scmbLevelSeed = New StringCollection
        For Each LevelSeed In cmbLevelSeed.Items
            My.Settings.scmbLevelSeed.Add(CStr(LevelSeed))
        Next
        ' Settings are persisted only by this call; the assignments above change only the
        ' in-memory values.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Resets an invalid server folder to the startup folder, appends the saved IPs and seeds to
    ''' their combos, and then removes duplicates. Items added in the designer come first, so after
    ''' de-duplication they win over saved copies.
    ''' </summary>
    Private Sub LoadSettings()
        If Not Directory.Exists(txtServerLocation.Text) Then
            txtServerLocation.Text = Application.StartupPath
        End If
        ' Settings that were never saved come back as Nothing, and For Each over Nothing would
        ' throw.
        If My.Settings.scmbServerIp IsNot Nothing Then
            For Each ServerIp As String In My.Settings.scmbServerIp
                cmbServerIp.Items.Add(ServerIp)
            Next
        End If
        ' Keeps the first copy of each value. For every X, Y walks down from the end so that
        ' RemoveAt never shifts an index still to be visited. Example: [a,b,a,a] becomes [a,b,a],
        ' then [a,b], and b is kept. VB evaluates the For bounds once, but Items(X) is read only
        ' inside the inner loop, which runs zero times once X passes the shrunken end.
        For X As Short = 0 To cmbServerIp.Items.Count - 2
            For Y As Short = cmbServerIp.Items.Count - 1 To X + 1 Step -1
                If cmbServerIp.Items(X).ToString = cmbServerIp.Items(Y).ToString Then
                    cmbServerIp.Items.RemoveAt(Y)
                End If
            Next
        Next
        If My.Settings.scmbLevelSeed IsNot Nothing Then
            For Each LevelSeed As String In My.Settings.scmbLevelSeed
                cmbLevelSeed.Items.Add(LevelSeed)
            Next
        End If
        For X As Short = 0 To cmbLevelSeed.Items.Count - 2
            For Y As Short = cmbLevelSeed.Items.Count - 1 To X + 1 Step -1
                If cmbLevelSeed.Items(X).ToString = cmbLevelSeed.Items(Y).ToString Then
                    cmbLevelSeed.Items.RemoveAt(Y)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Handles all three checkboxes. It is also called directly at load and on refresh so that the
    ''' dependent controls match the current states. Each box enables or disables its own group of
    ''' controls.
    ''' </summary>
    Private Sub CheckedChanged() Handles cbxEnableRcon.CheckedChanged, cbxEnableQuery.CheckedChanged, cbxWhiteList.CheckedChanged
        If Me.cbxEnableRcon.Checked Then
            txtRconPassword.Enabled = True
            nudRconPort.Enabled = True
        Else
            txtRconPassword.Enabled = False
            nudRconPort.Enabled = False
        End If
        If Me.cbxEnableQuery.Checked Then
            nudQueryPort.Enabled = True
            cbxDebug.Enabled = True
        Else
            nudQueryPort.Enabled = False
            cbxDebug.Enabled = False
        End If
        If Me.cbxWhiteList.Checked Then
            Me.lstWhiteList.Enabled = True
            Me.txtWhiteList.Enabled = True
            Me.btnWhiteListAdd.Enabled = True
            Me.btnWhiteListRemove.Enabled = True
            Me.btnWhiteListClear.Enabled = True
        Else
            Me.lstWhiteList.Enabled = False
            Me.txtWhiteList.Enabled = False
            Me.btnWhiteListAdd.Enabled = False
            Me.btnWhiteListRemove.Enabled = False
            Me.btnWhiteListClear.Enabled = False
        End If
    End Sub
    Public Sub CheckForUpdates(ByVal Startup As Boolean)
        Dim CurrentVersion As String
        Dim UpdatedVersion As String
        Try
            ' Send the request for the update information file
            Dim req As HttpWebRequest = _
                DirectCast(WebRequest.Create( _
                "http://updates.example/ServerCrafter/Update%20Info/Tool%20Update.txt"), HttpWebRequest)

            ' Do the download and get the response.
            Dim response As HttpWebResponse = _
                DirectCast(req.GetResponse(), HttpWebResponse)

            ' Open a reader on the response stream.
            Dim reader As New StreamReader(response.GetResponseStream)

            ' Finally, read the entire response.  
            UpdatedVersion = reader.ReadToEnd()
            ' The response is closed only on success. Only a WebException is caught here, so any
            ' other failure leaves the method by exception.
            response.Close()
        Catch ex As WebException
            ' At startup a failed check stays silent and returns before SaveSettings.
            If Not Startup Then MsgBox("Could not check for updates")
            Exit Sub
        End Try
        ' Get current version
        CurrentVersion = Application.ProductVersion
        If UpdatedVersion.Contains(CurrentVersion) Then
            If Not Startup Then MsgBox("ServerCraftor is up to date")
        Else
            Dim result As DialogResult = _
                MessageBox.Show("There is a newer version of ServerCraftor available. " & _
                    "Would you like to update?  ", "Update Available", _
                    MessageBoxButtons.YesNo)
            If result = Windows.Forms.DialogResult.Yes Then
                'starts the updater, which replaces the old file
                If File.Exists(Application.StartupPath & "\ServerCrafter Updater.exe") Then
                    Process.Start(Application.StartupPath & "\ServerCrafter Updater.exe")
                    ' Close raises FormClosed, which also runs SaveSettings, and the method then
                    ' continues to its own SaveSettings call.
                    Me.Close()
                Else
                    Dim result2 As DialogResult = _
                        MessageBox.Show("ServerCrafter Updater.exe Could not be found, " & _
                            "Would you like to download it now?  ", "ServerCrafter", _
                            MessageBoxButtons.YesNo)
                    If result2 = Windows.Forms.DialogResult.Yes Then
                        ' This is the DownloadFile member of wbcDownload, not this form's
                        ' DownloadFile, so it does not use the downloader form or the public
                        ' fields.
                        wbcDownload.DownloadFile("http://updates.example/ServerCrafter/ServerCrafter/ServerCrafter%20Updater.exe", Application.StartupPath & "\ServerCrafter Updater.exe")
                        Process.Start(Application.StartupPath & "\ServerCrafter Updater.exe")
                        Me.Close()
                    End If
                End If
            End If
        End If
        SaveSettings()
    End Sub
    ''' <summary>
    ''' A world is any immediate subfolder that contains level.dat. The world-name combo and the
    ''' server list come from the server folder, and the game list comes from the saves folder under
    ''' the user's application data. All three lists are cleared first so that repeated calls do not
    ''' accumulate entries.
    ''' </summary>
    Private Sub UpdateWorldNames()
        If Not Directory.Exists(txtServerLocation.Text) Then
            txtServerLocation.Text = Application.StartupPath
        End If
        cmbWorldName.Items.Clear()
        lstGameWorlds.Items.Clear()
        lstServerWorlds.Items.Clear()
        ' Only direct subfolders are scanned, so a world nested one level deeper is not listed.
        For Each WorldName In Directory.GetDirectories(txtServerLocation.Text)
            If File.Exists(WorldName & "\" & "level.dat") Then
                cmbWorldName.Items.Add(Path.GetFileName(WorldName))
            End If
        Next
        ' Same keep-first de-duplication as in LoadSettings.
        For X As Short = 0 To cmbWorldName.Items.Count - 2
            For Y As Short = cmbWorldName.Items.Count - 1 To X + 1 Step -1
                If cmbWorldName.Items(X).ToString = cmbWorldName.Items(Y).ToString Then
                    cmbWorldName.Items.RemoveAt(Y)
                End If
            Next
        Next
        ' A missing saves folder leaves the game list empty instead of throwing.
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves") Then
            For Each WorldName In Directory.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves")
                If File.Exists(WorldName & "\" & "level.dat") Then
                    lstGameWorlds.Items.Add(Path.GetFileName(WorldName))
                End If
            Next
        End If
        For X As Short = 0 To lstGameWorlds.Items.Count - 2
            For Y As Short = lstGameWorlds.Items.Count - 1 To X + 1 Step -1
                If lstGameWorlds.Items(X).ToString = lstGameWorlds.Items(Y).ToString Then
                    lstGameWorlds.Items.RemoveAt(Y)
                End If
            Next
        Next
        ' The server folder is scanned a second time to fill the server list with the same names
        ' the combo received.
        For Each WorldName In Directory.GetDirectories(txtServerLocation.Text)
            If File.Exists(WorldName & "\" & "level.dat") Then
                lstServerWorlds.Items.Add(Path.GetFileName(WorldName))
            End If
        Next
        For X As Short = 0 To lstServerWorlds.Items.Count - 2
            For Y As Short = lstServerWorlds.Items.Count - 1 To X + 1 Step -1
                If lstServerWorlds.Items(X).ToString = lstServerWorlds.Items(Y).ToString Then
                    lstServerWorlds.Items.RemoveAt(Y)
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Adds the typed IP, clears the box and then de-duplicates. Adding a value already present
    ''' therefore leaves a single copy. Empty text adds nothing, but the de-duplication still runs.
    ''' </summary>
    Private Sub btnServerIpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerIpAdd.Click
        If Not cmbServerIp.Text = String.Empty Then
            cmbServerIp.Items.Add(cmbServerIp.Text)
            cmbServerIp.Text = String.Empty
        End If
        For X As Short = 0 To cmbServerIp.Items.Count - 2
            For Y As Short = cmbServerIp.Items.Count - 1 To X + 1 Step -1
                If cmbServerIp.Items(X).ToString = cmbServerIp.Items(Y).ToString Then
                    cmbServerIp.Items.RemoveAt(Y)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Removes the item equal to the current combo text. Because Add clears the text, the user must
    ''' select or retype an entry first.
    ''' </summary>
    Private Sub btnServerIpRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerIpRemove.Click
        cmbServerIp.Items.Remove(cmbServerIp.Text)
    End Sub
    ''' <summary>
    ''' Same add, clear and de-duplicate sequence as for server IPs.
    ''' </summary>
    Private Sub btnLevelSeedAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelSeedAdd.Click
        If Not cmbLevelSeed.Text = String.Empty Then
            cmbLevelSeed.Items.Add(cmbLevelSeed.Text)
            cmbLevelSeed.Text = String.Empty
        End If
        For X As Short = 0 To cmbLevelSeed.Items.Count - 2
            For Y As Short = cmbLevelSeed.Items.Count - 1 To X + 1 Step -1
                If cmbLevelSeed.Items(X).ToString = cmbLevelSeed.Items(Y).ToString Then
                    cmbLevelSeed.Items.RemoveAt(Y)
                End If
            Next
        Next
    End Sub
    Private Sub btnLevelSeedRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelSeedRemove.Click
        cmbLevelSeed.Items.Remove(cmbLevelSeed.Text)
    End Sub

    ''' <summary>
    ''' Setting the path raises TextChanged, which rescans the worlds. Cancelling keeps the old
    ''' path.
    ''' </summary>
    Private Sub btnServerLocationBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerLocationBrowse.Click
        With fbdServerLocation
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtServerLocation.Text = .SelectedPath
            End If
        End With
    End Sub
    ''' <summary>
    ''' Copies the selected game world into the server folder only when the source exists and no
    ''' folder of that name is in the server folder yet. Because the target is absent,
    ''' CopyDirectory's overwrite prompt never appears. Setting cmbWorldName makes that world the
    ''' level-name on the next properties write.
    ''' </summary>
    Private Sub btnCopyWorldGameToServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyWorldGameToServer.Click
        If lstGameWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString) Then
                If Not Directory.Exists(txtServerLocation.Text & "\" & lstGameWorlds.SelectedItem.ToString) Then
                    CopyDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString, txtServerLocation.Text & "\" & lstGameWorlds.SelectedItem.ToString, False)
                    cmbWorldName.Text = lstGameWorlds.SelectedItem.ToString
                End If
            End If
        End If
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Mirror of the copy above, from the server folder into the game saves folder, without
    ''' changing the selected world name.
    ''' </summary>
    Private Sub btnCopyWorldServerToGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyWorldServerToGame.Click
        If lstServerWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString) Then
                If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstServerWorlds.SelectedItem.ToString) Then
                    CopyDirectory(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstServerWorlds.SelectedItem.ToString, False)
                End If
            End If
        End If
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Same checks as the copy, but the world is moved, so it leaves the saves folder.
    ''' Directory.Move requires both paths to be on the same volume.
    ''' </summary>
    Private Sub btnMoveWorldGameToServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveWorldGameToServer.Click
        If lstGameWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString) Then
                If Not Directory.Exists(txtServerLocation.Text & "\" & lstGameWorlds.SelectedItem.ToString) Then
                    Directory.Move(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString, txtServerLocation.Text & "\" & lstGameWorlds.SelectedItem.ToString)
                    cmbWorldName.Text = lstGameWorlds.SelectedItem.ToString
                End If
            End If
        End If
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Moves a server world into the game saves folder under the same folder name, and only when no
    ''' world of that name is already there.
    ''' </summary>
    Private Sub btnMoveWorldServerToGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveWorldServerToGame.Click
        If lstServerWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString) Then
                If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstServerWorlds.SelectedItem.ToString) Then
                    Directory.Move(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstServerWorlds.SelectedItem.ToString)
                End If
            End If
        End If
        UpdateWorldNames()
    End Sub

    ''' <summary>
    ''' Deletes the selected server world folder and everything under it, then rescans so the lists
    ''' no longer show it.
    ''' </summary>
    Private Sub btnDeleteWorldServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteWorldServer.Click
        If lstServerWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString) Then
                Directory.Delete(txtServerLocation.Text & "\" & lstServerWorlds.SelectedItem.ToString, True)
            End If
        End If
        UpdateWorldNames()
    End Sub

    ''' <summary>
    ''' Recursive delete of the selected game world, followed by a rescan.
    ''' </summary>
    Private Sub btnDeleteWorldGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteWorldGame.Click
        If lstGameWorlds.SelectedItem IsNot Nothing Then
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString) Then
                Directory.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & lstGameWorlds.SelectedItem.ToString, True)
            End If
        End If
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Rescans on every change to the path text. Inside UpdateWorldNames, any text that is not an
    ''' existing folder is replaced by the startup folder.
    ''' </summary>
    Private Sub txtServerLocation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServerLocation.TextChanged
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Reuses the server-location folder dialog, but writes only to the import path box.
    ''' </summary>
    Private Sub btnBrowseImportWorld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseImportWorld.Click
        With fbdServerLocation
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtImportWorldPath.Text = .SelectedPath
            End If
        End With
    End Sub
    ''' <summary>
    ''' Imports only a folder that holds level.dat, naming the copy after the folder's last path
    ''' segment. File.Exists is False for a directory, so an existing folder of that name still
    ''' reaches CopyDirectory, and its prompt then asks before files are overwritten.
    ''' </summary>
    Private Sub btnImportWorld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportWorld.Click
        If Not File.Exists(txtImportWorldPath.Text & "\" & "level.dat") Then Exit Sub
        If rdbImportWorldToServer.Checked Then
            If Not File.Exists(txtServerLocation.Text & "\" & Path.GetFileName(txtImportWorldPath.Text)) Then
                CopyDirectory(txtImportWorldPath.Text, txtServerLocation.Text & "\" & Path.GetFileName(txtImportWorldPath.Text))
                cmbWorldName.Text = Path.GetFileName(txtImportWorldPath.Text)
            End If
        ElseIf rdbImportWorldToGame.Checked Then
            If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & Path.GetFileName(txtImportWorldPath.Text)) Then
                CopyDirectory(txtImportWorldPath.Text, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\.minecraft\Saves\" & Path.GetFileName(txtImportWorldPath.Text), False)
            End If
        End If
        UpdateWorldNames()
    End Sub
    ''' <summary>
    ''' Each change to any of the four lists calls WritePlayerSettings, which rewrites all four
    ''' files, not just the one that changed.
    ''' </summary>
    Private Sub btnOpsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpsAdd.Click
        If Not txtOps.Text = "" Then
            lstOps.Items.Add(txtOps.Text)
            txtOps.Text = ""
            WritePlayerSettings()
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected operator and saves the files at once.
    ''' </summary>
    Private Sub btnOpsRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpsRemove.Click
        lstOps.Items.Remove(lstOps.SelectedItem)
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Adds a non-empty banned name, clears the box and saves all four files.
    ''' </summary>
    Private Sub btnBannedPlayersAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedPlayersAdd.Click
        If Not txtBannedPlayers.Text = "" Then
            lstBannedPlayers.Items.Add(txtBannedPlayers.Text)
            txtBannedPlayers.Text = ""
            WritePlayerSettings()
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected banned name and saves the files.
    ''' </summary>
    Private Sub btnBannedPlayersRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedPlayersRemove.Click
        lstBannedPlayers.Items.Remove(lstBannedPlayers.SelectedItem)
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Adds a non-empty banned IP, clears the box and saves all four files.
    ''' </summary>
    Private Sub btnBannedIpsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedIpsAdd.Click
        If Not txtBannedIps.Text = "" Then
            lstBannedIps.Items.Add(txtBannedIps.Text)
            txtBannedIps.Text = ""
            WritePlayerSettings()
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected banned IP and saves the files.
    ''' </summary>
    Private Sub btnBannedIpsRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedIpsRemove.Click
        lstBannedIps.Items.Remove(lstBannedIps.SelectedItem)
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' These controls are enabled only while the whitelist box is checked, as set by
    ''' CheckedChanged.
    ''' </summary>
    Private Sub btnWhiteListAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteListAdd.Click
        If Not txtWhiteList.Text = "" Then
            lstWhiteList.Items.Add(txtWhiteList.Text)
            txtWhiteList.Text = ""
            WritePlayerSettings()
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected whitelist entry and saves the files.
    ''' </summary>
    Private Sub btnWhiteListRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteListRemove.Click
        lstWhiteList.Items.Remove(lstWhiteList.SelectedItem)
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Clearing the list makes WritePlayerSettings leave the file empty.
    ''' </summary>
    Private Sub btnOpsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpsClear.Click
        lstOps.Items.Clear()
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Empties the banned-name list, and therefore its file.
    ''' </summary>
    Private Sub btnBannedPlayersClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedPlayersClear.Click
        lstBannedPlayers.Items.Clear()
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Empties the banned-IP list, and therefore its file.
    ''' </summary>
    Private Sub btnBannedIpsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBannedIpsClear.Click
        lstBannedIps.Items.Clear()
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Empties the whitelist, and therefore its file.
    ''' </summary>
    Private Sub btnWhiteListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteListClear.Click
        lstWhiteList.Items.Clear()
        WritePlayerSettings()
    End Sub
    ''' <summary>
    ''' Recomputes the cap from current free memory on every change. NumericUpDown lowers Value to a
    ''' smaller new Maximum. Example: Value 3000 with a new cap of 2500 becomes 2500.
    ''' </summary>
    Private Sub nudAllocatedRam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAllocatedRam.ValueChanged
        nudAllocatedRam.Maximum = (My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2) - 50
    End Sub
    ''' <summary>
    ''' A manual check passes False, so both the "up to date" message and a failed check are
    ''' reported.
    ''' </summary>
    Private Sub msiCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiCheckForUpdates.Click
        CheckForUpdates(False)
    End Sub
    ''' <summary>
    ''' Reruns the load-time refresh steps, but without reloading settings or checking for updates.
    ''' </summary>
    Private Sub msiRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiRefresh.Click
        CheckedChanged()
        UpdateWorldNames()
        UpdatePlayerSettings()
    End Sub
    Private Sub msiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiClose.Click
        ' Close raises FormClosed, which runs SaveSettings a second time with the same values.
        SaveSettings()
        Me.Close()
    End Sub
End Class
