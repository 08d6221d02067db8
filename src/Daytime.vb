' Time from a daytime server (RFC 867, TCP 13), NIST line "JJJJJ YR-MO-DA HH:MM:SS TT L H msADV UTC(NIST) OTM".
' Hosts: My.Settings.DaytimeHosts, comma-separated "host" or "host:port", tried in turn.
Public Class Daytime
    Public Shared LastHost As String = ""
    Public Shared LastSysTime As Date

    ''' <summary>The current UTC date and time from the first host that answers; throws when none does.</summary>
    Public Shared Function GetTime() As Date
        For Each entry As String In My.Settings.DaytimeHosts.Split(","c)
            Dim hp() As String = entry.Trim().Split(":"c)
            If hp(0) = "" Then Continue For
            Try
                Using client As New Net.Sockets.TcpClient()
                    If Not client.ConnectAsync(hp(0), If(hp.Length > 1, CInt(hp(1)), 13)).Wait(5000) Then Continue For
                    client.ReceiveTimeout = 5000
                    Dim line As String = New IO.StreamReader(client.GetStream(), Text.Encoding.ASCII).ReadToEnd()
                    Dim f() As String = line.Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    ' The Modified Julian Day carries the century that YR lacks; MJD 0 is 1858-11-17.
                    Dim t As Date = New Date(1858, 11, 17, 0, 0, 0, DateTimeKind.Utc).AddDays(CInt(f(0))).Add(TimeSpan.Parse(f(2), Globalization.CultureInfo.InvariantCulture))
                    If t.ToString("yy-MM-dd", Globalization.CultureInfo.InvariantCulture) <> f(1) Then Continue For
                    LastSysTime = Date.UtcNow
                    LastHost = hp(0)
                    Return t
                End Using
            Catch ex As Exception
            End Try
        Next
        Throw New Exception("No daytime server answered (" & My.Settings.DaytimeHosts & ").")
    End Function
End Class
