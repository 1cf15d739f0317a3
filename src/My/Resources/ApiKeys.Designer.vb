Namespace My.Resources

    '''<summary>
    '''  The addresses and keys of the outside services, read from ApiKeys.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module ApiKeys

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SYNONIX.ApiKeys", GetType(ApiKeys).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AppUpdateUrl() As String
            Get
                Return ResourceManager.GetString("AppUpdateUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServerNoticeUrl() As String
            Get
                Return ResourceManager.GetString("ServerNoticeUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MapsApiKey() As String
            Get
                Return ResourceManager.GetString("MapsApiKey", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GeocodeUrl() As String
            Get
                Return ResourceManager.GetString("GeocodeUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WeatherUrl() As String
            Get
                Return ResourceManager.GetString("WeatherUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SensorApiUrl() As String
            Get
                Return ResourceManager.GetString("SensorApiUrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SensorChannelId() As String
            Get
                Return ResourceManager.GetString("SensorChannelId", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SensorReadKey() As String
            Get
                Return ResourceManager.GetString("SensorReadKey", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
