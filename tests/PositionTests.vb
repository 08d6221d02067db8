' J07-J10: setting the position, the start-position picker, situation files, automatic situation and start-up.
Public Module PosKit
    ''' <summary>Brings the control's tab pages to the front, as a user does, then clicks it.</summary>
    Public Sub PressOn(name As String, Optional owner As Object = Nothing)
        Ui(Sub()
               ' Looks the control up on owner, or on MainForm when none is given; it must
               ' implement IButtonControl or the cast throws.
               Dim b As Control = Member(If(owner, MainForm), name)
               Reveal(b)
               DirectCast(b, IButtonControl).PerformClick()
           End Sub)
    End Sub

    Public Function ListOf(box As Object) As String
        ' Joins the items with "|", so a whole list is compared as one string, e.g.
        ' "07L|25R|07R|25L|02|20".
        Return Ui(Function() String.Join("|", DirectCast(box, ComboBox).Items.Cast(Of Object)))
    End Function

    Public Function LatLon(lat As Double, lon As Double) As FSUIPC.FsLatLonPoint
        Return New FSUIPC.FsLatLonPoint(New FSUIPC.FsLatitude(lat), New FSUIPC.FsLongitude(lon))
    End Function

    Public Sub PlaceAircraft(p As FSUIPC.FsLatLonPoint)
        ' Latitude degrees are scaled by 10001750 × 2^32 / 90, so 45 degrees gives half of
        ' 10001750 × 2^32.
        SetSim(Of Long)(&H560, CLng(p.Latitude.DecimalDegrees / 90.0 * 10001750.0 * 65536.0 * 65536.0))
        ' Longitude degrees are scaled by 2^64 / 360, so -2.25 degrees becomes -2^64 / 160.
        SetSim(Of Long)(&H568, CLng(p.Longitude.DecimalDegrees / 360.0 * 18446744073709551616.0))
    End Sub

    Public Function AircraftPos() As FSUIPC.FsLatLonPoint
        ' Reads the raw values back from the same two offsets and lets FsLatitude and FsLongitude
        ' convert them, so positions compare directly with LatLon points.
        Return New FSUIPC.FsLatLonPoint(New FSUIPC.FsLatitude(Sim(Of Long)(&H560)), New FSUIPC.FsLongitude(Sim(Of Long)(&H568)))
    End Function

    Public Function AircraftHeading() As Double
        ' Maps the 32-bit value onto 0-360 degrees: 2^30 gives 90; adding 360 before Mod makes
        ' negatives positive, so -2^30 gives -90 and then 270.
        Return (Sim(Of Integer)(&H580) * 360.0 / 4294967296.0 + 360) Mod 360
    End Function

    ''' <summary>Sets texts of Main's controls, in the order given (name, text, name, text...).</summary>
    Public Sub SetTexts(ParamArray pairs() As String)
        Ui(Sub()
               ' Steps through the array in twos; an odd count makes the last pairs(i + 1) throw.
               For i = 0 To pairs.Length - 1 Step 2
                   C(pairs(i)).Text = pairs(i + 1)
               Next
           End Sub)
    End Sub

    Public Function TextOf(name As String, Optional owner As Object = Nothing) As String
        Return Ui(Function() CStr(Member(If(owner, MainForm), name).Text))
    End Function

    ''' <summary>Clicks a picture box of Main (or another form) as the mouse does.</summary>
    Public Sub ClickPicture(name As String, Optional owner As Object = Nothing)
        ' PictureBox has no PerformClick, so the protected Control.OnClick is invoked by
        ' reflection to raise Click.
        Ui(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Member(If(owner, MainForm), name), New Object() {EventArgs.Empty}))
    End Sub

    ''' <summary>Clicks a button whose file dialog the user answers by typing path and pressing Open/Save.</summary>
    Public Sub ClickWithFile(path As String, button As String, dialog As String)
        ' The helper starts before the press because the dialog is modal and the press won't
        ' return until it closes; the helper waits for the dialog, types the path into its private
        ' file-name box and clicks Open/Save, and any error just ends the helper.
        Dim user As New Threading.Thread(Sub()
                                             Try
                                                 WaitFor(Function() Ui(Function() OpenForm("DialogForm")))
                                                 Ui(Sub()
                                                        Dim d = C(dialog), f = BindingFlags.Instance Or BindingFlags.NonPublic
                                                        GetType(FileDialog).GetField("fileNameComboBox", f).GetValue(d).Text = path
                                                        GetType(FileDialog).GetField("openSaveButton", f).GetValue(d).PerformClick()
                                                    End Sub)
                                             Catch ex As Exception
                                             End Try
                                         End Sub)
        ' As a background thread it can't keep the process alive; Join waits at most 20 s after
        ' the press returns.
        user.IsBackground = True
        user.Start()
        PressOn(button)
        user.Join(20000)
    End Sub
