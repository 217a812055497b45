<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's default main form as a user would, in folders of its own.
Public Module Harness
    Public Function NewFolder() As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ' Starts the program's main form afresh on the given server folder, with the game's saves under a folder of its own.
    Public Function StartIndex(ByVal ServerFolder As String, Optional ByVal Reset As Boolean = True) As ServerCrafter.frmIndex
        ServerCrafter.My.Forms.frmIndex = Nothing
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(ServerFolder, "config"))
        If Reset Then ServerCrafter.My.Settings.Reset() Else ServerCrafter.My.Settings.Reload()
        ServerCrafter.My.Settings.sServerLocation = ServerFolder
        Dim Index As ServerCrafter.frmIndex = ServerCrafter.My.Forms.frmIndex
        Index.Show()
        Return Index
    End Function

    ' A control of the form, found by its name as the designer gave it.
    Public Function Find(Of T As Control)(ByVal Form As Form, ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Public Sub Click(ByVal Form As Form, ByVal Name As String)
        Find(Of Button)(Form, Name).PerformClick()
    End Sub

    ' The items of a list or combo box, as text.
    Public Function Items(ByVal Form As Form, ByVal Name As String) As String()
        Dim List As Object = Form.Controls.Find(Name, True)(0)
        Return CType(List.Items, IEnumerable).Cast(Of Object).Select(Function(Item) Item.ToString).ToArray()
    End Function
End Module
