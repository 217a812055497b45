' The World Copier and Import World.
Public Class WorldTests
    ''' <summary>
    ''' Each world has a level.dat and a region file, both holding the world's name, so a copy's
    ''' origin can be read back.
    ''' </summary>
    Private Shared Function NewWorld(ByVal Parent As String, ByVal Name As String) As String
        Dim World As String = IO.Path.Combine(Parent, Name)
        IO.Directory.CreateDirectory(IO.Path.Combine(World, "region"))
        IO.File.WriteAllText(IO.Path.Combine(World, "level.dat"), Name)
        IO.File.WriteAllText(IO.Path.Combine(World, "region", "r.0.0.mca"), Name)
        Return World
    End Function

    <Fact>
    Public Sub CopyMoveAndDeleteEachWay()
        Dim Folder As String = NewFolder()
        NewWorld(Folder, "Valley")
        ' StartIndex makes Folder\config the XDG config folder, so this is where the program looks
        ' for game saves.
        Dim Saves As String = IO.Path.Combine(Folder, "config", ".minecraft", "Saves")
        NewWorld(Saves, "Peak")
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        ' The third tab of tbcMain holds the world lists.
        Find(Of TabControl)(Index, "tbcMain").SelectedIndex = 2
        Dim lstServerWorlds As ListBox = Find(Of ListBox)(Index, "lstServerWorlds")
        Dim lstGameWorlds As ListBox = Find(Of ListBox)(Index, "lstGameWorlds")
        ' The folder Valley sits in the server folder, so only Peak is a game world.
        Assert.Equal({"Peak"}, Items(Index, "lstGameWorlds"))

        lstServerWorlds.SelectedItem = "Valley"
        Click(Index, "btnCopyWorldServerToGame")
        ' The region file's content shows subfolders were copied, not just level.dat.
        Assert.Equal("Valley", IO.File.ReadAllText(IO.Path.Combine(Saves, "Valley", "region", "r.0.0.mca")))
        lstGameWorlds.SelectedItem = "Peak"
        Click(Index, "btnCopyWorldGameToServer")
        ' OrderBy is used because the order of the lists after a copy is not checked.
        Assert.Equal({"Peak", "Valley"}, Items(Index, "lstServerWorlds").OrderBy(Function(Name) Name))
        Assert.Equal({"Peak", "Valley"}, Items(Index, "lstGameWorlds").OrderBy(Function(Name) Name))

        lstServerWorlds.SelectedItem = "Peak"
        ' After the copies each side holds both worlds, and each delete must remove a world from
        ' one side only.
        Click(Index, "btnDeleteWorldServer")
        lstGameWorlds.SelectedItem = "Valley"
        Click(Index, "btnDeleteWorldGame")
        Assert.Equal({"Valley"}, Items(Index, "lstServerWorlds"))
        Assert.Equal({"Peak"}, Items(Index, "lstGameWorlds"))

        lstServerWorlds.SelectedItem = "Valley"
        ' A move must remove the world from the server and add it to the game.
        Click(Index, "btnMoveWorldServerToGame")
        Assert.Empty(Items(Index, "lstServerWorlds"))
        Assert.Equal({"Peak", "Valley"}, Items(Index, "lstGameWorlds").OrderBy(Function(Name) Name))
        lstGameWorlds.SelectedItem = "Peak"
        Click(Index, "btnMoveWorldGameToServer")
        Assert.Equal({"Peak"}, Items(Index, "lstServerWorlds"))
        Assert.Equal({"Valley"}, Items(Index, "lstGameWorlds"))
        ' The moved world's files arrive in the server folder with Peak's content.
        Assert.Equal("Peak", IO.File.ReadAllText(IO.Path.Combine(Folder, "Peak", "region", "r.0.0.mca")))
    End Sub

    <Fact>
    Public Sub ImportCopiesAWorldToTheServerOrTheGame()
        Dim Folder As String = NewFolder()
        Dim Outside As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        Find(Of TabControl)(Index, "tbcMain").SelectedIndex = 2

        ' A folder with no level.dat must not be imported.
        Index.txtImportWorldPath.Text = IO.Path.Combine(Outside, "NotAWorld")
        IO.Directory.CreateDirectory(Index.txtImportWorldPath.Text)
        Index.btnImportWorld.PerformClick()
        Assert.False(IO.Directory.Exists(IO.Path.Combine(Folder, "NotAWorld")))

        Index.txtImportWorldPath.Text = NewWorld(Outside, "Valley")
        Index.rdbImportWorldToServer.Checked = True
        Index.btnImportWorld.PerformClick()
        Assert.Equal({"Valley"}, Items(Index, "lstServerWorlds"))
        ' Importing to the server also selects the world as the world name.
        Assert.Equal("Valley", Find(Of ComboBox)(Index, "cmbWorldName").Text)

        Index.rdbImportWorldToGame.Checked = True
        Index.btnImportWorld.PerformClick()
        Assert.Equal({"Valley"}, Items(Index, "lstGameWorlds"))
        ' The same world imported again to the game goes into the game saves folder, while the
        ' server copy stays.
        Assert.Equal("Valley", IO.File.ReadAllText(IO.Path.Combine(Folder, "config", ".minecraft", "Saves", "Valley", "region", "r.0.0.mca")))
    End Sub
End Class
