Public Class FrmSettings
    ''' <summary>
    ''' The zone chosen in this window; FrmSettingsTimeZone reads and replaces it. Only Save makes
    ''' it the display zone.
    ''' </summary>
    Public Property TimeZoneSelection As TimeZoneInfo

    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs on every ShowDialog, so each opening starts from the settings in force.
        TimeZoneSelection = TimeZoneManager.DisplayTimeZone.Info
        ChkWeatherIcon.Checked = My.Settings.WeatherIconVisibility
        ShowTimeZone()
    End Sub

    Private Sub ShowTimeZone()
        Dim zone As New CustomTimeZoneInfo
        zone.FromTimeZoneInfo(TimeZoneSelection)
        LblTimeZoneName.Text = TimeZoneSelection.DisplayName
        LblTimeZoneOffset.Text = "UTC " & zone.OffsetString
    End Sub

    Private Sub BtnTimeZone_Click(sender As Object, e As EventArgs) Handles BtnTimeZone.Click
        FrmSettingsTimeZone.ShowDialog(Me)
        ShowTimeZone()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' The system's own zone is stored as the marker, so that the display follows the system
        ' when its zone changes later.
        My.Settings.DisplayedTimeZone = If(TimeZoneSelection.Id = TimeZoneInfo.Local.Id, TimeZoneManager.SystemTimeZoneString, TimeZoneSelection.Id)
        My.Settings.WeatherIconVisibility = ChkWeatherIcon.Checked
        My.Settings.Save()
        TimeZoneManager.DisplayTimeZone.FromTimeZoneInfo(TimeZoneSelection)

        ' Display times are made when entries arrive, so they are rebuilt for the new zone.
        For Each feed As SensorFeed In {SensorFeed.Realtime, SensorFeed.DailyAverage, SensorFeed.WeeklyAverage}
            SensorDataManager.GetDataset(feed).TimeCreated.FillDisplayTimes()
            FrmDashboard.UpdateSensorCharts(feed)
        Next
        FrmDashboard.UpdateDashboard()

        ' The tray icon needs a forecast to show.
        If ChkWeatherIcon.Checked AndAlso WeatherManager.DataWeather.HasData Then
            FrmDashboard.UpdateWeatherIcon()
            FrmDashboard.WeatherIcon.Visible = True
        Else
            FrmDashboard.WeatherIcon.Visible = False
        End If
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
End Class
