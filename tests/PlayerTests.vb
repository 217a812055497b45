' The Player Settings tab and its four files.
Public Class PlayerTests
    <Fact>
    Public Sub AddRemoveAndClearWriteTheFilesThatRefreshReadsBack()
        Dim Folder As String = NewFolder()
        Dim Index As ServerCrafter.frmIndex = StartIndex(Folder)
        ' Selects the second tab, and checking the white list box enables the white list's
        ' controls, as the settings tests show.
        Find(Of TabControl)(Index, "tbcMain").SelectedIndex = 1
        Find(Of CheckBox)(Index, "cbxWhiteList").Checked = True
        ' Each row holds the control name stem, the file in the server folder and the tab page
        ' name; txt, btn and lst plus the stem give the controls.
        Dim Lists As String()() = {
            New String() {"Ops", "ops.txt", "tabOps"}, New String() {"BannedPlayers", "banned-players.txt", "tabBannedPlayers"},
            New String() {"BannedIps", "banned-ips.txt", "tabBannedIps"}, New String() {"WhiteList", "white-list.txt", "tabWhiteList"}}
        For Each List As String() In Lists
            Index.tbcPlayerSettings.SelectedTab = Find(Of TabPage)(Index, List(2))
            ' The empty entry must add nothing: after Alex is removed only Steve and Herobrine
            ' remain.
            For Each Typed As String In {"Steve", "", "Alex", "Herobrine"}
                Find(Of TextBox)(Index, "txt" & List(0)).Text = Typed
                Click(Index, "btn" & List(0) & "Add")
            Next
            Find(Of ListBox)(Index, "lst" & List(0)).SelectedItem = "Alex"
            Click(Index, "btn" & List(0) & "Remove")
            ' Refresh reloads the lists from the files, so the list compare checks what was
            ' written.
            Index.msiRefresh.PerformClick()
            Assert.Equal({"Steve", "Herobrine"}, Items(Index, "lst" & List(0)))
            ' Blank lines are dropped, so a trailing empty line in the file does not fail the
            ' test.
            Assert.Equal({"Steve", "Herobrine"}, IO.File.ReadAllLines(IO.Path.Combine(Folder, List(1))).Where(Function(Line) Line <> ""))
        Next

        For Each List As String() In Lists
            Index.tbcPlayerSettings.SelectedTab = Find(Of TabPage)(Index, List(2))
            Click(Index, "btn" & List(0) & "Clear")
            ' Clear must leave the file present and empty.
            Assert.Equal("", IO.File.ReadAllText(IO.Path.Combine(Folder, List(1))))
        Next
        Index.msiRefresh.PerformClick()
        ' After a reload from the cleared files every list is empty.
        Assert.All(Lists, Sub(List) Assert.Empty(Items(Index, "lst" & List(0))))
    End Sub
End Class
