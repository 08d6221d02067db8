' Computes Moon rise and set times, a rise/set status and a summary text for a date and place,
' plus the Moon's age and Julian day numbers. MoonRiseSet converts the date with
' ModifiedJulianDate, samples the Moon's sine altitude from sinalt in two-hour windows, and passes
' each window to quad to locate horizon crossings. The crossings are formatted by hm and compared
' with the current clock time. sinalt uses frac and EclipticToEquatorial for a low-precision
' position. MoonsAge and julian_day are separate calculations that share no state with the rest.
Imports System
Imports System.Data.OleDb
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports System.Threading.Thread
Imports System.IO.Ports
Imports System.Math
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Xml.Serialization
Imports System.Speech.Synthesis
Imports System.Timers
Imports System.Media
Imports System.Media.SoundPlayer

Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' MoonRiseSet declares its own local day, so it never reads or writes this field.
    ''' </summary>
    Public day As String

    ''' <summary>
    ''' The month is taken zero-based (y = mmonth + 1), and the Gregorian correction applies from
    ''' 1583 on. Example: 0, 1, 2000 gives y 13 in year 1999, a 19, b -13, so 2452653 + 428 + 1 - 13
    ''' - 1524.5 = 2451544.5.
    ''' </summary>
    Function julian_day(ByVal mmonth, ByVal dday, ByVal yyear) ' Returns the julian day from month, day and year
        Dim a, b, x, cfest, y As Object


        y = mmonth + 1
        x = dday
        cfest = yyear

        If cfest < 1583 Then
            b = False
        Else
            b = True
        End If

        ' January and February count as months 13 and 14 of the previous year, which puts the leap
        ' day at the end of the counted year.
        If (y = 1) Or (y = 2) Then
            cfest = cfest - 1
            y = y + 12
        End If

        a = Floor(cfest / 100)

        If b Then
            b = (2 - a) + Floor(a / 4)
        Else
            b = 0
        End If

        julian_day = Floor(365.25 * (cfest + 4716)) + Floor(30.6001 * (y + 1)) + x + b - 1524.5

        Return julian_day
    End Function
    Public Function MoonRiseSet(ByVal yyear, ByVal mmonth, ByVal dday, ByVal gLong, ByVal gLat, ByVal zone, ByRef moonrise, ByRef moonset, ByRef moonstatus) ' Main user funtion, year, month, date, longitude, latitude, GMT difference

        Dim pi, rpd, dpr, year, mjd, clat, slat, hc, rise, set1, ym, yo, yp, xe, ye, nz, z1, z2, utr, uts As Object
        Dim month, day As Object
        Dim t, ts, str As Object


        pi = 4 * Atan(1)
        rpd = pi / 180             ' radians per degree
        dpr = 180 / pi             ' degrees per radian

        year = yyear
        month = mmonth
        day = dday
        gLong = -gLong  ' In moonrise moonset macro convention, east is negative and west positive
        zone = zone / 24

        ' Local midnight is expressed in UT here, so each sample hour t reads as a local clock
        ' hour.
        mjd = ModifiedJulianDate(year, month, day, 0) - zone ' Get modified Julian date
        slat = Sin(gLat * 0.0174532925199433)                           ' Calculate sine and cosine of reference
        clat = Cos(gLat * 0.0174532925199433)                           '  latitude for speed.
        hc = Sin(0.002327105669325773)                         ' Sine of corrected Moon height above horizon .
        xe = 0
        ye = 0
        z1 = 0
        z2 = 0
        utr = 0                 ' Initialize UT rise and set variables to zero
        uts = 0
        rise = 0                   ' Initialize switches to skip rise and set if
        set1 = 0                    '  the Moon does not rise or set on this date
        t = 1
        str = 0 'Initialize rise status switch
        ym = sinalt(0, mjd, t - 1, gLong, clat, slat) - hc
        ' ts records whether the Moon is up at hour 0. It is used only when no crossing is found.
        If ym > 0 Then ts = 1 Else ts = 0
        ' Each pass fits hours t-1, t and t+1. Steps of 2 from t = 1 cover 0 to 24 h, ym = yp
        ' reuses the last sample, and the loop stops early once both events are found.
        Do
            yo = sinalt(0, mjd, t, gLong, clat, slat) - hc
            yp = sinalt(0, mjd, t + 1, gLong, clat, slat) - hc
            xe = 0
            ye = 0
            z1 = 0
            z2 = 0
            nz = 0
            quad(ym, yo, yp, xe, ye, z1, z2, nz)
            Select Case nz
                Case 0
                ' A lone crossing that starts below the horizon is a rise. quad has already moved
                ' the in-window root into z1.
                Case 1 : If ym < 0 Then utr = t + z1 : rise = 1 Else uts = t + z1 : set1 = 1
                ' If the extremum ye is below the horizon, the Moon sets at z1 and then rises at
                ' z2; otherwise it rises first.
                Case 2 : If ye < 0 Then utr = t + z2 : uts = t + z1 Else utr = t + z1 : uts = t + z2
                    rise = 1
                    set1 = 1
                    str = 1 'The moon is on the specified date only
            End Select
            ym = yp
            t = t + 2
        Loop Until (t = 25) Or (rise * set1 = 1)
        moonrise = "" : moonset = ""
        If (rise = 1) Or (set1 = 1) Then
            If rise = 1 Then moonrise = hm(utr)
            If set1 = 1 Then moonset = hm(uts)
        Else
            If ts = 1 Then moonrise = "Above horizon" Else moonrise = "Below horizon"
        End If
        If moonrise = "Above horizon" Then
            moonstatus = "Up"
        ElseIf moonrise = "Below horizon" Then
            moonstatus = "Down"
        ElseIf moonrise = "" Then
            ' Status uses the current time of day, not the requested date. Being within 10 minutes
            ' of an event counts as Rising or Setting.
            If Math.Abs(DateDiff("n", TimeValue(moonset), TimeOfDay)) < 10 Then
                moonstatus = "Setting"
            ElseIf TimeOfDay > TimeValue(moonset) Then
                moonstatus = "Down"
            Else : moonstatus = "Up"
            End If
        ElseIf moonset = "" Then
            If Math.Abs(DateDiff("n", TimeValue(moonrise), TimeOfDay)) < 10 Then
                moonstatus = "Rising"
            ElseIf TimeOfDay > TimeValue(moonrise) Then
                moonstatus = "Up"
            Else : moonstatus = "Down"
            End If
        ElseIf Math.Abs(DateDiff("n", TimeValue(moonrise), TimeOfDay)) < 10 Then
            moonstatus = "Rising"
        ElseIf Math.Abs(DateDiff("n", TimeValue(moonset), TimeOfDay)) < 10 Then
            moonstatus = "Setting"
        ElseIf TimeOfDay > TimeValue(moonrise) And TimeOfDay < TimeValue(moonset) Then
            moonstatus = "Up"
        ElseIf TimeOfDay > TimeValue(moonset) And TimeOfDay < TimeValue(moonrise) Or TimeValue(moonrise) < TimeValue(moonset) Then
            moonstatus = "Down"

        Else : moonstatus = "Up"
        End If


        If moonrise = "Above horizon" Then Return "Up all day"
        If moonrise = "Below horizon" Then Return "Down all day"
        If moonrise = "" Then Return "Set " & moonset
        If moonset = "" Then Return "Rise " & moonrise
        ' Events are listed in clock order, e.g. rise "18:42" and set "07:10" give "Set 07:10,
        ' rise 18:42".
        If TimeValue(moonrise) < TimeValue(moonset) Then Return ("Rise " & moonrise) & ", set " & moonset Else Return ("Set " & moonset) & ", rise " & moonrise

    End Function

    ''' <summary>
    ''' Returns whole days, 0 to 29, into the current cycle, counted from Julian day 2451550.1 in
    ''' mean synodic months. Here d holds the month and m the day.
    ''' </summary>
    Public Function MoonsAge(ByVal yyear, ByVal mmonth, ByVal dday)
        Dim y, d, m, a, b, c, e, f, JulianDay As Object

        y = yyear
        d = mmonth
        m = dday

        ' Int((12-d)/10) is 1 only for d = 1 or 2, moving them to the previous year. b counts
        ' months from March as 0.
        a = y - Int((12 - d) / 10)
        b = d + 9
        If b >= 12 Then b = b - 12
        c = Int(365.25 * (a + 4712))
        e = Int((30.6 * b) + 0.5)
        f = Int(Int((a / 100) + 49) * 0.75) - 38
        JulianDay = c + e + m + 59 'First calculate the Julian Day, and then  
        ' f is the Gregorian century correction. For 1 Jan 2000: c 2451192 and e 306 give 2451558,
        ' and f 13 makes it 2451545.
        If JulianDay > 2299160 Then JulianDay = JulianDay - f 'go on to calculate the age of the moon:-  
        JulianDay = (JulianDay - 2451550.1) / 29.530588853
        ' Int floors, so the fraction lies in [0,1). In the example, -0.1727 becomes 0.8273, which
        ' gives age 24.
        JulianDay = JulianDay - Int(JulianDay)
        If JulianDay < 0 Then JulianDay = JulianDay + 1

        Return Int(JulianDay * 29.530588853)


    End Function

    ''' <summary>
    ''' Example: 2000, 1, 1, 0 gives Y 1999, m 13, b 484 and a 50631, and with 428 + 1 the result is
    ''' 51544.
    ''' </summary>
    Function ModifiedJulianDate(ByVal Y, ByVal m, ByVal d, ByVal h) 'Get modified julian date from year, month, day and hour
        Dim y2k, a, b As Object

        ' Packing the date as YYYYMMDD lets one comparison choose the Julian calendar up to
        ' 1582-10-04.
        y2k = 10000 * Y + 100 * m + d
        ' There is no year zero, so year -1 becomes 0.
        If Y < 0 Then Y = Y + 1
        If m <= 2 Then
            m = m + 12
            Y = Y - 1
        End If
        If y2k <= 15821004.1 Then
            b = -2 + (Y + 4716) \ 4 - 1179
        Else
            b = Y \ 400 - Y \ 100 + Y \ 4
        End If
        a = 365 * Y - 679004
        ' Sign times Int(Abs) truncates toward zero. The \ operator is integer division.
        Return a + b + Sign(30.6001 * (m + 1)) * Int(Abs(30.6001 * (m + 1))) + d + (h / 24)

    End Function
    ''' <summary>
    ''' Fits a x² + b x + c through x = -1, 0, 1 and counts its roots in [-1,1]. Example: -0.3, 0.1,
    ''' 0.3 gives a -0.1, b 0.3, dis 0.13 and roots -0.303 and 3.303, so nz is 1.
    ''' </summary>
    Sub quad(ByVal ym, ByVal y0, ByVal yp, ByRef xe, ByRef ye, ByRef z1, ByRef z2, ByRef nz)
        Dim a, b, c, dis, dxe As Object
        nz = 0
        a = 0.5 * (ym + yp) - y0
        b = 0.5 * (yp - ym)
        c = y0
        xe = -b / (2 * a)
        ye = (a * xe + b) * xe + c
        dis = b * b - 4 * a * c

        ' When dis is 0 or less, nz stays 0 and z1 and z2 keep their incoming values.
        If dis > 0 Then
            dxe = 0.5 * Sqrt(dis) / Abs(a)
            z1 = xe - dxe
            z2 = xe + dxe
            If Abs(z1) <= 1 Then nz = nz + 1
            If Abs(z2) <= 1 Then nz = nz + 1
            ' This lets callers read a single in-window root from z1.
            If z1 < -1 Then z1 = z2
        End If
    End Sub

    ''' <summary>
    ''' Sine of the altitude of the Moon (iobj 0) or the Sun at the given hour of the modified Julian
    ''' date mjd0, for a longitude counted positive to the west.
    ''' </summary>
    Function sinalt(ByVal iobj As Integer, ByVal mjd0 As Double, ByVal hour As Double, ByVal glong As Double, ByVal cglat As Double, ByVal sglat As Double) As Double
        Dim mjd As Double = mjd0 + hour / 24
        ' t is Julian centuries from MJD 51544.5 (J2000.0).
        Dim t As Double = (mjd - 51544.5) / 36525
        Dim ra, dec As Double
        If iobj = 0 Then
            Dim l0 As Double = frac(0.606433 + 1336.855225 * t)
            Dim l As Double = 2 * PI * frac(0.374897 + 1325.55241 * t)
            Dim ls As Double = 2 * PI * frac(0.993133 + 99.997361 * t)
            Dim d As Double = 2 * PI * frac(0.827361 + 1236.853086 * t)
            Dim f As Double = 2 * PI * frac(0.259086 + 1342.227825 * t)
            ' Longitude corrections in arcseconds. Below, 1296000 converts them to revolutions and
            ' 206264.8062 to radians.
            Dim dl As Double = 22640 * Sin(l) - 4586 * Sin(l - 2 * d) + 2370 * Sin(2 * d) + 769 * Sin(2 * l) - 668 * Sin(ls) - 412 * Sin(2 * f) - 212 * Sin(2 * l - 2 * d) - 206 * Sin(l + ls - 2 * d) + 192 * Sin(l + 2 * d) - 165 * Sin(ls - 2 * d) - 125 * Sin(d) - 110 * Sin(l + ls) + 148 * Sin(l - ls) - 55 * Sin(2 * f - 2 * d)
            Dim s As Double = f + (dl + 412 * Sin(2 * f) + 541 * Sin(ls)) / 206264.8062
            Dim h As Double = f - 2 * d
            Dim n As Double = -526 * Sin(h) + 44 * Sin(l + h) - 31 * Sin(-l + h) - 23 * Sin(ls + h) + 11 * Sin(-ls + h) - 25 * Sin(-2 * l + f) + 21 * Sin(-l + f)
            EclipticToEquatorial(2 * PI * frac(l0 + dl / 1296000), (18520 * Sin(s) + n) / 206264.8062, ra, dec)
        Else
            Dim m As Double = 2 * PI * frac(0.993133 + 99.997361 * t)
            Dim dl As Double = 6893 * Sin(m) + 72 * Sin(2 * m)
            EclipticToEquatorial(2 * PI * frac(0.7859453 + m / (2 * PI) + (6191.2 * t + dl) / 1296000), 0, ra, dec)
        End If
        ' gmst is left unreduced, because tau only enters a cosine. Subtracting glong works
        ' because west is positive.
        Dim gmst As Double = (280.46061837 + 360.98564736629 * (mjd - 51544.5)) / 15
        Dim tau As Double = 15 * (gmst - glong / 15 - ra)
        Return sglat * Sin(dec * PI / 180) + cglat * Cos(dec * PI / 180) * Cos(tau * PI / 180)
    End Function

    Private Function frac(ByVal x As Double) As Double
        ' Floor keeps the result in [0,1) for negatives too, so -0.25 gives 0.75.
        Return x - Floor(x)
    End Function

    ' Right ascension in hours and declination in degrees from ecliptic longitude and latitude in radians.
    Private Sub EclipticToEquatorial(ByVal lon As Double, ByVal lat As Double, ByRef ra As Double, ByRef dec As Double)
        Dim cb As Double = Cos(lat)
        Dim x As Double = cb * Cos(lon), v As Double = cb * Sin(lon), w As Double = Sin(lat)
        ' Rotates about the x axis by the Earth's obliquity, using its cosine and sine.
        Dim y As Double = 0.91748 * v - 0.39778 * w, z As Double = 0.39778 * v + 0.91748 * w
        Dim rho As Double = Sqrt(1 - z * z)
        dec = Atan(z / rho) * 180 / PI
        ' The half-angle form yields half the angle, so ×24/π gives hours in (-12,12], which the
        ' next line shifts into [0,24).
        ra = Atan(y / (x + rho)) * 24 / PI
        If ra < 0 Then ra += 24
    End Sub

    ''' <summary>
    ''' Hours as an "hh:mm" text, e.g. 6.5 gives "06:30".
    ''' </summary>
    Function hm(ByVal hours As Double) As String
        ' Fix truncates rather than rounds, so 6.999 gives "06:59". Mod 1440 wraps 24.25 to
        ' "00:15".
        Dim minutes As Integer = CInt(Fix(hours * 60)) Mod 1440
        Return (minutes \ 60).ToString("00") & ":" & (minutes Mod 60).ToString("00")
    End Function
End Class
