''' <summary>
''' Tests how the weather forecast from the test server reaches the dashboard's forecast columns,
''' chart, status label and tray icon. They also check that a failed download falls back to a cache
''' file, keeping only entries still ahead of Korean time, and that without the cache the controls
''' hide and a notice is raised. LoadWeather writes five sensor readings ending this minute and
''' restarts the dashboard. It then runs one weather download and waits for it, so each test sees a
''' download of its own weather.csv. Every read of forms goes through UiThread, where the shared
''' default forms live.
''' </summary>
Public Class WeatherTests
    ' The first row is the forecast day's 0 o'clock, always past by the time the forecast is
    ' issued; the other two lie two days ahead.
    Private Const Forecast As String = "day,hour,temp,wfKor,pop,ws,wdKor,reh" & vbLf &
        "0,0,5.0,맑음,0,1.0,북,40" & vbLf &
        "2,3,3.0,구름 많음,20,2.4,북서,55" & vbLf &
        "2,24,-2.0,눈,70,3.4,북동,80" & vbLf
    ''' <summary>
    ''' Deleting this file removes the data a failed download falls back to, which the second test
    ''' relies on.
    ''' </summary>
    Private Shared ReadOnly WeatherCache As String = Path.GetTempPath() & "\Gonggi-Cached-Weather.json"

    Private Shared Function LoadWeather() As FrmDashboard
        StandIn.Write("sensor.csv", StandIn.SensorReadings(5, StandIn.ThisMinute))
        Dim dashboard As FrmDashboard = UiThread.StartDashboard()
        ' This first wait lets any weather download begun by the dashboard's start finish, so the
        ' explicit download starts on an idle worker and the next wait covers it.
        UiThread.WaitWhileBusy(GetType(WeatherDataWorker), "WeatherWorker")
        UiThread.Run(Sub() WeatherDataWorker.DownloadWeatherData())
        UiThread.WaitWhileBusy(GetType(WeatherDataWorker), "WeatherWorker")
        Return dashboard
    End Function

    <Fact>
    Public Sub ForecastFillsColumnsChartStatusAndTrayIcon()
        StandIn.Write("weather.csv", Forecast)
        Dim dashboard As FrmDashboard = LoadWeather()
        UiThread.Run(Sub()
                         Dim entries As List(Of WeatherEntry) = WeatherManager.DataWeather
                         Assert.Equal(3, entries.Count)
                         ' Leaving out label columns gives one column per entry, so index 1 is the
                         ' second row: day 2, hour 3.
                         Dim column As WeatherForecastDisplay = dashboard.FlpWeather.Controls.OfType(Of WeatherForecastDisplay).Where(Function(c) Not c.IsLabelControl)(1)
                         Assert.Equal("오전 3시", column.LblHour.Text)
                         ' The expected day text is indexed by whole days between the entry's date
                         ' and Korean today; an entry two days ahead picks index 2, "모레".
                         Assert.Equal({"오늘", "내일", "모레", "12/31"}((entries(1).SourceDate.Date - WeatherManager.CurrentKst.Date).Days), column.LblDay.Text)
                         Assert.Equal("구름 많음", column.LblConditionText.Text)
                         Assert.Equal("3.0 °C", column.LblTemperature.Text)
                         Assert.Equal("20 %", column.LblPrecipitation.Text)
                         Assert.Equal("55 %", column.LblHumidity.Text)
                         Assert.Equal("2.4 m/s", column.LblWindSpeed.Text)
                         Assert.NotNull(column.PbxWindDirection.Image)

                         ' Series 0 holds temperatures and series 1 precipitation chances, in row
                         ' order, including the already past 0 o'clock row.
                         Assert.Equal({5.0, 3.0, -2.0}, dashboard.ChartWeather.Series(0).Values.Cast(Of Double))
                         Assert.Equal({0.0, 20.0, 70.0}, dashboard.ChartWeather.Series(1).Values.Cast(Of Double))
                         Assert.Contains(WeatherManager.DataWeather.LastUpdate.ToString("yyyy-MM-dd HH:mm"), dashboard.LblStatusWeather.Text)

                         ' The tray icon is checked against the entry nearest Korean now, whether
                         ' before or after it.
                         Dim nearest As WeatherEntry = entries.OrderBy(Function(w) Math.Abs((w.SourceDate - WeatherManager.CurrentKst).TotalMinutes)).First
                         Assert.True(dashboard.WeatherIcon.Visible)
                         Assert.Contains(nearest.Condition, dashboard.WeatherIcon.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CacheKeepsEntriesAheadAndWithoutItTheControlsHide()
        StandIn.Write("weather.csv", Forecast)
        Dim dashboard As FrmDashboard = LoadWeather()
        ' With weather.csv gone the download fails, so the entries come from the cache; the past 0
        ' o'clock row drops out, leaving two.
        StandIn.Remove("weather.csv")
        UiThread.Run(Sub() WeatherDataWorker.DownloadWeatherData())
        UiThread.WaitWhileBusy(GetType(WeatherDataWorker), "WeatherWorker")
        UiThread.Run(Sub()
                         Assert.Equal(2, WeatherManager.DataWeather.Count)
                         Assert.All(WeatherManager.DataWeather, Sub(w) Assert.True(w.SourceDate > WeatherManager.CurrentKst))
                     End Sub)

        File.Delete(WeatherCache)
        UiThread.Run(Sub() WeatherDataWorker.DownloadWeatherData())
        UiThread.WaitWhileBusy(GetType(WeatherDataWorker), "WeatherWorker")
        UiThread.Run(Sub()
                         Assert.False(WeatherManager.DataWeather.HasData)
                         Assert.False(dashboard.FlpWeather.Visible)
                         Assert.False(dashboard.WeatherIcon.Visible)
                         Assert.NotNull(NoticeCentre.NoticeCentreManager.GetNotice(NoticeCentre.NoticeCategory.WeatherApi))
                     End Sub)
    End Sub

    <Fact>
    Public Sub EntryTimesCountFromTheForecastDate()
        ' Day and hour count from the issue time, 2026-12-15 23:00: day 0, hour 24 lands on
        ' midnight of the 16th, shown as "오전 12시".
        WeatherManager.DataWeather.SetLastUpdate("202612152300")
        Dim entry As New WeatherEntry("0", "24", "1", "맑음", "0", "1", "북", "50")
        Assert.Equal(New Date(2026, 12, 16, 0, 0, 0), entry.SourceDate)
        Assert.Equal("오전 12시", entry.ParsedHour(False))
        Assert.Equal("오후 3시", New WeatherEntry("1", "15", "1", "맑음", "0", "1", "북", "50").ParsedHour(False))
    End Sub
End Class
