<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloader
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents txtDownloadTo As System.Windows.Forms.TextBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents lblDownloadInfo As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDownloader))
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.ProgBar = New System.Windows.Forms.ProgressBar
        Me.txtDownloadTo = New System.Windows.Forms.TextBox
        Me.lblProgress = New System.Windows.Forms.Label
        Me.lblDownloadInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtURL
        '
        Me.txtURL.Enabled = False
        Me.txtURL.Location = New System.Drawing.Point(12, 25)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(376, 20)
        Me.txtURL.TabIndex = 0
        Me.txtURL.Text = "Type URL Here"
        Me.txtURL.UseWaitCursor = True
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(12, 83)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(376, 16)
        Me.ProgBar.TabIndex = 1
        Me.ProgBar.UseWaitCursor = True
        '
        'txtDownloadTo
        '
        Me.txtDownloadTo.Enabled = False
        Me.txtDownloadTo.Location = New System.Drawing.Point(12, 51)
        Me.txtDownloadTo.Name = "txtDownloadTo"
        Me.txtDownloadTo.Size = New System.Drawing.Size(376, 20)
        Me.txtDownloadTo.TabIndex = 1
        Me.txtDownloadTo.UseWaitCursor = True
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(12, 107)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(272, 16)
        Me.lblProgress.TabIndex = 8
        Me.lblProgress.Text = "#Progress"
        Me.lblProgress.UseWaitCursor = True
        '
        'lblDownloadInfo
        '
        Me.lblDownloadInfo.AutoSize = True
        Me.lblDownloadInfo.Location = New System.Drawing.Point(12, 9)
        Me.lblDownloadInfo.Name = "lblDownloadInfo"
        Me.lblDownloadInfo.Size = New System.Drawing.Size(103, 13)
        Me.lblDownloadInfo.TabIndex = 9
        Me.lblDownloadInfo.Text = "Now Downloading..."
        Me.lblDownloadInfo.UseWaitCursor = True
        '
        'frmDownloader
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(403, 133)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDownloadInfo)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.txtDownloadTo)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.txtURL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDownloader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ServerCrafter Downloader"
        Me.UseWaitCursor = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
