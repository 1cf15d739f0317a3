''' <summary>
''' The forecast and the weather panel's visibility.
''' </summary>
Friend Module WeatherManager
    Public ReadOnly DataWeather As New WeatherDataset
    Private controlsVisible As Boolean = True

    ''' <summary>
    ''' Korean time now (UTC+9), whatever the machine's zone.
    ''' </summary>
    Public Function CurrentKst() As Date
        Return Date.UtcNow.AddHours(9)
    End Function

    Public Property WeatherControlsVisible As Boolean
        Get
            Return controlsVisible
        End Get
        Set(value As Boolean)
            controlsVisible = value
            FrmDashboard.FlpWeather.Visible = value
            FrmDashboard.ChartWeather.Visible = value
        End Set
    End Property
End Module

''' <summary>
''' The forecast entries, and the Korean time at which the forecast was issued.
''' </summary>
Public Class WeatherDataset
    Inherits List(Of WeatherEntry)
    Public Property LastUpdate As Date

    ''' <summary>
    ''' Takes the header's tm, yyyyMMddHHmm.
    ''' </summary>
    Public Sub SetLastUpdate(tm As String)
        LastUpdate = Date.ParseExact(tm, "yyyyMMddHHmm", Globalization.CultureInfo.InvariantCulture)
    End Sub

    ''' <summary>
    ''' Drops the entries and the issue time, so that HasData is False.
    ''' </summary>
    Public Sub Cleanup()
        Clear()
        LastUpdate = Nothing
    End Sub

    Public Function HasData() As Boolean
        Return Count > 0
    End Function
End Class