End Module

Public Class PositionTests
    <Fact>
    Public Sub J07_Button21CopiesCurrentPositionAndButton2SetsTheEnteredOne()
        Live()
        PlaceAircraft(LatLon(41.5, -2.25))
        ' Waits until the new position is shown before Button21 copies it.
        WaitFor(Function() TextOf("txtLAT") = "41" And TextOf("Label79") = "W")
        PressOn("Button21")
        ' 41.5 N, 2.25 W comes out as 41 degrees 30.00 minutes N and 2 degrees 15.00 minutes W.
        Assert.Equal("41|30.00|N|2|15.00|W", String.Join("|", {TextOf("txtLATin"), TextOf("txtLAT1in"), TextOf("ComboBox4"), TextOf("txtLONGin"), TextOf("txtLONG1in"), TextOf("ComboBox5")}))
        Ui(Sub() C("chkGND").Checked = False)
        ' 51 degrees 28.5 minutes and 0 degrees 27 minutes, with W still selected from the copy,
        ' give 51.475 N, 0.45 W.
        SetTexts("txtLATin", "51", "txtLAT1in", "28.5", "txtLONGin", "0", "txtLONG1in", "27", "txtHDGin", "090", "txtALTIN", "3000", "cbxDIST", "No")
        ' Zeroed so the wait below sees the value Button2 writes, not an old one.
        SetSim(Of Short)(&H262, 0) : SetSim(Of Integer)(&H574, 0)
        PressOn("Button2")
        ' 3000 feet is written as 914 at 0x574 (3000 × 0.3048 = 914.4).
        WaitFor(Function() Sim(Of Integer)(&H574) = 914)
        Assert.Equal(0, AircraftPos().DistanceFromInNauticalMiles(LatLon(51.475, -0.45)), 2)
        Assert.Equal(90, AircraftHeading(), 1)
        Assert.Equal(1S, Sim(Of Short)(&H262))
    End Sub

    ' Offset placements from runway 090 at 40N 3W: distance and bearing from the threshold, aircraft heading.
    <Theory>
    <InlineData("10", 10, 270, 90)>
    <InlineData("18 (ILS - R)", 18, 255, 60)>
    <InlineData("18 (ILS - L)", 18, 285, 120)>
    <InlineData("HOLD L", 0.05, 0, 180)>
    <InlineData("HOLD R", 0.05, 180, 0)>
    <InlineData("L Downwind", 8, 45, 225)>
    <InlineData("R Downwind", 8, 135, 315)>
    Public Sub CbxDistModesPlaceAndTurnTheAircraft(mode As String, nm As Double, bearing As Double, heading As Double)
        Live()
        Ui(Sub() C("chkGND").Checked = False)
        SetTexts("txtLATin", "40", "txtLAT1in", "0", "ComboBox4", "N", "txtLONGin", "3", "txtLONG1in", "0", "ComboBox5", "W", "txtHDGin", "090", "txtALTIN", "3000", "cbxDIST", mode)
        ' Zeroed so the wait below can tell when Button2 has written a position.
        SetSim(Of Long)(&H560, 0) : SetSim(Of Long)(&H568, 0)
        PressOn("Button2")
        WaitFor(Function() Sim(Of Long)(&H560) <> 0 And Sim(Of Long)(&H568) <> 0)
        Dim thr = LatLon(40, -3)
        ' The distance from the threshold must be within 1% of nm.
        Assert.InRange(thr.DistanceFromInNauticalMiles(AircraftPos()), nm * 0.99, nm * 1.01)
        ' Angle errors are folded into -180..180: a bearing of 359 against 1 gives (359 - 1 + 540)
        ' Mod 360 - 180 = -2, not 358.
        Assert.Equal(0, (thr.BearingTo(AircraftPos()) - bearing + 540) Mod 360 - 180, 0)
        Assert.Equal(0, (AircraftHeading() - heading + 540) Mod 360 - 180, 0)
    End Sub

    <Fact>
    Public Sub Button2WithBadDistanceWarnsAndLeavesThePosition()
        Live()
        SetTexts("txtLATin", "40", "txtLAT1in", "0", "txtLONGin", "3", "txtLONG1in", "0", "txtHDGin", "090", "txtALTIN", "3000", "cbxDIST", "far")
        SetSim(Of Long)(&H560, 0)
        PressOn("Button2")
        ' "far" is not a usable distance, so Button2 must warn and leave the zeroed latitude as it
        ' was.
        WaitFor(Function() Messages.Exists(Function(m) m.StartsWith("Position was not set")))
        Assert.Equal(0L, Sim(Of Long)(&H560))
    End Sub

    <Fact>
    Public Sub J08_StartPositionPickerFillsThePositionFields()
        Live()
        ' Selecting LEBL fills the runway and gate lists and the airport name.
        Ui(Sub() C("ICAO").SelectedItem = "LEBL")
        Assert.Equal("07L|25R|07R|25L|02|20", ListOf(C("RWY")))
        Assert.StartsWith("A12", ListOf(C("GATE")))
        Assert.Equal("BARCELONA EL PRAT INTL", TextOf("Label368"))
        Ui(Sub()
               C("RWY").SelectedItem = "07L"
               C("RadioButton20").Checked = True
               C("CheckBox132").Checked = True
           End Sub)
        ' With 07L, RadioButton20 and CheckBox132 chosen, PictureBox41 picks a preset that fills
        ' the fields below, including the 18 (ILS - L) distance mode.
        ClickPicture("PictureBox41")
        PressOn("OK_Button")
        Assert.Equal("41|N|2|E|63.8|3012|18 (ILS - L)|LEBL|07L", String.Join("|", {TextOf("txtLATin"), TextOf("ComboBox4"), TextOf("txtLONGin"), TextOf("ComboBox5"), TextOf("txtHDGin"), TextOf("txtALTIN"), TextOf("cbxDIST"), TextOf("lblKXXX"), TextOf("lblRUNWAY")}))
        ' Minutes are compared as a number: 0.292697 degrees is 17.56182 minutes.
        Assert.Equal(0.292697 * 60, CDbl(TextOf("txtLAT1in")), 4)
        WaitFor(Function() Sim(Of Short)(&H350) = &H950S)
        ' Choosing a gate switches the picker to RadioButton19; PictureBox30 then leaves the
        ' aircraft on the ground with no offset.
        Ui(Sub() C("GATE").SelectedIndex = 2)
        Assert.True(Ui(Function() C("RadioButton19").Checked))
        ClickPicture("PictureBox30")
        PressOn("OK_Button")
        Assert.Equal("41|18|No|True", String.Join("|", {TextOf("txtLATin"), TextOf("txtALTIN"), TextOf("cbxDIST"), Ui(Function() CStr(C("chkGND").Checked))}))
        Assert.Equal(0.069 * 60, CDbl(TextOf("txtLONG1in")), 4)
    End Sub

    <Fact>
    Public Sub J08_Button93OpensRwygateForTheSameChoice()
        Live()
        ' The first pass picks no preset picture, the second picks PictureBox3; the assertions
        ' after the loop check the second pass.
        For Each picture In {"", "PictureBox3"}
            PressOn("Button93")
            Dim g = WaitFor(Function() Ui(Function() OpenForm("rwygate")))
            Assert.Contains("LEPA", ListOf(Member(g, "ICAO")))
            Ui(Sub() Member(g, "ICAO").Text = "LEPA")
            Ui(Sub() Member(g, "RWY").Text = "24R")
            If picture <> "" Then ClickPicture(picture, g)
            PressOn("OK_Button", g)
            ' With no preset picked, the aircraft starts on the runway.
            If picture = "" Then Assert.Equal("26", TextOf("txtALTIN"))
        Next
        Assert.Equal("LEPA|24R|15|3020|15nm OUT", String.Join("|", {TextOf("lblKXXX"), TextOf("lblRUNWAY"), TextOf("cbxDIST"), TextOf("txtALTIN"), TextOf("lblPOS")}))
        ' Each OK must close the rwygate form.
        Assert.Null(Ui(Function() OpenForm("rwygate")))
    End Sub

    <Fact>
    Public Sub J09_SituationFileSavedAndLoadedBack()
        Live()
        Dim f = IO.Path.Combine(IO.Path.GetTempPath(), "j09.sit")
        ' Deleting first makes the Exists check prove that this save wrote the file.
        IO.File.Delete(f)
        Ui(Sub()
               C("RadioButton27").Checked = True
               C("CheckBox1").Checked = False
           End Sub)
        SetTexts("TextBox116", "J09 ILS", "TextBox115", "Engine fire on final", "TextBox114", "14:30", "txtLATin", "51", "ComboBox4", "N", "txtLAT1in", "28.5",
            "txtLONGin", "0", "ComboBox5", "W", "txtLONG1in", "27", "cbxDIST", "10", "txtHDGin", "270", "txtALTIN", "3000", "txtIASIN", "180", "txtW2DIR", "250")
        ClickWithFile(f, "Button205", "SaveFileDialog1")
        Assert.True(IO.File.Exists(f))
        Dim lines = IO.File.ReadAllLines(f)
        ' The saved file keeps each value on a fixed line: 4, 6, 10, 14, 15 and 16 here.
        Assert.Equal({"J09 ILS", "Engine fire on final", "14:30", "51", "N", "28.5"}, {lines(4), lines(6), lines(10), lines(14), lines(15), lines(16)})
        ' Overwrites the fields so loading must restore them; TextBox119 is blanked so its refill
        ' shows Button204 read the file.
        SetTexts("txtLATin", "1", "txtLAT1in", "2", "cbxDIST", "No", "txtHDGin", "1", "txtW2DIR", "1", "TextBox119", "")
        ClickWithFile(f, "Button204", "OpenFileDialog1")
        Assert.Equal("J09 ILS|Engine fire on final|14:30", String.Join("|", {TextOf("TextBox119"), TextOf("TextBox118"), TextOf("TextBox117")}))
        ' Button206 applies the loaded situation to the position fields and sets tiempoutc in
        ' Module1.
        PressOn("Button206")
        Assert.Equal("51|28.5|W|10|270|3000|180|250", String.Join("|", {TextOf("txtLATin"), TextOf("txtLAT1in"), TextOf("ComboBox5"), TextOf("cbxDIST"), TextOf("txtHDGin"), TextOf("txtALTIN"), TextOf("txtIASIN"), TextOf("txtW2DIR")}))
        Assert.Equal("14:30", CStr(Member(Program("Module1"), "tiempoutc")))
    End Sub

    <Fact>
    Public Sub Button206WithoutAChosenFileAsksForOne()
        Live()
        ' TextBox119 holds the placeholder text, so no file counts as chosen; Button206 must warn
        ' and keep txtLATin.
        SetTexts("TextBox119", "** Select .SIT file **", "txtLATin", "7")
        PressOn("Button206")
        WaitFor(Function() Messages.Exists(Function(m) m.StartsWith("Please select a situation file")))
        Assert.Equal("7", TextOf("txtLATin"))
    End Sub

    <Fact>
    Public Sub J10_AutomaticSituationRunsGeneralStartUpAndCancels()
        Live()
        Ui(Sub()
               C("RadioButton7").Checked = True
               C("TabControl1").SelectedTab = C("GENERAL")
           End Sub)
        ' Zeroed so the wait below sees the value the run writes.
        SetSim(Of Integer)(&H3110, 0)
        App.Answer = DialogResult.Yes
        Try
            PressOn("Button20")
        Finally
            App.Answer = DialogResult.OK
        End Try
        ' While the automatic run is active, only the cancel button shows.
        Assert.Equal("False|True", Ui(Function() C("Button20").Visible & "|" & C("btnCANCEL").Visible))
        WaitFor(Function() Sim(Of Integer)(&H3110) = &H102B0)
        Assert.Equal("IS: Automatic Position Setting Initiated...", Sim(Of String)(&H3380, 128))
        Assert.Equal(5, Sim(Of Integer)(&H32FA))
        PressOn("btnCANCEL")
        ' Cancel swaps the buttons back and resets autostart to 0.
        Assert.Equal("True|False|0", Ui(Function() C("Button20").Visible & "|" & C("btnCANCEL").Visible & "|" & Member(MainForm, "autostart")))
    End Sub

    <Fact>
    Public Sub J10_A320StartUpPanelChecksEachStepUntilEnginesRun()
        Live()
        ' The values at 0x2000 and 0x2100 start at 0, so the sequence can't finish until they are
        ' raised below.
        SetSim(Of Double)(&H2000, 0) : SetSim(Of Double)(&H2100, 0) : SetSim(Of Byte)(&H5600, 0) : SetSim(Of Short)(&H5683, 0S)
        Ui(Sub()
               C("RadioButton1").Checked = True
               C("TabControl1").SelectedTab = C("GENERAL")
               
           End Sub)
        App.Answer = DialogResult.Yes
        PressOn("Button20")
        App.Answer = DialogResult.OK
        WaitFor(Function() Sim(Of Byte)(&H5628) = 3 And Sim(Of Byte)(&H56C1) = 1)
        ' Writing 6 at 0x5600 lets the sequence move past the step it is waiting on.
        SetSim(Of Byte)(&H5600, 6)
        WaitFor(Function() Sim(Of Byte)(&H560F) = 1 And Sim(Of Byte)(&H5618) = 2 And Sim(Of Byte)(&H561A) = 3)
        ' SU's HOT AIR (0x5683) must not clear PACK FLOW beside it.
        Assert.Equal(New Byte() {1, 1}, {Sim(Of Byte)(&H5683), Sim(Of Byte)(&H5684)})
        Assert.Equal(1, CInt(Member(MainForm, "autostart")))
        ' Raising both values to 20 lets the sequence see the engines running and end, which
        ' resets autostart to 0.
        SetSim(Of Double)(&H2000, 20) : SetSim(Of Double)(&H2100, 20)
        WaitFor(Function() CInt(Member(MainForm, "autostart")) = 0)
        Assert.True(Ui(Function() C("lblSystems").Visible And C("Button20").Visible And Not C("btnCANCEL").Visible))
    End Sub

    <Fact>
    Public Sub J10_B737StartUpSetsBothSeatSigns()
        Live()
        ' The Short write clears 0x5640 and 0x5641 together, so both bytes reaching 1 shows each
        ' was set.
        SetSim(Of Short)(&H5640, 0S) : SetSim(Of Byte)(&H5600, &H80)
        Ui(Sub()
               C("RadioButton2").Checked = True
               C("TabControl1").SelectedTab = C("GENERAL")
           End Sub)
        ' ChkSU737 only shows after the selection, so the test waits for it before ticking it.
        WaitFor(Function() Ui(Function() C("ChkSU737").Visible))
        Ui(Sub() C("ChkSU737").Checked = True)
        ' SEATBELTS (0x5640) must not clear NO SMOKING beside it.
        WaitFor(Function() Sim(Of Byte)(&H5640) = 1 And Sim(Of Byte)(&H5641) = 1)
    End Sub
End Class
