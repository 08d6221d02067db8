' J29-J30: KML export, real-time KML, flight phases and the rules they rest on.
Public Class KmlPhaseTests
    ''' <summary>
    ''' Every "name" element in the document is collected, placemarks included, which is why a
    ''' single navaid name can be found here as well as folder titles.
    ''' </summary>
    Private Shared Function Folders(file As String) As List(Of String)
        Dim doc As New Xml.XmlDocument()
        doc.Load(file)
        Return doc.GetElementsByTagName("name").Cast(Of Xml.XmlNode).Select(Function(n) n.InnerText.Trim()).ToList()
    End Function

    ''' <summary>
    ''' Splitting on an empty separator array splits on whitespace, so this counts the coordinate
    ''' tuples of the first LineString only.
    ''' </summary>
    Private Shared Function Points(file As String) As Integer
        Dim doc As New Xml.XmlDocument()
        doc.Load(file)
        Return doc.GetElementsByTagName("LineString")(0)("coordinates").InnerText.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    ''' <summary>
    ''' Fixed thresholds make the phase results depend only on the rows passed to Phases.
    ''' </summary>
    Private Shared Sub Thresholds()
        Ui(Sub()
               C("TextBox93").Text = "20" : C("TextBox95").Text = "500" : C("TextBox97").Text = "100" : C("TextBox100").Text = "4"
           End Sub)
    End Sub

    ''' <summary>Rows "GS/AGL/ALT;..." into the recorder's table, then the phase search.</summary>
    Private Shared Function Phases(data As String) As List(Of String)
        Thresholds()
        Ui(Sub()
               ' Column 1 of each row gets ground speed, column 6 AGL and column 5 altitude; p is
               ' set to the row count, and with a 400 ms interval row i is reported at i × 0.4 s.
               Dim dl As Object(,) = Member(Program("Module1"), "datalog")
               Dim r = data.Split(";"c)
               For i = 0 To r.Length - 1
                   Dim v = r(i).Split("/"c)
                   dl(i, 1) = v(0) : dl(i, 6) = v(1) : dl(i, 5) = v(2)
               Next
               SetMember(Program("Module1"), "p", r.Length)
               SetMember(MainForm, "loginterval", 400)
           End Sub)
        Press("Button181")
        Return Items("CheckedListBox1")
    End Function

    <Fact>
    Public Sub J29_ExportWritesKmlWithItsSectionsAndHonoursOptions()
        Record(3)
        Dim d = TempDir()
        SaveAs("Button117", d & "/all.kml")
        ' The plot line must hold exactly one coordinate per recorded row.
        Assert.Equal(Rows(), Points(d & "/all.kml"))
        Dim names = Folders(d & "/all.kml")
        For Each s In {"Plot Data", "Flight Events", "Gear Down.", "Navigational Aids", "Fixed Points/Intersections", "Airport Runways", "Airways"}
            Assert.Contains(s, names)
        Next
        Press("PictureBox34")
        Dim opts = WaitFor(Function() Ui(Function() OpenForm("kmlexport")))
        Ui(Sub() Member(opts, "CheckBox2").Checked = False)
        SaveAs("Button117", d & "/nofix.kml")
        ' CheckBox2 is turned back on before the asserts, so a failure cannot leave the option off
        ' for later tests; without it the fixes folder is gone but navaid names such as PRA
        ' remain.
        Ui(Sub() Member(opts, "CheckBox2").Checked = True)
        Assert.DoesNotContain("Fixed Points/Intersections", Folders(d & "/nofix.kml"))
        Assert.Contains("PRA PRAT VOR-DME", Folders(d & "/nofix.kml"))
    End Sub

    <Fact>
    Public Sub J29_RealTimeKmlIsRewrittenWhileRecording()
        Record(2)
        Dim dir = CStr(Member(Program("Module1"), "appPath"))
        ' The old file is deleted first, so the existence wait only succeeds on a file written
        ' during this recording.
        IO.File.Delete(IO.Path.Combine(dir, "realtime.kml"))
        Press("Button26")
        Try
            Ui(Sub() C("CheckBox111").Checked = True)
            Assert.Contains("Realtime.kml", IO.File.ReadAllText(IO.Path.Combine(dir, "iStationRT.kml")))
            WaitFor(Function() IO.File.Exists(IO.Path.Combine(dir, "realtime.kml")))
            ' This short pause lets the file finish writing before it is parsed.
            Threading.Thread.Sleep(300)
            Assert.Contains("Plot Data", Folders(IO.Path.Combine(dir, "realtime.kml")))
            Ui(Sub() C("CheckBox111").Checked = False)
            SyncLock Messages : Messages.Clear() : End SyncLock
            Press("Button123")
            SyncLock Messages : Assert.Contains(Messages, Function(m) m.Contains("G.Earth Real Time")) : End SyncLock
        Finally
            ' Recording is stopped in Finally, so a failed assert does not leave the recorder
            ' running.
            Press("Button25")
        End Try
    End Sub

    <Fact>
    Public Sub J30_FindPhasesAndPickASegment()
        Record(6)
        Dim data = "0/0/0;10/0/0;80/100/100;200/5000/5000;200/5100/5100;200/5200/5200"
        Phases(data)
        ' Rows are 0.4 s apart, so IDLE at row 0, TAXI at row 1, Take-Off at row 2 and CLIMB at
        ' row 4 appear at 0.0, 0.4, 0.8 and 1.6 s.
        Assert.Equal({"0.0 s: IDLE", "0.4 s: TAXI", "0.8 s: Take-Off", "1.6 s: CLIMB"}, Phases(data))
        Ui(Sub()
               C("CheckedListBox1").SetItemChecked(1, True)
               C("CheckedListBox1").SelectedIndex = 1
           End Sub)
        ' With the TAXI entry checked and selected, Label341 and Label342 are expected to read "1"
        ' and "2".
        Assert.Equal({"1", "2", "FLIGHT PHASES SELECTED FOR REPORTING"}, Ui(Function() {C("Label341").Text, C("Label342").Text, C("Label429").Text}))
        Press("Button182")
        Dim f = TempDir() & "/all.kml"
        SaveAs("Button117", f)
        ' While phases are selected, the export is still expected to contain all 6 recorded
        ' points; pressing Button182 again goes back to GLOBAL REPORT.
        Assert.Equal(6, Points(f))
        Press("Button182")
        Assert.Equal("GLOBAL REPORT", Ui(Function() C("Label429").Text))
    End Sub

    <Theory>
    <InlineData("80/100/100;80/100/100", "0.0 s: APP and LDG")>
    <InlineData("10/0/0;0/0/0;10/0/0", "0.0 s: TAXI|0.4 s: IDLE|0.8 s: TAXI")>
    <InlineData("200/5000/5000;200/5100/5100;200/5200/5200", "0.4 s: CLIMB")>
    Public Sub PhaseRules(data As String, expected As String)
        ' The cases show that a level 80/100 segment reports APP and LDG, that each TAXI and IDLE
        ' change is reported, and that steady climbing at 200 is reported from 0.4 s, not from the
        ' first row.
        Start()
        Assert.Equal(expected.Split("|"c), Phases(data))
    End Sub
End Class
