' J15-J18: failures, fuel load, fuel planning, payload and balance.
Public Class FailureFuelTests
    ' Five tanks of 1000 x 1536/256 = 6000 lb (2721.6 kg), shown in the unit chosen.
    Private Shared Sub Tanks(unit As String)
        ' Each of the five tank addresses gets 1000 and &HAF4 gets 1536; the 600 ms pause gives
        ' the application time to read both values before a unit is picked, so the capacities it
        ' then shows come from them.
        For Each a In {&HB78, &HB80, &HB88, &HB98, &HBA0}
            SetSim(Of Integer)(a, 1000)
        Next
        SetSim(Of Short)(&HAF4, 1536)
        Threading.Thread.Sleep(600)
        Ui(Sub() C("RadioButton16").Checked = True)
        Ui(Sub() C(unit).Checked = True)
        ' The helper returns only once txtINLcap no longer reads "0", meaning the capacity written
        ' above has reached the screen.
        WaitFor(Function() Ui(Function() C("txtINLcap").Text <> "0"))
    End Sub

    ''' <summary>
    ''' Only bit 0 of the byte at &amp;H32F8 counts as "failed"; any other bits set there are
    ''' ignored.
    ''' </summary>
    Private Shared Function Failed() As Boolean
        Return (Sim(Of Byte)(&H32F8) And 1) = 1
    End Function

    <Fact>
    Public Sub J15_FailuresArmOnTimerFireAndReset()
        ' Arming alone must not fail anything: the test checks for "FAIL ARMED", waits 600 ms, and
        ' only then expects bit 0 to be clear.
        Live()
        Ui(Sub()
               C("RadioButton8").Checked = True
               C("RadioButton9").Checked = True
               C("CheckBox19").Checked = True
               C("CheckBox25").Checked = True
               C("tbELEV").Value = 10
               C("chkFAIL").Checked = True
           End Sub)
        WaitFor(Function() Ui(Function() C("LabelFail").Text = "FAIL ARMED"))
        Threading.Thread.Sleep(600)
        Assert.False(Failed())
        ' A one-unit timer is what fires the armed failure here, so the failure bit is awaited
        ' after btnSTARTTIMER rather than asserted at once.
        Ui(Sub()
               C("cbxTIMER").Text = "1"
               Press("btnSTARTTIMER")
           End Sub)
        WaitFor(Function() Failed())
        ' Once the failure has fired, the short at &HBB2 is expected to hold exactly 16383.
        Assert.Equal(16383S, Sim(Of Short)(&HBB2))
        Assert.Equal("FAIL", Ui(Function() C("Label293").Text))
        ' Button48 is the reset: the test expects CheckBox19 to be cleared, tbELEV to return from
        ' 10 to 5, and the failure bit to drop back to 0.
        Ui(Sub() C("RadioButton8").Checked = True)
        Press("Button48")
        Assert.False(Ui(Function() C("CheckBox19").Checked))
        Assert.Equal(5, Ui(Function() C("tbELEV").Value))
        WaitFor(Function() Not Failed())
        ' chkFAIL is unchecked at the end so that failures left running do not leak into the next
        ' test.
        Ui(Sub() C("chkFAIL").Checked = False)
    End Sub

    <Fact>
    Public Sub GeneratorAndPackFailuresFailOnlyTheirOwnUnit()
        Live()
        ' All four bytes start at 1. Only &H5620 and &H5673 are expected to drop to 0, while their
        ' neighbours &H5621 and &H5674 must stay 1, which is what "only their own unit" means
        ' here.
        For Each a In {&H5620, &H5621, &H5673, &H5674} : SetSim(Of Byte)(a, 1) : Next
        Ui(Sub()
               C("RadioButton1").Checked = True
               C("RadioButton8").Checked = True
               C("CheckBox44").Checked = True
               C("CheckBox53").Checked = True
               C("chkFAIL").Checked = True
           End Sub)
        WaitFor(Function() Sim(Of Byte)(&H5620) = 0 AndAlso Sim(Of Byte)(&H5673) = 0)
        Assert.Equal(New Byte() {1, 1}, {Sim(Of Byte)(&H5621), Sim(Of Byte)(&H5674)})
        Ui(Sub()
               ' The failure switches are cleared and RadioButton7 is restored so the next test
               ' starts from the default type.
               C("chkFAIL").Checked = False : C("CheckBox44").Checked = False : C("CheckBox53").Checked = False
               C("RadioButton7").Checked = True
           End Sub)
    End Sub

    <Theory>
    <InlineData("RadioButton11", &H2BC, 50 * 128, 150 * 128, "100")>
    <InlineData("RadioButton10", &H574, 3048, 9144, "20000")>
    Public Sub SpeedAndAltitudeTriggersFireOnceWhenCrossed(mode As String, addr As Integer, below As Integer, above As Integer, limit As String)
        ' Each case puts one value under the limit and one over it: for speed, 6400 and 19200
        ' divided by 128 are 50 and 150 around "100"; for altitude, 3048 and 9144 read as metres
        ' are 10,000 and 30,000 ft around "20000".
        Live()
        ' The value starts below the limit before arming, so the arming itself cannot count as a
        ' crossing.
        SetSim(Of Integer)(addr, below)
        Ui(Sub()
               C("RadioButton8").Checked = True
               C("chkFAIL").Checked = False
               C("CheckBox19").Checked = True
               C(mode).Checked = True
               C("TextBox33").Text = limit
               C("CheckBox113").Checked = False
               C("CheckBox124").Checked = True
               C("chkFAIL").Checked = True
           End Sub)
        ' With the value still under the limit, nothing may fire within 600 ms.
        Threading.Thread.Sleep(600)
        Assert.False(Failed())
        SetSim(Of Integer)(addr, above)
        WaitFor(Function() Failed())
        ' CheckBox124 is expected to clear itself once the trigger has fired, which is the "once"
        ' in the test name.
        Assert.False(Ui(Function() C("CheckBox124").Checked))
        Ui(Sub()
               C("chkFAIL").Checked = False
               C("CheckBox19").Checked = False
               C("RadioButton8").Checked = True
           End Sub)
        ' The failure byte is zeroed directly, so the next test's Failed() checks start clear.
        SetSim(Of Byte)(&H32F8, 0)
    End Sub

    ' The general leak, and the A320 leak with the tanks shown in pounds.
    <Theory>
    <InlineData("RadioButton14", "CheckBox117", "RadioButton7")>
    <InlineData("RadioButton15", "CheckBox47", "RadioButton1")>
    Public Sub FuelLeakDrainsTheTankWhileFailuresRun(unit As String, leak As String, type As String)
        Live()
        Tanks(unit)
        ' 8388608 is the full level on the scale the later tests use, where 4194304 is half of a
        ' 6000 lb tank, so any drop below it shows the leak draining.
        SetSim(Of Integer)(&HB7C, 8388608)
        Ui(Sub()
               C(type).Checked = True
               C("RadioButton8").Checked = True
               C(leak).Checked = True
               C("chkFAIL").Checked = True
           End Sub)
        WaitFor(Function() Sim(Of Integer)(&HB7C) < 8388608)
        ' The leak checkbox is switched off along with chkFAIL so the drain stops after the test.
        Ui(Sub()
               C("chkFAIL").Checked = False
               C(leak).Checked = False
           End Sub)
    End Sub

    <Fact>
    Public Sub J16_FuelFillEmptyPresetsUnitsAndSplit()
        Live()
        Tanks("RadioButton15")
        ' With RadioButton15 one tank of 1000 at 6 lb each shows as 6,000, which marks
        ' RadioButton15 as pounds.
        Assert.Equal("6,000", Ui(Function() C("txtINLcap").Text))
        For Each b In {"Button43", "Button44", "Button197", "Button199", "Button198"}
            Press(b)
            ' The expected raw level is the button's position in the second array times 2097152, a
            ' quarter of full: Button44 gives 0, Button198 2097152, Button199 4194304, Button197
            ' 6291456 and Button43 8388608.
            Dim v = Array.IndexOf({"Button44", "Button198", "Button199", "Button197", "Button43"}, b) * 2097152
            WaitFor(Function() Sim(Of Integer)(&HB7C) = v AndAlso Sim(Of Integer)(&HB9C) = v)
        Next
        ' Only the inner-left box keeps a value, and 3000 of its 6000 lb is half, hence 4194304.
        Ui(Sub()
               For Each t In {"txtOUTLinput", "txtCTRinput", "txtINRinput", "txtOUTRinput"}
                   C(t).Text = ""
               Next
               C("txtINLinput").Text = "3000"
           End Sub)
        Press("Button40")
        WaitFor(Function() Sim(Of Integer)(&HB7C) = 4194304)
        ' After switching to RadioButton14 the same tank shows 2,722, which is 2721.6 kg rounded.
        Ui(Sub() C("RadioButton14").Checked = True)
        Assert.Equal("2,722", Ui(Function() C("txtINLcap").Text))
        Ui(Sub() C("txtTOTALinput").Text = "2000")
        Press("Button121")
        Assert.Equal("999", Ui(Function() C("txtINLinput").Text))
        ' The raw level scales 999 kg against the 2721.6 kg capacity: 999 / 2721.6 × 8388608 ≈
        ' 3079151.75, which CInt rounds to 3079152.
        WaitFor(Function() Sim(Of Integer)(&HB94) = CInt(999 / 2721.6 * 8388608))
    End Sub

    <Theory>
    <InlineData("RadioButton14", "3000", "kg")>
    <InlineData("RadioButton15", "7000", "lbs")>
    Public Sub OverfillIsRefusedAndLeavesTheTank(unit As String, amount As String, shown As String)
        Live()
        Tanks(unit)
        ' The value 123 marks the tank, and messages are cleared so the wait below can only match
        ' the refusal caused by this load.
        SetSim(Of Integer)(&HB7C, 123)
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Ui(Sub()
               For Each t In {"txtOUTLinput", "txtCTRinput", "txtINRinput", "txtOUTRinput"}
                   C(t).Text = ""
               Next
               C("txtINLinput").Text = amount
               Press("Button40")
           End Sub)
        ' The refusal has to name the tank and give the unit just as displayed, "kg." or "lbs.",
        ' for 3000 kg over 2721.6 and 7000 lb over 6000.
        WaitFor(Function() Messages.Any(Function(m) m.Contains("Left Wing Inner") AndAlso m.Contains(" " & shown & ".")))
        ' The 500 ms pause shows that nothing is written after the refusal, since the marker 123
        ' is still there.
        Threading.Thread.Sleep(500)
        Assert.Equal(123, Sim(Of Integer)(&HB7C))
    End Sub

    ' A typo in one tank leaves that tank and loads the ones after it.
    <Theory>
    <InlineData("RadioButton14", "1360.8")>
    <InlineData("RadioButton15", "3000")>
    Public Sub ATankWithATypoIsSkipped(unit As String, half As String)
        Live()
        Tanks(unit)
        ' &HB84 carries the marker 123, and &HB7C starts empty so that only this load can make it
        ' reach the half level.
        SetSim(Of Integer)(&HB84, 123) : SetSim(Of Integer)(&HB7C, 0)
        Ui(Sub()
               For Each t In {"txtCTRinput", "txtINRinput", "txtOUTRinput"}
                   C(t).Text = ""
               Next
               ' "10o0" cannot be read as a number, while half is 1360.8 kg or 3000 lb, so the
               ' inner tank is expected to reach 4194304 and the typo's tank to keep 123.
               C("txtOUTLinput").Text = "10o0"
               C("txtINLinput").Text = half
               Press("Button40")
           End Sub)
        WaitFor(Function() Sim(Of Integer)(&HB7C) = 4194304)
        Assert.Equal(123, Sim(Of Integer)(&HB84))
    End Sub

    <Theory>
    <InlineData("5000", "2499", "0", "0")>
    <InlineData("7000", "2720.6", "779.4", "0")>
    <InlineData("13000", "2720.6", "2720.6", "2117.6")>
    Public Sub SplitFillsInnerThenOuterThenCentre(total As String, inner As String, outer As String, centre As String)
        ' With 2721.6 kg tanks: for 5000 each inner gets 2499; for 7000 the inners take 2720.6
        ' each and the remaining 1558.8 is split into 779.4 per outer; for 13000 the four wing
        ' tanks hold 10882.4 and the centre gets the remaining 2117.6.
        Live()
        Tanks("RadioButton14")
        Ui(Sub()
               C("txtTOTALinput").Text = total
               Press("Button121")
           End Sub)
        For Each p In {({"txtINLinput", inner}), ({"txtINRinput", inner}), ({"txtOUTLinput", outer}), ({"txtOUTRinput", outer}), ({"txtCTRinput", centre})}
            ' Each displayed value is rounded to one decimal before it is compared, so formatting
            ' differences beyond that do not fail the test.
            Assert.Equal(CDbl(p(1)), Math.Round(CDbl(Ui(Function() C(p(0)).Text)), 1))
        Next
    End Sub

    <Fact>
    Public Sub J17_FuelPlannersGiveTotalsAndLoadThem()
        Live()
        Tanks("RadioButton14")
        ' The planner fields are blanked and then set to known values, so nothing left by an
        ' earlier test reaches the total.
        Ui(Sub()
               For i = 1 To 10
                   C("txtFUEL" & i).Text = ""
               Next
               C("cbxFUEL").Text = ""
               For i = 4 To 8
                   C("txtFUEL" & i).Text = "0"
               Next
               C("txtFUEL1").Text = "100"
               C("txtFUEL2").Text = "100"
               C("radFUEL321").Checked = True
               Press("Button41")
           End Sub)
        ' The Airbus planner is expected to give a total of 1,160 kg, and loading it with Button42
        ' should put 579 kg into the tank checked below.
        Assert.Equal("1,160", Ui(Function() C("txtTOTALFUEL").Text))
        Ui(Sub() Press("Button42"))
        WaitFor(Function() Sim(Of Integer)(&HB7C) = CInt(579 / 2721.6 * 8388608))
        Ui(Sub()
               C("ComboBox10").Text = "10"
               C("TextBox71").Text = "60"
               C("TextBox74").Text = ""
               C("ComboBox9").Text = ""
               C("TextBox69").Text = "400"
               C("TextBox68").Text = "200"
               C("TextBox67").Text = "100"
               C("TextBox66").Text = "45"
               C("TextBox65").Text = "30"
               Press("Button147")
           End Sub)
        ' The second planner, Button147, is checked against a single displayed result from the
        ' inputs above.
        Assert.Equal("65.1", Ui(Function() C("Label262").Text))
        Dim base As New List(Of String)
        ' The same inputs are run under each of the four rd radio buttons, and all four
        ' txtBASEFuel results must differ from each other.
        For Each r In {"rd600", "rd700", "rd800", "rd900"}
            Ui(Sub()
                   C(r).Checked = True
                   C("TextBox62").Text = "500"
                   C("TextBox61").Text = "350"
                   C("ComboBox3").Text = "H"
                   For Each t In {"TextBox53", "TextBox57", "TextBox56", "TextBox59"}
                       C(t).Text = "10"
                   Next
                   C("TextBox54").Text = ""
                   Press("Button91")
               End Sub)
            base.Add(Ui(Function() C("txtBASEFuel").Text))
        Next
        Assert.Equal(4, base.Distinct().Count())
    End Sub

    ' Fuel parts whose inputs are cleared weigh nothing on the next click.
    <Fact>
    Public Sub PlannerWeightsCountOnlyTheFuelAsked()
        Live()
        Tanks("RadioButton14")
        ' The raw value is awaited as it appears in lblZFW, 40,000, which then serves as the base
        ' the weights below are checked against.
        SetSim(Of Integer)(&H3BFC, 22574956)
        WaitFor(Function() Ui(Function() C("lblZFW").Text = "40,000"))
        Ui(Sub()
               C("rd600").Checked = True
               C("TextBox62").Text = "500" : C("TextBox61").Text = "350" : C("ComboBox3").Text = "H" : C("TextBox53").Text = "10"
               C("TextBox37").Text = "" : C("TextBox54").Text = "" : C("TextBox59").Text = ""
               C("TextBox57").Text = "10" : C("TextBox56").Text = "10"
               Press("Button91")
               ' The first click includes TextBox57 and TextBox56; after they are cleared, the
               ' second click must drop them, so lblLW falls back to 40,000 and lblTOW equals
               ' Label186 plus 40,000.
               C("TextBox57").Text = "" : C("TextBox56").Text = ""
               Press("Button91")
           End Sub)
        Assert.Equal("40,000", Ui(Function() C("lblLW").Text))
        Assert.Equal((CDbl(Ui(Function() C("Label186").Text)) + 40000).ToString("n0"), Ui(Function() C("lblTOW").Text))
    End Sub

    <Fact>
    Public Sub AirbusPlannerRunsWithoutAnAltitude()
        Live()
        Ui(Sub()
               For i = 1 To 10
                   ' Boxes 4 to 8 get "0" and the others are blank, leaving cbxFUEL empty as the
                   ' missing altitude; a non-empty total shows the calculation still finished.
                   C("txtFUEL" & i).Text = If(i >= 4 And i <= 8, "0", "")
               Next
               C("cbxFUEL").Text = "" : C("txtTOTALFUEL").Text = ""
               C("txtFUEL1").Text = "100"
               C("radFUEL321").Checked = True
               Press("Button41")
           End Sub)
        Assert.NotEqual("", Ui(Function() C("txtTOTALFUEL").Text))
    End Sub

    <Fact>
    Public Sub J18_PayloadStationsAndCentreOfGravity()
        Live()
        SetSim(Of Integer)(&H13FC, 2)
        ' The weight is written as 10000 divided by 32.174049, the standard gravity in ft/s²; the
        ' CG figure below divides by this 10000.
        SetSim(Of Double)(&H30C8, 10000 / 32.174049)
        Threading.Thread.Sleep(600)
        Ui(Sub()
               C("RadioButton15").Checked = True
               C("lblSTNwtSET1").Text = "170"
               C("lblSTNwtSET2").Text = "2500"
               Press("Button169")
           End Sub)
        ' Station blocks sit 48 bytes apart (&H1430 − &H1400 = &H30); each station's weight is the
        ' double in the first 8 bytes of its block.
        WaitFor(Function() BitConverter.ToDouble(Sim(Of Byte())(&H1430, 48), 0) = 2500)
        Assert.Equal(170.0, BitConverter.ToDouble(Sim(Of Byte())(&H1400, 48), 0))
        WaitFor(Function() Ui(Function() C("lblSTNwt2").Text = "2500"))
        Ui(Sub()
               C("arm1").Text = "1000"
               C("arm2").Text = "2000"
               Press("Button170")
           End Sub)
        ' Expected totals: weight 170 + 2500 = 2,670; moment 170×1000 + 2500×2000 = 5,170,000,
        ' shown as 5,170.0 in thousands; and 517.0 is 5,170,000 over 10000.
        Assert.Equal("2,670|5,170.0|517.0", Ui(Function() C("Label310").Text & "|" & C("Label309").Text & "|" & C("Label308").Text))
    End Sub
End Class
