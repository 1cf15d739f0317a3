' Stand-in for the outside services (sensor channel feeds, weather forecast RSS, reverse
' geocoding, server notice, app update) used for development and tests.

''' <summary>
''' Answers on http://localhost:PORT/ from the input files in dataDir. Every request reads its
''' files again, so editing a file changes the next answer.
''' </summary>
Public Class StandInServer
    Private ReadOnly port As Integer
    Private ReadOnly dataDir As String
    Private ReadOnly listener As New HttpListener
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly Epoch As New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)
    Private Const TimeFormat As String = "yyyy-MM-dd'T'HH:mm:ss'Z'"

    Public Sub New(port As Integer, dataDir As String)
        Me.port = port
        Me.dataDir = Path.GetFullPath(dataDir)
        listener.Prefixes.Add($"http://localhost:{port}/")
    End Sub

    ''' <summary>Returns at once; requests are handled one at a time on a background thread.</summary>
    Public Sub Start()
        listener.Start()
        Dim t As New Thread(AddressOf Listen)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Listen()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                ' Stop closes the listener, which ends a pending GetContext with an exception.
                Return
            End Try
            Try
                Handle(ctx)
            Catch
                ' An unexpected error answers 500 so the server keeps running.
                Try
                    Answer(ctx, 500, "")
                Catch
                End Try
            End Try
        End While
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim urlPath As String = ctx.Request.Url.AbsolutePath
        Dim q As Specialized.NameValueCollection = ctx.Request.QueryString
        If urlPath.EndsWith("/feeds.json") Then
            Dim results As Integer
            If Not Integer.TryParse(q("results"), results) Then results = 100
            Dim average As Integer = 0
            Integer.TryParse(q("average"), average)
            AnswerIf(ctx, SensorFeeds(results, average), "application/json")
        ElseIf urlPath.EndsWith("/queryDFSRSS.jsp") Then
            AnswerIf(ctx, WeatherRss(), "text/xml")
        ElseIf urlPath.EndsWith("/geocode/json") Then
            Dim body As String = Geocode(q("latlng"), q("key"))
            ' A denied key answers 403 with the denial, so the client's download fails and raises its notice.
            If body IsNot Nothing AndAlso body.Contains("REQUEST_DENIED") Then Answer(ctx, 403, body, "application/json") Else AnswerIf(ctx, body, "application/json")
        ElseIf urlPath.EndsWith("/notice.txt") Then
            ' A missing notice file is an empty notice, not an error.
            Dim file As String = DataPath("notice.txt")
            Answer(ctx, 200, If(IO.File.Exists(file), IO.File.ReadAllText(file), ""), "text/plain")
        ElseIf urlPath.EndsWith("/update.json") Then
            AnswerIf(ctx, UpdateJson(ctx.Request.Url.GetLeftPart(UriPartial.Authority)), "application/json")
        ElseIf urlPath.Contains("/downloads/") Then
            Download(ctx, Uri.UnescapeDataString(urlPath.Substring(urlPath.LastIndexOf("/downloads/") + 11)))
        Else
            Answer(ctx, 404, "")
        End If
    End Sub

#Region "Answers"
    ''' <summary>
    ''' The last results rows of sensor.csv, or with average (minutes) the last results buckets
    ''' of that many minutes, aligned to UTC.
    ''' </summary>
    Private Function SensorFeeds(results As Integer, average As Integer) As String
        Dim rows As List(Of String()) = ReadCsv("sensor.csv")
        If rows Is Nothing Then Return Nothing
        Dim entries As New List(Of String())
        If average <= 0 Then
            entries = rows
        Else
            ' Bucket start in unix minutes, e.g. with 60, 05:59 and 05:00 fall in the 05:00 bucket.
            Dim buckets = rows.GroupBy(Function(r) CLng(Math.Floor(UnixMinutes(r(0)) / average)) * average).OrderBy(Function(g) g.Key)
            For Each b In buckets
                entries.Add({Epoch.AddMinutes(b.Key).ToString(TimeFormat, Inv),
                             Mean(b, 1), Mean(b, 2), Mean(b, 3), b.Last()(4), b.Last()(5)})
            Next
        End If
        Dim sb As New StringBuilder
        sb.Append($"{{""channel"":{{""id"":1,""name"":""SYNONIX stand-in"",""last_entry_id"":{rows.Count}}},""feeds"":[")
        Dim shown As List(Of String()) = entries.Skip(Math.Max(0, entries.Count - results)).ToList()
        For i As Integer = 0 To shown.Count - 1
            Dim e As String() = shown(i)
            If i > 0 Then sb.Append(",")
            sb.Append($"{{""created_at"":""{e(0)}"",""entry_id"":{i + 1}")
            For f As Integer = 1 To 5
                ' An empty cell is written as null, which the client's field pattern skips.
                sb.Append($",""field{f}"":" & If(String.IsNullOrEmpty(e(f)), "null", """" & e(f) & """"))
            Next
            sb.Append("}")
        Next
        Return sb.Append("]}").ToString()
    End Function

    Private Function UnixMinutes(createdAt As String) As Long
        Dim t As DateTime = DateTime.ParseExact(createdAt, TimeFormat, Inv, DateTimeStyles.AssumeUniversal Or DateTimeStyles.AdjustToUniversal)
        Return CLng(Math.Floor((t - Epoch).TotalMinutes))
    End Function

    ''' <summary>Mean of one column, leaving out empty cells; Nothing when no cell has a value.</summary>
    Private Function Mean(rows As IEnumerable(Of String()), column As Integer) As String
        Dim values As New List(Of Double)
        For Each r As String() In rows
            Dim v As Double
            If Double.TryParse(r(column), NumberStyles.Float, Inv, v) Then values.Add(v)
        Next
        If values.Count = 0 Then Return Nothing
        Return values.Average().ToString("0.######", Inv)
    End Function

    ''' <summary>The rows of weather.csv as forecast RSS, issued at the latest KST issue hour.</summary>
    Private Function WeatherRss() As String
        Dim rows As List(Of String()) = ReadCsv("weather.csv")
        If rows Is Nothing Then Return Nothing
        ' Forecasts are issued at 02, 05, ... 23 KST; two hours back, the issue hour is a multiple
        ' of three plus two, e.g. 01:30 KST gives 23:00 the day before.
        Dim t As DateTime = DateTime.UtcNow.AddHours(9).AddHours(-2)
        Dim tm As String = t.Date.AddHours((t.Hour \ 3) * 3 + 2).ToString("yyyyMMddHHmm", Inv)
        Dim names As String() = {"day", "hour", "temp", "wfKor", "pop", "ws", "wdKor", "reh"}
        Dim body As New XElement("body")
        For Each r As String() In rows
            body.Add(New XElement("data", names.Select(Function(n, i) New XElement(n, r(i)))))
        Next
        Dim rss As New XElement("rss", New XAttribute("version", "2.0"),
            New XElement("channel", New XElement("title", "SYNONIX stand-in forecast"),
                New XElement("item", New XElement("title", "Stand-in forecast " & tm),
                    New XElement("description", New XElement("header", New XElement("tm", tm)), body))))
        Return "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & rss.ToString()
    End Function

    ''' <summary>The address in places.csv nearest to latlng, if key is in geocode-keys.txt.</summary>
    Private Function Geocode(latlng As String, key As String) As String
        Dim places As List(Of String()) = ReadCsv("places.csv")
        If places Is Nothing OrElse Not IO.File.Exists(DataPath("geocode-keys.txt")) Then Return Nothing
        Dim keys = IO.File.ReadAllLines(DataPath("geocode-keys.txt")).Select(Function(k) k.Trim())
        If String.IsNullOrEmpty(key) OrElse Not keys.Contains(key) Then
            Return "{" & vbLf & "   ""error_message"" : ""The provided API key is invalid.""," & vbLf &
                "   ""results"" : []," & vbLf & "   ""status"" : ""REQUEST_DENIED""" & vbLf & "}"
        End If
        Dim parts As String() = If(latlng, "").Split(","c)
        Dim lat, lng As Double
        Double.TryParse(parts(0), NumberStyles.Float, Inv, lat)
        If parts.Length > 1 Then Double.TryParse(parts(1), NumberStyles.Float, Inv, lng)
        Dim best As Integer = 0
        Dim bestDistance As Double = Double.MaxValue
        For i As Integer = 0 To places.Count - 1
            Dim d As Double = (Double.Parse(places(i)(0), Inv) - lat) ^ 2 + (Double.Parse(places(i)(1), Inv) - lng) ^ 2
            If d < bestDistance Then best = i : bestDistance = d
        Next
        Dim address As String = places(best)(2).Replace("\", "\\").Replace("""", "\""")
        ' The client's pattern depends on this exact spacing around formatted_address.
        Return "{" & vbLf & "   ""results"" : [" & vbLf & "      {" & vbLf &
            $"         ""formatted_address"" : ""{address}""," & vbLf &
            $"         ""place_id"" : ""stand-in-{best + 1}""" & vbLf &
            "      }" & vbLf & "   ]," & vbLf & "   ""status"" : ""OK""" & vbLf & "}"
    End Function

    ''' <summary>update.txt as update JSON; download links point back at this server.</summary>
    Private Function UpdateJson(host As String) As String
        If Not IO.File.Exists(DataPath("update.txt")) Then Return Nothing
        Dim info As New Dictionary(Of String, String)
        For Each line As String In IO.File.ReadAllLines(DataPath("update.txt"))
            Dim eq As Integer = line.IndexOf("="c)
            If eq > 0 Then info(line.Substring(0, eq).Trim()) = line.Substring(eq + 1).Trim()
        Next
        ' The summary is passed through as written, so a literal \n stays a JSON line break.
        Return $"{{""version"":""{Value(info, "version")}"",""32download"":""{host}/downloads/{Value(info, "download32")}""," &
            $"""64download"":""{host}/downloads/{Value(info, "download64")}"",""summary"":""{Value(info, "summary")}""}}"
    End Function

    Private Function Value(info As Dictionary(Of String, String), key As String) As String
        Return If(info.ContainsKey(key), info(key), "")
    End Function

    ''' <summary>A file in downloads; HEAD sends only its size, which the client shows in MB.</summary>
    Private Sub Download(ctx As HttpListenerContext, name As String)
        Dim file As String = Path.Combine(DataPath("downloads"), name)
        If name = "" OrElse name.Contains("/") OrElse name.Contains("\") OrElse name.Contains("..") OrElse Not IO.File.Exists(file) Then
            Answer(ctx, 404, "")
            Return
        End If
        ctx.Response.ContentType = "application/octet-stream"
        ctx.Response.ContentLength64 = New FileInfo(file).Length
        If ctx.Request.HttpMethod <> "HEAD" Then
            Using s As FileStream = IO.File.OpenRead(file)
                s.CopyTo(ctx.Response.OutputStream)
            End Using
        End If
        ctx.Response.Close()
    End Sub
#End Region

#Region "Helpers"
    Private Function DataPath(name As String) As String
        Return Path.Combine(dataDir, name)
    End Function

    ''' <summary>The rows after the header line, each padded to the header's width; Nothing if the file is missing.</summary>
    Private Function ReadCsv(name As String) As List(Of String())
        If Not IO.File.Exists(DataPath(name)) Then Return Nothing
        Dim lines As String() = IO.File.ReadAllLines(DataPath(name))
        Dim width As Integer = lines(0).Split(","c).Length
        Dim rows As New List(Of String())
        For Each line As String In lines.Skip(1)
            If line.Trim() = "" Then Continue For
            Dim cells As String() = line.Split(","c).Select(Function(c) c.Trim()).ToArray()
            ReDim Preserve cells(width - 1)
            rows.Add(cells)
        Next
        Return rows
    End Function

    ''' <summary>404 with an empty body when body is Nothing (an input file is missing).</summary>
    Private Sub AnswerIf(ctx As HttpListenerContext, body As String, contentType As String)
        If body Is Nothing Then Answer(ctx, 404, "") Else Answer(ctx, 200, body, contentType)
    End Sub

    Private Sub Answer(ctx As HttpListenerContext, status As Integer, body As String, Optional contentType As String = "text/plain")
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType & "; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
#End Region
End Class
