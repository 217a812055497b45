''' <summary>
''' Downloads one file while showing a progress bar and status label, taking the URL, target path
''' and message from frmIndex. Showing the form calls Download, which removes any existing target
''' file and starts WebFileDownloader; its events then size the bar, advance it, and close the form
''' on completion or failure. All three exit paths here set frmIndex.frmDownloaderClosed to True,
''' which Download first resets to False.
''' </summary>
Public Class frmDownloader

    Private WithEvents _Downloader As WebFileDownloader

    Public Sub Download()
        frmIndex.frmDownloaderClosed = False
        lblDownloadInfo.Text = frmIndex.DownloaderMessage
        lblProgress.Text = String.Empty
        txtURL.Text = frmIndex.URL
        txtDownloadTo.Text = frmIndex.Filename

        Try
            If IO.File.Exists(txtDownloadTo.Text) Then
                IO.File.Delete(txtDownloadTo.Text)
            End If

            _Downloader = New WebFileDownloader

            _Downloader.DownloadFileWithProgress(txtURL.Text, txtDownloadTo.Text)
        Catch ex As Exception
            ' Exceptions thrown by the delete or the start of the download end here.
            MessageBox.Show("Error: " & ex.Message)
            frmIndex.frmDownloaderClosed = True
            Me.Close()
        End Try
    End Sub

    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) _
    Handles _Downloader.FileDownloadSizeObtained
        Me.ProgBar.Value = 0
        ' An unknown size (-1) or one above Int32.MaxValue is kept within the bar's range.
        Me.ProgBar.Maximum = Convert.ToInt32(Math.Min(Math.Max(iFileSize, 0), Integer.MaxValue))
    End Sub

    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete
        ' Fills the bar even when an unknown size left Maximum at 0.
        Me.ProgBar.Value = Me.ProgBar.Maximum
        frmIndex.frmDownloaderClosed = True
        Me.Close()
    End Sub

    Private Sub _Downloader_FileDownloadFailed(ByVal ex As System.Exception) _
    Handles _Downloader.FileDownloadFailed
        MessageBox.Show("An error has occurred during download: " & ex.Message)
        frmIndex.frmDownloaderClosed = True
        Me.Close()
    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) _
    Handles _Downloader.AmountDownloadedChanged
        ' Setting Value above Maximum throws, so progress is clamped: with Maximum 1000, a
        ' progress of 1200 shows 1000.
        Me.ProgBar.Value = Convert.ToInt32(Math.Min(iNewProgress, Me.ProgBar.Maximum))
        Me.lblProgress.Text = WebFileDownloader.FormatFileSize(iNewProgress) & _
            " of " & WebFileDownloader.FormatFileSize(Me.ProgBar.Maximum) & " downloaded"

        ' Processes pending window messages so the bar and label repaint between events.
        Application.DoEvents()
    End Sub

    Private Sub frmDownloader_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Starting from Shown means the form is visible before the download begins.
        Download()
    End Sub
End Class
