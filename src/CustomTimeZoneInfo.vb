Class CustomTimeZoneInfo  'new class required because timezone designated by standard name exists with different ids depending on Windows version. Class allows tracking timezone info with fixed Windows version-agnostic id
    Private Property DisplayedTimeZoneInfo As TimeZoneInfo
    Public Sub New(ctzId As String)
        FromId(ctzId)
    End Sub
    Public Sub New()
        FromId(My.Settings.DisplayedTimeZone)
    End Sub

    ''' <summary>
    ''' The system-time-zone marker is swapped for the local zone's id. On an unknown id it returns
    ''' False and keeps the previous zone, which is Nothing after construction.
    ''' </summary>
    Public Function FromId(ctzId As String) As Boolean  'for finding timezone where Id has already been set
        If ctzId = TimeZoneManager.SystemTimeZoneString Then ctzId = TimeZoneInfo.Local.Id
        Try
            DisplayedTimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById(ctzId)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub FromTimeZoneInfo(ctzInfo As TimeZoneInfo)  'for when timezone already exists as TimeZoneInfo object
        DisplayedTimeZoneInfo = ctzInfo
    End Sub

    Public Function UtcOffset() As TimeSpan
        ' Uses the offset at the current moment, so daylight saving in effect now applies.
        Return DisplayedTimeZoneInfo.GetUtcOffset(Now)
    End Function

    Public Function Info() As TimeZoneInfo
        Return DisplayedTimeZoneInfo
    End Function

    Public Function OffsetString() As String
        Dim ts As TimeSpan = UtcOffset()
        Dim result As String = String.Empty
        ' Negative hours carry their own minus sign, e.g. +5:30 or -3:30; a zero offset gives
        ' 0:00.
        If ts.Hours > 0 Then result &= "+"
        result &= ts.Hours & ":" & Math.Abs(ts.Minutes).ToString.PadRight(2, "0")
        Return result
    End Function
End Class
