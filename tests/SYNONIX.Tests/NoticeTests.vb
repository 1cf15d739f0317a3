''' <summary>
''' Drives the notice centre through its workers and forms on the UI thread and checks when each
''' notice category appears, stays, changes or goes away. A test first sets the data files that
''' StandInServer answers from, then polls with UiThread.WaitUntil and calls the worker again on
''' each poll until the notice reaches the expected state. Notices, modules and default forms are
''' shared by every test, and the assembly runs tests one at a time. So a test removes the
''' categories it checks before polling, and RemoveNoticesBut trims whatever else an earlier start
''' raised.
''' </summary>
Public Class NoticeTests
    ''' <summary>
    ''' The tests read a result of Nothing as no notice of that category being present.
    ''' </summary>
    Private Shared Function Notice(category As NoticeCategory) As NoticeMessage
        Return NoticeCentreManager.GetNotice(category)
    End Function

    ''' <summary>
    ''' Walks every value of NoticeCategory and removes each one not in kept, so a call with no
    ''' arguments, as in the offline check below, clears them all.
    ''' </summary>
    Private Shared Sub RemoveNoticesBut(ParamArray kept As NoticeCategory())
        For Each category As NoticeCategory In [Enum].GetValues(GetType(NoticeCategory))
            If Not kept.Contains(category) Then NoticeCentreManager.RemoveNotice(category)
        Next
    End Sub

    <Fact>
    Public Sub FailedDownloadRaisesItsNoticeSuccessClearsItOfflineAddsNetworkStatus()
        NetworkManager.NetworkState = NetStates.Online
        StandIn.Start()
        ' With weather.csv missing, WeatherRss returns Nothing and AnswerIf sends a 404 with an
        ' empty body, so the forecast download fails.
        StandIn.Remove("weather.csv")
        ' Clearing the notice first means the notice the poll finds can only come from this failed
        ' download.
        UiThread.Run(Sub() NoticeCentreManager.RemoveNotice(NoticeCategory.WeatherApi))
        ' A call made while the worker runs is dropped, so each poll asks again.
        UiThread.WaitUntil(Function()
                               WeatherDataWorker.DownloadWeatherData()
                               Return Notice(NoticeCategory.WeatherApi) IsNot Nothing
                           End Function)
        ' The columns follow the names WeatherRss gives the data elements, so this row parses into
        ' one entry. For example, hour 15 gives "오후 3시", "구름 많음" gives MostlyCloudy, and "북서" sits
        ' at index 7 of the wind names, so its picture is WD_NW.
        StandIn.Write("weather.csv", "day,hour,temp,wfKor,pop,ws,wdKor,reh" & vbLf & "0,15,3.0,구름 많음,20,2.4,북서,55" & vbLf)
        UiThread.WaitUntil(Function()
                               WeatherDataWorker.DownloadWeatherData()
                               Return Notice(NoticeCategory.WeatherApi) Is Nothing
                           End Function)

        ' UpdateNoticeUi derives NetworkStatus and NoIssues from the network state, so it runs
        ' after each change. NoIssues is present while the button reads "알림 0", so it is not
        ' counted.
        UiThread.Run(Sub()
                         NetworkManager.NetworkState = NetStates.Offline
                         NoticeCentreManager.UpdateNoticeUi()
                         Assert.NotNull(Notice(NoticeCategory.NetworkStatus))
                         Assert.Null(Notice(NoticeCategory.NoIssues))
                         NetworkManager.NetworkState = NetStates.Online
                         RemoveNoticesBut()
                         NoticeCentreManager.UpdateNoticeUi()
                         Assert.Null(Notice(NoticeCategory.NetworkStatus))
                         Assert.NotNull(Notice(NoticeCategory.NoIssues))
                         Assert.Equal("알림 0", SYNONIX.My.MyProject.Forms.FrmDashboard.BtnNotice.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ServerNoticeSplitsTheTextKeepsItOnFailureAndClearsOnEmptyText()
        NetworkManager.NetworkState = NetStates.Online
        ' Three lines split on vbLf: the first becomes the heading and the other two stay together
        ' as the body.
        Dim text As String = "서버 점검 안내" & vbLf & "오전 2시부터" & vbLf & "4시까지 점검합니다."
        StandIn.Write("notice.txt", text)
        UiThread.WaitUntil(Function()
                               ServerNoticeWorker.UpdateServerNotice()
                               ' The null-conditional yields Nothing while no notice exists, and
                               ' Nothing equals only an empty string here, so the poll keeps
                               ' going.
                               Return Notice(NoticeCategory.ServerNotice)?.ServerText = text
                           End Function)
        UiThread.Run(Sub()
                         Dim shown As NoticeMessage = Notice(NoticeCategory.ServerNotice)
                         Assert.Equal("서버 점검 안내", shown.Heading)
                         Assert.Equal("오전 2시부터" & vbLf & "4시까지 점검합니다.", shown.Body)
                         Assert.True(shown.IsLoud)
                         ' The worker's failure value and the same text again leave the notice as it was.
                         NoticeCentreManager.AddServerNotice("-1")
                         NoticeCentreManager.AddServerNotice(text)
                         ' Assert.Same checks for the same instance, so neither call above built a
                         ' new notice.
                         Assert.Same(shown, Notice(NoticeCategory.ServerNotice))
                     End Sub)
        ' An empty notice.txt is answered with 200 and empty text, and empty text removes the
        ' notice.
        StandIn.Write("notice.txt", "")
        UiThread.WaitUntil(Function()
                               ServerNoticeWorker.UpdateServerNotice()
                               Return Notice(NoticeCategory.ServerNotice) Is Nothing
                           End Function)
    End Sub

    <Fact>
    Public Sub NoticeWindowOpensOneNoticeAtATimeAndReopensTheLastOnRebuild()
        UiThread.Run(Sub()
                         NoticeCentreManager.AddNotice(NoticeCategory.GoogleApi, False, Nothing, False)
                         NoticeCentreManager.AddNotice(NoticeCategory.SensorApiWeekly, False, Nothing, False)
                         ' The default form instance that the program itself uses.
                         Dim box As FrmStackedMessageBox = SYNONIX.My.MyProject.Forms.FrmStackedMessageBox
                         box.Show()
                         Dim labels = box.FlpNotices.Controls.OfType(Of ExpandableNotificationLabel).ToList
                         Dim google = labels.Single(Function(l) l.Category = NoticeCategory.GoogleApi)
                         Dim weekly = labels.Single(Function(l) l.Category = NoticeCategory.SensorApiWeekly)
                         google.Open()
                         ' Opening the second label closes the first, so only one notice is open
                         ' at a time.
                         weekly.Open()
                         Assert.False(google.IsOpen OrElse google.LblBody.Visible)
                         Assert.True(weekly.IsOpen AndAlso weekly.LblBody.Visible)

                         ' Hiding and showing rebuilds the labels as new controls, and the last
                         ' opened category is opened again in the new set.
                         box.Hide()
                         box.Show()
                         Dim rebuilt = box.FlpNotices.Controls.OfType(Of ExpandableNotificationLabel).ToList
                         Assert.Equal(labels.Count, rebuilt.Count)
                         Dim reopened = rebuilt.Single(Function(l) l.IsOpen)
                         Assert.NotSame(weekly, reopened)
                         Assert.Equal(NoticeCategory.SensorApiWeekly, reopened.Category)
                         Assert.True(reopened.LblBody.Visible)
                         box.Hide()
                     End Sub)
    End Sub

    <Fact>
    Public Sub CustomDlgShowsYesNoWithTheWarningIconAndReturnsThePressedButton()
        Dim result As DialogResult = DialogResult.None
        ' Post queues the dialog call on the UI thread, so Run does not wait for it and the open
        ' dialog can be found through Application.OpenForms.
        UiThread.Run(Sub() SynchronizationContext.Current.Post(
                         Sub(state) result = ShowCustomDlg("삭제할까요?", "되돌릴 수 없습니다.", DlgButtons.YesNo, MessageBoxIcon.Warning), Nothing))
        UiThread.WaitUntil(Function() Application.OpenForms.OfType(Of FrmMessageBox).Any)
        UiThread.Run(Sub()
                         Dim dlg As FrmMessageBox = Application.OpenForms.OfType(Of FrmMessageBox).Single
                         ' Pictures are compared as encoded bytes, since two Image objects of one
                         ' picture are different references; the warning Icon is made a bitmap
                         ' first.
                         Dim png = Function(image As System.Drawing.Image) CType(New System.Drawing.ImageConverter().ConvertTo(image, GetType(Byte())), Byte())
                         Try
                             Assert.Equal("삭제할까요?", dlg.LblHeading.Text)
                             Assert.True(dlg.BtnYes.Visible AndAlso dlg.BtnNo.Visible)
                             Assert.False(dlg.BtnOk.Visible OrElse dlg.BtnCancel.Visible)
                             Assert.NotNull(dlg.PbxIcon.Image)
                             Assert.Equal(png(SYNONIX.My.Resources.Resources.DlgWarning.ToBitmap), png(dlg.PbxIcon.Image))
                         Finally
                             ' Pressing No in Finally closes the dialog even when an assertion
                             ' fails, so the posted call returns and sets result.
                             dlg.BtnNo.PerformClick()
                         End Try
                     End Sub)
        UiThread.WaitUntil(Function() result = DialogResult.No)
    End Sub

    ''' <summary>
    ''' The issue's done case: a two-line server notice and a Maps key that the geocoder refuses.
    ''' </summary>
    <Fact>
    Public Sub NoticeButtonCountsServerNoticeAndDeniedMapsKeyInTheMoreSevereColour()
        ' The same readings as SensorDataTests, so the dashboard shows the same whichever starts it.
        StandIn.Write("sensor.csv", StandIn.SensorReadings(120, Date.UtcNow.AddSeconds(-Date.UtcNow.Second)))
        ' A single place, so Geocode's nearest-place search could only pick this row if the key
        ' were accepted.
        StandIn.Write("places.csv", "lat,lng,address" & vbLf & "37.39,126.80,대한민국 경기도 시흥시" & vbLf)
        ' This is the only accepted key, and the test relies on the program not sending it.
        ' Geocode then answers REQUEST_DENIED and Handle turns that into a 403.
        StandIn.Write("geocode-keys.txt", "some-other-key" & vbLf)
        Dim text As String = "서버 점검 안내" & vbLf & "오늘 밤 점검합니다."
        StandIn.Write("notice.txt", text)
        ' Showing the dashboard starts its own downloads and address lookup.
        UiThread.Run(Sub() SYNONIX.My.MyProject.Forms.FrmDashboard.Show())
        UiThread.WaitUntil(Function() SensorDataWorker.isDashboardInitialised AndAlso SensorDataManager.DataWeekly.Count > 0)
        NetworkManager.NetworkState = NetStates.Online
        ' Each poll clears GoogleApi and retries while an earlier lookup still runs, so the
        ' GoogleApi notice found later comes from a lookup started here.
        UiThread.WaitUntil(Function()
                               NoticeCentreManager.RemoveNotice(NoticeCategory.GoogleApi)
                               Try
                                   AddressWorker.UpdateAddress()
                               Catch ex As InvalidOperationException
                                   Return False ' the lookup that the dashboard's start began is still running
                               End Try
                               Return True
                           End Function)
        UiThread.WaitUntil(Function()
                               ServerNoticeWorker.UpdateServerNotice()
                               Return Notice(NoticeCategory.ServerNotice)?.ServerText = text AndAlso Notice(NoticeCategory.GoogleApi) IsNot Nothing
                           End Function)

        UiThread.Run(Sub()
                         ' Only the two notices of this case stay, whatever else the start raised.
                         RemoveNoticesBut(NoticeCategory.ServerNotice, NoticeCategory.GoogleApi)
                         NoticeCentreManager.UpdateNoticeUi()
                         Dim button As Button = SYNONIX.My.MyProject.Forms.FrmDashboard.BtnNotice
                         Assert.Equal("알림 2", button.Text)
                         ' The button takes the GoogleApi level's colour, not the server notice's,
                         ' when both are counted.
                         Assert.Equal(Notice(NoticeCategory.GoogleApi).Level, button.BackColor)
                         Assert.NotEqual(Notice(NoticeCategory.ServerNotice).Level, button.BackColor)
                     End Sub)
    End Sub
End Class
