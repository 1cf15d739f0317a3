' Groups notices by category and severity level, each value fixed explicitly so that zero stands
' for Undefined.
Namespace NoticeCentre

    Public Enum NoticeCategory
        Undefined = 0
        ServerNotice = 1
        NetworkStatus = 2
        WeatherApi = 3
        GoogleApi = 4
        SensorApiRealtime = 5
        SensorApiWeekly = 6
        NoIssues = 7
        AppUpdateData = 8
    End Enum

    Public Enum NoticeLevel
        Undefined = 0
        ''' <summary>
        ''' Levels ascend numerically from Low to Severe.
        ''' </summary>
        Low = 1
        Warning = 2
        Severe = 3
    End Enum

End Namespace
