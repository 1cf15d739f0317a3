Imports System.ComponentModel
Imports System.Net
Imports System.IO

Module ServerNoticeWorker


    Private WithEvents NoticeWorker As New BackgroundWorker

    Public Sub UpdateServerNotice()
        ' A call made while a fetch is already running is dropped, not queued. Nothing is fetched
        ' unless the network state is Online.
        If NetworkManager.NetworkState = NetStates.Online AndAlso Not NoticeWorker.IsBusy Then
            NoticeWorker.RunWorkerAsync()
        End If
    End Sub
    Private Sub NoticeWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles NoticeWorker.DoWork
        Try
            Dim request As HttpWebRequest = DirectCast(HttpWebRequest.Create(My.Resources.ApiKeys.ServerNoticeUrl), HttpWebRequest)

            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

            Dim reader As New StreamReader(response.GetResponseStream())

            e.Result = reader.ReadToEnd()
            ' Mono frees the connection only when the response is closed; with two left open, every
            ' later request to the same host waits until it times out.
            response.Close()
        Catch ex As Exception
            ' On any failure the result is "-1", so the completed handler always gets a string to
            ' pass on.
            e.Result = "-1"
        End Try
    End Sub

    Private Sub NoticeWorker_Complete(sender As Object, e As RunWorkerCompletedEventArgs) Handles NoticeWorker.RunWorkerCompleted
        NoticeCentre.NoticeCentreManager.AddServerNotice(e.Result.ToString)
    End Sub
End Module
