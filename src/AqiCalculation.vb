''' <summary>
''' The two readings that the dashboard grades, and the grade over the last hour of realtime data.
''' </summary>
Friend Module AqiCalculation
    ' Realtime readings averaged for the grade: one hour of minutes.
    Public Const AverageSpan As Integer = 60

    Public ReadOnly Pm25Data As New PmData(PmDataType.Pm25)
    Public ReadOnly Pm10Data As New PmData(PmDataType.Pm10)

    ''' <summary>
    ''' Averages the last AverageSpan realtime readings of each channel, leaving NaN out, grades
    ''' both from their averages and shows the grades.
    ''' </summary>
    Public Sub CalculateAqiAverage()
        Pm25Data.AveragePm = SpanAverage(SensorDataManager.DataRealtime.PM25)
        Pm10Data.AveragePm = SpanAverage(SensorDataManager.DataRealtime.PM10)
        Pm25Data.UpdateFromAvg()
        Pm10Data.UpdateFromAvg()
        FrmDashboard.ShowGrades()
    End Sub

    Private Function SpanAverage(values As IEnumerable(Of Double)) As Double
        Dim span = values.Skip(Math.Max(0, values.Count - AverageSpan)).Where(Function(v) Not Double.IsNaN(v))
        Return If(span.Any, span.Average, Double.NaN)
    End Function
End Module
