''' <summary>
''' One forecast row, built from the strings of one data row of the forecast RSS.
''' </summary>
Public Class WeatherEntry
    Private ReadOnly hour As Integer
    Private ReadOnly windDirection As String
    Public ReadOnly Property Temperature As String
    Public ReadOnly Property Condition As String
    Public ReadOnly Property Precipitation As String
    Public ReadOnly Property WindSpeed As String
    Public ReadOnly Property Humidity As String
    ''' <summary>
    ''' Korean time of the entry: the forecast's date plus day days, at hour o'clock (24 is the next
    ''' day's 0 o'clock).
    ''' </summary>
    Public ReadOnly Property SourceDate As Date

    Private Shared ReadOnly WindNames As String() = {"북", "북동", "동", "남동", "남", "남서", "서", "북서"}
    Private Shared ReadOnly WindCodes As String() = {"N", "NE", "E", "SE", "S", "SW", "W", "NW"}

    Public Sub New(_day As String, _hour As String, _temp As String, _wfKor As String, _pop As String, _ws As String, _wdKor As String, _reh As String)
        hour = CInt(_hour) Mod 24
        SourceDate = WeatherManager.DataWeather.LastUpdate.Date.AddDays(CInt(_day)).AddHours(CInt(_hour))
        Temperature = _temp
        Condition = _wfKor
        Precipitation = _pop
        WindSpeed = Math.Round(Val(_ws), 1).ToString
        windDirection = _wdKor
        Humidity = _reh
    End Sub

    ''' <summary>
    ''' The hour as text: "15시" in twenty-four-hour form, else "오후 3시".
    ''' </summary>
    Public Function ParsedHour(twentyFourHour As Boolean) As String
        If twentyFourHour Then Return hour & "시"
        Return If(hour < 12, "오전 ", "오후 ") & If(hour Mod 12 = 0, 12, hour Mod 12) & "시"
    End Function

    ''' <summary>
    ''' The resource name of the condition's picture, with a night picture where there is one;
    ''' Nothing for a condition that is not known.
    ''' </summary>
    Private Function ConditionName() As String
        Dim night As Boolean = hour < 6 OrElse hour >= 18
        Select Case Condition
            Case "맑음"
                Return If(night, "ClearNight", "SunnyDay")
            Case "구름 조금"
                Return If(night, "PartlyCloudyNight", "PartlyCloudyDay")
            Case "구름 많음"
                Return "MostlyCloudy"
            Case "흐림"
                Return "Cloudy"
            Case "비"
                Return "ModerateRain"
            Case "비/눈", "눈/비"
                Return "RainSnow"
            Case "눈"
                Return "HeavySnow"
            Case "소나기"
                Return If(night, "RainShowersNight", "RainShowersDay")
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function ConditionImage() As Image
        Return My.Resources.Resources.ResourceManager.GetObject(If(ConditionName(), "ErrorIcon"))
    End Function

    Public Function ConditionIcon() As Icon
        Dim name As String = ConditionName()
        Return My.Resources.Resources.ResourceManager.GetObject(If(name Is Nothing, "IErrorIcon", name & "Icon"))
    End Function

    Public Function WindDirectionImage() As Image
        Dim i As Integer = Array.IndexOf(WindNames, windDirection)
        If i < 0 Then Return Nothing
        Return My.Resources.Resources.ResourceManager.GetObject("WD_" & WindCodes(i))
    End Function
End Class
