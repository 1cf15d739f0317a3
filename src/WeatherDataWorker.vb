' Fetches the weather forecast on a background worker, falling back to a copy cached in the temp
' folder when offline or when the download comes back empty. DownloadWeatherData sets the mode in
' useCachedData. DoWork parses the RSS-shaped XML into WeatherManager.DataWeather and saves
' freshly downloaded text as the new cache. The completion handler then refreshes or hides the
' dashboard's weather controls based on what was stored.
Imports System.ComponentModel
Imports System.Xml
Imports System.IO

Module WeatherDataWorker
    Private WithEvents WeatherWorker As New BackgroundWorker
    ''' <summary>
    ''' Set before each run and read by DoWork, which also sets it when it falls back to the cached
    ''' file; it decides both whether the text is written to the cache and whether past entries are
    ''' filtered out.
    ''' </summary>
    Private useCachedData As Boolean

    Public Sub DownloadWeatherData()
        ' A request that arrives while a download is running is dropped, not queued, and leaves
        ' the running download's mode as it is.
        If WeatherWorker.IsBusy Then Exit Sub
        useCachedData = NetworkManager.NetworkState = NetStates.Offline
        WeatherWorker.RunWorkerAsync()
    End Sub

    Private Sub DownloadWeather(sender As Object, e As DoWorkEventArgs) Handles WeatherWorker.DoWork
        Dim cachedLocation As String = Path.GetTempPath() & "\Gonggi-Cached-Weather.json"
        Dim weatherApi As String = String.Empty
        If Not useCachedData Then weatherApi = NetworkManager.ReadFromUrl(New UrlArg(My.Resources.ApiKeys.WeatherUrl, NoticeCentre.NoticeCategory.WeatherApi, True))
        ' Covers both the offline case, where no request is made, and an empty response.
        If String.IsNullOrEmpty(weatherApi) Then
            If File.Exists(cachedLocation) Then
                weatherApi = File.ReadAllText(cachedLocation)
                useCachedData = True
            Else
                ' Cleanup Weather
                NoticeCentre.NoticeCentreManager.AddNotice(NoticeCentre.NoticeCategory.WeatherApi, True, Nothing, False)
                WeatherManager.DataWeather.Cleanup()
                Return
            End If
        End If
        Dim xmlWeather As New XmlDocument
        xmlWeather.XmlResolver = Nothing
        xmlWeather.LoadXml(weatherApi)
        ' Parsing and locating the body come before the cache write, so text that fails here never
        ' replaces the cached copy.
        Dim rssBody As XmlNode = xmlWeather("rss")("channel")("item")("description")("body")
        If Not useCachedData Then My.Computer.FileSystem.WriteAllText(cachedLocation, weatherApi, False)

        WeatherManager.DataWeather.SetLastUpdate(xmlWeather("rss")("channel")("item")("description")("header")("tm").InnerText)
        WeatherManager.DataWeather.Clear()
        For Each dataEntry As XmlNode In rssBody.ChildNodes
            Dim weatherEntry As New WeatherEntry(
                dataEntry("day").InnerText, dataEntry("hour").InnerText,
                dataEntry("temp").InnerText, dataEntry("wfKor").InnerText,
                dataEntry("pop").InnerText, dataEntry("ws").InnerText,
                dataEntry("wdKor").InnerText, dataEntry("reh").InnerText)
            ' Cached entries at or before the current KST time are dropped; with entries at 09:00
            ' and 12:00 and a time of 10:30, only the 12:00 entry is kept.
            If useCachedData AndAlso weatherEntry.SourceDate <= WeatherManager.CurrentKst() Then Continue For
            WeatherManager.DataWeather.Add(weatherEntry)
        Next
    End Sub

    Private Sub WorkerUpdateWeather_RunWorkerComplete(sender As Object, e As RunWorkerCompletedEventArgs) Handles WeatherWorker.RunWorkerCompleted
        ' Text that failed to parse is a failed download, though the data before it stays shown.
        If e.Error IsNot Nothing Then NoticeCentre.NoticeCentreManager.AddNotice(NoticeCentre.NoticeCategory.WeatherApi, True, Nothing, False)
        If WeatherManager.DataWeather.HasData() Then
            FrmDashboard.UpdateWeatherDisplay()
            FrmDashboard.UpdateWeatherChart()
            FrmDashboard.UpdateDateStatus(FrmDashboard.DateStatus.Weather)
            If Not WeatherManager.WeatherControlsVisible Then WeatherManager.WeatherControlsVisible = True
            ' The icon is updated only when this handler turns it on; an icon that is already
            ' showing is not updated here.
            If My.Settings.WeatherIconVisibility And Not FrmDashboard.WeatherIcon.Visible Then
                FrmDashboard.UpdateWeatherIcon()
                FrmDashboard.WeatherIcon.Visible = True
            End If
        Else
            WeatherManager.WeatherControlsVisible = False
            FrmDashboard.WeatherIcon.Visible = False
        End If
        ' Runs in every outcome, so notices added by either the worker or this handler reach the
        ' UI.
        NoticeCentre.NoticeCentreManager.UpdateNoticeUi()
    End Sub
End Module
