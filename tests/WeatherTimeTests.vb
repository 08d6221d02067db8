' J19-J21: weather, METAR download and briefing, time and date.
Public Class WeatherTimeTests
    Private Shared Function T(name As String) As String
        Return Ui(Function() CStr(C(name).Text))
    End Function

    Private Shared Function Engine() As Boolean
        Live()
        ' The switch is turned on only when it is off, so calling Engine again does not wait for a
        ' status that is already shown.
        If Not Ui(Function() C("CheckBox18").Checked) Then
            Ui(Sub() C("CheckBox18").Checked = True)
            WaitFor(Function() Ui(Function() C("ToolStripStatusLabel2").Text = "WXR Engine ON"))
        End If
        Return True
    End Function

    <Fact>
    Public Sub J19_WeatherEngineReadoutSetClearAndPresets()
        Live()
        ' Clearing the box first makes Engine go through the switch-on path.
        Ui(Sub() C("CheckBox18").Checked = False)
        Engine()
        WaitFor(Function() Sim(Of UShort)(&HC800) = 4)
        ' The pressure is held in sixteenths, so 1013 * 16 = 16208 reads as a QNH of "1013".
        SetSim(Of Short)(&HC03A, 17S) : SetSim(Of Short)(&HC028, CShort(1013 * 16)) : SetSim(Of UInteger)(&HC024, 77UI)
        WaitFor(Function() T("txtT1DAY") = "17" AndAlso T("txtP1QNH") = "1013")
        Ui(Sub()
               C("RadioButton6").Checked = True
               C("txtICAO").Text = "LEBL"
               ' TrackBar5 is in tens of degrees, so 9 gives "90". OnScroll is invoked because
               ' setting Value does not raise Scroll.
               C("TrackBar5").Value = 9
               C("TrackBar5").GetType().GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C("TrackBar5"), {EventArgs.Empty})
           End Sub)
        Assert.Equal("90", T("txtW2DIR"))
        Dim hdg = CInt(T("txtMHDG"))
        Press("Button39")
        ' Button39 puts the wind square to the heading, on either side. For example, a heading of
        ' 350 gives 80 or 260.
        Assert.Contains(CInt(T("txtW2DIR")), {(hdg + 90) Mod 360, (hdg + 270) Mod 360})
        For Each b In {"Button126", "Button56", "Button58", "Button59"}
            Press(b)
        Next
        ' Pressing the four preset buttons in turn must leave thunderstorm, rain and half a mile
        ' of visibility.
        Assert.Equal("Thunderstorm|Rain|1/2 sm", T("cbxC2TYP") & "|" & T("cbxC2PTYPE") & "|" & T("Label145"))
        Ui(Sub() C("cbxCAT").SelectedItem = "VFR")
        Assert.Equal("10 SM", T("Label145"))
        Press("Button37")
        ' Button37 writes the weather: the area word becomes 1, the ICAO is stored at 0xC808, and
        ' 3 is stored at 0xCA7C.
        WaitFor(Function() Sim(Of UShort)(&HC800) = 1)
        Assert.Equal("LEBL", Sim(Of String)(&HC808, 5))
        Assert.Equal(3, CInt(Sim(Of Integer)(&HCA7C)))
        Assert.Equal("WXR Set Successful", Ui(Function() C("ToolStripStatusLabel2").Text))
        Press("Button38")
        WaitFor(Function() Sim(Of UShort)(&HC800) = 3)
        Ui(Sub() C("TrackBar4").Value = 2)
        Press("Button36")
        ' Button36 turns off dynamic weather, with TrackBar4 at 2.
        WaitFor(Function() Ui(Function() C("ToolStripStatusLabel2").Text = "Dynamic WXR disabled"))
        Ui(Sub() C("ComboBox2").SelectedItem = "SNOW 5cm")
        Press("Button124")
        ' Choosing "SNOW 5cm" writes 5 to 0x6DB2.
        WaitFor(Function() Sim(Of Byte)(&H6DB2) = 5)
        Press("Button90")
        WaitFor(Function() Sim(Of Integer)(&H3110) = 65591)
    End Sub

    <Theory>
    <InlineData("LEBL 011230Z 24012G20KT 9999 FEW025 18/11 Q1016 NOSIG", "240|12|20|40 SM|Few(2/8)|2500|18|1016")>
    <InlineData("KJFK 011251Z 31008KT 3SM BR OVC008 M02/M04 A2992 RMK AO2", "310|08|0|3 SM|Overcast(8/8)|800|-02|1013.09")>
    <InlineData("KJFK 011251Z 31008KT 11/2SM FG VV002 M02/M04 A2992", "310|08|0|1-1/2 SM|Overcast(8/8)|200|-02|1013.09")>
    Public Sub MetarFillsTheWeatherFields(metar As String, expected As String)
        Live()
        Ui(Sub() C("lblMETAR").Text = metar)
        Press("Button177")
        ' Wind 24012G20KT splits into 240, 12 and gust 20. FEW025 gives Few(2/8) at 2500 ft, M02
        ' gives -02, and A2992 is shown as 1013.09. "11/2SM" is read as 1-1/2 SM, and VV002 as
        ' overcast at 200 ft.
        Assert.Equal(expected, String.Join("|", {"txtW2DIR", "txtW2SPD", "txtW2GUST", "Label145", "cbxC2COV", "txtC2LOW", "txtT2TEMP", "txtP2QNH"}.Select(Function(n) T(n))))
    End Sub

    <Fact>
    Public Sub MetarIsBuiltFromTheCurrentWeather()
        Engine()
        SetSim(Of Short)(&HC03A, 21S) : SetSim(Of Short)(&HC03E, 9S) : SetSim(Of UShort)(&HC0FE, 15US) : SetSim(Of UInteger)(&HC024, 99UI)
        WaitFor(Function() T("txtT1DAY") = "21" AndAlso T("txtW1SPD") = "15")
        ' Day 14, hour 12 and minute 30 form the "141230Z" group in the built report.
        SetSim(Of Byte)(&H23D, 14) : SetSim(Of Byte)(&H23B, 12) : SetSim(Of Byte)(&H23C, 30)
        ' The pause lets the form read the new time before the report is built.
        Threading.Thread.Sleep(600)
        Ui(Sub() C("txtICAO").Text = "LEBL")
        Press("Button180")
        Assert.Equal("LEBL 141230Z AUTO 00015KT M1/4SM CLR 21/09 A2992", T("lblMETAR"))
    End Sub

    <Fact>
    Public Sub BriefingReadsPastASixCharacterVisibility()
        Live()
        Ui(Sub() C("lblMETAR").Text = "KJFK 011251Z 31008KT 1/16SM FG VV002 M02/M04 A2992")
        Press("Button178")
        ' "1/16SM" is six characters long; the reader must still get past it to the dew point M04.
        Assert.Contains("dew point: minus 0 4 celsius", T("txtVoiceText2"))
    End Sub

    <Fact>
    Public Sub J20_MetarDownloadSelectionAndBriefing()
        Live()
        Ui(Sub() C("TextBox88").Text = "LEBL LEPA")
        ' The download is repeated three times, with the list cleared each time, and each run must
        ' list exactly the two requested stations.
        For i = 1 To 3
            Ui(Sub() C("lbMETARSl").Items.Clear())
            Press("Button173")
            WaitFor(Function() Ui(Function() C("lbMETARSl").Items.Count = 2))
        Next
        Ui(Sub() C("lbMETARSl").Items(1).Selected = True)
        WaitFor(Function() T("lblMETAR").StartsWith("LEPA"))
        ' The console is redirected to catch the "SPEAK:" line of the spoken briefing; Finally
        ' restores it even if the wait fails.
        Dim out As New IO.StringWriter, was = Console.Out
        Console.SetOut(out)
        Try
            Ui(Sub()
                   C("CheckBox130").Checked = True
                   C("CheckBox131").Checked = True
                   C("cmbInstalled").SelectedIndex = 0
               End Sub)
            Press("Button178")
            WaitFor(Function() out.ToString().Contains("SPEAK:"))
        Finally
            Console.SetOut(was)
        End Try
        Assert.Contains("Palma De Mallorca International, weather observation", out.ToString())
        ' The selected report is also written to the simulator at 0x3380.
        WaitFor(Function() Sim(Of String)(&H3380, 128).StartsWith("LEPA "))
    End Sub

    <Fact>
    Public Sub MetarsAroundTheAircraftComeByRadius()
        Live()
        SetSim(Of Long)(&H560, CLng(41.2971 / 90.0 * 10001750.0 * 65536.0 * 65536.0))
        ' 18446744073709551616 is 2^64, the same longitude scale that Record uses.
        SetSim(Of Long)(&H568, CLng(2.0785 / 360.0 * 18446744073709551616.0))
        Threading.Thread.Sleep(600)
        Ui(Sub() C("ComboBox14").SelectedItem = "100")
        Press("Button179")
        ' A radius of 100 must bring exactly the three nearby stations.
        WaitFor(Function() Ui(Function() C("lbMETARSl").Items.Count = 3))
        Dim listed = Ui(Function() String.Join(" ", CType(C("lbMETARSl").Items, IEnumerable).Cast(Of Object)()))
        Assert.Contains("LEBL", listed) : Assert.Contains("LEGE", listed) : Assert.Contains("LERS", listed)
    End Sub

    <Fact>
    Public Sub J21_SimTimeAndDate()
        Live()
        Press("Button19")
        ' Button19 sets the simulator hour to the current UTC hour.
        WaitFor(Function() Sim(Of Byte)(&H23B) = Date.UtcNow.Hour)
        Ui(Sub()
               Reveal(C("Button185"))
               C("RadioButton25").Checked = True
               C("NumericUpDown1").Value = 7
               C("NumericUpDown2").Value = 45
               C("DateTimePicker1").Value = New Date(2021, 3, 2)
           End Sub)
        Press("Button185")
        WaitFor(Function() Sim(Of Byte)(&H23B) = 7 AndAlso Sim(Of Byte)(&H23C) = 45)
        Press("Button187")
        ' The 2nd of the third month in a non-leap year is day 31 + 28 + 2 = 61.
        WaitFor(Function() Sim(Of Short)(&H23E) = 61 AndAlso Sim(Of Short)(&H240) = 2021)
        SetSim(Of Long)(&H560, CLng(51.5 / 90 * 10001750 * 65536 * 65536))
        SetSim(Of Long)(&H568, 0L)
        SetSim(Of Short)(&H23E, 172S)
        Threading.Thread.Sleep(600)
        ' London at midsummer: sunrise 03:42 and sunset 20:21 UTC; DAY and Button200/203 are an hour on.
        For Each b In {"Button54|4:42", "Button200|4:42", "Button201|3:42", "Button202|20:21", "Button203|21:21"}
            Ui(Sub() C("cbxtod").SelectedItem = "DAY")
            Press(b.Split("|"c)(0))
            ' The hour and minute bytes are joined without padding, so the expected times are
            ' written like "4:42". The time of day is reset to DAY before each button.
            WaitFor(Function() Sim(Of Byte)(&H23B) & ":" & Sim(Of Byte)(&H23C) = b.Split("|"c)(1))
        Next
        Ui(Sub() C("ComboBox11").SelectedItem = "FULL MOON")
        Press("Button183")
        Assert.Matches("^(Rise|Set) \d\d:\d\d", T("TextBox106"))
        WaitFor(Function() Sim(Of Short)(&H240) = Date.UtcNow.Year)
        Dim day = WaitFor(Function() New Date(Sim(Of Short)(&H240), 1, 1).AddDays(Sim(Of Short)(&H23E) - 1))
        ' Half a lunation, give or take the method's day, after the new moon of 2000-01-06 18:14.
        Assert.InRange((day.AddHours(12) - New Date(2000, 1, 6, 18, 14, 0)).TotalDays Mod 29.530589, 13.0, 16.6)
    End Sub

    <Fact>
    Public Sub FullMoonFromTheSimulatorDate()
        Live()
        ' Day 100 of a leap year is the 9th of the fourth month (31 + 29 + 31 + 9), matching the
        ' month and day bytes that are set.
        SetSim(Of Short)(&H240, 2024S) : SetSim(Of Byte)(&H242, 4) : SetSim(Of Byte)(&H23D, 9) : SetSim(Of Short)(&H23E, 100S)
        Threading.Thread.Sleep(600)
        Ui(Sub() C("ComboBox11").SelectedItem = "FULL MOON")
        Press("Button184")
        WaitFor(Function() Sim(Of Short)(&H23E) <> 100)
        ' Button184 moves the date forward to the next full moon, 13 to 15 days later.
        Assert.InRange(Sim(Of Short)(&H23E), 113S, 115S)
    End Sub

    <Fact>
    Public Sub J21_InternetUtcSync()
        Live()
        ' A stale year is set, so the sync must visibly change it to the current one.
        SetSim(Of Short)(&H240, 2000S)
        Press("Button186")
        WaitFor(Function() Sim(Of Short)(&H240) = Date.UtcNow.Year)
        Assert.Equal(Date.UtcNow.DayOfYear, CInt(Sim(Of Short)(&H23E)))
        ' The shown time source is the loopback address.
        Assert.Contains("127.0.0.1", T("TextBox112"))
    End Sub

    <Fact>
    Public Sub MoonRisesNearSunsetAtFullMoon()
        Start()
        ' MoonRiseSet is public, so it can be called by name. The result must be "Set hh:mm, rise
        ' hh:mm", with the rise in the afternoon.
        Assert.Matches("^Set 0[78]:\d\d, rise 1[56]:\d\d$", Ui(Function() CStr(MainForm.GetType().GetMethod("MoonRiseSet").Invoke(MainForm, New Object() {2024, 1, 25, 0.0, 51.5, 0, "", "", ""}))))
    End Sub
End Class
