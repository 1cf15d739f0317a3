Imports SYNONIX.My

Public Class SensorDataTests
    Private ReadOnly Property Dashboard As FrmDashboard
        Get
            Return MyProject.Forms.FrmDashboard
        End Get
    End Property

    <Fact>
    Public Sub StartShowsLatestReadingGradesAndCharts()
        Dim lastTime As Date = Date.UtcNow.AddSeconds(-Date.UtcNow.Second)
        StandIn.Write("sensor.csv", StandIn.SensorReadings(120, lastTime))
        UiThread.Run(Sub() Dashboard.Show())
        UiThread.WaitUntil(Function() SensorDataWorker.isDashboardInitialised AndAlso SensorDataManager.DataWeekly.Count > 0)

        UiThread.Run(Sub()
                         ' The last reading is PM2.5 129, PM10 258: grade 7 on both.
                         Assert.Equal("129", Dashboard.LblPm25.Text)
                         Assert.Equal("258", Dashboard.LblPm10.Text)
                         Assert.Equal("1.5", Dashboard.LblTemperature.Text)
                         Assert.Equal(AirQualityManager.AqiMessages(7), Dashboard.LblPm25Grade.Text)
                         Assert.NotNull(Dashboard.PbxPm25.Image)
                         Assert.Equal(120, Dashboard.ChartRealtime.Series(0).Values.Count)
                         Assert.Equal(120, Dashboard.ChartRealtime.AxisX(0).Labels.Count)
                     End Sub)
    End Sub
End Class
