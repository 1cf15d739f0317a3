' Looks up a street address for the latest realtime sensor position on a background thread and
' shows it on the dashboard. UpdateAddress starts the worker only when online. GetAddress fills
' AddressManager.LastAddress off the UI thread. The completion handler then refreshes the address
' text and the notices on the UI thread.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Friend Module AddressWorker
#Region "Threaded network calls"
    '---------------------
    '---threaded network functions for address lookup
    '---------------------
    Private WithEvents AddressWorker As New BackgroundWorker
    Public Sub UpdateAddress()
        If NetworkManager.NetworkState = NetStates.Online Then
            ' RunWorkerAsync throws while a lookup is still running, so this must not be called
            ' again before the previous lookup completes.
            AddressWorker.RunWorkerAsync()
        Else
            AddressManager.LastAddress = Nothing
            FrmDashboard.SetAddressText()
        End If
    End Sub
    Private Sub GetAddress(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles AddressWorker.DoWork
        Try
            Dim response As String = NetworkManager.ReadFromUrl(New UrlArg($"{My.Resources.ApiKeys.GeocodeUrl}?latlng={SensorDataManager.DataRealtime.Latitude.Last},{SensorDataManager.DataRealtime.Longitude.Last}&key={My.Resources.ApiKeys.MapsApiKey}", NoticeCentre.NoticeCategory.GoogleApi, True))
            ' ReadFromUrl answers a failed request with an empty string.
            If response = "" Then GoTo ExceptionExit
            ' Takes the first formatted_address value in the response. A response without one
            ' leaves the previous LastAddress in place.
            Dim rMatch As Match = Regex.Match(response, "(?<=""formatted_address"" : "").+?(?="",)")
            If rMatch.Success Then AddressManager.LastAddress = rMatch.Value
        Catch
            GoTo ExceptionExit
        End Try
        ' Jumps past the label, so only an empty response or an exception clears the address.
        Return
ExceptionExit:
        AddressManager.LastAddress = Nothing
    End Sub
    Private Sub WorkerAddress_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles AddressWorker.RunWorkerCompleted
        FrmDashboard.SetAddressText()
        NoticeCentre.NoticeCentreManager.UpdateNoticeUi()
    End Sub
#End Region
End Module
