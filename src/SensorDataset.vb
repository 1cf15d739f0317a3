' Keeps a rolling window of sensor readings as parallel series: timestamps in TimeCreated,
' chart-ready PM2.5, PM10 and temperature values, and coordinate strings. AddEntry appends to
' every series together and drops the oldest item from each when the count reaches the feed's
' SensorDataManager.DatasetLimit, so one index refers to the same reading in all series. LastEntry
' and GetEntry rebuild a SensorDataEntry from that shared index, and Count is read from
' TimeCreated alone.
Imports LiveCharts

Public Class SensorDataset
    Public TimeCreated As TimeCreatedObject
    Public PM25 As New ChartValues(Of Double)
    Public PM10 As New ChartValues(Of Double)
    Public Temperature As New ChartValues(Of Double)
    Public Latitude As New List(Of String)
    Public Longitude As New List(Of String)
    Private ReadOnly datasetName As SensorFeed
    ''' <summary>
    ''' Set only by Initialise; nothing in this class reads it.
    ''' </summary>
    Public isInitialised As Boolean = False

    Public Sub New(_datasetName As SensorFeed, Optional _sourceOffset As Double = 0)
        datasetName = _datasetName
        TimeCreated = New TimeCreatedObject(_sourceOffset, _datasetName)
    End Sub

    Public Sub Initialise()
        isInitialised = True
    End Sub

    Public Sub AddEntry(entry As SensorDataEntry)
        ' Trims only when the count equals the limit, so each add removes at most one item per
        ' series; with a limit of 100, the 101st entry first evicts index 0 everywhere.
        If Count() = SensorDataManager.DatasetLimit(datasetName) Then
            TimeCreated.RemoveFirst()
            PM25.RemoveAt(0)
            PM10.RemoveAt(0)
            Temperature.RemoveAt(0)
            Latitude.RemoveAt(0)
            Longitude.RemoveAt(0)
        End If

        TimeCreated.Add(entry.DateTime)
        ' A reading above 999 in either particulate value stores NaN in both series, while
        ' temperature and coordinates are still recorded.
        If entry.Pm25 > 999 OrElse entry.Pm10 > 999 Then
            PM25.Add(Double.NaN)
            PM10.Add(Double.NaN)
        Else
            PM25.Add(entry.Pm25)
            PM10.Add(entry.Pm10)
        End If
        Temperature.Add(entry.Temperature)
        Latitude.Add(entry.Latitude)
        Longitude.Add(entry.Longitude)
    End Sub

    Public Function Count() As Integer
        Return TimeCreated.Count
    End Function

    Public Function IsEmpty() As Boolean
        Return TimeCreated.Count = 0
    End Function

    Public Function LastSourceTime() As Date
        ' RoundtripKind keeps the Kind encoded in the string; check LastUpdateIsNothing first,
        ' because an empty string cannot be parsed.
        Return Date.Parse(TimeCreated.LastSource, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.RoundtripKind)
    End Function

    Public Function LastSourceTimeAsString() As String
        Return TimeCreated.LastSource
    End Function

    Public Function LastUpdateIsNothing() As Boolean
        Return String.IsNullOrEmpty(TimeCreated.LastSource)
    End Function

    Public Function LastDisplayTime() As String
        Return TimeCreated.LastCustom
    End Function

    Public Function LastEntry() As SensorDataEntry
        ' Steps back one index when the newest PM2.5 is NaN; for example, Count 5 with NaN last
        ' gives i = 3.
        Dim i As Integer = Count() - IIf(Double.IsNaN(PM25.Last), 2, 1)
        Return New SensorDataEntry With {
            .DateTime = TimeCreated.SourceData(i),
            .Pm25 = PM25(i),
            .Pm10 = PM10(i),
            .Temperature = Temperature(i),
            .Latitude = Latitude(i),
            .Longitude = Longitude(i)
        }
    End Function

    Public Function GetEntry(i As Integer) As SensorDataEntry
        ' An index at or above Count returns a default entry instead of throwing.
        If i >= Count() Then Return New SensorDataEntry

        Return New SensorDataEntry With {
            .DateTime = TimeCreated.SourceData(i),
            .Pm25 = PM25(i),
            .Pm10 = PM10(i),
            .Temperature = Temperature(i),
            .Latitude = Latitude(i),
            .Longitude = Longitude(i)
        }
    End Function
End Class
