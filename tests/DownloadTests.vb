' The server download and Check For Updates, against the stand-in sites.
Public Class DownloadTests
    ''' <summary>
    ''' The served file that holds the latest version text; tests that change it write
    ''' Application.ProductVersion back, so later tests see the program as up to date.
    ''' </summary>
    Private Shared ReadOnly VersionText As String = IO.Path.Combine("updates.example", "ServerCrafter", "Update Info", "Tool Update.txt")

    <Fact>
    Public Sub RunDownloadsAMissingServerWithProgressAndWritesItsBatchFile()
        Dim Folder As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        ' SiteStub maps a proxied URL to Site\host\path, so this file answers the CraftBukkit URL
        ' that the progress text shows.
        Dim Served As String = IO.Path.Combine(Site, "ci.bukkit.org", "job", "dev-CraftBukkit", "lastSuccessfulBuild", "artifact", "target", "craftbukkit-1.0.0-SNAPSHOT.jar")
        ' 100000 bytes whose values run 0 to 250 and repeat, so a truncated or reordered copy
        ' would not compare equal.
        IO.File.WriteAllBytes(Served, Enumerable.Range(0, 100000).Select(Function(Number) CByte(Number Mod 251)).ToArray())
        Dim BatchFile As String = NewBatchFile(Folder, "runbbukkitbatchserver.bat")
        Find(Of ComboBox)(Index, "cmbServerType").Text = "Bukkit"
        Index.cbxLaunchServerAutomatically.Checked = True
        Dim Downloader As ServerCrafter.frmDownloader = ServerCrafter.My.Forms.frmDownloader
        Dim Progress As New List(Of String)
        ' Each change of the progress label is recorded with the URL box, so the list shows which
        ' URL was downloading at every update.
        AddHandler Downloader.lblProgress.TextChanged, Sub() Progress.Add(Downloader.txtURL.Text & " " & Downloader.lblProgress.Text)

        Click(Index, "btnRun")

        ' The bytes are compared at the name the program saves under in the server folder, not the
        ' name served.
        Assert.Equal(IO.File.ReadAllBytes(Served), IO.File.ReadAllBytes(IO.Path.Combine(Folder, "craftbukkit-0.0.1-SNAPSHOT.jar")))
        ' More than three label changes are required, so a single update at the end would fail.
        Assert.True(Progress.Count > 3)
        ' 100000 bytes / 1024 = 97.65625, shown as 97.66 KB for both the amount done and the
        ' total.
        Assert.Equal("http://ci.bukkit.org/job/dev-CraftBukkit/lastSuccessfulBuild/artifact/target/craftbukkit-1.0.0-SNAPSHOT.jar 97.66 KB of 97.66 KB downloaded", Progress.Last())
        Assert.EndsWith("-jar craftbukkit-0.0.1-SNAPSHOT.jar", IO.File.ReadAllLines(BatchFile)(1))
    End Sub

    <Fact>
    Public Sub ADownloadThatFailsSaysWhyAndCloses()
        Dim Folder As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        ' Nothing under Site has this path, so SiteStub answers 404 and the download fails.
        Index.URL = "http://updates.example/ServerCrafter/missing.jar"
        Index.Filename = IO.Path.Combine(Folder, "missing.jar")

        Dim Said As List(Of String) = Answer(AddressOf ServerCrafter.My.Forms.frmDownloader.Download, "OK")

        Assert.StartsWith("An error has occurred during download: ", Assert.Single(Said))
        ' The 404 reaches the message through the failure's text.
        Assert.Contains("404", Said(0))
        Assert.True(Index.frmDownloaderClosed)

        ' A target file that can't be deleted: chattr +i makes it so even for root.
        IO.File.WriteAllText(Index.Filename, "")
        ' The Finally below clears the flag again, so the temp folder can still be removed and a
        ' failed assertion cannot leave it locked.
        Process.Start("chattr", "+i """ & Index.Filename & """").WaitForExit()
        Try
            Said = Answer(AddressOf ServerCrafter.My.Forms.frmDownloader.Download, "OK")
        Finally
            Process.Start("chattr", "-i """ & Index.Filename & """").WaitForExit()
        End Try

        ' This failure shows a different prefix from the failed download above.
        Assert.StartsWith("Error: ", Assert.Single(Said))
        Assert.True(Index.frmDownloaderClosed)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesSaysWhetherTheProgramIsUpToDate()
        Dim Index As ServerCrafter.frmIndex = StartIndex(NewFolder())
        Assert.Equal({"ServerCraftor is up to date"}, Answer(AddressOf Index.msiCheckForUpdates.PerformClick, "OK"))

        IO.File.WriteAllText(IO.Path.Combine(Site, VersionText), "9.9.9")
        Try
            ' Answering No to the offer must leave the main form open, as checked after the
            ' version is restored.
            Assert.StartsWith("There is a newer version", Assert.Single(Answer(AddressOf Index.msiCheckForUpdates.PerformClick, "No")))
        Finally
            IO.File.WriteAllText(IO.Path.Combine(Site, VersionText), Application.ProductVersion)
        End Try
        Assert.False(Index.IsDisposed)

        Dim Proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Loopback port 1 normally has no listener, so the check cannot connect; the proxy is
        ' process-wide and the harness's stub site depends on it, hence the restore in Finally.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            Assert.Equal({"Could not check for updates"}, Answer(AddressOf Index.msiCheckForUpdates.PerformClick, "OK"))
        Finally
            Net.WebRequest.DefaultWebProxy = Proxy
        End Try
    End Sub

    <Fact>
    Public Sub AnUpdateDownloadsAndStartsTheUpdaterThenCloses()
        Dim Index As ServerCrafter.frmIndex = StartIndex(NewFolder())
        Dim Updater As String = IO.Path.Combine(Application.StartupPath, "ServerCrafter Updater.exe")
        Assert.False(IO.File.Exists(Updater))
        Dim Served As String = IO.Path.Combine(Site, "updates.example", "ServerCrafter", "ServerCrafter", "ServerCrafter Updater.exe")
        ' A larger updater takes the download past a clock tick, so that its access time tells whether it was read to start.
        Using Larger As New IO.FileStream(Served, IO.FileMode.Append)
            ' Appends 5,000,000 zero bytes to the served updater.
            Larger.Write(New Byte(4999999) {}, 0, 5000000)
        End Using
        IO.File.WriteAllText(IO.Path.Combine(Site, VersionText), "9.9.9")
        Try
            ' The first Yes accepts the update, the second answers the message that the updater
            ' could not be found.
            Dim Said As List(Of String) = Answer(AddressOf Index.msiCheckForUpdates.PerformClick, "Yes", "Yes")

            Assert.Equal(2, Said.Count)
            Assert.StartsWith("ServerCrafter Updater.exe Could not be found", Said(1))
            Assert.True(Index.IsDisposed)
            Dim Waited As Integer = 0
            ' Polls up to 100 times at 100 ms, about ten seconds, until the updater was read after
            ' it was written.
            Do Until IO.File.GetLastAccessTimeUtc(Updater) >= IO.File.GetLastWriteTimeUtc(Updater) OrElse Waited = 100
                Threading.Thread.Sleep(100)
                Waited += 1
            Loop
            Assert.True(IO.File.GetLastAccessTimeUtc(Updater) >= IO.File.GetLastWriteTimeUtc(Updater))
            Assert.Equal(IO.File.ReadAllBytes(Served), IO.File.ReadAllBytes(Updater))
        Finally
            IO.File.WriteAllText(IO.Path.Combine(Site, VersionText), Application.ProductVersion)
            ' Deleting the updater lets the next run start without it, as the test first asserts.
            IO.File.Delete(Updater)
        End Try
    End Sub
End Class
