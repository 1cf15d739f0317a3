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
    ''' A sensor.csv of count readings one minute apart, the last at lastTime, with PM2.5 10, 11, …
    ''' PM10 twice that, temperature 1.5, at 37.39, 126.80.
    ''' </summary>
    Public Shared Function SensorReadings(count As Integer, lastTime As Date) As String
        Dim lines As New List(Of String) From {"created_at,field1,field2,field3,field4,field5"}
        For i = 0 To count - 1
            Dim t As Date = lastTime.AddMinutes(i - count + 1)
            lines.Add($"{t:yyyy-MM-dd'T'HH:mm:00'Z'},{10 + i},{2 * (10 + i)},1.5,37.39,126.80")
        Next
        Return String.Join(vbLf, lines) & vbLf
    End Function
End Class
