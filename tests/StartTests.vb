''' <summary>
''' Starting the main form on a folder that holds a world folder with a level.dat and a logs folder
''' without one must fill the location box with that folder, default the server type to Jar, list
''' only the world in both world lists, and leave the RCON password box disabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsSettingsAndListsServerWorlds()
        Dim Folder As String = NewFolder()
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "Valley"))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "Valley", "level.dat"), "")
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "logs"))

        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)

        Assert.Equal(Folder, Find(Of TextBox)(Index, "txtServerLocation").Text)
        Assert.Equal("Jar", Find(Of ComboBox)(Index, "cmbServerType").Text)
        Assert.Equal({"Valley"}, Find(Of ComboBox)(Index, "cmbWorldName").Items.Cast(Of String))
        Assert.Equal({"Valley"}, Find(Of ListBox)(Index, "lstServerWorlds").Items.Cast(Of String))
        Assert.False(Index.txtRconPassword.Enabled)
    End Sub
End Class
