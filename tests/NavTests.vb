' J22-J25: navaids, radios, holding pattern, TCAS target and AI radar.
Public Class NavTests
    ''' <summary>Looks a navaid up by type and ID; returns the airports offered once the type is chosen.</summary>
    Private Shared Function Lookup(type As String, id As String) As String
        ' chkNAV is switched off and on again to reset the lookup; ComboBox7 is read after the
        ' type is set but before the ID is chosen.
        Return Ui(Function()
                      C("chkNAV").Checked = False
                      C("chkNAV").Checked = True
                      C("ComboBox6").SelectedItem = type
                      Dim airports = String.Join("|", Items("ComboBox7"))
                      C("ID").SelectedItem = id
                      Return airports
                  End Function)
    End Function

    Private Shared Sub Scroll(name As String, value As Integer)
        Ui(Sub()
               C(name).Value = value
               ' Setting Value raises only ValueChanged, so the protected OnScroll is called by
               ' reflection to raise Scroll as a user drag would.
               GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C(name), New Object() {EventArgs.Empty})
           End Sub)
    End Sub

    <Fact>
    Public Sub J22_NavaidLookupGivesDistanceBearingAndHandsOver()
        Live()
        Lookup("VOR", "PRA")
        Assert.StartsWith("AIRAC INFORMATION - ", TextOf("Label298"))
        Assert.True(Ui(Function() C("Label298").PreferredWidth <= C("Label298").Width))
        Assert.Equal("114.3|41.283200|N|2.093200|E", String.Join("|", {TextOf("lblFREQ"), TextOf("Label240"), TextOf("Label244"), TextOf("Label242"), TextOf("Label245")}))
        ' Placed 10 nm due south of the VOR, the aircraft should read 10.0 nm and a bearing of
        ' north, which may be shown as 0 or 360.
        PlaceAircraft(LatLon(41.2832, 2.0932).OffsetByNauticalMiles(180, 10))
        WaitFor(Function() TextOf("lblDIST") = "10.0")
        Assert.Contains(TextOf("Label431"), {"0", "360"})
        ' Mirrored coordinates check that the hemisphere labels switch to S and W.
        PlaceAircraft(LatLon(-41.2832, -2.0932))
        WaitFor(Function() TextOf("Label78") = "S" And TextOf("Label79") = "W")
        PressOn("Button133")
        Assert.Equal("41|N|2|E|POSITION", String.Join("|", {TextOf("txtLATin"), TextOf("ComboBox4"), TextOf("txtLONGin"), TextOf("ComboBox5"), Ui(Function() C("TabControl1").SelectedTab.Name)}))
        ' The handed-over minutes are expected to be 0.2832 × 60 = 16.992, compared to 2 decimals.
        Assert.Equal(0.2832 * 60, CDbl(TextOf("txtLAT1in")), 2)
        Ui(Sub() C("RadioButton12").Checked = True)
        ' With RadioButton12 chosen, Button128 is expected to copy 114.3 into TextBox35.
        PressOn("Button128")
        Assert.Equal("114.3", TextOf("TextBox35"))
    End Sub

    ' Every navaid type and a fix, east and west of Greenwich: the aircraft 10 nm south-west of it.
    <Theory>
    <InlineData("NDB", "EPM", 51.3192, -0.3711, "")>
    <InlineData("NDB", "GRN", 41.9317, 2.77, "")>
    <InlineData("LOC", "IBL", 41.291569, 2.063996, "LEBL|LEMD|LEPA|EGLL")>
    <InlineData("Glideslope", "IRR", 51.478658, -0.436154, "LEBL|LEMD|LEPA|EGLL")>
    <InlineData("INTERSECTION or FIX", "SENIA", 41.35, 1.85, "")>
    Public Sub DistanceAndBearingToTheLookedUpNavaid(type As String, id As String, lat As Double, lon As Double, airports As String)
        Live()
        ' Only the LOC and Glideslope types are expected to fill the airport list.
        Assert.Equal(airports, Lookup(type, id))
        Dim here = LatLon(lat, lon).OffsetByNauticalMiles(225, 10)
        PlaceAircraft(here)
        WaitFor(Function() TextOf("lblDIST") = "10.0")
        ' The aircraft is set 10 nm along 225 from the navaid, so the bearing back is close to
        ' 045; it is compared after rounding to whole degrees.
        Assert.Equal(here.BearingTo(LatLon(lat, lon)), CDbl(TextOf("Label431")), 0)
    End Sub

    <Fact>
    Public Sub J23_RadiosTuneSwapAndSquawk()
        Live()
        Ui(Sub()
               ' Toggling chkNAV on then off returns the radio buttons and label to their default
               ' captions.
               C("chkNAV").Checked = True
               C("chkNAV").Checked = False
           End Sub)
        Assert.Equal("SET COM2 STBY|SET COM2|NAV1 STBY", TextOf("Button175") & "|" & TextOf("Button174") & "|" & TextOf("Label252"))
        SetTexts("TextBox35", "113.70", "TextBox39", "110.50", "TextBox50", "121.80", "TextBox89", "118.05", "TextBox49", "345.5")
        For Each b In {"Button129", "Button136", "Button130", "Button137", "Button139", "Button132", "Button175", "Button174", "Button131"}
            PressOn(b)
        Next
        Ui(Sub() C("ComboBox8").SelectedItem = "7700 (Emergency)")
        PressOn("Button134")
        WaitFor(Function() Sim(Of Short)(&H354) = &H7700S)
        Dim got = New Integer() {&H311E, &H350, &H3120, &H352, &H311A, &H34E, &H311C, &H3118, &H34C, &H356}.Select(Function(a) Sim(Of Short)(a))
        ' Expected BCD values: 113.70 gives &H1370 with the leading 1 dropped, 110.50 gives
        ' &H1050, 121.80 &H2180 and 118.05 &H1805, each at two addresses, while ADF 345.5 is split
        ' into &H345 and &H5.
        Assert.Equal(New Short() {&H1370S, &H1370S, &H1050S, &H1050S, &H2180S, &H2180S, &H1805S, &H1805S, &H345S, &H5S}, got)
        For Each s In {"Button135=2", "Button138=1", "Button140=8", "Button176=4"}
            ' The byte is zeroed before each press, so each wait can only be met by that button's
            ' own write.
            SetSim(Of Byte)(&H3123, 0)
            PressOn(s.Split("="c)(0))
            WaitFor(Function() Sim(Of Byte)(&H3123) = CByte(s.Split("="c)(1)))
        Next
    End Sub

    ' MHz to BCD without the leading 1 (NAV2 standby), and ADF kHz split across 034C/0356; bad text sends nothing.
    <Theory>
    <InlineData("TextBox39", "Button130", "108.00", &H800, -1)>
    <InlineData("TextBox39", "Button130", "117.95", &H1795, -1)>
    <InlineData("TextBox39", "Button130", "1o8.00", &H7777, -1)>
    <InlineData("TextBox49", "Button131", "345.5", &H345, &H5)>
    <InlineData("TextBox49", "Button131", "1234.7", &H234, &H107)>
    <InlineData("TextBox49", "Button131", "ADF", &H7777, &H7777)>
    Public Sub FrequenciesGoOutAsBcd(box As String, button As String, text As String, main As Integer, up As Integer)
        Live()
        Dim addr = If(button = "Button130", &H3120, &H34C)
        ' &H7777 is a sentinel: reading it back afterwards means nothing was sent, as expected for
        ' "1o8.00" and "ADF".
        SetSim(Of Short)(addr, &H7777S) : SetSim(Of Short)(&H356, &H7777S)
        SetTexts(box, text)
        PressOn(button)
        Threading.Thread.Sleep(700)
        ' For example 108.00 becomes &H800 and 117.95 becomes &H1795; ADF 1234.7 puts &H234 in the
        ' main word and the thousands digit and tenths, &H107, in &H356.
        Assert.Equal(CShort(main), Sim(Of Short)(addr))
        If up >= 0 Then Assert.Equal(CShort(up), Sim(Of Short)(&H356))
    End Sub

    <Fact>
    Public Sub J24_HoldingEntryPictureAndKml()
        Live()
        Lookup("VOR", "PRA")
        ' The aircraft is 10 nm west of PRA; the hold is then given inbound 090 with right turns.
        PlaceAircraft(LatLon(41.2832, 2.0932).OffsetByNauticalMiles(270, 10))
        SetSim(Of Integer)(&H2BC, 0)
        WaitFor(Function() TextOf("TextBox126") = "90" And TextOf("TextBox124") <> "")
        SetTexts("ComboBox15", "", "TextBox121", "090", "ComboBox16", "RIGHT", "TextBox123", "5000", "TextBox122", "200")
        PressOn("Button207")
        Assert.Equal("DIRECT|270", TextOf("TextBox128") & "|" & TextOf("TextBox127"))
        Assert.NotNull(Ui(Function() C("PictureBox66").Image))
        Dim kml = CStr(Program("Module1").GetField("appPath").GetValue(Nothing)) & "/hold.kml"
        IO.File.Delete(kml)
        PressOn("Button208")
        Dim text = IO.File.ReadAllText(kml)
        Assert.Contains("<name>PRA</name>", text)
        ' 1524 is 5000 ft in metres (5000 × 0.3048), written after longitude and latitude.
        Assert.Contains("2.093200,41.283200,1524", text)
        Assert.Contains("inbound course 090, RIGHT hand turns", text)
        Dim n = Messages.Count
        ' A height with "ft" added is expected to be refused with a message that quotes the text.
        SetTexts("TextBox123", "5000 ft")
        PressOn("Button208")
        Assert.True(Said("5000 ft", n))
    End Sub

    ' Right and left holds on inbound 090 from the three sectors; a compass pick overrides the course.
    <Theory>
    <InlineData("090", "", "090", "RIGHT", "DIRECT", "270")>
    <InlineData("090", "", "230", "RIGHT", "TEARDROP", "270")>
    <InlineData("090", "", "330", "RIGHT", "PARALLEL", "270")>
    <InlineData("090", "", "090", "LEFT", "DIRECT", "270")>
    <InlineData("090", "", "310", "LEFT", "TEARDROP", "270")>
    <InlineData("090", "", "210", "LEFT", "PARALLEL", "270")>
    <InlineData("", "N - NORTH", "030", "RIGHT", "PARALLEL", "0")>
    Public Sub HoldingEntryFollowsTheSector(course As String, compass As String, heading As String, turn As String, entry As String, outbound As String)
        Live()
        Ui(Sub() C("chkNAV").Checked = False)
        ' chkNAV is off so no navaid fills the fields; when a compass point is given, the course
        ' box holds a dummy "1", and the N - NORTH pick is expected to give outbound 0.
        SetTexts("TextBox128", "", "ComboBox15", compass, "TextBox121", If(course = "", "1", course), "TextBox126", heading, "ComboBox16", turn)
        PressOn("Button207")
        Assert.Equal(entry & "|" & outbound, TextOf("TextBox128") & "|" & TextOf("TextBox127"))
    End Sub

    <Fact>
    Public Sub J25_TcasTargetShowsOnTheAIRadarWithinRange()
        Live()
        PlaceAircraft(LatLon(41, 2)) : SetSim(Of Integer)(&H580, 0) : SetSim(Of Short)(&H2A0, 0) : SetSim(Of Integer)(&H574, 1524) : SetSim(Of Integer)(&H2B8, 240 * 128)
        WaitFor(Function() TextOf("txtTAS") = "240" And TextOf("txtHDG") = "000")
        Scroll("TrackBar6", 20) : Scroll("TrackBar7", 4)
        Ui(Sub() C("RadioButton21").Checked = True)
        ClickPicture("PictureBox53")
        Ui(Sub() C("CheckBox133").Checked = Not C("CheckBox133").Checked)
        ' From the settings above, the target fields are expected to read 90, 10 and 0.
        Assert.Equal("90|10|0", TextOf("TextBox84") & "|" & TextOf("TextBox83") & "|" & TextOf("TextBox81"))
        SetTexts("TextBox82", "TST1")
        Ui(Sub()
               C("chkShowAirborneAI").Checked = True
               C("cbxRadarRange").SelectedItem = "20"
               C("CheckBox126").Checked = True
               C("chkEnableAIRadar").Checked = True
           End Sub)
        Assert.Equal("20 NM", TextOf("Label297"))
        ' The AI traffic list is polled until TST1 appears, then checked for about 10 nm, a
        ' bearing near 090 and 5000 ft.
        Dim plane = WaitFor(Function() Ui(Function() DirectCast(Member(MainForm, "AI"), FSUIPC.AITrafficServices).AirbourneTraffic.FirstOrDefault(Function(p) p.ATCIdentifier = "TST1")))
        Assert.InRange(plane.DistanceNM, 9, 10.5)
        Assert.InRange(plane.BearingTo, 85, 95)
        Assert.Equal(5000, plane.AltitudeFeet, 0)
        ' At a 5 nm range the 10 nm target must drop out of the list; CheckBox126 is then switched
        ' off.
        Ui(Sub() C("cbxRadarRange").SelectedItem = "5")
        WaitFor(Function() Ui(Function() DirectCast(Member(MainForm, "AI"), FSUIPC.AITrafficServices).AirbourneTraffic.Count = 0))
        Ui(Sub() C("CheckBox126").Checked = False)
    End Sub

    ' For each direction the generated target, flown on its track and speed, meets the aircraft after the set minutes.
    <Theory>
    <InlineData("PictureBox51")>
    <InlineData("PictureBox52")>
    <InlineData("PictureBox53")>
    <InlineData("PictureBox54")>
    <InlineData("PictureBox56")>
    <InlineData("PictureBox59")>
    Public Sub TcasGeometryMeetsTheAircraft(box As String)
        Live()
        ' The heading word is a fraction of 2^32, so 30° is 30/360 × 4294967296; with 240 kt
        ' written as 240 × 128, the displays read 240 and 030.
        SetSim(Of Integer)(&H580, CInt(30 / 360.0 * 4294967296.0)) : SetSim(Of Short)(&H2A0, 0) : SetSim(Of Integer)(&H2B8, 240 * 128)
        WaitFor(Function() TextOf("txtTAS") = "240" And TextOf("txtHDG") = "030")
        Scroll("TrackBar6", 6) : Scroll("TrackBar7", 4)
        ClickPicture(box)
        Ui(Sub() C("CheckBox133").Checked = Not C("CheckBox133").Checked)
        Dim own = LatLon(41, 2)
        ' The target starts 3 nm out on the TextBox84 bearing and then flies its track for speed /
        ' 30 nm, which is two minutes; at 240 kt on 030 the aircraft covers 8 nm in that time, so
        ' both must end within about 0.05 nm.
        Dim target = own.OffsetByNauticalMiles(CDbl(TextOf("TextBox84")), 3).OffsetByNauticalMiles(CDbl(TextOf("TextBox78")), CDbl(TextOf("TextBox79")) / 30)
        Assert.Equal(0, target.DistanceFromInNauticalMiles(own.OffsetByNauticalMiles(30, 8)), 1)
    End Sub
End Class
