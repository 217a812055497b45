<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's default main form as a user would, in folders of its own.
Public Module Harness
    ' The folder that the stand-in sites serve, a copy of stubs/site; the program reaches them through its proxy.
    Public Site As String

    Private Sub StartSite()
        Site = NewFolder()
        FileIO.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "site"), Site)
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        Dim Server As New Threading.Thread(Sub() ServerCrafter.Stubs.SiteStub.Serve(Listener, Site)) With {.IsBackground = True}
        Server.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(Listener.LocalEndpoint, Net.IPEndPoint).Port)
    End Sub

    Public Function NewFolder() As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ' An empty batch file with its run bit: under Mono a batch file starts only with it, where Windows' shell needs none.
    Public Function NewBatchFile(ByVal Folder As String, ByVal Name As String) As String
        Dim BatchFile As String = IO.Path.Combine(Folder, Name)
        IO.File.WriteAllText(BatchFile, "")
        Process.Start("chmod", "+x """ & BatchFile & """").WaitForExit()
        Return BatchFile
    End Function

    ' Starts the program's main form on the given server folder, with the game's saves under a folder of its own,
    ' and with no saved settings unless Fresh is False.
    Public Function StartIndex(ByVal ServerFolder As String, Optional ByVal Fresh As Boolean = True) As ServerCrafter.frmIndex
        If Site Is Nothing Then
            StartSite()
            ' The settings are saved under a folder of the tests' own.
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", NewFolder())
        End If
        ServerCrafter.My.Forms.frmIndex = Nothing
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(ServerFolder, "config"))
        If Fresh AndAlso IO.Directory.Exists(Environment.GetEnvironmentVariable("XDG_DATA_HOME")) Then IO.Directory.Delete(Environment.GetEnvironmentVariable("XDG_DATA_HOME"), True)
        ServerCrafter.My.Settings.Reload()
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

    ' Answers the message boxes that Action opens, in turn, with the given buttons, and gives what they said.
    Public Function Answer(ByVal Action As Action, ParamArray Buttons As String()) As List(Of String)
        Dim Said As New List(Of String)
        Dim Answered As New HashSet(Of Form)
        Dim Timer As New Timer With {.Interval = 50}
        AddHandler Timer.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms.Cast(Of Form).Where(Function(Open) Open.GetType().Name = "MessageBoxForm").ToArray()
                                       If Answered.Add(Box) Then
                                           Said.Add(CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)))
                                           Box.Controls.OfType(Of Button).First(Function(Choice) Choice.Text.Replace("&", "") = Buttons(Said.Count - 1)).PerformClick()
                                       End If
                                   Next
                               End Sub
        Timer.Start()
        Try
            Action()
        Finally
            Timer.Dispose()
        End Try
        Return Said
    End Function

    ' The items of a list or combo box, as text.
    Public Function Items(ByVal Form As Form, ByVal Name As String) As String()
        Dim List As Object = Find(Of Control)(Form, Name)
        Return CType(List.Items, IEnumerable).Cast(Of Object).Select(Function(Item) Item.ToString).ToArray()
    End Function
End Module
