''' <summary>
''' The stand-in server on the port of the program's ApiKeys, reading a folder of this run's own,
''' which the tests fill with their input.
''' </summary>
Public NotInheritable Class StandIn
    Public Shared ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "synonix-tests-" & Guid.NewGuid.ToString("N"))
    Private Shared server As StandInServer.StandInServer

    Public Shared Sub Start()
        If server IsNot Nothing Then Return
        Directory.CreateDirectory(DataDir)
        server = New StandInServer.StandInServer(8750, DataDir)
        server.Start()
    End Sub

    Public Shared Sub [Stop]()
        server?.Stop()
        server = Nothing
    End Sub

    Public Shared Sub Write(name As String, text As String)
        Start()
        File.WriteAllText(Path.Combine(DataDir, name), text)
    End Sub

    Public Shared Sub Remove(name As String)
        File.Delete(Path.Combine(DataDir, name))
    End Sub

    ''' <summary>
    ''' A sensor.csv of count readings one minute apart, the last at lastTime: PM2.5 10, PM10 20,
    ''' temperature 1.5, at 37.39, 126.80.
    ''' </summary>
    Public Shared Function SensorReadings(count As Integer, lastTime As Date) As String
        Dim csv As String = "created_at,field1,field2,field3,field4,field5" & vbLf
        For i = count - 1 To 0 Step -1
            csv &= Reading(lastTime.AddMinutes(-i), "10", "20")
        Next
        Return csv
    End Function

    Public Shared Function Reading(time As Date, pm25 As String, pm10 As String) As String
        Return $"{time:yyyy-MM-dd'T'HH:mm:00'Z'},{pm25},{pm10},1.5,37.39,126.80" & vbLf
    End Function

    ''' <summary>
    ''' Now, to the minute.
    ''' </summary>
    Public Shared Function ThisMinute() As Date
        Return Date.UtcNow.AddSeconds(-Date.UtcNow.Second)
    End Function
End Class
