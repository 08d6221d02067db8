' Stands in for the METAR data server (ADDS "dataserver_current/httpparam", format=xml): serves 127.0.0.1:<port>
' (default 13080), directly or as the HTTP proxy, from metars.csv (station,lat,lon,elevation m,raw METAR).
' Selects by stationString or by radialDistance "miles;lon,lat"; DDHHMMZ in the text becomes the latest half hour.
Module Metar
    Dim stations As New List(Of String())

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 13080)
        Dim file As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "metars.csv"))
        For Each l In IO.File.ReadAllLines(file)
            If l.Trim() <> "" Then stations.Add(l.Split(New Char() {","c}, 5))
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("metar listening on 127.0.0.1:" & port & " with " & stations.Count & " stations")
        Do
            Dim client = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Using client
            Dim s = client.GetStream(), r As New StreamReader(s)
            Dim req() = r.ReadLine().Split(" "c)
            Do While r.ReadLine() <> ""
            Loop
            ' A proxy request names the whole URL; a direct one only its path.
            Dim u As New Uri(If(req(1).StartsWith("http"), req(1), "http://127.0.0.1" & req(1)))
            Dim q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each kv In u.Query.TrimStart("?"c).Split("&"c).Where(Function(x) x.Contains("="))
                q(kv.Split("="c)(0)) = Uri.UnescapeDataString(kv.Substring(kv.IndexOf("="c) + 1).Replace("+", " "))
            Next
            Dim status = "200 OK", body As String
            If u.AbsolutePath.EndsWith("/dataserver_current/httpparam") Then
                body = Answer(q)
            Else
                status = "404 Not Found" : body = "not found"
            End If
            Console.WriteLine(req(0) & " " & req(1) & " -> " & status)
            Dim b = Text.Encoding.UTF8.GetBytes(body)
            Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/xml" & vbCrLf & "Content-Length: " & b.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            s.Write(head, 0, head.Length)
            s.Write(b, 0, b.Length)
        End Using
    End Sub

    ''' <summary>
    ''' Only stationString and radialDistance select stations here. The ADDS server also filters by
    ''' parameters such as hoursBeforeNow and mostRecent, which this stub ignores. Every
    ''' observation_time is the latest half hour rather than the time of each report, and
    ''' time_taken_ms is always 1 rather than the real time taken.
    ''' </summary>
    Function Answer(q As Dictionary(Of String, String)) As String
        Dim sel As IEnumerable(Of String()) = New String()() {}
        If q.ContainsKey("stationString") Then
            Dim ids = q("stationString").ToUpperInvariant().Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            sel = stations.Where(Function(st) ids.Contains(st(0)))
        ElseIf q.ContainsKey("radialDistance") Then
            Dim p = q("radialDistance").Split(";"c, ","c).Select(Function(x) Double.Parse(x, Globalization.CultureInfo.InvariantCulture)).ToArray()
            sel = stations.Where(Function(st) Miles(p(2), p(1), Num(st(1)), Num(st(2))) <= p(0))
        End If
        Dim now = Date.UtcNow, obs = now.Date.AddMinutes(Math.Floor(now.TimeOfDay.TotalMinutes / 30) * 30)
        Dim data As New XElement("data")
        For Each st In sel
            Dim raw = st(4).Replace("DDHHMMZ", obs.ToString("ddHHmm") & "Z")
            data.Add(New XElement("METAR", New XElement("raw_text", raw), New XElement("station_id", st(0)),
                New XElement("observation_time", obs.ToString("yyyy-MM-ddTHH:mm:ssZ")), New XElement("latitude", st(1)),
                New XElement("longitude", st(2)), New XElement("flight_category", Category(raw)), New XElement("elevation_m", st(3))))
        Next
        data.SetAttributeValue("num_results", data.Elements().Count())
        Return New XDeclaration("1.0", "UTF-8", Nothing).ToString() & vbLf & New XElement("response", New XAttribute("version", "1.2"),
            New XElement("data_source", New XAttribute("name", "metars")), New XElement("request", New XAttribute("type", "retrieve")),
            New XElement("errors"), New XElement("warnings"), New XElement("time_taken_ms", 1), data).ToString()
    End Function

    Function Num(x As String) As Double
        Return Double.Parse(x, Globalization.CultureInfo.InvariantCulture)
    End Function

    ' Great-circle distance in statute miles, the unit of radialDistance.
    Function Miles(lat1 As Double, lon1 As Double, lat2 As Double, lon2 As Double) As Double
        Dim r = Math.PI / 180, a = Math.Sin((lat2 - lat1) * r / 2) ^ 2 + Math.Cos(lat1 * r) * Math.Cos(lat2 * r) * Math.Sin((lon2 - lon1) * r / 2) ^ 2
        Return 2 * 3958.8 * Math.Asin(Math.Sqrt(a))
    End Function

    ' VFR, MVFR, IFR or LIFR from the prevailing visibility and the lowest BKN/OVC/VV layer, trend groups left out.
    Function Category(raw As String) As String
        Dim vis = 10.0, ceil = 99999.0
        For Each t In raw.Split(New String() {" TEMPO", " BECMG", " NOSIG"}, StringSplitOptions.None)(0).Split(" "c)
            If t Like "####" Then vis = Math.Min(vis, CInt(t) / 1609.34)
            If t Like "*SM" AndAlso IsNumeric(t.Replace("SM", "")) Then vis = Math.Min(vis, CDbl(t.Replace("SM", "")))
            If (t Like "BKN###*" Or t Like "OVC###*") Then ceil = Math.Min(ceil, CInt(t.Substring(3, 3)) * 100)
            If t Like "VV###" Then ceil = Math.Min(ceil, CInt(t.Substring(2, 3)) * 100)
        Next
        If ceil < 500 Or vis < 1 Then Return "LIFR"
        If ceil < 1000 Or vis < 3 Then Return "IFR"
        If ceil <= 3000 Or vis <= 5 Then Return "MVFR"
        Return "VFR"
    End Function
End Module
