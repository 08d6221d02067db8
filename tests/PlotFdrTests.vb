' J31-J32: plots of the recording, the flight-data-recorder window.
Public Class PlotFdrTests
    ''' <summary>
    ''' Waits for the named form to open and returns the pane list of its ZedGraph master pane, from
    ''' which curves and axis titles are read.
    ''' </summary>
    Private Shared Function Panes(form As String) As Object
        Dim f = WaitFor(Function() Ui(Function() OpenForm(form)))
        Return Ui(Function() Member(Member(f, "ZedGraphControl1"), "MasterPane").PaneList)
    End Function

    Private Shared Sub CloseForm(form As String)
        Ui(Sub() OpenForm(form).Close())
    End Sub

    ''' <summary>Writes a recording of 15 rows 0.4 s apart, each filled by fill, and loads it in the recorder window.</summary>
    Private Shared Function LoadRecording(csv As String, name As String, fill As Action(Of Integer, List(Of String))) As Form
        ' Six header lines precede the data rows; the name passed in sits on the fifth and is
        ' expected back in txtDATANAME.
        Dim lines As New List(Of String) From {"titles", "units", "Started: 14:35 ZULU 05/01/2020", "0", name, "headers"}
        For i = 0 To 14
            ' Each row starts as 38 fields of "1", with field 0 the time: 0, 0.4, ... 5.6 s for
            ' rows 0 to 14.
            Dim f = Enumerable.Repeat("1", 38).ToList()
            f(0) = (i * 0.4).ToString()
            fill(i, f)
            lines.Add(String.Join(",", f))
        Next
        lines.Add("E")
        IO.File.WriteAllLines(csv, lines)
        ' Button171 opens the recorder window; its file dialog is answered with csv and Button29
        ' loads the file.
        Press("Button171")
        Dim fdr = WaitFor(Function() Ui(Function() OpenForm("FlightDR")))
        Pick(Ui(Function() CType(Member(fdr, "OpenFileDialog1"), FileDialog)), csv)
        Ui(Sub() Member(fdr, "Button29").PerformClick())
        Return fdr
    End Function

    <Fact>
    Public Sub J31_PlotsShowTheTickedVariables()
        Record(3)
        Ui(Sub()
               For i = 0 To 25
                   ' Ticks only items 0 and 4 of the first 26, so the plot must have exactly two
                   ' panes, the first titled IAS.
                   C("clbVARS").SetItemChecked(i, i = 0 Or i = 4)
               Next
           End Sub)
        Press("Button27")
        Dim n = Rows()
        Dim list = Panes("Form1")
        ' The first curve must have one point per recorded row.
        Assert.Equal({2, n}, Ui(Function() {list.Count, list(0).CurveList(0).Points.Count}))
        Assert.Equal("IAS", Ui(Function() list(0).YAxis.Title.Text))
        CloseForm("Form1")
        Press("Button6")
        Assert.Equal("Distance to RWY threshold (nm)", Ui(Function() Panes("Form1")(1).XAxis.Title.Text))
        CloseForm("Form1")
        Press("Button30")
        Assert.Equal({1, 2}, Ui(Function() {Panes("Form3").Count, Panes("Form3")(0).YAxisList.Count}))
        CloseForm("Form3")
        Press("Button26")
        ' Button25 runs in Finally, so it follows Button26 even when an assertion in between
        ' fails.
        Try
            Press("Button113")
            Assert.Equal(2, Ui(Function() Panes("Form5").Count))
            Press("Button114")
            Assert.Equal("ALT", Ui(Function() Panes("Form6")(0).YAxisList(0).Title.Text))
        Finally
            Press("Button25")
        End Try
        CloseForm("Form5") : CloseForm("Form6")
    End Sub

    <Fact>
    Public Sub J32_FlightDataRecorderLoadsPlaysAndImports()
        Start()
        Dim csv = IO.Directory.CreateDirectory(TempDir() & "/flight_logs").FullName & "/fdr_1435_07.csv"
        Dim fdr = LoadRecording(csv, "Test flight", Sub(i, f)
                                                        ' Field 15 rises 0.001 per row from 41.29, so row 14
                                                        ' holds 41.304, checked after the transfer; field 5
                                                        ' rises 10 per row.
                                                        f(5) = (1000 + i * 10).ToString() : f(15) = (41.29 + i * 0.001).ToString() : f(16) = "2.07" : f(27) = (i * 0.1).ToString()
                                                        ' Row 2 gets a 39th field; at 2 × 0.4 = 0.8 s it
                                                        ' must appear as the warning "0.8 s: Flaps 5".
                                                        If i = 2 Then f.Add("Flaps 5")
                                                    End Sub)
        Assert.Equal({"Data available.", "Test flight"}, Ui(Function() {Member(fdr, "lblSTATUS").Text, Member(fdr, "txtDATANAME").Text}))
        Assert.Contains("0.8 s: Flaps 5", Ui(Function() CType(Member(fdr, "lbWARNINGS").Items, Collections.IEnumerable).Cast(Of Object).Select(Function(o) CStr(o)).ToList()))
        Assert.True(Ui(Function() CType(Member(fdr, "GeWebBrowser1").Controls(0), ListBox).Items.Count > 1))
        Ui(Sub() Member(fdr, "playbtn").PerformClick())
        Assert.Equal("Playback...", Ui(Function() Member(fdr, "lblSTATUS").Text))
        WaitFor(Function() Ui(Function() Member(fdr, "playbackSlide").Value >= 1))
        Ui(Sub()
               Member(fdr, "pausebtn").PerformClick()
               Member(fdr, "playbackSlide").Value = 2
               ' Setting Value in code doesn't raise TrackBar.Scroll, so the protected OnScroll is
               ' invoked by reflection to run the scroll handler as a drag would.
               GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Member(fdr, "playbackSlide"), {EventArgs.Empty})
               ' Button3 transfers the data to the main form and hides the recorder window.
               Member(fdr, "Button3").PerformClick()
           End Sub)
        Assert.False(Ui(Function() fdr.Visible))
        Assert.Equal({"Data available.", "Test flight"}, Ui(Function() {C("lblDATA").Text, C("txtDATANAME").Text}))
        Assert.Equal(41.304, CDbl(Dl(14, 15)), 3)
        Assert.Contains("0.8 s: Flaps 5", Items("lbWARNINGS"))
        Press("FLIGHTDATARECORDERToolStripMenuItem")
        Assert.True(Ui(Function() fdr.Visible))
        ' After a transfer, a second Button3 press reports that no CSV file is loaded.
        Ui(Sub() Member(fdr, "Button3").PerformClick())
        Assert.True(Said("There is no CSV data file currently loaded."))
    End Sub

    ' Pitch gaps are filled from the sample before them, in the whole recording and in a marked
    ' segment; a course just left of north deviates with the same sign as one off any other course.
    <Fact>
    Public Sub TransferFillsPitchGapsAndSignsTheCourseDeviation()
        Start()
        Dim fdr = LoadRecording(TempDir() & "/fdr_1435_07.csv", "Gaps", Sub(i, f)
                                                                           ' Field 3 is 0 in rows 0-1 and 6-7, 2 in rows 2-5
                                                                           ' and 5 from row 8; rows 0 and 1 have no earlier
                                                                           ' sample and stay 0, while rows 6 and 7 take 2 from
                                                                           ' row 5.
                                                                           f(3) = If(i < 2 Or i = 6 Or i = 7, "0", If(i < 6, "2", "5"))
                                                                           ' Fields 9 and 37 hold 10 and 350, 20 degrees apart
                                                                           ' across north; the expected deviation is -20.
                                                                           f(9) = "10" : f(37) = "350" : f(15) = "41.29" : f(16) = "2.07"
                                                                       End Sub)
        Ui(Sub()
               Member(fdr, "CheckBox7").Checked = True
               Member(fdr, "chkGS").Checked = True
               Member(fdr, "Button3").PerformClick()
           End Sub)
        Assert.Equal({"0", "0", "2", "2", "-20"}, {Dl(0, 3), Dl(1, 3), Dl(6, 3), Dl(7, 3), Dl(0, 11)})
        Press("FLIGHTDATARECORDERToolStripMenuItem")
        Ui(Sub()
               ' x is set before each marker button, so samples 4 and 12 bound the segment.
               SetMember(fdr, "x", 4) : Member(fdr, "Button144").PerformClick()
               SetMember(fdr, "x", 12) : Member(fdr, "Button143").PerformClick()
               Member(fdr, "CheckBox2").Checked = True
               Member(fdr, "Button3").PerformClick()
           End Sub)
        ' If the segment starts at sample 4, its rows 2 and 3 are the zero-pitch samples 6 and 7,
        ' filled with 2 from sample 5.
        Assert.Equal({"2", "2", "2"}, {Dl(2, 3), Dl(3, 3), Dl(3, 1)})
    End Sub
End Class
