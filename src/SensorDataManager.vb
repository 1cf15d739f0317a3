''' <summary>
''' The three sensor datasets, and what the workers ask of them by feed.
''' </summary>
Friend Module SensorDataManager
    Public Enum DataUpdateType
        Full
        Since
    End Enum

    ' Readings each feed keeps: two hours of minutes, a month of days, a quarter of weeks.
    Public Const RealtimeLimit As Integer = 120
    Public Const DailyLimit As Integer = 30
    Public Const WeeklyLimit As Integer = 13

    ' Minutes in one step of each feed; the daily and weekly feeds are averaged over their step.
    Private Const RealtimeStep As Integer = 1
    Private Const DailyStep As Integer = 1440
    Private Const WeeklyStep As Integer = 10080

    Public ReadOnly DataRealtime As New SensorDataset(SensorFeed.Realtime)
    Public ReadOnly DataDaily As New SensorDataset(SensorFeed.DailyAverage)
    Public ReadOnly DataWeekly As New SensorDataset(SensorFeed.WeeklyAverage)

    Public Function GetDataset(feed As SensorFeed) As SensorDataset
        Select Case feed
            Case SensorFeed.DailyAverage
                Return DataDaily
            Case SensorFeed.WeeklyAverage
                Return DataWeekly
            Case Else
                Return DataRealtime
        End Select
    End Function

    Public Function DatasetLimit(feed As SensorFeed) As Integer
        Select Case feed
            Case SensorFeed.DailyAverage
                Return DailyLimit
            Case SensorFeed.WeeklyAverage
                Return WeeklyLimit
            Case Else
                Return RealtimeLimit
        End Select
    End Function

    Private Function StepMinutes(feed As SensorFeed) As Integer
        Select Case feed
            Case SensorFeed.DailyAverage
                Return DailyStep
            Case SensorFeed.WeeklyAverage
                Return WeeklyStep
            Case Else
                Return RealtimeStep
        End Select
    End Function

    ''' <summary>
    ''' A Full address asks for the feed's limit; a Since address ends at "results=", where the
    ''' caller appends the number of steps since the last reading.
    ''' </summary>
    Public Function DataUrlBuilder(updateType As DataUpdateType, feed As SensorFeed) As String
        Dim url As String = $"{My.Resources.ApiKeys.SensorApiUrl}{My.Resources.ApiKeys.SensorChannelId}/feeds.json?api_key={My.Resources.ApiKeys.SensorReadKey}"
        If feed <> SensorFeed.Realtime Then url &= "&average=" & StepMinutes(feed)
        url &= "&results="
        If updateType = DataUpdateType.Full Then url &= DatasetLimit(feed)
        Return url
    End Function

    Public Function DatasetIsEmpty(feed As SensorFeed) As Boolean
        Return GetDataset(feed).IsEmpty
    End Function

    Public Function DatasetCount(feed As SensorFeed) As Integer
        Return GetDataset(feed).Count
    End Function

    Public Function GetDatasetEntry(i As Integer, feed As SensorFeed) As SensorDataEntry
        Return GetDataset(feed).GetEntry(i)
    End Function

    Public Sub AddDatasetEntry(entry As SensorDataEntry, feed As SensorFeed)
        GetDataset(feed).AddEntry(entry)
    End Sub

    Public Function IsExistingTime(time As String, feed As SensorFeed) As Boolean
        Return GetDataset(feed).TimeCreated.Contains(time)
    End Function

    ''' <summary>
    ''' Steps of the feed (minutes, days or weeks) since its last reading, rounded up.
    ''' </summary>
    Public Function IntervalSinceUpdate(feed As SensorFeed) As Integer
        Dim elapsed As TimeSpan = Date.UtcNow - GetDataset(feed).LastSourceTime.ToUniversalTime
        Return CInt(Math.Ceiling(elapsed.TotalMinutes / StepMinutes(feed)))
    End Function

    ''' <summary>
    ''' The feed's cache file, in the temp folder beside the weather cache.
    ''' </summary>
    Public Function CachePath(feed As SensorFeed) As String
        Return IO.Path.GetTempPath() & $"\Gonggi-Cached-{feed}.json"
    End Function
End Module
