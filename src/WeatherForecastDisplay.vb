' A user control that shows one forecast slot: hour, day, condition text and image, temperature,
' precipitation, humidity, wind speed and a wind-direction image. FillControl takes a WeatherEntry
' and passes each field to its setter, and the setters add units to the value labels.
' IsLabelControl switches the descriptive elements off or on. ClearControl blanks the labels and
' images so the control can be reused, and the Load handler turns on double buffering through
' reflection.
Imports System.Reflection
Public Class WeatherForecastDisplay
#Region "Properties"
    Private _isLabelControl As Boolean
    Public Property IsLabelControl As Boolean
        Get
            Return _isLabelControl
        End Get
        Set(value As Boolean)
            _isLabelControl = value
            ' When true, hides the hour, day, condition and image elements, so only the
            ' temperature, precipitation, humidity and wind-speed labels stay visible.
            If value Then
                LblHour.Visible = False
                LblDay.Visible = False
                LblConditionText.Visible = False
                PbxConditionImage.Visible = False
                PbxWindDirection.Visible = False
            Else
                LblHour.Visible = True
                LblDay.Visible = True
                LblConditionText.Visible = True
                PbxConditionImage.Visible = True
                PbxWindDirection.Visible = True
            End If
        End Set
    End Property
#End Region
#Region "Functions"
    Public Sub ClearControl()
        For Each c As Control In Me.Controls
            ' Matches on the exact runtime type name, so subclasses of Label or PictureBox are
            ' skipped, and only direct children are visited, not controls inside nested
            ' containers.
            Select Case c.GetType.Name
                Case "Label"
                    c.Text = String.Empty
                Case "PictureBox"
                    CType(c, PictureBox).Image = Nothing
            End Select
        Next
    End Sub

    Public Sub FillControl(value As WeatherEntry)
        ' The day is not set here, so SetDay must be called separately.
        SetHour(value.ParsedHour(False))
        SetTemperature(value.Temperature)
        SetCondition(value.Condition)
        SetPrecipitation(value.Precipitation)
        SetWindSpeed(value.WindSpeed)
        SetHumidity(value.Humidity)
        SetConditionImage(value.ConditionImage)
        SetWindDirection(value.WindDirectionImage)
    End Sub

    Public Sub SetHour(value As String)
        LblHour.Text = value
    End Sub
    Public Sub SetDay(value As String)
        LblDay.Text = value
    End Sub
    Public Sub SetCondition(value As String)
        LblConditionText.Text = value
    End Sub
    Public Sub SetTemperature(value As String)
        ' The unit is appended to whatever string arrives, so an empty value still shows " °C";
        ' the other unit setters behave the same way.
        LblTemperature.Text = value + " °C"
    End Sub
    Public Sub SetPrecipitation(value As String)
        LblPrecipitation.Text = value + " %"
    End Sub
    Public Sub SetHumidity(value As String)
        LblHumidity.Text = value + " %"
    End Sub
    Public Sub SetWindSpeed(value As String)
        LblWindSpeed.Text = value + " m/s"
    End Sub
    ''' <summary>
    ''' Set wind direction with Image: Zoom, Center
    ''' </summary>
    ''' <param name="value"></param>
    Public Sub SetWindDirection(value As Image)
        PbxWindDirection.Image = value
    End Sub
    ''' <summary>
    ''' Set condition image with Image: Zoom, Center
    ''' </summary>
    ''' <param name="value"></param>
    Public Sub SetConditionImage(value As Image)
        PbxConditionImage.Image = value
    End Sub
#End Region
    ''' <summary>
    ''' Reflection is used because DoubleBuffered is a protected member of Control and cannot be set
    ''' from outside the control.
    ''' </summary>
    Private Sub WeatherForecastDisplay_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Getting the type of current class instance
        Dim t As Type = Me.[GetType]()
        'Getting the property info of 'DoubleBuffered' property of this control by passing the flags
        Dim pi As PropertyInfo = t.GetProperty("DoubleBuffered",
            BindingFlags.Instance Or BindingFlags.NonPublic)
        'Setting the property value for the WeatherForecastDisplay to true to enable the Double buffer
        pi.SetValue(Me, True, Nothing)
    End Sub
End Class
