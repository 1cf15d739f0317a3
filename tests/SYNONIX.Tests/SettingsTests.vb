''' <summary>
''' The address lookup, the update check, the settings window and the time-zone window's tips.
''' </summary>
Public Class SettingsTests
    Private Shared ReadOnly Property Forms As SYNONIX.My.MyProject.MyForms
        Get
            Return SYNONIX.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub AddressShowsNearestPlaceAndNoneWhileServerStopped()
        StandIn.Write("geocode-keys.txt", SYNONIX.My.Resources.ApiKeys.MapsApiKey)
        ' The sensor stands at 37.39, 126.80; the first place is the farther one.
        StandIn.Write("places.csv", "lat,lng,address" & vbLf & "37.50,127.00,서울특별시 강남구" & vbLf & "37.38,126.79,경기도 시흥시 배곧동" & vbLf)
        StandIn.Write("sensor.csv", StandIn.SensorReadings(120, Date.UtcNow))
        ' The first download looks the address up.
        UiThread.StartDashboard()
        UiThread.WaitUntil(Function() Forms.FrmDashboard.LblAddress.Text = "경기도 시흥시 배곧동")

        StandIn.Stop()
        Try
            UiThread.Run(Sub() AddressWorker.UpdateAddress())
            UiThread.WaitUntil(Function() Forms.FrmDashboard.LblAddress.Text = "주소 정보가 없습니다.")
        Finally
            StandIn.Start()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateWindowOpensOnlyForHigherVersion()
        Directory.CreateDirectory(Path.Combine(StandIn.DataDir, "downloads"))
        File.WriteAllBytes(Path.Combine(StandIn.DataDir, "downloads", "setup.zip"), New Byte(1572863) {})
        StandIn.Write("update.txt", "version=1.2.0" & vbLf & "summary=새 기능\n오류 수정" & vbLf & "download32=setup.zip" & vbLf & "download64=setup.zip")
        NetworkManager.NetworkState = NetStates.Online
        Try
            UiThread.Run(Sub() AppUpdateWorker.CheckAppUpdate())
            ' The completion's ShowDialog runs its own message loop, which answers these calls.
            UiThread.WaitUntil(Function() Forms.FrmUpdate.Visible)
            Try
                UiThread.Run(Sub()
                                 Assert.Equal("새 버전: 1.2.0", Forms.FrmUpdate.LblVersion.Text)
                                 Assert.Equal("파일 크기: 1.5 MB", Forms.FrmUpdate.LblFileSize.Text)
                                 Assert.Equal("새 기능" & vbCrLf & "오류 수정", Forms.FrmUpdate.TxtSummary.Text)
                             End Sub)
            Finally
                UiThread.Run(Sub() Forms.FrmUpdate.Close())
            End Try

            ' A download that cannot be sized fails the check; the last update is not shown again.
            StandIn.Write("update.txt", "version=1.3.0" & vbLf & "download32=missing.zip" & vbLf & "download64=missing.zip")
            UiThread.Run(Sub() AppUpdateWorker.CheckAppUpdate())
            UiThread.WaitWhileBusy(GetType(AppUpdateWorker), "UpdateWorker")
            Assert.False(UiThread.Eval(Function() Forms.FrmUpdate.Visible))

            StandIn.Write("update.txt", "version=0.9.0" & vbLf & "download32=setup.zip" & vbLf & "download64=setup.zip")
            UiThread.Run(Sub() AppUpdateWorker.CheckAppUpdate())
            UiThread.WaitUntil(Function() AppUpdateWorker.AppUpdate.Version = "0.9.0")
            ' The completion runs on the UI thread just after the version is read.
            Thread.Sleep(300)
            Assert.False(UiThread.Eval(Function() Forms.FrmUpdate.Visible))
        Finally
            UiThread.Run(Sub() If Forms.FrmUpdate.Visible Then Forms.FrmUpdate.Close())
            StandIn.Remove("update.txt")
        End Try
    End Sub

    <Fact>
    Public Sub SavedZoneShowsDashboardTimesAndHoldsAfterRestart()
        Dim settings As SYNONIX.My.MySettings = SYNONIX.My.MySettings.Default
        Dim saved As String = settings.DisplayedTimeZone
        StandIn.Write("sensor.csv", StandIn.SensorReadings(120, Date.UtcNow))
        UiThread.StartDashboard()
        Try
            SaveZone(TimeZoneInfo.FindSystemTimeZoneById("Asia/Seoul"))
            AssertDashboardTimes(9)
            ' A restart reads the saved file again.
            settings.Reload()
            Assert.Equal("Asia/Seoul", settings.DisplayedTimeZone)
            Assert.Equal("Asia/Seoul", New CustomTimeZoneInfo().Info.Id)

            ' The system's own zone is saved as the marker that follows the system.
            SaveZone(TimeZoneInfo.Local)
            Assert.Equal(TimeZoneManager.SystemTimeZoneString, settings.DisplayedTimeZone)
            AssertDashboardTimes(TimeZoneInfo.Local.GetUtcOffset(Date.Now).TotalHours)
        Finally
            settings.DisplayedTimeZone = saved
            settings.Save()
            TimeZoneManager.DisplayTimeZone.FromId(saved)
        End Try
    End Sub

    Private Sub SaveZone(zone As TimeZoneInfo)
        UiThread.Run(Sub()
                         Forms.FrmSettings.Show()
                         Forms.FrmSettings.TimeZoneSelection = zone
                         Forms.FrmSettings.BtnSave.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>
    ''' The last reading's time and the realtime chart's last label, hours after the UTC source.
    ''' </summary>
    Private Sub AssertDashboardTimes(hours As Double)
        UiThread.Run(Sub()
                         Dim source As Date = Date.Parse(SensorDataManager.DataRealtime.TimeCreated.LastSource, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AdjustToUniversal)
                         Dim expected As String = CStr(source.AddHours(hours))
                         Assert.Equal("측정 시각: " & expected, Forms.FrmDashboard.LblMeasuredTime.Text)
                         Assert.Equal(expected, Forms.FrmDashboard.ChartRealtime.AxisX(0).Labels.Last)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TimeZoneWindowWritesTipOfControlUnderMouse()
        UiThread.Run(Sub()
                         Dim window As FrmSettingsTimeZone = Forms.FrmSettingsTimeZone
                         Dim status As ToolStripStatusLabel = window.ToolStripStatusLabel1
                         UiThread.Raise(window.btnSave, "OnMouseEnter")
                         Assert.Equal("선택하신 국가명 / 지역명에 따라 시간 표시 기준을 변경합니다.", status.Text)
                         UiThread.Raise(window.btnSave, "OnMouseLeave")
                         Assert.Equal(window.LabelToolTip1.IdleText, status.Text)
                         ' A control with an empty tip keeps the idle text.
                         UiThread.Raise(window.cbxTZone, "OnMouseEnter")
                         Assert.Equal(window.LabelToolTip1.IdleText, status.Text)
                     End Sub)
    End Sub
End Class
