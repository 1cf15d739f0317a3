Imports LiveCharts
Imports LiveCharts.Wpf

''' <summary>
''' The dashboard window. Load and the timers start the downloads. FinishFormLoad then fills the
''' charts, readings and grades once. After that, UpdateSensorCharts, UpdateDashboard, ShowGrades
''' and the weather methods redraw only their own parts.
''' </summary>
Public Class FrmDashboard
    ''' <summary>
    ''' Picks which status label UpdateDateStatus rewrites.
    ''' </summary>
    Public Enum DateStatus
        Weather
        Sensor
    End Enum

    ''' <summary>
    ''' Indexed by how many days a forecast's date lies after today in KST, so index 0 is today;
    ''' dates outside 0 to 2 show as month/day instead.
    ''' </summary>
    Private ReadOnly DayNames As String() = {"오늘", "내일", "모레"}

    ''' <summary>
    ''' The tabs are linked and the stored address is shown before any download, so the form shows
    ''' an address or the fallback text at once.
    ''' </summary>
    Private Sub FrmDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabSensor.LinkedPanel = PnlSensor
        TabStats.LinkedPanel = PnlStats
        TabWeather.LinkedPanel = PnlWeather
        TabHeaderManager1.FullInitControl(PnlTabHeader, {TabSensor, TabStats, TabWeather})
        TabHeaderManager1.SetSelectedTab(TabSensor.Name)
        SetAddressText()

        ' The network state is set before the first downloads, so the workers find it set when
        ' they check it.
        NetworkManager.Initialise()
        SensorDataWorker.DownloadSensorData(SensorFeed.Realtime)
        SensorDataWorker.DownloadSensorData(SensorFeed.DailyAverage)
        SensorDataWorker.DownloadSensorData(SensorFeed.WeeklyAverage)
        WeatherDataWorker.DownloadWeatherData()
        ServerNoticeWorker.UpdateServerNotice()
        AppUpdateWorker.CheckAppUpdate()
        ' The timers start only after the first downloads have begun, so each tick repeats a
        ' download rather than making the first one.
        TmrRealtime.Start()
        TmrHalfHour.Start()
        TmrWeather.Start()
    End Sub

#Region "Sensor data"
    ''' <summary>
    ''' Shows what the first completed download brought, then hands later downloads to
    ''' UpdateSensorCharts and UpdateDashboard.
    ''' </summary>
    Public Sub FinishFormLoad()
        For Each feed As SensorFeed In {SensorFeed.Realtime, SensorFeed.DailyAverage, SensorFeed.WeeklyAverage}
            UpdateSensorCharts(feed)
        Next
        UpdateDashboard()
        AqiCalculation.CalculateAqiAverage()
        ' Setting this flag marks the first display as done.
        SensorDataWorker.isDashboardInitialised = True
        ' An address is looked up only when there is at least one realtime reading.
        If Not SensorDataManager.DataRealtime.IsEmpty Then AddressWorker.UpdateAddress()
    End Sub

    Public Sub UpdateSensorCharts(feed As SensorFeed)
        Dim dataset As SensorDataset = SensorDataManager.GetDataset(feed)
        ' The enum value indexes this array, so Realtime, DailyAverage and WeeklyAverage must stay
        ' 0, 1 and 2 in the same order as the charts.
        Dim chart As LiveCharts.WinForms.CartesianChart = {ChartRealtime, ChartDaily, ChartWeekly}(feed)
        ' The series are rebuilt on each call, so new data and rebuilt display times both show
        ' after FrmSettings calls this.
        chart.Series = New SeriesCollection From {
            New LineSeries With {.Title = "PM2.5", .Values = dataset.PM25},
            New LineSeries With {.Title = "PM10", .Values = dataset.PM10},
            New LineSeries With {.Title = "온도", .Values = dataset.Temperature}
        }
        chart.AxisX(0).Labels = dataset.TimeCreated.DisplayData
    End Sub

    ''' <summary>
    ''' Shows the latest valid realtime reading; its grade is the hour's average, which
    ''' AqiCalculation.CalculateAqiAverage shows.
    ''' </summary>
    Public Sub UpdateDashboard()
        ' With no realtime readings, the values and status already on screen are kept.
        If SensorDataManager.DataRealtime.IsEmpty Then Return
        Dim entry As SensorDataEntry = SensorDataManager.DataRealtime.LastEntry
        LblPm25.Text = entry.Pm25.ToString
        LblPm10.Text = entry.Pm10.ToString
        LblTemperature.Text = entry.Temperature.ToString
        LblMeasuredTime.Text = "측정 시각: " & SensorDataManager.DataRealtime.LastDisplayTime
        UpdateDateStatus(DateStatus.Sensor)
    End Sub

    Public Sub ShowGrades()
        PbxPm25.Image = AqiCalculation.Pm25Data.DustImage
        LblPm25Grade.Text = AqiCalculation.Pm25Data.Text
        PbxPm10.Image = AqiCalculation.Pm10Data.DustImage
        LblPm10Grade.Text = AqiCalculation.Pm10Data.Text
    End Sub

    Public Sub SetAddressText()
        ' The two-argument If shows the fallback text only when LastAddress is Nothing; an empty
        ' string is shown as it is.
        LblAddress.Text = If(AddressManager.LastAddress, "주소 정보가 없습니다.")
    End Sub
