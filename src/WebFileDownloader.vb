' Downloads a URL into a file on the caller's thread, raising events as the download goes on.
Public Class WebFileDownloader
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadComplete()
    Public Event FileDownloadFailed(ByVal ex As Exception)

    Public Sub DownloadFileWithProgress(ByVal URL As String, ByVal Location As String)
        Try
            Using Response As Net.WebResponse = Net.WebRequest.Create(URL).GetResponse()
                ' ContentLength can be -1 when the server sends no length, and the event passes it
                ' on unchanged.
                RaiseEvent FileDownloadSizeObtained(Response.ContentLength)
                ' FileMode.Create truncates an existing file, so a shorter download leaves none of
                ' the old bytes behind.
                Using Remote As IO.Stream = Response.GetResponseStream(), Local As New IO.FileStream(Location, IO.FileMode.Create)
                    Dim Buffer(4095) As Byte
                    Dim iTotal As Long = 0
                    Dim iRead As Integer = Remote.Read(Buffer, 0, Buffer.Length)
                    ' Read returns 0 only at the end of the stream, and a read may fill less than
                    ' the buffer, so each pass writes just iRead bytes.
                    Do While iRead > 0
                        Local.Write(Buffer, 0, iRead)
                        iTotal += iRead
                        ' iTotal is cumulative, so handlers get the bytes written so far, not the
                        ' size of this chunk.
                        RaiseEvent AmountDownloadedChanged(iTotal)
                        iRead = Remote.Read(Buffer, 0, Buffer.Length)
                    Loop
                End Using
            End Using
        Catch ex As Exception
            ' Exit Sub keeps FileDownloadComplete from also being raised; failures in the request,
            ' the response, opening the file or any read or write all arrive here.
            RaiseEvent FileDownloadFailed(ex)
            Exit Sub
        End Try
        ' Raised only after both Using blocks have closed the streams, so the file is complete and
        ' closed when handlers run.
        RaiseEvent FileDownloadComplete()
    End Sub

    ' Gives a size in bytes as a person reads it.
    Public Shared Function FormatFileSize(ByVal iSize As Long) As String
        If iSize < 1024 Then Return iSize & " bytes"
        ' Example: 100000 / 1024 = 97.65625, which formats as "97.66 KB".
        If iSize < 1024 ^ 2 Then Return (iSize / 1024).ToString("0.00") & " KB"
        If iSize < 1024 ^ 3 Then Return (iSize / 1024 ^ 2).ToString("0.00") & " MB"
        Return (iSize / 1024 ^ 3).ToString("0.00") & " GB"
    End Function
End Class
