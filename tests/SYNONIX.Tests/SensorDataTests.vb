''' <summary>
''' Checks how the sensor feed reaches SensorDataManager's datasets and the dashboard: the first
''' load, a later download since the last reading, an out-of-range reading, and the cache used when
''' a download fails. The last two tests check grade breakpoints and the URLs each feed asks for,
''' without any server. Each load test writes sensor.csv, starts the dashboard with
''' UiThread.StartDashboard and asserts on the UI thread. StandInServer answers the feed from the
''' last rows of that file, or with average from minute buckets aligned to UTC.
''' </summary>
Public Class SensorDataTests
    <Fact>
    Public Sub StartShowsLatestReadingAverageGradeAndCharts()
        Dim t As Date = StandIn.ThisMinute
        ' 119 readings ending one minute before t plus one at t gives 120 rows; the last one,
        ' PM2.5 30 and PM10 60, is the reading the labels show.
        StandIn.Write("sensor.csv", StandIn.SensorReadings(119, t.AddMinutes(-1)) & StandIn.Reading(t, "30", "60"))
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()

        UiThread.Run(Sub()
                         Assert.Equal("30", dashboard.LblPm25.Text)
                         Assert.Equal("60", dashboard.LblPm10.Text)
                         Assert.Equal("1.5", dashboard.LblTemperature.Text)
                         Assert.Contains(SensorDataManager.DataRealtime.LastDisplayTime, dashboard.LblMeasuredTime.Text)
                         ' The grade follows the hour's average (10.3 and 20.7: grade 2), not the last reading.
                         Assert.Equal(AirQualityManager.AqiMessages(2), dashboard.LblPm25Grade.Text)
                         Assert.Equal(AirQualityManager.AqiMessages(2), dashboard.LblPm10Grade.Text)
                         Assert.NotNull(dashboard.PbxPm25.Image)
                         Assert.Equal(3, dashboard.ChartRealtime.Series.Count)
                         ' One chart value and one X label per row, all 120.
                         Assert.Equal(120, dashboard.ChartRealtime.Series(0).Values.Count)
                         Assert.Equal(120, dashboard.ChartRealtime.AxisX(0).Labels.Count)
                         Assert.NotEmpty(dashboard.ChartDaily.Series(0).Values)
                         Assert.NotEmpty(dashboard.ChartWeekly.Series(0).Values)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TabsSwitchPanelsAndFollowTheMouse()
        StandIn.Write("sensor.csv", StandIn.SensorReadings(5, StandIn.ThisMinute))
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()
        UiThread.Run(Sub()
                         ' Raise calls the control's protected handler by name, as a click or
                         ' mouse entry would.
                         UiThread.Raise(dashboard.TabWeather.LblText, "OnClick")
                         Assert.True(dashboard.PnlWeather.Visible)
                         Assert.False(dashboard.PnlSensor.Visible)
                         UiThread.Raise(dashboard.TabStats, "OnMouseEnter")
                         Assert.Equal(Color.Black, dashboard.TabStats.LblText.ForeColor)
                         ' Leaving the tab for the header strip turns its text back to gray.
                         UiThread.Raise(dashboard.PnlTabHeader, "OnMouseEnter")
                         Assert.Equal(Color.Gray, dashboard.TabStats.LblText.ForeColor)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SinceLastDownloadAddsNewReadings()
        Dim t As Date = StandIn.ThisMinute
        ' The dashboard starts with 120 readings ending at t-3; the two written after it, at t-2
        ' and t-1, are all that the later download can add.
        Dim csv As String = StandIn.SensorReadings(120, t.AddMinutes(-3))
        StandIn.Write("sensor.csv", csv)
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()
        StandIn.Write("sensor.csv", csv & StandIn.Reading(t.AddMinutes(-2), "12.5", "24") & StandIn.Reading(t.AddMinutes(-1), "13", "26"))

        ' The feed's decimal point holds where the comma is the decimal separator.
        Dim culture As Globalization.CultureInfo = Globalization.CultureInfo.DefaultThreadCurrentCulture
        ' Under de-DE the comma is the decimal separator, so "12.5" read with the current culture
        ' would come out wrong; the old default is restored in Finally for later tests.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            UiThread.Run(Sub() SensorDataWorker.DownloadSensorData(SensorFeed.Realtime))
            UiThread.WaitForSensorJobs()
        Finally
            Globalization.CultureInfo.DefaultThreadCurrentCulture = culture
        End Try
        UiThread.Run(Sub()
                         Dim realtime As SensorDataset = SensorDataManager.DataRealtime
                         ' 120 plus 2 new readings is kept at the limit by dropping the oldest, so
                         ' the new values sit at indexes 118 and 119.
                         Assert.Equal(SensorDataManager.RealtimeLimit, realtime.Count)
                         Assert.Equal({12.5, 13.0}, realtime.PM25.Skip(118))
                         Assert.Equal("13", dashboard.LblPm25.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OverLimitReadingIsAGapAndTheDashboardKeepsThePrevious()
        Dim t As Date = StandIn.ThisMinute
        ' Ten readings, then an eleventh at t with PM2.5 1200, which is index 10 in the chart
        ' values.
        StandIn.Write("sensor.csv", StandIn.SensorReadings(10, t.AddMinutes(-1)) & StandIn.Reading(t, "1200", "40"))
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()
        UiThread.Run(Sub()
                         Assert.True(Double.IsNaN(CDbl(dashboard.ChartRealtime.Series(0).Values(10))))
                         ' PM10 is a gap too even though 40 is in range, so the whole reading is
                         ' dropped; a NaN breaks the chart line.
                         Assert.True(Double.IsNaN(CDbl(dashboard.ChartRealtime.Series(1).Values(10))))
                         Assert.Equal("10", dashboard.LblPm25.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub FailedDownloadFillsFromCacheAndWithoutCacheRaisesNotice()
        Dim t As Date = StandIn.ThisMinute
        ' Replace empties the PM2.5 cell of each row holding 10 and 20, and the server writes an
        ' empty cell as null, so PM2.5 becomes NaN while PM10 keeps 20.
        StandIn.Write("sensor.csv", StandIn.SensorReadings(5, t.AddMinutes(-1)).Replace(",10,20,", ",,20,") & StandIn.Reading(t, "30", "60"))
        UiThread.StartDashboard()
        Dim cache As String = SensorDataManager.CachePath(SensorFeed.Realtime)
        ' The cache holding t's minute shows that the full download, including the last reading,
        ' was written to disk.
        UiThread.WaitUntil(Function() File.Exists(cache) AndAlso File.ReadAllText(cache).Contains($"{t:yyyy-MM-dd'T'HH:mm}"))

        ' Without sensor.csv the feed answers 404, so the six readings must come from the cache.
        StandIn.Remove("sensor.csv")
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()
        UiThread.Run(Sub()
                         Assert.Equal(6, SensorDataManager.DataRealtime.Count)
                         Assert.True(Double.IsNaN(SensorDataManager.DataRealtime.PM25(0)))
                         Assert.Equal(20.0, SensorDataManager.DataRealtime.PM10(0))
                         Assert.Equal("30", dashboard.LblPm25.Text)
                     End Sub)

        ' Offline, a cache file that another program holds is a failed read.
        UiThread.Run(Sub() NoticeCentre.NoticeCentreManager.RemoveNotice(NoticeCentre.NoticeCategory.SensorApiRealtime))
        NetworkManager.NetworkState = NetStates.Offline
        Try
            ' FileShare.None keeps the cache file from being opened anywhere else while this
            ' stream is open.
            Using lock As New FileStream(cache, FileMode.Open, FileAccess.Read, FileShare.None)
                UiThread.Run(Sub() SensorDataWorker.DownloadSensorData(SensorFeed.Realtime))
                UiThread.WaitForSensorJobs()
            End Using
        Finally
            NetworkManager.NetworkState = NetStates.Online
        End Try
        Assert.NotNull(NoticeCentre.NoticeCentreManager.GetNotice(NoticeCentre.NoticeCategory.SensorApiRealtime))

        ' With every feed's cache gone and sensor.csv still missing, the next start has nothing to
        ' load.
        For Each feed As SensorFeed In {SensorFeed.Realtime, SensorFeed.DailyAverage, SensorFeed.WeeklyAverage}
            File.Delete(SensorDataManager.CachePath(feed))
        Next
        dashboard = UiThread.StartDashboard()
        UiThread.Run(Sub()
                         Assert.True(SensorDataManager.DataRealtime.IsEmpty)
                         Assert.NotNull(NoticeCentre.NoticeCentreManager.GetNotice(NoticeCentre.NoticeCategory.SensorApiRealtime))
                         Assert.Equal("-", dashboard.LblPm25.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub GradesFollowTheBreakpoints()
        ' NaN gives grade 0. The PM2.5 step between grades 1 and 2 lies between 8 and 8.5, and for
        ' PM10 the step from 6 to 7 lies between 150 and 151.
        Assert.Equal(0, AirQualityManager.GetAqiFromPm(Double.NaN, PmDataType.Pm25))
        Assert.Equal(1, AirQualityManager.GetAqiFromPm(8, PmDataType.Pm25))
        Assert.Equal(2, AirQualityManager.GetAqiFromPm(8.5, PmDataType.Pm25))
        Assert.Equal(7, AirQualityManager.GetAqiFromPm(76, PmDataType.Pm25))
        Assert.Equal(6, AirQualityManager.GetAqiFromPm(150, PmDataType.Pm10))
        Assert.Equal(7, AirQualityManager.GetAqiFromPm(151, PmDataType.Pm10))
    End Sub

    <Fact>
    Public Sub AverageFeedsAskForTheirSpan()
        ' A full download asks for RealtimeLimit rows, and a download since the last reading
        ' leaves results empty. Average is in minutes: 1440 is one day and 10080 is seven days.
        Assert.EndsWith("&results=" & SensorDataManager.RealtimeLimit, SensorDataManager.DataUrlBuilder(SensorDataManager.DataUpdateType.Full, SensorFeed.Realtime))
        Assert.EndsWith("&average=1440&results=", SensorDataManager.DataUrlBuilder(SensorDataManager.DataUpdateType.Since, SensorFeed.DailyAverage))
        Assert.EndsWith("&average=10080&results=" & SensorDataManager.WeeklyLimit, SensorDataManager.DataUrlBuilder(SensorDataManager.DataUpdateType.Full, SensorFeed.WeeklyAverage))
    End Sub
End Class
