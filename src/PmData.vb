''' <summary>
''' Tracks one particulate reading of a fixed PmType and the AQI that AirQualityManager derives from
''' it. UpdateFromPm stores the raw value and recomputes the AQI. UpdateFromAvg recomputes the AQI
''' from AveragePm, which callers set first, and leaves Value unchanged.
''' </summary>
Public Class PmData
    Public Property AveragePm As Double = 0

    Private _aqi As Integer = 0
    Private _value As Double

    Public ReadOnly Property Aqi As Integer
        Get
            Return _aqi
        End Get
    End Property

    Public ReadOnly Property Value As Double
        Get
            Return _value
        End Get
    End Property

    Public ReadOnly Property Text As String
        Get
            ' The message is keyed by Aqi only while NetworkState is False; otherwise it is keyed
            ' by -1.
            Return AirQualityManager.AqiMessages(If(NetworkManager.NetworkState = False, Aqi, -1))
        End Get
    End Property

    Private ReadOnly Property PmType As PmDataType

    Public Sub New(_pmType As PmDataType)
        PmType = _pmType
    End Sub

    Public Sub UpdateFromPm(_pmValue As Double)
        _value = _pmValue
        _aqi = AirQualityManager.GetAqiFromPm(_pmValue, PmType)
    End Sub

    Public Sub UpdateFromAvg()
        _aqi = AirQualityManager.GetAqiFromPm(AveragePm, PmType)
    End Sub

    Public Function DustImage() As Image
        Return AirQualityManager.GetDustImage(Aqi, PmType)
    End Function
End Class
