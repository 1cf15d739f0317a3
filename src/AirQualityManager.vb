''' <summary>
''' Air-quality grades, 1 (best) to 7 (worst), from PM2.5 and PM10 readings in µg/m³; 0 is no reading.
''' A reading at or below a bound takes that bound's grade:
'''   grade   1    2    3    4    5    6    7
'''   PM2.5  ≤8  ≤15  ≤20  ≤25  ≤37  ≤75  above
'''   PM10  ≤15  ≤30  ≤40  ≤50  ≤75 ≤150  above
''' </summary>
Friend Module AirQualityManager
    Private ReadOnly Pm25Bounds As Double() = {8, 15, 20, 25, 37, 75}
    Private ReadOnly Pm10Bounds As Double() = {15, 30, 40, 50, 75, 150}

    ''' <summary>
    ''' A text for each grade, for 0 (no reading) and for -1 (offline).
    ''' </summary>
    Public ReadOnly AqiMessages As New Dictionary(Of Integer, String) From {
        {-1, "오프라인"},
        {0, "측정값 없음"},
        {1, "최고"},
        {2, "좋음"},
        {3, "양호"},
        {4, "보통"},
        {5, "나쁨"},
        {6, "매우 나쁨"},
        {7, "최악"}
    }

    Public Function GetAqiFromPm(value As Double, pmType As PmDataType) As Integer
        If Double.IsNaN(value) Then Return 0
        Dim bounds As Double() = If(pmType = PmDataType.Pm25, Pm25Bounds, Pm10Bounds)
        For i = 0 To bounds.Length - 1
            If value <= bounds(i) Then Return i + 1
        Next
        Return bounds.Length + 1
    End Function

    Public Function GetDustImage(aqi As Integer, pmType As PmDataType) As Image
        If aqi < 1 Then Return My.Resources.DustUnk
        Return My.Resources.Resources.ResourceManager.GetObject("DustLv" & aqi)
    End Function
End Module
