''' <summary>
''' One reading from a sensor feed: timestamp, PM2.5, PM10, temperature and coordinates. A new entry
''' starts with NaN readings and empty strings, so fields the feed omits stay recognisable, and the
''' copy constructor duplicates every property. FieldDate and Field1 to Field5 map feed field
''' numbers onto properties (1 PM2.5, 2 PM10, 3 temperature, 4 latitude, 5 longitude). IsNaN looks
''' only at Pm25.
''' </summary>
Public Class SensorDataEntry
    Public Property DateTime As String
    Public Property Pm25 As Double
    Public Property Pm10 As Double
    Public Property Temperature As Double
    Public Property Latitude As String
    Public Property Longitude As String
    Public Sub New()
        DateTime = String.Empty
        Pm25 = Double.NaN
        Pm10 = Double.NaN
        Temperature = Double.NaN
        Latitude = String.Empty
        Longitude = String.Empty
    End Sub
    Public Sub New(entry As SensorDataEntry)
        DateTime = entry.DateTime
        Pm25 = entry.Pm25
        Pm10 = entry.Pm10
        Temperature = entry.Temperature
        Latitude = entry.Latitude
        Longitude = entry.Longitude
    End Sub
    Public Sub FieldDate(value As String)
        DateTime = value
    End Sub
    Public Sub Field1(value As Double)
        Pm25 = value
    End Sub
    Public Sub Field2(value As Double)
        Pm10 = value
    End Sub
    Public Sub Field3(value As Double)
        Temperature = value
    End Sub
    Public Sub Field4(value As String)
        Latitude = value
    End Sub
    Public Sub Field5(value As String)
        Longitude = value
    End Sub

    Public Function IsNaN() As Boolean
        Return Double.IsNaN(Pm25)
    End Function
End Class
