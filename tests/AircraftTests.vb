' J11-J14: aircraft type and panels, simulator commands, autopilot and approach set-up, system diagrams.
Public Class AircraftTests
    ''' <summary>
    ''' Each row pairs a type radio button with the one start-up panel, of the four listed, that
    ''' should be left visible. The row also gives the type name that must come back in
    ''' txtAircraftType after the 24-byte string "Test " plus that name is written at &amp;H3160.
    ''' </summary>
    <Theory>
    <InlineData("RadioButton1", "gbxPMSYSTEMSa320", "A320")>
    <InlineData("RadioButton2", "start737", "B737")>
    <InlineData("RadioButton3", "startAST", "AST")>
    <InlineData("RadioButton7", "gbxGENERALSU", "General")>
    Public Sub J11_AircraftTypeSwitchesPanels(radio As String, panel As String, type As String)
        Live()
        SetSim(Of String)(&H3160, "Test " & type, 24)
        ' A control on a tab page that is not in front reports Visible as False, so the panel's
        ' pages are brought forward first; otherwise shown() would see no panel at all.
        Ui(Sub() Reveal(C(panel)))
        ' shown is a lambda, so each call reads visibility afresh on the UI thread: once for the
        ' type selected at start and once after the radio change.
        Dim shown = Function() Ui(Function() {"gbxPMSYSTEMSa320", "start737", "startAST", "gbxGENERALSU"}.Where(Function(n) C(n).Visible).ToArray())
        ' One start-up panel only, also for the type selected at start.
        Assert.Single(shown())
        ' Ui runs through Control.Invoke, which waits for the delegate, so the check-change
        ' handler has finished before shown() is read on the next line.
        Ui(Sub() C(radio).Checked = True)
        Assert.Equal({panel}, shown())
        Assert.Equal("Test " & type, Ui(Function() C("txtAircraftType").Text))
    End Sub

    <Fact>
    Public Sub J12_PausePushbackFreezeLightsReplay()
        Live()
        ' Both offsets are zeroed first, so the wait on &H262 = 1 can only pass once Button8 has
        ' written it.
        SetSim(Of Short)(&H264, 0S) : SetSim(Of Short)(&H262, 0S)
        Press("Button8")
        WaitFor(Function() Sim(Of Short)(&H262) = 1)
        Press("Button17")
        WaitFor(Function() Sim(Of Integer)(&H31F4) = 2)
        ' After Button17 sets &H31F4 to 2, only the left pushback picture may be visible.
        Assert.True(Ui(Function() C("pbleft").Visible AndAlso Not C("pbright").Visible))
        ' The freeze field is reset to 0 first, so Button125 is expected to give 255 at &H3541 and
        ' the menu item then 0, whatever earlier tests left.
        SetMember(MainForm, "freeze", 0S)
        Press("Button125")
        WaitFor(Function() Sim(Of Short)(&H3541) = 255)
        Press("FREEZEToolStripMenuItem")
        WaitFor(Function() Sim(Of Short)(&H3541) = 0)
        SetSim(Of Byte)(&HD0C, 0)
        Ui(Sub() C("chkStrobes").Checked = True)
        WaitFor(Function() Sim(Of Byte)(&HD0C) = 16)
        ' Writing 1 at &H628 and 30 at &H62C is expected to reach the form, enabling gbxIR and
        ' showing "30" in txtIR, so the wait is on the UI, not on the simulator.
        SetSim(Of Integer)(&H628, 1) : SetSim(Of Integer)(&H62C, 30)
        WaitFor(Function() Ui(Function() C("gbxIR").Enabled AndAlso C("txtIR").Text = "30"))
    End Sub

    <Fact>
    Public Sub J12_SlewRepositionRunsTimer9()
        Live()
        Ui(Sub()
               ' Press is nested inside Ui here; Control.Invoke called on the UI thread runs the
               ' delegate directly, so the nesting does not deadlock.
               Press("Button21")
               C("txtMSFS").Text = "FS2004" : C("txtIASIN").Text = "0" : C("txtALTIN").Text = "500" : C("txtHDGin").Text = "90"
               C("txtelevtrimIN").Text = "0" : C("chkGND").Checked = True : C("cbxDIST").Text = "No"
           End Sub)
        Press("Button2")
        ' The two waits run in order: first 65624 must appear at &H3110, then 65557 with Timer9
        ' stopped, which checks the sequence the slew timer writes.
        WaitFor(Function() Sim(Of Integer)(&H3110) = 65624)
        WaitFor(Function() Sim(Of Integer)(&H3110) = 65557 AndAlso Not Ui(Function() C("Timer9").Enabled))
        Assert.Equal(1S, Sim(Of Short)(&H262))
    End Sub

    <Theory>
    <InlineData("Button64", 65567)> <InlineData("Button65", 65676)> <InlineData("Button66", 65680)> <InlineData("Button67", 65678)>
    <InlineData("Button68", 65674)> <InlineData("Button69", 65677)> <InlineData("Button70", 65675)> <InlineData("Button71", 65681)>
    <InlineData("Button72", 65679)> <InlineData("Button73", 65655)> <InlineData("Button74", 65755)> <InlineData("Button75", 65754)>
    <InlineData("Button76", 65656)> <InlineData("Button77", 65734)> <InlineData("Button78", 65735)> <InlineData("Button79", 65789)>
    <InlineData("Button80", 65790)> <InlineData("Button90", 65591)> <InlineData("Button94", 65744)> <InlineData("Button95", 65741)>
    <InlineData("Button96", 65743)> <InlineData("Button97", 65739)> <InlineData("Button98", 65745)> <InlineData("Button99", 65746)>
    <InlineData("Button100", 65632)> <InlineData("Button101", 65633)> <InlineData("Button102", 65557)> <InlineData("Button103", 65621)>
    <InlineData("Button104", 65623)> <InlineData("Button105", 65740)> <InlineData("Button106", 65738)> <InlineData("Button107", 65620)>
    <InlineData("Button108", 65624)> <InlineData("Button109", 65796)> <InlineData("Button110", 65752)> <InlineData("Button111", 65570)>
    <InlineData("Button116", 65752)> <InlineData("Button149", 66063)> <InlineData("Button150", 66062)> <InlineData("Button152", 66153)>
    <InlineData("Button153", 65598)> <InlineData("Button154", 65602)> <InlineData("Button155", 65596)> <InlineData("Button156", 65604)>
    <InlineData("Button157", 65772)> <InlineData("Button158", 65768)> <InlineData("Button159", 65771)> <InlineData("Button160", 65769)>
    <InlineData("Button161", 65778)> <InlineData("Button162", 65774)> <InlineData("Button163", 65777)> <InlineData("Button164", 65775)>
    <InlineData("Button165", 65603)> <InlineData("Button166", 65595)> <InlineData("Button167", 65758)> <InlineData("Button168", 65759)>
    <InlineData("Button210", 65792)> <InlineData("Button211", 65791)> <InlineData("Button212", 65879)> <InlineData("Button213", 65880)>
    <InlineData("Button214", 65662)> <InlineData("Button215", 65663)> <InlineData("Button216", 65725)> <InlineData("Button217", 65729)>
    <InlineData("Button218", 65726)> <InlineData("Button219", 65893)> <InlineData("Button220", 65892)> <InlineData("Button221", 66099)>
    <InlineData("Button222", 65895)> <InlineData("Button223", 65894)> <InlineData("PictureBox32", 65742)> <InlineData("PictureBox33", 65742)>
    Public Sub J12_ControlButtonWritesItsKeyCode(button As String, code As Integer)
        Live()
        ' &H3110 is zeroed before each row, because several rows share a code (Button110 and
        ' Button116 both 65752, both picture boxes 65742) and a value left from an earlier row
        ' would let the wait pass at once.
        SetSim(Of Integer)(&H3110, 0)
        ' The picture-box rows go through App.Press, which calls the protected OnClick by
        ' reflection because PictureBox has no PerformClick.
        Press(button)
        WaitFor(Function() Sim(Of Integer)(&H3110) = code)
    End Sub

    ''' <summary>
    ''' Each row gives a type, its set-up button, and the speed, heading and altitude offsets with
    ''' the expected values. For General, heading 90 is expected as 16384 (90 × 65536 ÷ 360) and
    ''' altitude 3000 as 59926118 (3000 × 0.3048 × 65536, truncated); the other types expect 90 as
    ''' typed and 3000 ÷ 100 = 30.
    ''' </summary>
    <Theory>
    <InlineData("RadioButton7", "Button55", &H7E2, &H7CC, 16384, &H7D4, 59926118)>
    <InlineData("RadioButton2", "Button14", &H5406, &H5408, 90, &H540A, 30)>
    <InlineData("RadioButton1", "Button81", &H5406, &H5408, 90, &H540A, 30)>
    <InlineData("RadioButton3", "Button122", &H4680, &H4682, 90, &H4684, 30)>
    Public Sub J13_ApproachSetUpWritesSpeedHeadingAltitude(type As String, button As String, spd As Integer, hdg As Integer, hdgValue As Integer, alt As Integer, altValue As Integer)
        Live()
        For Each a In {spd, hdg, alt} : SetSim(Of Integer)(a, 0) : Next
        ' Zero variation is set and waited for, so the expected heading equals headingforapp with
        ' no variation applied.
        SetMagvar(0)
        Ui(Sub()
               C(type).Checked = True
               SetMember(MainForm, "headingforapp", 90.0)
               C("cbxDIST").Text = "HOLD R" : C("txtIASIN").Text = "140" : C("txtHDGin").Text = "90" : C("txtALTIN").Text = "3000"
           End Sub)
        Press(button)
        ' Only the speed is waited for; heading and altitude are read right after, so they must
        ' already be written once the speed shows 140.
        WaitFor(Function() Sim(Of Short)(spd) = 140)
        ' The heading is read as a Short and widened to compare with the Integer row value; 16384
        ' still fits in a Short.
        Assert.Equal(hdgValue, CInt(Sim(Of Short)(hdg)))
        Assert.Equal(altValue, Sim(Of Integer)(alt))
    End Sub

    ' An untyped heading is left as it was; a non-numeric speed is skipped and the altitude still set.
    <Theory>
    <InlineData("RadioButton2", "Button14", "140", 140)>
    <InlineData("RadioButton1", "Button81", "140", 140)>
    <InlineData("RadioButton2", "Button14", "1a0", 0)>
    Public Sub FcuSpeedLeavesAnUntypedHeading(type As String, button As String, speed As String, sent As Short)
        Live()
        ' The heading is preset to 123, a value no press here writes, so an unchanged 123 proves
        ' the empty heading box was left alone.
        SetSim(Of Short)(&H5406, 0S) : SetSim(Of Short)(&H5408, 123S) : SetSim(Of Integer)(&H540A, 0)
        Ui(Sub()
               C(type).Checked = True
               C("txtIASIN").Text = speed : C("txtHDGin").Text = "" : C("txtALTIN").Text = "4000"
           End Sub)
        Press(button)
        ' The altitude 4000 ÷ 100 = 40 appears even when the speed is not numeric, so this wait
        ' marks the button's work as done. Then "1a0" must have left the speed at its preset 0,
        ' while the heading stays 123.
        WaitFor(Function() Sim(Of Integer)(&H540A) = 40)
        Assert.Equal({sent, 123S}, {Sim(Of Short)(&H5406), Sim(Of Short)(&H5408)})
    End Sub

    ''' <summary>
    ''' Rows show the rule. HOLD R keeps runway 90. "No" gives the reciprocal: 90 to 270 and 270 to
    ''' 90. In both rows with raw variation 1820, the result is 10 less: 90 gives 80, and 175 + 180
    ''' = 355 gives 345. The optional arguments default to the AST type.
    ''' </summary>
    <Theory>
    <InlineData("HOLD R", 90, 0, 90)>
    <InlineData("No", 90, 0, 270)>
    <InlineData("No", 270, 0, 90)>
    <InlineData("18 (ILS - L)", 90, 1820, 80)>
    <InlineData("No", 175, 1820, 345, "RadioButton2", "Button14", &H5408)>
    Public Sub ApproachHeadingRule(dist As String, runwayHeading As Double, magvar As Integer, expected As Integer, Optional type As String = "RadioButton3", Optional button As String = "Button122", Optional address As Integer = &H4682)
        Live()
        SetMagvar(magvar) : SetSim(Of Short)(address, 0S)
        Ui(Sub()
               C(type).Checked = True
               SetMember(MainForm, "headingforapp", runwayHeading)
               ' A heading of "1" is typed, because an empty box would leave the heading untouched
               ' (see the test above). No row expects 1, so the typed value is replaced by the
               ' rule.
               C("cbxDIST").Text = dist : C("txtHDGin").Text = "1"
           End Sub)
        Press(button)
        WaitFor(Function() Sim(Of Short)(address) = expected)
    End Sub

    Private Sub SetMagvar(raw As Integer)
        SetSim(Of Short)(&H2A0, CShort(raw))
        ' The wait on the program's own magvar field ensures the next button press uses the new
        ' variation, not the previous one.
        WaitFor(Function() Ui(Function() Member(MainForm, "magvar").Value = raw))
    End Sub

    <Theory>
    <InlineData("CheckBox68", 37, 38)>
    <InlineData("CheckBox70", 19, 20)>
    Public Sub A320ModeBoxesWriteInterfaceCodes(box As String, onCode As Integer, offCode As Integer)
        ' Checking and then unchecking each box must write its on code and then its off code at
        ' &H4F2; each wait needs the value the other step does not write.
        Live()
        Ui(Sub() C(box).Checked = True)
        WaitFor(Function() Sim(Of Integer)(&H4F2) = onCode)
        Ui(Sub() C(box).Checked = False)
        WaitFor(Function() Sim(Of Integer)(&H4F2) = offCode)
    End Sub

    <Theory>
    <InlineData("A32X HYD", "pbHYD")> <InlineData("A32X FUEL", "pbFUEL")> <InlineData("A32X ELEC", "pbELEC")> <InlineData("A32X AIR COND", "pbAIRCOND")>
    <InlineData("B737 HYD", "pb737HYD")> <InlineData("B737 FUEL", "pb737FUEL")> <InlineData("B737 ELEC", "pb737ELEC")> <InlineData("B737 AIR COND", "pb737AIRCOND")>
    Public Sub J14_DiagramChoiceShowsItsPicture(item As String, picture As String)
        ' Start, not Live, is enough here, since choosing a diagram needs no simulator link.
        Start()
        Ui(Sub()
               Reveal(C("ComboBox1"))
               C("ComboBox1").SelectedItem = item
           End Sub)
        ' Exactly one of the eight pictures may be visible, the one the row names for its
        ' ComboBox1 item.
        Dim shown = Ui(Function() {"pbHYD", "pbFUEL", "pbELEC", "pbAIRCOND", "pb737HYD", "pb737FUEL", "pb737ELEC", "pb737AIRCOND"}.Where(Function(n) C(n).Visible).ToArray())
        Assert.Equal({picture}, shown)
    End Sub
End Class
