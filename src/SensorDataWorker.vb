' Downloads or loads sensor feed data on a background thread, parses it into SensorDataManager and
' refreshes the dashboard afterwards. Requests go into jobQueue and run one at a time: the head
' job runs, and RunWorkerCompleted handles it, removes it and starts the next. DoWork and the
' completion handler share jsonData. Besides JSON, it carries an empty string for failure and "-1"
' for a download that found no entries for a dataset already holding data.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Friend Module SensorDataWorker
    ''' <summary>
    ''' Until this is set, a finished job completes the dashboard's form load instead of updating
    ''' charts.
    ''' </summary>
    Public isDashboardInitialised As Boolean = False
#Region "Sensor data worker"
    Private WithEvents SensorDataWorker As New BackgroundWorker
    Private jsonData As String = String.Empty
    ''' <summary>
    ''' The job at index 0 is the one running; it stays in the list until its completion handler has
    ''' finished reading it.
    ''' </summary>
    Private jobQueue As New List(Of DatasetDownloadArgs)

    Public Sub DownloadSensorData(_selectedDataset As SensorFeed, Optional _downloadType As DatasetDownloadArgs.DownloadTypes = DatasetDownloadArgs.DownloadTypes.SinceLast)
        ' While offline, every request becomes a cache read whatever type was asked for.
        jobQueue.Add(New DatasetDownloadArgs(_selectedDataset, If(NetworkManager.NetworkState = NetStates.Offline, DatasetDownloadArgs.DownloadTypes.Cache, _downloadType)))
        ' Only a job entering an empty queue starts the worker here; later jobs wait for
        ' RunWorkerCompleted to start them.
        If jobQueue.Count = 1 Then SensorDataWorker.RunWorkerAsync(jobQueue(0))
    End Sub

    Private Sub SensorDataWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles SensorDataWorker.DoWork
        DownloadJson(e.Argument)
    End Sub

    ''' <summary>
    ''' Fills jsonData for one job, falling back by calling itself with another type, then parses
    ''' it. SinceLast becomes Full when the dataset is empty or more time has passed than its limit.
    ''' Full becomes Cache when the download returns nothing.
    ''' </summary>
    Private Sub DownloadJson(args As DatasetDownloadArgs)

        Select Case args.DownloadType
            Case DatasetDownloadArgs.DownloadTypes.Full
                jsonData = NetworkManager.ReadFromUrl(New UrlArg(SensorDataManager.DataUrlBuilder(SensorDataManager.DataUpdateType.Full, args.SelectedDataset), args.GetNoticeCategory(), True))
                If String.IsNullOrEmpty(jsonData) Then
                    DownloadJson(New DatasetDownloadArgs(args.SelectedDataset, DatasetDownloadArgs.DownloadTypes.Cache))
                    Return
                End If
            Case DatasetDownloadArgs.DownloadTypes.SinceLast
                If SensorDataManager.DatasetIsEmpty(args.SelectedDataset) Then DownloadJson(New DatasetDownloadArgs(args.SelectedDataset, DatasetDownloadArgs.DownloadTypes.Full)) : Return
                Dim interval As Integer = SensorDataManager.IntervalSinceUpdate(args.SelectedDataset)
                If interval > SensorDataManager.DatasetLimit(args.SelectedDataset) Then DownloadJson(New DatasetDownloadArgs(args.SelectedDataset, DatasetDownloadArgs.DownloadTypes.Full)) : Return
                ' The interval since the last update is appended to the Since URL, so only newer
                ' entries are requested.
                jsonData = NetworkManager.ReadFromUrl(New UrlArg(SensorDataManager.DataUrlBuilder(SensorDataManager.DataUpdateType.Since, args.SelectedDataset) & interval, args.GetNoticeCategory(), True))
                ' Returns without parsing; while online, the empty jsonData is then reported as a
                ' failure by the completion handler.
                If String.IsNullOrEmpty(jsonData) Then Return
            Case DatasetDownloadArgs.DownloadTypes.Cache
                ' With no cache file, jsonData is left untouched.
                If File.Exists(SensorDataManager.CachePath(args.SelectedDataset)) Then jsonData = My.Computer.FileSystem.ReadAllText(SensorDataManager.CachePath(args.SelectedDataset))
        End Select

        ParseJson(args.SelectedDataset)
    End Sub

    Private Sub ParseJson(selectedDataSet As SensorFeed)
        ' Everything before the feeds array is cut off, so earlier metadata objects are not taken
        ' for entries.
        Dim m As Match = Regex.Match(jsonData, "(},|{)""feeds"":")  'finding index of required entries
        If Not m.Success Then
            jsonData = String.Empty
            Return
        End If
        jsonData = jsonData.Remove(0, m.Index)  'trimming json data
        Dim sMatches As MatchCollection = Regex.Matches(jsonData, "{[^}]+}")
        If sMatches.Count = 0 Then
            ' With no entries, an empty dataset counts as a failure; otherwise "-1" tells the
            ' completion handler there is nothing new to cache.
            jsonData = If(SensorDataManager.DatasetIsEmpty(selectedDataSet), String.Empty, "-1")
            Return
        End If

        For Each sMatch As Match In sMatches
            Dim sEntry As New SensorDataEntry
            ' created_at is captured as field "c" and fieldN as digit N; for example
            ' "field2":"18.4" gives field "2" and value "18.4". Values that are not plain signed
            ' numbers do not match, so those properties keep their defaults.
            Dim fMatches As MatchCollection = Regex.Matches(sMatch.Value, "(""(?<field>c)reated_at"":""(?<value>[^""]+)""|""field(?<field>\d)"":""(?<value>-?(\d+|\d+\.\d+))"")")

            For Each fMatch As Match In fMatches
                Dim val As String = fMatch.Groups("value").Value
                Select Case fMatch.Groups("field").Value
                    Case "c"
                        ' A timestamp already stored skips only this field, so DateTime stays
                        ' empty and the entry is dropped after the loop.
                        If SensorDataManager.IsExistingTime(val, selectedDataSet) Then Continue For
                        sEntry.FieldDate(val)
                    Case "1"
                        Dim parsedVal As Double
                        ' The feed writes a decimal point whatever the local culture. A failed parse
                        ' stores 0, not NaN.
                        Double.TryParse(val, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, parsedVal)
                        ' Feeds at or after DailyAverage in the enum order are rounded to three
                        ' decimals.
                        sEntry.Field1(If(selectedDataSet >= SensorFeed.DailyAverage, Math.Round(parsedVal, 3), parsedVal))
                    Case "2"
                        Dim parsedVal As Double
                        Double.TryParse(val, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, parsedVal)
                        sEntry.Field2(If(selectedDataSet >= SensorFeed.DailyAverage, Math.Round(parsedVal, 3), parsedVal))
                    Case "3"
                        Dim parsedVal As Double
                        Double.TryParse(val, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, parsedVal)
                        sEntry.Field3(If(selectedDataSet >= SensorFeed.DailyAverage, Math.Round(parsedVal, 3), parsedVal))
                    Case "4"
                        sEntry.Field4(val)
                    Case "5"
                        sEntry.Field5(val)
                End Select
            Next

            ' Only entries carrying a new timestamp are stored.
            If Not String.IsNullOrEmpty(sEntry.DateTime) Then SensorDataManager.AddDatasetEntry(sEntry, selectedDataSet)
        Next
    End Sub

    Private Sub SensorDataWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SensorDataWorker.RunWorkerCompleted
        ' A job that threw is a failure whatever jsonData holds, so no partial cache is written.
        If e.Error IsNot Nothing OrElse (String.IsNullOrEmpty(jsonData) AndAlso NetworkManager.NetworkState = NetStates.Online) Then
            ' Realtime and DailyAverage failures share the realtime notice. WeeklyAverage has its
            ' own notice, and other feeds raise none.
            If jobQueue(0).SelectedDataset = SensorFeed.Realtime OrElse jobQueue(0).SelectedDataset = SensorFeed.DailyAverage Then
                NoticeCentre.NoticeCentreManager.AddNotice(NoticeCentre.NoticeCategory.SensorApiRealtime, False, Nothing, False)
            ElseIf jobQueue(0).SelectedDataset = SensorFeed.WeeklyAverage Then
                NoticeCentre.NoticeCentreManager.AddNotice(NoticeCentre.NoticeCategory.SensorApiWeekly, False, Nothing, False)
            End If
        Else
            ' "-1" means nothing new was added, so the cache is not rewritten.
            If Not jsonData = "-1" Then
                WriteSensorCacheWorker.WriteSensorCache(jobQueue(0).SelectedDataset)
            End If
            NoticeCentre.NoticeCentreManager.UpdateNoticeUi()
        End If
        ' Cleared so the next job starts from empty.
        jsonData = String.Empty
        If Not isDashboardInitialised Then
            FrmDashboard.FinishFormLoad()
        Else
            ' Every feed redraws its charts; only Realtime also refreshes the dashboard and the
            ' AQI average.
            FrmDashboard.UpdateSensorCharts(jobQueue(0).SelectedDataset)
            If jobQueue(0).SelectedDataset = SensorFeed.Realtime Then
                FrmDashboard.UpdateDashboard()
                AqiCalculation.CalculateAqiAverage()
            End If
        End If

        ' The head is removed only after every use of jobQueue(0) above; the next queued job then
        ' starts.
        jobQueue.RemoveAt(0)
        If jobQueue.Count > 0 Then SensorDataWorker.RunWorkerAsync(jobQueue(0))
    End Sub
#End Region
End Module
