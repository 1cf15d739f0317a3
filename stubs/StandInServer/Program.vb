' Stand-in for the outside services (sensor channel feeds, weather forecast RSS, reverse
' geocoding, server notice, app update) used for development and tests.

Module Program
    ' Matches the localhost addresses in src/ApiKeys.resx.
    Public Const DefaultPort As Integer = 8750
    Public Const DefaultDataDir As String = "stubs/StandInServer/data"

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), DefaultPort)
        ' A relative folder is read from the current directory; the README starts it from the
        ' repository root.
        Dim dataDir As String = If(args.Length > 1, args(1), DefaultDataDir)
        Dim server As New StandInServer(port, dataDir)
        server.Start()
        Console.WriteLine($"Stand-in server on http://localhost:{port}/ reading {Path.GetFullPath(dataDir)}")
        ' With stdin closed or redirected from /dev/null, ReadLine returns Nothing at once, so the
        ' server keeps running until the process is killed.
        If Console.ReadLine() Is Nothing Then Thread.Sleep(Timeout.Infinite)
        server.Stop()
    End Sub
End Module
