' Sets up a traffic target relative to the user's aircraft and shifts the simulator date towards a
' chosen moon phase. Twelve picture boxes act as one direction selector: the box whose BackColor
' is Yellow is the choice, and clicking a box writes txtHDG plus that box's offset into TextBox84.
' Two trackbars store a distance and a time in Label376 and Label378 as a number followed by a
' unit suffix. CheckBox133_CheckedChanged reads those label texts back, so both labels must hold a
' number and that suffix before it runs. It combines them with the chosen direction, altitude
' offset and txtTAS into target altitude, vertical rate, speed and track text boxes.
Imports System.Net.Sockets
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports FSUIPC
Imports System.Management
Imports AxWMPLib
Imports System.Math

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by CheckBox133_CheckedChanged as the user's speed per hour, divided by 60 for a
    ''' per-minute distance; its text must parse as a number.
    ''' </summary>
    Public WithEvents txtTAS As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A radio button raises CheckedChanged when it is unchecked as well as when it is checked, so
    ''' testing both buttons leaves the offset input matching the final state after a switch.
    ''' </summary>
    Private Sub RadioButton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton22.CheckedChanged

        If RadioButton22.Checked = True Or RadioButton23.Checked = True Then
            TextBox105.Visible = True
            Label374.Visible = True
        Else
            TextBox105.Visible = False
            Label374.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same test as the RadioButton22 handler, so either button's event gives the same visibility.
    ''' </summary>
    Private Sub RadioButton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton23.CheckedChanged

        If RadioButton22.Checked = True Or RadioButton23.Checked = True Then
            TextBox105.Visible = True
            Label374.Visible = True
        Else
            TextBox105.Visible = False
            Label374.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Boxes 54 to 62 each clear the other eleven highlights, mark themselves yellow and write
    ''' txtHDG plus a fixed offset into TextBox84; here the offset is -90, so heading 40 gives 40 -
    ''' 90 + 360 = 310.
    ''' </summary>
    Private Sub PictureBox54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox54.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Yellow
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        ' Subtracting handlers wrap only below 0, so heading 90 here gives 0 rather than 360; CDbl
        ' throws if txtHDG is not numeric.
        If CDbl(txtHDG.Text) - 90 < 0 Then
            TextBox84.Text = CDbl(txtHDG.Text) - 90 + 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) - 90
        End If

    End Sub

    ''' <summary>
    ''' Offset +60; CheckBox133_CheckedChanged pairs each box with a targethdg equal to its offset
    ''' taken modulo 360, such as 270 for the -90 of box 54.
    ''' </summary>
    Private Sub PictureBox55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox55.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Yellow
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        ' Adding handlers wrap only above 360: heading 300 gives 360, heading 310 gives 10.
        If CDbl(txtHDG.Text) + 60 > 360 Then
            TextBox84.Text = CDbl(txtHDG.Text) + 60 - 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) + 60
        End If
    End Sub

    ''' <summary>
    ''' Offset -60, matched by targethdg 300; heading 20 gives 320.
    ''' </summary>
    Private Sub PictureBox56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox56.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Yellow
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) - 60 < 0 Then
            TextBox84.Text = CDbl(txtHDG.Text) - 60 + 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) - 60
        End If
    End Sub

    ''' <summary>
    ''' Offset +30, matched by targethdg 30.
    ''' </summary>
    Private Sub PictureBox57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox57.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Yellow
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) + 30 > 360 Then
            TextBox84.Text = CDbl(txtHDG.Text) + 30 - 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) + 30
        End If

    End Sub

    ''' <summary>
    ''' Offset -30, matched by targethdg 330.
    ''' </summary>
    Private Sub PictureBox58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox58.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Yellow
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) - 30 < 0 Then
            TextBox84.Text = CDbl(txtHDG.Text) - 30 + 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) - 30
        End If
    End Sub

    ''' <summary>
    ''' Offset +150; heading 250 gives 400 - 360 = 40.
    ''' </summary>
    Private Sub PictureBox59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox59.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Yellow
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) + 150 > 360 Then
            TextBox84.Text = CDbl(txtHDG.Text) + 150 - 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) + 150
        End If

    End Sub

    ''' <summary>
    ''' Offset +120, matched by targethdg 120.
    ''' </summary>
    Private Sub PictureBox61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox61.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Yellow
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) + 120 > 360 Then
            TextBox84.Text = CDbl(txtHDG.Text) + 120 - 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) + 120
        End If
    End Sub

    ''' <summary>
    ''' Offset -120, matched by targethdg 240.
    ''' </summary>
    Private Sub PictureBox62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox62.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Transparent
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Yellow

        If CDbl(txtHDG.Text) - 120 < 0 Then
            TextBox84.Text = CDbl(txtHDG.Text) - 120 + 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) - 120
        End If

    End Sub

    ''' <summary>
    ''' Offset -150, matched by targethdg 210; heading 100 gives 310.
    ''' </summary>
    Private Sub PictureBox60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox60.Click
        PictureBox51.BackColor = Transparent
        PictureBox52.BackColor = Transparent
        PictureBox53.BackColor = Transparent
        PictureBox54.BackColor = Transparent
        PictureBox55.BackColor = Transparent
        PictureBox56.BackColor = Transparent
        PictureBox57.BackColor = Transparent
        PictureBox58.BackColor = Transparent
        PictureBox59.BackColor = Transparent
        PictureBox60.BackColor = Yellow
        PictureBox61.BackColor = Transparent
        PictureBox62.BackColor = Transparent

        If CDbl(txtHDG.Text) - 150 < 0 Then
            TextBox84.Text = CDbl(txtHDG.Text) - 150 + 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) - 150
        End If

    End Sub

    ' 51, 52 and 53 are the 0, 180 and 90 directions of CheckBox133_CheckedChanged.
    Private Sub PictureBox51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox51.Click
        TargetBox(PictureBox51, 0)
    End Sub

    Private Sub PictureBox52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox52.Click
        TargetBox(PictureBox52, 180)
    End Sub

    Private Sub PictureBox53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox53.Click
        TargetBox(PictureBox53, 90)
    End Sub

    ''' <summary>
    ''' Does the same work as the long handlers for boxes 51 to 53. Their offsets are 0 or more, so
    ''' only the above-360 wrap is needed: offset 180 with heading 270 gives 90.
    ''' </summary>
    Private Sub TargetBox(ByVal chosen As PictureBox, ByVal offset As Double)
        For Each box In New PictureBox() {PictureBox51, PictureBox52, PictureBox53, PictureBox54, PictureBox55, PictureBox56, PictureBox57, PictureBox58, PictureBox59, PictureBox60, PictureBox61, PictureBox62}
            ' IIf returns Object and evaluates both colours; the result is converted to Color at
            ' run time.
            box.BackColor = IIf(box Is chosen, Yellow, Transparent)
        Next
        If CDbl(txtHDG.Text) + offset > 360 Then
            TextBox84.Text = CDbl(txtHDG.Text) + offset - 360
        Else
            TextBox84.Text = CDbl(txtHDG.Text) + offset
        End If
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll

        Dim setdist As Single
        ' Each trackbar step is half a nautical mile: value 7 gives 3.5.
        setdist = CSng(TrackBar6.Value * 0.5)
        ' The three-character " nm" suffix is what CheckBox133_CheckedChanged removes to parse the
        ' distance back.
        Label376.Text = CStr(setdist) & " nm"
        TextBox83.Text = CStr(setdist)

    End Sub

    ''' <summary>
    ''' Works out the target from the chosen direction box, the distance (setdist), the time
    ''' (setrate in minutes), the altitude offset choice and txtTAS. It writes target altitude,
    ''' vertical rate, speed and relative track into TextBox80, TextBox81, TextBox79 and TextBox78.
    ''' </summary>
    Private Sub CheckBox133_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox133.CheckedChanged

        Dim trackangle, dist, gs, targettrack, wh As Single
        Dim setrate, setdist As Single

        ' Strips the four-character " min" and three-character " nm" suffixes; a label without its
        ' suffix makes Substring or the conversion throw.
        setrate = Convert.ToSingle(Label378.Text.Substring(0, Label378.Text.Length - 4))
        setdist = Convert.ToSingle(Label376.Text.Substring(0, Label376.Text.Length - 3))

        Dim targethdg As Single
        Dim ws1 As Single

        ' Clicking the highlighted box again keeps it the only yellow one, so later tests do not
        ' match, and TextBox84 is refreshed from the current heading. If no box is yellow,
        ' targethdg stays 0.
        If PictureBox51.BackColor = Yellow Then
            PictureBox51_Click(sender, e)
            targethdg = 0
        End If

        If PictureBox52.BackColor = Yellow Then
            PictureBox52_Click(sender, e)
            targethdg = 180
        End If

        If PictureBox53.BackColor = Yellow Then
            PictureBox53_Click(sender, e)
            targethdg = 90
        End If

        If PictureBox54.BackColor = Yellow Then
            PictureBox54_Click(sender, e)
            targethdg = 270
        End If

        If PictureBox55.BackColor = Yellow Then
            PictureBox55_Click(sender, e)
            targethdg = 60
        End If

        If PictureBox56.BackColor = Yellow Then
            PictureBox56_Click(sender, e)
            targethdg = 300
        End If

        If PictureBox57.BackColor = Yellow Then
            PictureBox57_Click(sender, e)
            targethdg = 30
        End If

        If PictureBox58.BackColor = Yellow Then
            PictureBox58_Click(sender, e)
            targethdg = 330
        End If

        If PictureBox59.BackColor = Yellow Then
            PictureBox59_Click(sender, e)
            targethdg = 150
        End If

        If PictureBox60.BackColor = Yellow Then
            PictureBox60_Click(sender, e)
            targethdg = 210
        End If

        If PictureBox61.BackColor = Yellow Then
            PictureBox61_Click(sender, e)
            targethdg = 120
        End If

        If PictureBox62.BackColor = Yellow Then
            PictureBox62_Click(sender, e)
            targethdg = 240
        End If

        ' Level target copies txtALT unchanged, commas included; the other cases strip commas so
        ' Int32 parsing succeeds.
        If RadioButton21.Checked = True Then
            TextBox80.Text = txtALT.Text
            TextBox81.Text = 0
        ElseIf RadioButton22.Checked = True Then
            TextBox80.Text = CInt(Convert.ToInt32(txtALT.Text.Replace(",", "")) + Convert.ToInt32(TextBox105.Text))
            ' The vertical rate is the altitude offset spread over setrate minutes, negative for a
            ' target above: 1000 over 2 minutes gives -500. Floating division by a setrate of 0
            ' gives infinity rather than an exception.
            TextBox81.Text = (-CDbl(TextBox105.Text) / setrate)
        Else
            TextBox80.Text = CInt(Convert.ToInt32(txtALT.Text.Replace(",", "")) - Convert.ToInt32(TextBox105.Text))
            TextBox81.Text = (CDbl(TextBox105.Text) / setrate)
        End If

        ' Distance the user's aircraft covers in setrate minutes: TAS 300 for 2 minutes gives 10.
        dist = (CDbl(txtTAS.Text) / 60) * setrate
        ' The target's start point is placed setdist away, with wh along the user's path and ws1
        ' across it. targethdg 0 gives wh = -setdist, ws1 near 0; targethdg 90 gives wh = 0, ws1 =
        ' setdist.
        trackangle = targethdg - 90
        wh = CSng(setdist * Sin(trackangle * PI / 180))
        ws1 = CSng(setdist * Cos(trackangle * PI / 180))
        ' gs is the straight-line length from that start point to the user's position after dist.
        ' With setdist 5 and targethdg 90 it is sqrt(25 + 100) = 11.18.
        gs = CSng(Sqrt((ws1 ^ 2) + ((dist + wh) ^ 2)))

        ' Turns gs into a speed per hour: 11.18 / 2 * 60 = 335.4.
        TextBox79.Text = CStr(gs / setrate * 60)
        ' Atan2 gives the angle between -180 and 180 degrees; for ws1 5 and 10 ahead it is 26.57,
        ' and heading 100 then gives a TextBox78 value of 73.43.
        targettrack = Atan2(ws1, dist + wh)
        targettrack = targettrack * 180 / PI

        ' Because targettrack stays within ±180, heading minus targettrack stays within 180 of the
        ' heading, and a single 360 adjustment brings it back into range.
        If CDbl(txtHDG.Text) - targettrack < 0 Then
            TextBox78.Text = CDbl(txtHDG.Text) - targettrack + 360
        ElseIf CDbl(txtHDG.Text) - targettrack > 360 Then
            TextBox78.Text = CDbl(txtHDG.Text) - targettrack - 360
        Else
            TextBox78.Text = CDbl(txtHDG.Text) - targettrack
        End If

    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll
        Dim rate As Single
        ' Each step is half a minute; the four-character " min" suffix is what
        ' CheckBox133_CheckedChanged removes.
        rate = CSng(TrackBar7.Value * 0.5)
        Label378.Text = CStr(rate) & " min"
    End Sub

    ''' <summary>
    ''' Finds how many days lie between today and the chosen phase in ComboBox11, fills the
    ''' moonrise, moonset and moon-up boxes, and sets the year and day-of-year values shifted by
    ''' that count.
    ''' </summary>
    Private Sub Button183_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button183.Click

        ' These Object variables are late bound, so the arithmetic below runs on boxed Doubles
        ' resolved at run time.
        Dim Y, K, T, JDE0, M, Mdot, Adot, W, JDE, NewMoon As Object
        Dim [EVENT] As Integer
        Dim galat As FsLatitude
        Dim galon As FsLongitude
        Dim gal As FsLatLonPoint
        Dim DeltaT As Object
        Dim dayofyear As Object
        Dim MoonRise, MoonSet, MoonUp As String

        ' Y counts whole steps of 1/12.37 year since the start of 1900, measured to the middle of
        ' the current month; January adds 0.5 / 12 of a year.
        Y = Math.Floor((Now.Year - 1900 + ((Now.Month * 1) - 0.5) / 12) * 12.37)
        ' W converts degrees to radians for the two Sin terms.
        W = 0.0174532925
        K = Y / 1236.85
        T = K * K
        Mdot = 359.2242 + 29.105356 * Y
        Adot = 306.0253 + 385.816918 * Y + 0.01073 * T
        JDE0 = 0.75933 + 1.53058868 * Y + (0.0001178 - 0.000000155 * K) * T
        JDE0 = JDE0 + ((0.1734 - 0.000393 * K) * Math.Sin(W * Mdot) - 0.4068 * Math.Sin(W * Adot))

        ' Positive JDE0 is rounded down; otherwise the ceiling of JDE0 - 1 is taken, so -2.3 gives
        ' -3.
        M = IIf(JDE0 > 0, Math.Floor(JDE0), Math.Ceiling(JDE0 - 1))
        JDE = julian_day(Now.Month - 1, Now.Day, Now.Year)
        ' NewMoon is a day number built from Y and M; dayofyear is the rounded count of days from
        ' it to today's day number from julian_day.
        NewMoon = 2415020 + 28 * Y + M
        dayofyear = Math.Round(JDE - NewMoon)

        galon = New FsLongitude(longitude.Value)
        galat = New FsLatitude(latitude.Value)
        gal = New FsLatLonPoint(galat, galon)
        ' The hour difference is folded into -12 to 12: UTC hour 2 with local hour 22 gives -20,
        ' then 4.
        DeltaT = UTCtime.Hour - Now.Hour
        If DeltaT > 12 Then
            DeltaT = DeltaT - 24
        ElseIf DeltaT < -12 Then
            DeltaT = 24 + DeltaT
        End If

        ' MoonRise, MoonSet and MoonUp are read back after this call to fill the three boxes.
        TextBox106.Text = MoonRiseSet(Now.Year, Now.Month, Now.Day, gal.Longitude.DecimalDegrees, gal.Latitude.DecimalDegrees, DeltaT, MoonRise, MoonSet, MoonUp)
        TextBox107.Text = MoonRise
        TextBox108.Text = MoonSet
        TextBox109.Text = MoonUp
        ' Each phase subtracts the day count from a fixed day: with dayofyear 10, FULL MOON gives
        ' 5. An unmatched text leaves EVENT at 0, so the date stays today's.
        Select Case ComboBox11.Text

            Case "NEW MOON"
                [EVENT] = 29 - dayofyear
            Case "FIRST QUARTER"
                [EVENT] = 8 - dayofyear
            Case "FULL MOON"
                [EVENT] = 15 - dayofyear
            Case "LAST QUARTER"
                [EVENT] = 23 - dayofyear

        End Select

        ' The year comes from the simulator UTC time, moved by any year boundary crossed, and the
        ' day is counted from the local date plus EVENT.
        fszuluyear.Value = CShort(UTCtime.Year + Now.AddDays([EVENT]).Year - Now.Year)

        ' DayOfYear runs from 1 to 366, which fits in a Short.
        fszuludayofyear.Value = CShort(Now.AddDays([EVENT]).DayOfYear)

    End Sub

End Class
