' Checks for an application update in the background and, when one is available, brings up the
' update form over the dashboard. CheckAppUpdate starts the worker, DoWork replaces AppUpdate with
' the fetched data, and the completion handler reads it to decide whether to show the form.
Imports System.ComponentModel

Module AppUpdateWorker
    Public AppUpdate As AppUpdateInfo
    Private WithEvents UpdateWorker As New BackgroundWorker

    Public Sub CheckAppUpdate()
        If NetworkManager.NetworkState <> NetStates.Online Then Exit Sub
        ' Skipped while a check is running, so overlapping calls start only one check.
        If Not UpdateWorker.IsBusy Then UpdateWorker.RunWorkerAsync()
    End Sub

    Private Sub AppUpdateWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles UpdateWorker.DoWork
        AppUpdate = New AppUpdateInfo(NetworkManager.ReadFromUrl(New UrlArg(My.Resources.ApiKeys.AppUpdateUrl, NoticeCentre.NoticeCategory.AppUpdateData, True)))
    End Sub

    Private Sub AppUpdateWorker_RunWorkerComplete(sender As Object, e As RunWorkerCompletedEventArgs) Handles UpdateWorker.RunWorkerCompleted
        ' A failed fetch or size request leaves AppUpdate as it was, so the check ends here.
        If e.Error IsNot Nothing OrElse Not AppUpdate.IsAvailable Then Exit Sub
        ' An update form that is already open is brought to the front instead of being opened a
        ' second time.
        If FrmUpdate.Visible Then
            FrmUpdate.Activate()
        Else
            FrmUpdate.ShowDialog(FrmDashboard)
        End If
    End Sub
End Module