#End Region

#Region "Weather"
    ''' <summary>
    ''' One column per forecast entry; columns that no entry fills are emptied.
    ''' </summary>
    Public Sub UpdateWeatherDisplay()
        ' Columns flagged IsLabelControl are left out, so only forecast columns are counted and
        ' reused.
        Dim columns = FlpWeather.Controls.OfType(Of WeatherForecastDisplay).Where(Function(c) Not c.IsLabelControl).ToList
        ' Columns are added until there is one per entry; surplus columns are not removed but
        ' cleared in the loop below.
        Do While columns.Count < WeatherManager.DataWeather.Count
            columns.Add(New WeatherForecastDisplay)
            FlpWeather.Controls.Add(columns.Last)
        Loop
        For i = 0 To columns.Count - 1
            If i < WeatherManager.DataWeather.Count Then
                Dim entry As WeatherEntry = WeatherManager.DataWeather(i)
                columns(i).FillControl(entry)
                ' Whole days between the entry's date and today's KST date; for example, an entry
                ' dated tomorrow gives 1 and so DayNames(1).
                Dim day As Integer = (entry.SourceDate.Date - WeatherManager.CurrentKst.Date).Days
                columns(i).SetDay(If(day >= 0 AndAlso day < DayNames.Length, DayNames(day), entry.SourceDate.ToString("M/d")))
            Else
                columns(i).ClearControl()
            End If
        Next
    End Sub

    Public Sub UpdateWeatherChart()
        Dim temperatures As New ChartValues(Of Double)
        Dim rain As New ChartValues(Of Double)
        ' Val reads the leading number of each text and gives 0 for text that does not start with
        ' one.
        temperatures.AddRange(WeatherManager.DataWeather.Select(Function(w) Val(w.Temperature)))
        rain.AddRange(WeatherManager.DataWeather.Select(Function(w) Val(w.Precipitation)))
        ChartWeather.Series = New SeriesCollection From {
            New LineSeries With {.Title = "기온 (℃)", .Values = temperatures},
            New LineSeries With {.Title = "강수 확률 (%)", .Values = rain}
        }
        ChartWeather.AxisX(0).Labels = WeatherManager.DataWeather.Select(Function(w) w.ParsedHour(True)).ToList
    End Sub

    Public Sub UpdateDateStatus(status As DateStatus)
        Select Case status
            Case DateStatus.Weather
                LblStatusWeather.Text = "날씨 발표: " & WeatherManager.DataWeather.LastUpdate.ToString("yyyy-MM-dd HH:mm") & " (KST)"
            Case DateStatus.Sensor
                LblStatusSensor.Text = "측정 갱신: " & SensorDataManager.DataRealtime.LastDisplayTime
        End Select
    End Sub

    ''' <summary>
    ''' Shows the condition of the entry nearest to now in the tray.
    ''' </summary>
    Public Sub UpdateWeatherIcon()
        ' Picks the entry whose SourceDate is nearest to the current KST time, before or after it.
        ' First fails on an empty forecast, so a forecast must exist; FrmSettings checks HasData
        ' before calling.
        Dim entry As WeatherEntry = WeatherManager.DataWeather.OrderBy(Function(w) Math.Abs((w.SourceDate - WeatherManager.CurrentKst).TotalMinutes)).First
        WeatherIcon.Icon = entry.ConditionIcon
        WeatherIcon.Text = $"{entry.ParsedHour(False)} {entry.Condition} {entry.Temperature} °C"
    End Sub
#End Region

    Private Sub TmrRealtime_Tick(sender As Object, e As EventArgs) Handles TmrRealtime.Tick
        SensorDataWorker.DownloadSensorData(SensorFeed.Realtime)
    End Sub

    ''' <summary>
    ''' The daily and weekly feeds, the server notice and the address all refresh on this one timer.
    ''' </summary>
    Private Sub TmrHalfHour_Tick(sender As Object, e As EventArgs) Handles TmrHalfHour.Tick
        SensorDataWorker.DownloadSensorData(SensorFeed.DailyAverage)
        SensorDataWorker.DownloadSensorData(SensorFeed.WeeklyAverage)
        ServerNoticeWorker.UpdateServerNotice()
        AddressWorker.UpdateAddress()
    End Sub

    Private Sub TmrWeather_Tick(sender As Object, e As EventArgs) Handles TmrWeather.Tick
        WeatherDataWorker.DownloadWeatherData()
    End Sub

    Private Sub BtnNotice_Click(sender As Object, e As EventArgs) Handles BtnNotice.Click
        ' The default instance is reused, and its VisibleChanged handler rebuilds the notice list
        ' each time it is shown.
        FrmStackedMessageBox.ShowDialog(Me)
    End Sub

    Private Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles BtnSettings.Click
        ' The settings window reloads the settings in force each time it opens, so closing without
        ' Save drops any changes.
        FrmSettings.ShowDialog(Me)
    End Sub
End Class
