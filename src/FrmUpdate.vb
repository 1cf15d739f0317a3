Public Class FrmUpdate
    Private Sub FrmUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs on every ShowDialog, so a later check shows its own version.
        LblVersion.Text = "새 버전: " & AppUpdate.Version
        LblFileSize.Text = "파일 크기: " & AppUpdate.FileSizeString
        TxtSummary.Text = AppUpdate.Summary
    End Sub

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click
        ' The default browser downloads the file that matches this process's bitness.
        Process.Start(AppUpdate.DownloadUrl)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
