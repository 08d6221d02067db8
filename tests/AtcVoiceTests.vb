' J33-J35: the ATC window, voice control and the IVAP panel.
Imports System.Text.RegularExpressions

''' <summary>
''' Every test opens the program with Start and drives forms by reflection. Inside this class the
''' Press below hides App.Press, so each call passes the control object itself, found with C on Main
''' or Member on the ATC or IVAO form.
''' </summary>
Public Class AtcVoiceTests
    ''' <summary>Shows the tab pages holding a control, as a user would, and clicks it.</summary>
    Friend Shared Sub Press(ctl As Object)
        Ui(Sub()
               Reveal(ctl)
               ctl.PerformClick()
           End Sub)
    End Sub

    ''' <summary>
    ''' OpenForm returns the first open form of type ATC, so a window left open from an earlier test
    ''' is returned as well.
    ''' </summary>
    Private Shared Function Atc() As Form
        Press(C("Button142"))
        Return WaitFor(Function() Ui(Function() OpenForm("ATC")))
    End Function

    Private Shared Function Spoken(atc As Form) As String
        ' Runs of whitespace collapse to one space and the ends are trimmed, so the expected
        ' phrases ignore how the text box lays out lines; single spaces before commas stay.
        Return Regex.Replace(Ui(Function() CStr(Member(atc, "txtVoiceText2").Text)), "\s+", " ").Trim()
    End Function

    Private Shared Function Capture(a As Action) As String
        ' Console.Out is swapped for a StringWriter and restored in Finally, even if the action
        ' throws. Because Ui waits through Invoke, "SPEAK: " lines written while the click runs
        ' are caught, but later ones are not.
        Dim out As New IO.StringWriter, old = Console.Out
        Console.SetOut(out)
        Try
            a()
        Finally
            Console.SetOut(old)
        End Try
        Return out.ToString()
    End Function

    Private Shared Sub Say(phrase As String)
        Ui(Sub() C("recognizer").EmulateRecognize(phrase))
    End Sub

    <Fact>
    Public Sub J33_ClearanceIsBuiltThenSentToSimSpokenAndLogged()
        Start()
        Dim f = Atc()
        ' The five flight-data boxes on Main must all be filled before the clearance is built.
        WaitFor(Function() Ui(Function() {"txtVS", "txtBANK", "txtPITCH", "txtIAS", "txtgforce"}.All(Function(t) C(t).Text <> "")))
        Press(C("Button26"))
        Ui(Sub()
               Member(f, "cmbInstalled").SelectedIndex = 0
               Member(f, "RadioButton1").Checked = True
               Member(f, "TextBox1").Text = "N12"
               Member(f, "clearedtoATC").Text = "KSFO"
               Member(f, "CheckBox4").Checked = True
               Member(f, "clearedaltATC").Text = "5000"
               Member(f, "xpndrATC").Text = "4521"
           End Sub)
        Press(Member(f, "Button1"))
        ' The space before the comma after "as filed" is part of the composed text and must match
        ' exactly.
        Const text = "N12, cleared to KSFO, as filed , maintain 5000, squawk 4521"
        Assert.Equal(text, Ui(Function() CStr(Member(f, "txtVoiceText").Text)))
        Dim said = Capture(Sub() Press(Member(f, "btnStart")))
        ' The send is waited for, since it may lag the click; the text is read back from a
        ' 128-byte string at &H3380.
        WaitFor(Function() Sim(Of String)(&H3380, 128) = text)
        Assert.Equal(-25, Sim(Of Integer)(&H32FA))
        ' The console line carries txtVoiceText2 unnormalised, unlike Spoken.
        Assert.Contains("SPEAK: " & Ui(Function() CStr(Member(f, "txtVoiceText2").Text)), said)
        ' The spoken form spells callsign and squawk digits as words ("N12" becomes "november one
        ' two", 4521 becomes "four five two one"), while KSFO and 5000 stay as typed.
        Assert.Contains("november one two, cleared to KSFO, as filed , maintain 5000 , squawk four five two one", Spoken(f))
        ' The log entry in lbWARNINGS must end with " s: " followed by the exact clearance text.
        Assert.Contains(Ui(Function() CType(C("lbWARNINGS"), ListBox).Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList()), Function(s) s.EndsWith(" s: " & text))
        Press(C("Button25"))
    End Sub

    ' Each tab's phrases: what is shown and sent to the simulator (cut to 126 characters) and what is spoken.
    <Theory>
    <InlineData("Button9", "TextBox4", "121.9", "N12, contact ground on  121.9", "november one two, contact ground on one two one point niner")>
    <InlineData("Button13", "TextBox9", "28L", "N12, Cleared for take-off runway 28L", "cleared for takeoff, runway two eight left")>
    <InlineData("Button17", "TextBox14", "132.5", "N12, contact center on 132.5", "contact center on one three two point five")>
    <InlineData("Button19", "TextBox17", "12500", "N12, traffic 2 o'clock, altitude 12500", "altitude, one two thousand 500")>
    <InlineData("Button22", "TextBox19", "28R", "N12, cleared I L S approach runway 28R", "cleared I L S approach, runway, two eight right")>
    <InlineData("Button18", "TextBox15", "FIXAA FIXBB FIXCC FIXDD FIXEE FIXFF FIXGG FIXHH FIXII FIXJJ FIXKK FIXLL FIXMM FIXNN FIXOO FIXPP FIXQQ FIXRR", "N12, proceed direct FIXAA FIXBB FIXCC FIXDD FIXEE FIXFF FIXGG FIXHH FIXII FIXJJ FIXKK FIXLL FIXMM FIXNN FIXOO FIXPP FIXQQ FIXRR", "proceed direct, FIXAA")>
    Public Sub PhrasesOfEveryTabAreComposedAndSent(button As String, box As String, value As String, shown As String, said As String)
        Start()
        Dim f = Atc()
        Ui(Sub()
               Member(f, "RadioButton1").Checked = True
               Member(f, "TextBox1").Text = "N12"
               Member(f, "ComboBox1").SelectedIndex = 0
               Member(f, "TextBox16").Text = "2"
               Member(f, box).Text = value
           End Sub)
        Press(Member(f, button))
        Assert.Equal(shown, Ui(Function() CStr(Member(f, "txtVoiceText").Text)))
        Assert.Contains(said, Spoken(f))
        ' The simulator gets the shown text cut to 126 characters. In the last row it is 20 + 18 ×
        ' 5 + 17 = 127 characters, so the final R is dropped.
        WaitFor(Function() Sim(Of String)(&H3380, 128) = Strings.Left(shown, 126))
    End Sub

    ' Altitudes: up to 3 characters as typed, 4 as "N000 rest", 5 as two digits "thousand" rest.
    <Theory>
    <InlineData("350", "maintain 350")>
    <InlineData("5000", "maintain 5000")>
    <InlineData("5500", "maintain 5000 500")>
    <InlineData("12000", "maintain one two thousand")>
    <InlineData("12500", "maintain one two thousand 500")>
    Public Sub ClearanceAltitudeIsSpokenByDigitCount(alt As String, said As String)
        Start()
        Dim f = Atc()
        ' Button3 is pressed on the ATC form before the fields are filled; RadioButton2 with
        ' callsign AB12 gives "AB one two", letters kept and digits spelled.
        Press(Member(f, "Button3"))
        Ui(Sub()
               Member(f, "RadioButton2").Checked = True
               Member(f, "TextBox1").Text = "AB12"
               Member(f, "clearedaltATC").Text = alt
           End Sub)
        Press(Member(f, "Button1"))
        ' Traced through the rows: "5500" gives its first digit plus "000", then the rest "500";
        ' "12000" gives "one two thousand" with no rest, while "12500" adds "500".
        Assert.Equal("AB one two, " & said, Spoken(f))
    End Sub

    <Fact>
    Public Sub J34_VoiceControlRunsSpokenCommands()
        Start()
        Ui(Sub() C("VoiceControlONToolStripMenuItem").PerformClick())
        Assert.Equal("Idle", Ui(Function() C("ToolStripStatusLabel3").Text))
        Assert.True(Ui(Function() C("voiceBOX").Visible AndAlso C("OFFToolStripMenuItem").Enabled AndAlso Not C("ONToolStripMenuItem").Enabled))
        Say("network")
        ' Saying "network" must bring tab index 1 to the front and echo the word in voiceBOX.
        Assert.Equal(1, Ui(Function() C("TabControl1").SelectedIndex))
        Assert.Equal("network", Ui(Function() C("voiceBOX").Text))
        Ui(Sub() Reveal(C("txtIASIN")))
        ' The page with txtIASIN is brought forward first. Then "airspeed" followed by three digit
        ' words builds "250" in the box.
        For Each w In {"airspeed", "two", "five", "zero"} : Say(w) : Next
        Assert.Equal("250", Ui(Function() C("txtIASIN").Text))
        SetSim(Of Short)(&H264, 0)
        SetSim(Of Short)(&H262, 0)
        ' Both pause offsets are zeroed first, so &H262 = 1 can only come from the spoken "pause",
        ' as from Button8 in J12.
        Say("pause")
        WaitFor(Function() Sim(Of Short)(&H262) = 1)
        Ui(Sub() C("OFFToolStripMenuItem").PerformClick())
        Assert.Equal("Stopped", Ui(Function() C("ToolStripStatusLabel3").Text))
        Assert.True(Ui(Function() Not C("voiceBOX").Visible AndAlso C("VoiceControlONToolStripMenuItem").Enabled))
    End Sub

    ' A spoken switch acts and answers only when it changes the box: said twice, it speaks once.
    <Theory>
    <InlineData("weather engine on", "CheckBox18", True, "Weather on.")>
    <InlineData("data base off", "chkNAV", False, "Navigation database off.")>
    Public Sub SpokenSwitchesAnswerOnlyOnChange(phrase As String, box As String, state As Boolean, answer As String)
        Start()
        ' The box starts in the opposite state, so the first phrase changes it and must answer.
        ' The second finds it already set, so it must not speak, and exactly one "SPEAK:" line is
        ' counted.
        Ui(Sub() C(box).Checked = Not state)
        Ui(Sub() C("VoiceControlONToolStripMenuItem").PerformClick())
        Dim said = Capture(Sub()
                               Say(phrase)
                               Say(phrase)
                           End Sub)
        Ui(Sub() C("VoiceControlOFFToolStripMenuItem").PerformClick())
        Assert.Equal(state, Ui(Function() C(box).Checked))
        Assert.Equal(1, Regex.Matches(said, "SPEAK: " & Regex.Escape(answer)).Count)
    End Sub

    <Fact>
    Public Sub J35_IvapPanelShowsStatusAndWritesMessagesAndTransponder()
        Start()
        ' These offsets and the station name at &H6670 preset the IVAP state that the panel is
        ' expected to show once it opens.
        SetSim(Of Short)(&H7B80, 1)
        SetSim(Of Short)(&H7B81, 1)
        SetSim(Of Short)(&H7B94, 1)
        SetSim(Of Short)(&H7B9D, 0)
        SetSim(Of Short)(&H7B91, 1)
        SetSim(Of String)(&H6670, "EGLL_TWR", 16)
        Ui(Sub() C("ToolStripMenuItem5").PerformClick())
        Dim f = WaitFor(Function() Ui(Function() OpenForm("IVAO")))
        ' Mono draws a button's caption only where a whole line fits in it less 4 px a side.
        Assert.True(Ui(Function() {"Button2", "Button3", "Button4", "Button5", "Button6"}.All(Function(b) Member(f, b).Height - 8 >= Member(f, b).Font.Height)))
        ' The labels are polled rather than read once, since the panel fills them from the
        ' simulator after it opens.
        WaitFor(Function() Ui(Function() Member(f, "Label6").Text = "EGLL_TWR" AndAlso Member(f, "Label1").Text = "IVAP RUNNING" AndAlso Member(f, "CheckBox1").Text = "STAND-BY" AndAlso
                                  Member(f, "Label2").Text = "IVAP CONNECTED" AndAlso Member(f, "Label4").Visible AndAlso Not Member(f, "Label5").Visible))
        Ui(Sub() Member(f, "CheckBox1").Checked = True)
        ' Checking CheckBox1 must clear &H7B91 to 0.
        WaitFor(Function() Sim(Of Short)(&H7B91) = 0)
        Ui(Sub() Member(f, "txtENTRY").Text = "HELLO")
        Press(Member(f, "Button2"))
        ' A sent message is written at &H6650 as the entry followed by "0" and is also listed in
        ' ivapWINDOW.
        WaitFor(Function() Sim(Of String)(&H6650, 32) = "HELLO0")
        WaitFor(Function() Ui(Function() Member(f, "ivapWINDOW").Items.Contains("HELLO0")))
        Press(Member(f, "Button6"))
        ' Button6 sends the station name from Label6 the same way, with 4 at &H6641.
        WaitFor(Function() Sim(Of String)(&H6650, 32) = "EGLL_TWR0" AndAlso Sim(Of Short)(&H6641) = 4)
    End Sub

    ' METAR, TAF and short TAF send the entry with the request code 1, 2 or 3.
    <Theory>
    <InlineData("Button3", 1)>
    <InlineData("Button4", 2)>
    <InlineData("Button5", 3)>
    Public Sub WeatherRequestsWriteTheirCode(button As String, code As Short)
        Start()
        ' &H6641 is zeroed first, so the expected code 1, 2 or 3 can only come from this press.
        SetSim(Of Short)(&H6641, 0)
        Ui(Sub() C("ToolStripMenuItem5").PerformClick())
        Dim f = WaitFor(Function() Ui(Function() OpenForm("IVAO")))
        Ui(Sub() Member(f, "txtENTRY").Text = "LFPG")
        Press(Member(f, button))
        WaitFor(Function() Sim(Of String)(&H6650, 32) = "LFPG0" AndAlso Sim(Of Short)(&H6641) = code)
    End Sub
End Class
