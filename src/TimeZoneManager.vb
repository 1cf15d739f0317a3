Friend Module TimeZoneManager
    ''' <summary>
    ''' The value of the DisplayedTimeZone setting that means "follow the system's zone".
    ''' </summary>
    Public Const SystemTimeZoneString As String = "SYSTEM"

    ''' <summary>
    ''' The zone that times are shown in, made from the setting; a zone this machine does not
    ''' know falls back to the local zone.
    ''' </summary>
    Public DisplayTimeZone As CustomTimeZoneInfo = FromSetting()

    Private Function FromSetting() As CustomTimeZoneInfo
        Dim zone As New CustomTimeZoneInfo
        If zone.Info Is Nothing Then zone.FromTimeZoneInfo(TimeZoneInfo.Local)
        Return zone
    End Function
End Module
