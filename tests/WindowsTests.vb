' J39 About and J40: the other windows Main opens.
Public Class WindowsTests
    Private Shared Function Opened(name As String) As Form
        ' The wait returns the open form of that name once OpenForm finds it.
        Return WaitFor(Function() Ui(Function() OpenForm(name)))
    End Function

    <Fact>
    Public Sub J39_AboutShowsTheProgramsInfo()
        Start()
        Press("Button24")
        Dim box = Opened("AboutBox1")
        Dim info = Ui(Function() CStr(Member(box, "LabelProductName").Text) & "|" & CStr(Member(box, "LabelVersion").Text))
        ' The About box must show the same product name and version as the main form's labels.
        Assert.Equal(Ui(Function() CStr(C("LabelProductName").Text) & "|" & CStr(C("LabelVersion").Text)), info)
        Assert.Matches("\w\|Version \d+\.\d+", info)
        Ui(Sub() Member(box, "OKButton").PerformClick())
        ' OK must close the box, so OpenForm no longer finds it.
        WaitFor(Function() Ui(Function() OpenForm("AboutBox1") Is Nothing))
    End Sub

    <Fact>
    Public Sub J39_HelpMenuLinksAreAttachedToTheirItems()
        Start()
        ' ClickEvent is the key ToolStripItem uses in its Events list. A non-null entry means a
        ' Click handler is attached, and the check is made without clicking.
        Dim click = GetType(ToolStripItem).GetField("ClickEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        For Each item In {"ProjectMagentaWebsiteToolStripMenuItem", "FlightDataRecorderWebsiteToolStripMenuItem", "FlightDataRecorderWebsiteToolStripMenuItem1", "ViewFDRInITunesToolStripMenuItem"}
            Dim events = CType(Member(C(item), "Events"), ComponentModel.EventHandlerList)
            Assert.NotNull(events(click))
        Next
    End Sub

    <Theory>
    <InlineData("Button35", "RefSpeeds", "REFERENCE SPEEDS")>
    <InlineData("Button141", "Tolerances", "TOLERANCES")>
    <InlineData("Button151", "Bluetooth", "BLUETOOTH")>
    Public Sub J40_PlainWindowsOpen(button As String, window As String, title As String)
        Start()
        Ui(Sub() C("CheckBox125").Checked = True)
        Press(button)
        Assert.Equal(title, Ui(Function() Opened(window).Text))
    End Sub

    <Fact>
    Public Sub J40_WindroseFollowsTheSimulatorsWind()
        Live()
        SetSim(Of Double)(&H3490, 250.0)
        SetSim(Of Double)(&H3488, 10.0)
        WaitFor(Function() Ui(Function() C("lblWINDSPD").Text = "19"))
        Ui(Sub()
               ' A Panel has no PerformClick, so OnClick is invoked directly once the panel has
               ' been revealed.
               Reveal(C("Panel1"))
               GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C("Panel1"), {EventArgs.Empty})
           End Sub)
        Dim rose = Opened("windrose")
        Assert.StartsWith("WIND 250º / 19 kts", Ui(Function() CStr(Member(rose, "Label1").Text)))
        SetSim(Of Double)(&H3490, 90.0)
        ' The open window follows a new wind direction and shows it zero-padded.
        WaitFor(Function() Ui(Function() CStr(Member(rose, "Label1").Text).StartsWith("WIND 090º")))
    End Sub

    <Fact>
    Public Sub J40_RwyrefSetsTheRecordersThreshold()
        Start()
        Press("Button172")
        Dim f = Opened("rwyref")
        Dim m = Program("Module1")
        Ui(Sub()
               Member(f, "ICAO").SelectedIndex = 0
               Member(f, "RWY").SelectedIndex = 0
           End Sub)
        Dim icao = Ui(Function() CStr(Member(f, "ICAO").Text)), rwy = Ui(Function() CStr(Member(f, "RWY").Text))
        Ui(Sub() Member(f, "OK_Button").PerformClick())
        Dim rw = CType(Member(m, "runways"), Object(,))
        ' In Module1's runways table, column 1 is the ICAO, column 2 the runway, and columns 3 and
        ' 4 the threshold latitude and longitude. Only the first irunways rows are searched.
        Dim i = Enumerable.Range(0, CInt(Member(m, "irunways"))).First(Function(k) CStr(rw(k, 1)) = icao AndAlso CStr(rw(k, 2)) = rwy)
        Assert.Equal(CDbl(rw(i, 3)), CDbl(Member(m, "rwythrlat")))
        Assert.Equal(CDbl(rw(i, 4)), CDbl(Member(m, "rwythrlong")))
        ' The main form's airport and runway labels must show the chosen pair.
        Assert.Equal(icao & rwy, Ui(Function() CStr(C("lblKXXX").Text) & CStr(C("lblRUNWAY").Text)))
    End Sub
End Class
