' Stands in for a public daytime server (RFC 867): answers each connection on 127.0.0.1:<port> (default 13013)
' with the NIST line "JJJJJ YR-MO-DA HH:MM:SS TT L H msADV UTC(NIST) OTM" from this machine's clock, then closes.
Module Daytime
    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 13013)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("daytime listening on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim now As Date = Date.UtcNow
                Dim mjd As Integer = CInt((now.Date - New Date(1858, 11, 17)).TotalDays)
                Dim line As String = vbLf & mjd & " " & now.ToString("yy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " 00 0 0   0.0 UTC(NIST) *" & vbLf
                Dim b() As Byte = Text.Encoding.ASCII.GetBytes(line)
                client.GetStream().Write(b, 0, b.Length)
            End Using
        Loop
    End Sub
End Module
