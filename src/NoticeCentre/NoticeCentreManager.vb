Namespace NoticeCentre
    ''' <summary>
    ''' Holds one notice per category. The workers add and remove notices from their DoWork
    ''' threads, so the store is locked and only UpdateNoticeUi touches the dashboard.
    ''' </summary>
    Friend Module NoticeCentreManager
        ''' <summary>
        ''' NoticeMessage keeps only the colour of its level, so the level of each category is kept
        ''' here to find the most severe notice.
        ''' </summary>
        Private ReadOnly Levels As New Dictionary(Of NoticeCategory, NoticeLevel) From {
            {NoticeCategory.ServerNotice, NoticeLevel.Low},
            {NoticeCategory.NetworkStatus, NoticeLevel.Severe},
            {NoticeCategory.WeatherApi, NoticeLevel.Warning},
            {NoticeCategory.GoogleApi, NoticeLevel.Warning},
            {NoticeCategory.SensorApiRealtime, NoticeLevel.Severe},
            {NoticeCategory.SensorApiWeekly, NoticeLevel.Warning},
            {NoticeCategory.NoIssues, NoticeLevel.Low},
            {NoticeCategory.AppUpdateData, NoticeLevel.Low}
        }

        Private ReadOnly NoticeLock As New Object
        ''' <summary>
        ''' NoIssues is held exactly while no other notice is.
        ''' </summary>
        Private ReadOnly Notices As New Dictionary(Of NoticeCategory, NoticeMessage) From {
            {NoticeCategory.NoIssues, NewNotice(NoticeCategory.NoIssues, False, Nothing)}
        }

        ''' <summary>
        ''' Sets the notice of the category, replacing the one before.
        ''' </summary>
        ''' <param name="isLoud">Announce the notice with the Notification sound.</param>
        ''' <param name="serverText">The server's text, its first line the heading and the rest the
        ''' body; Nothing gives the category's own heading and body.</param>
        ''' <param name="updateUi">Refresh the dashboard's notice button; False from a worker
        ''' thread, whose completion handler calls UpdateNoticeUi.</param>
        Public Sub AddNotice(category As NoticeCategory, isLoud As Boolean, serverText As String, updateUi As Boolean)
            SyncLock NoticeLock
                Notices.Remove(NoticeCategory.NoIssues)
                Notices(category) = NewNotice(category, isLoud, serverText)
            End SyncLock
            If isLoud Then My.Computer.Audio.Play(My.Resources.Resources.Notification, AudioPlayMode.Background)
            If updateUi Then UpdateNoticeUi()
        End Sub

        Public Sub RemoveNotice(category As NoticeCategory)
            SyncLock NoticeLock
                Notices.Remove(category)
                If Notices.Count = 0 Then Notices(NoticeCategory.NoIssues) = NewNotice(NoticeCategory.NoIssues, False, Nothing)
            End SyncLock
        End Sub

        ''' <summary>
        ''' The notice of the category, or Nothing when it has none.
        ''' </summary>
        Public Function GetNotice(category As NoticeCategory) As NoticeMessage
            SyncLock NoticeLock
                Return If(Notices.ContainsKey(category), Notices(category), Nothing)
            End SyncLock
        End Function

        ''' <summary>
        ''' Takes the text that ServerNoticeWorker fetched: "-1" (its failure value) changes
        ''' nothing, an empty text clears the server notice, and a text already shown is not
        ''' announced again.
        ''' </summary>
        Public Sub AddServerNotice(text As String)
            If text = "-1" Then Return
            If String.IsNullOrWhiteSpace(text) Then
                RemoveNotice(NoticeCategory.ServerNotice)
                UpdateNoticeUi()
            ElseIf GetNotice(NoticeCategory.ServerNotice)?.ServerText <> text Then
                AddNotice(NoticeCategory.ServerNotice, True, text, True)
            End If
        End Sub

        ''' <summary>
        ''' Keeps the NetworkStatus notice while offline, and shows on the dashboard's notice
        ''' button how many notices there are, in the colour of the most severe one.
        ''' </summary>
        Public Sub UpdateNoticeUi()
            If NetworkManager.NetworkState = NetStates.Offline Then
                AddNotice(NoticeCategory.NetworkStatus, False, Nothing, False)
            Else
                RemoveNotice(NoticeCategory.NetworkStatus)
            End If
            Dim count As Integer
            Dim colour As Color
            SyncLock NoticeLock
                count = Notices.Keys.Where(Function(c) c <> NoticeCategory.NoIssues).Count
                colour = Notices(Notices.Keys.OrderByDescending(Function(c) Levels(c)).First).Level
            End SyncLock
            FrmDashboard.BtnNotice.Text = "알림 " & count
            FrmDashboard.BtnNotice.BackColor = colour
        End Sub

        Private Function NewNotice(category As NoticeCategory, isLoud As Boolean, serverText As String) As NoticeMessage
            Dim heading As String
            Dim body As String
            If serverText IsNot Nothing Then
                Dim lineEnd As Integer = serverText.IndexOf(vbLf)
                heading = If(lineEnd < 0, serverText, serverText.Substring(0, lineEnd)).Trim
                body = If(lineEnd < 0, "", serverText.Substring(lineEnd + 1)).Trim
            Else
                Select Case category
                    Case NoticeCategory.NetworkStatus
                        heading = "인터넷에 연결되어 있지 않습니다."
                        body = "네트워크 연결을 확인해 주세요. 연결되면 데이터를 다시 받아옵니다."
                    Case NoticeCategory.WeatherApi
                        heading = "날씨 정보를 받아오지 못했습니다."
                        body = "기상청 예보 서버에 연결할 수 없습니다. 잠시 후 다시 시도합니다."
                    Case NoticeCategory.GoogleApi
                        heading = "주소 정보를 받아오지 못했습니다."
                        body = "지도 서비스에 연결할 수 없거나 지도 API 키가 올바르지 않습니다."
                    Case NoticeCategory.SensorApiRealtime
                        heading = "실시간 측정값을 받아오지 못했습니다."
                        body = "센서 서버에 연결할 수 없습니다. 1분 뒤 다시 시도합니다."
                    Case NoticeCategory.SensorApiWeekly
                        heading = "주간 평균 데이터를 받아오지 못했습니다."
                        body = "센서 서버에 연결할 수 없습니다. 30분 뒤 다시 시도합니다."
                    Case NoticeCategory.AppUpdateData
                        heading = "업데이트 정보를 확인하지 못했습니다."
                        body = "업데이트 서버에 연결할 수 없습니다."
                    Case Else
                        heading = "새 알림이 없습니다."
                        body = "모든 데이터를 정상적으로 받아오고 있습니다."
                End Select
            End If
            Return New NoticeMessage(category, heading, body, Levels(category), isLoud, serverText)
        End Function
    End Module
End Namespace
