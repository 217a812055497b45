' Stand-in for the update site and the server download site, which can't be reached here.
' An HTTP proxy that serves the files of a folder, by host and path, to requests such as
' "GET http://host/path HTTP/1.1", and answers 404 for what the folder doesn't hold.
' Usage: mono SiteStub.exe FOLDER PORT, then start the program with http_proxy=http://127.0.0.1:PORT.
Public Module SiteStub
    Sub Main(ByVal Args As String())
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(Args(1)))
        Listener.Start()
        Serve(Listener, Args(0))
    End Sub

    ' Answers each request in turn with the file that its URL names under Folder\host\path.
    Public Sub Serve(ByVal Listener As Net.Sockets.TcpListener, ByVal Folder As String)
        Do
            Using Client As Net.Sockets.TcpClient = Listener.AcceptTcpClient(), Stream As Net.Sockets.NetworkStream = Client.GetStream()
                Try
                    Dim Reader As New IO.StreamReader(Stream)
                    Dim Url As New Uri(Reader.ReadLine().Split(" "c)(1))
                    Do Until String.IsNullOrEmpty(Reader.ReadLine())
                    Loop
                    Dim FilePath As String = IO.Path.Combine(Folder, Url.Host, Uri.UnescapeDataString(Url.AbsolutePath.TrimStart("/"c)))
                    Dim Found As Boolean = IO.File.Exists(FilePath)
                    Dim Body As Byte() = If(Found, IO.File.ReadAllBytes(FilePath), New Byte() {})
                    Dim Head As Byte() = Text.Encoding.ASCII.GetBytes(If(Found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf &
                        "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    Stream.Write(Head, 0, Head.Length)
                    Stream.Write(Body, 0, Body.Length)
                Catch ex As Exception
                    Console.Error.WriteLine("SiteStub: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub
End Module
