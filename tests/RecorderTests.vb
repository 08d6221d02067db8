' J26-J28: recording, saving and loading a recording, playback; the recording round trip.
Public Module Recorder
    ''' <summary>Answers the next showing of a file dialog with a path, as a user types it and presses Open/Save.</summary>
    Public Sub Pick(dialog As FileDialog, path As String)
        ' Pick returns at once and does its work on a background thread, so the caller can go on
        ' to press the button that shows the dialog. The thread polls until the dialog's private
        ' form is visible. Then, on the UI thread, it writes the path into the private file-name
        ' combo box and invokes the private OnClickOpenSaveButton handler, as a click on Open/Save
        ' would. The thread ends after one showing, so each Pick answers a single dialog.
        Dim t As New Threading.Thread(Sub()
                                          ' fd reads a non-public instance field of FileDialog by
                                          ' name through reflection, for the dialog passed in.
                                          Dim fd = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
                                          WaitFor(Function() Ui(Function() CType(fd("form"), Form).Visible))
                                          Ui(Sub()
                                                 fd("fileNameComboBox").Text = path
                                                 GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dialog, {Nothing, EventArgs.Empty})
                                             End Sub)
                                      End Sub)
        ' A background thread cannot keep the test process alive if the dialog never appears and
        ' WaitFor keeps the thread waiting.
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>
    ''' The datalog is a two-dimensional Object array on Module1, indexed (row, column). J26 shows
    ''' column 0 holding the sample time and column 1 the indicated airspeed.
    ''' </summary>
    Public Function Dl(i As Integer, j As Integer) As String
        Return Ui(Function() CStr(CType(Member(Program("Module1"), "datalog"), Object(,))(i, j)))
    End Function

    Public Function Rows() As Integer
        ' p is the count of recorded rows; the round-trip test reads rows 0 to p-1.
        Return Ui(Function() CInt(Member(Program("Module1"), "p")))
    End Function

    Public Function Items(list As String) As List(Of String)
        ' The entries are copied into a new List on the UI thread, so a caller can compare them
        ' after the control has changed.
        Return Ui(Function() CType(C(list).Items, Collections.IEnumerable).Cast(Of Object).Select(Function(o) CStr(o)).ToList())
    End Function

    Public Function TempDir() As String
        ' The "N" format has no hyphens, so the name is "rec" plus 8 hex digits. Each call yields
        ' a new folder, which is not deleted afterwards.
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "rec" & Guid.NewGuid().ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Records at least n rows near LEBL with the gear going down during the recording.</summary>
    Public Sub Record(n As Integer)
        Live()
        ' The speed offset holds knots times 128, so 120 * 128 = 15360 reads back as "120". The
        ' gear offset starts at 0, so that the later change is a transition.
        SetSim(Of Integer)(&H2BC, 120 * 128) : SetSim(Of Integer)(&HBE8, 0)
        ' The latitude is degrees / 90 * 10001750 * 2^32. J26 reads 41.29 back from column 15 of
        ' row 2.
        SetSim(Of Long)(&H560, CLng(41.29 * 10001750.0 * 65536.0 * 65536.0 / 90))
        ' The longitude is a fraction of 360 degrees spread over the full 2^64 range, so 2.07
        ' degrees is 2.07/360 of 2^64.
        SetSim(Of Long)(&H568, CLng(2.07 / 360 * 65536.0 * 65536.0 * 65536.0 * 65536.0))
        ' Recording starts only after the form shows the new speed and gear, so the first rows
        ' hold these values.
        WaitFor(Function() Ui(Function() C("txtIAS").Text = "120" AndAlso C("gear").Value = 0))
        Ui(Sub() C("CheckBox146").Checked = True)
        Press("Button26")
        ' Timer2 being enabled is taken as proof that recording has begun; J26 checks that it is
        ' off after the stop.
        WaitFor(Function() Ui(Function() C("Timer2").Enabled))
        ' The gear goes to 16383 only after recording has started, so the "Gear Down." event falls
        ' inside the recording.
        SetSim(Of Integer)(&HBE8, 16383)
        Try
            WaitFor(Function() Rows() >= n AndAlso Items("lbWARNINGS").Any(Function(l) l.EndsWith("Gear Down.")))
        Finally
            ' Button25 stops the recording even when the wait times out, so no recording is left
            ' running into the next test.
            Press("Button25")
        End Try
    End Sub

    Public Sub SaveAs(button As String, path As String)
        ' Pick must be armed before the press, because its thread waits for the dialog that the
        ' button opens.
        Pick(Ui(Function() CType(C("SaveFileDialog1"), FileDialog)), path)
        Press(button)
    End Sub

    Public Sub Load(path As String)
        ' This works the same way as SaveAs, with OpenFileDialog1 and the fixed load button
        ' Button29.
        Pick(Ui(Function() CType(C("OpenFileDialog1"), FileDialog)), path)
        Press("Button29")
    End Sub

    Public Function PlayerState(owner As Object) As String
        ' The state is reached by three reflective lookups: owner's player control, its
        ' Ctlcontrols, then State. The tests compare the result with "Playing", "Paused" and
        ' "Stopped".
        Return Ui(Function() CStr(Member(Member(Member(owner, "AxWindowsMediaPlayer1"), "Ctlcontrols"), "State")))
    End Function
End Module

Public Class RecorderTests
    ' A speed above the limit stays red while recording when the aircraft is not stalled.
    <Fact>
    Public Sub OverspeedIsShownRedAndLogged()
        Live()
        ' 400 kt is 51200 in the knots*128 offset; the warning text shows the limit as 356 kts.
        SetSim(Of Integer)(&H2BC, 400 * 128)
        WaitFor(Function() Ui(Function() C("txtIAS").Text = "400"))
        Ui(Sub() C("CheckBox146").Checked = True)
        Press("Button26")
        Try
            WaitFor(Function() Items("lbWARNINGS").Any(Function(l) l.EndsWith("exceeds 356 kts.")))
            ' The readout must be red while the warning is logged, because recording is on and the
            ' aircraft is not stalled.
            Assert.Equal(Drawing.Color.Red, Ui(Function() C("txtIAS").ForeColor))
        Finally
            Press("Button25")
        End Try
    End Sub

    <Fact>
    Public Sub J26_RecordSamplesTheVariablesAndLogsEvents()
        Record(4)
        Assert.Equal("Data available.", Ui(Function() C("lblDATA").Text))
        Assert.False(Ui(Function() C("Timer2").Enabled))
        ' The first row holds time 0 and the speed of 120 that Record set.
        Assert.Equal({"0", "120"}, {Dl(0, 0), Dl(0, 1)})
        ' The second row is at 0.4, so rows are sampled 0.4 apart.
        Assert.Equal("0.4", Dl(1, 0))
        Assert.Equal(41.29, CDbl(Dl(2, 15)), 3)
        ' The slider's maximum is the rows times 0.4, truncated. For example, 7 rows give Fix(2.8)
        ' = 2.
        Assert.Equal(Ui(Function() C("playbackSlide").Maximum), Fix(Rows() * 0.4))
    End Sub

    <Theory>
    <InlineData("CheckBox15")>
    <InlineData("CheckBox145")>
    Public Sub J26_AutoStartBeginsRecording(box As String)
        Live()
        ' The altitude offset 0x574 takes metres, as in FlightPhaseRules, so the aircraft sits at
        ' 300 m.
        SetSim(Of Short)(&H366, 0S) : SetSim(Of Integer)(&H574, 300) : SetSim(Of Integer)(&H20, 0)
        Ui(Sub() C(box).Checked = True)
        ' For CheckBox145 the recording must start on a new connection. Answer is Yes only to
        ' confirm the disconnect prompt, then goes back to OK before connecting.
        If box = "CheckBox145" Then
            Answer = DialogResult.Yes
            Press("DisconnectToolStripMenuItem")
            Answer = DialogResult.OK
            Press("ConnectToolStripMenuItem")
        End If
        WaitFor(Function() Ui(Function() C("Timer2").Enabled AndAlso C("lblDATA").Text = "Logging data..."))
        ' The box is cleared before the stop, so it cannot begin the recording again.
        Ui(Sub() C(box).Checked = False)
        Press("Button25")
    End Sub

    <Fact>
    Public Sub J27_SaveAndLoadKeepRowsEventsAndAudio()
        Record(4)
        Dim a = TempDir(), b = TempDir()
        Dim n = Rows()
        ' Each row is flattened to 27 cells, columns 0 to 26, joined by "|", so whole rows can be
        ' compared as strings.
        Dim before = Enumerable.Range(0, n).Select(Function(i) String.Join("|", Enumerable.Range(0, 27).Select(Function(j) Dl(i, j)))).ToList()
        Dim events = Items("lbWARNINGS")
        SaveAs("Button28", a & "/one.dat")
        ' A 3-byte file with the data file's name and an .mp3 extension is found at load, which
        ' sets lblAUDIO.
        IO.File.WriteAllBytes(a & "/one.mp3", {1, 2, 3})
        Load(a & "/one.dat")
        Assert.Equal("AUDIO available.", Ui(Function() C("lblAUDIO").Text))
        SaveAs("Button28", b & "/two.dat")
        ' Saving under a new name must copy the audio next to the new data file.
        Assert.True(IO.File.Exists(b & "/two.mp3"))
        Load(b & "/two.dat")
        Assert.Equal(n, Rows())
        ' After a save, a load from the second folder and a reload, every cell, every event line
        ' and the player's URL must match the copy in the second folder.
        Assert.Equal(before, Enumerable.Range(0, n).Select(Function(i) String.Join("|", Enumerable.Range(0, 27).Select(Function(j) Dl(i, j)))).ToList())
        Assert.Equal(events, Items("lbWARNINGS"))
        Assert.Equal(b & "/two.mp3", Ui(Function() C("AxWindowsMediaPlayer1").URL))
    End Sub

    <Fact>
    Public Sub J27_UnterminatedFileIsReportedUnreadable()
        Start()
        Dim f = TempDir() & "/bad.dat"
        ' The file starts like a log and then ends on a data row with nothing after it; the load
        ' must refuse it rather than read it.
        IO.File.WriteAllLines(f, {"x", "-", "LOG FILE CREATED: 10:00:00 LCL", "", "bad", "", "0 1 2 "})
        ' Messages is shared with other threads, so it is cleared and read under its lock, and
        ' only this load's messages count.
        SyncLock Messages : Messages.Clear() : End SyncLock
        Load(f)
        SyncLock Messages : Assert.Contains("The file could not be read.", Messages) : End SyncLock
    End Sub

    <Fact>
    Public Sub J27_NetworkLogIsWrittenAndCleared()
        Start()
        Ui(Sub() C("lbxNETWORK").Items.Add("12:00 test line"))
        ' Button32 appends the network list to log.txt in appPath; Button33 must then empty the
        ' list.
        Press("Button32")
        Dim log = IO.Path.Combine(CStr(Member(Program("Module1"), "appPath")), "log.txt")
        Assert.Contains("12:00 test line", IO.File.ReadAllLines(log))
        Press("Button33")
        Assert.Empty(Items("lbxNETWORK"))
    End Sub

    <Fact>
    Public Sub J28_PlaybackRunsPausesStopsAndPositions()
        ' 13 rows give a slider maximum of Fix(13 * 0.4) = 5, enough to reach 2 while playing and
        ' then to be set to 3.
        Record(13)
        Dim a = TempDir()
        SaveAs("Button28", a & "/play.dat")
        IO.File.WriteAllBytes(a & "/play.mp3", {1, 2, 3})
        Load(a & "/play.dat")
        Press("playbtn")
        Assert.Equal("Playback...", Ui(Function() C("lblDATA").Text))
        Assert.Equal("Playing", PlayerState(MainForm))
        WaitFor(Function() Ui(Function() C("playbackSlide").Value >= 2))
        Press("pausebtn")
        Assert.Equal("Playback PAUSED", Ui(Function() C("lblDATA").Text))
        Assert.Equal("Paused", PlayerState(MainForm))
        Ui(Sub()
               ' Setting Value does not raise Scroll, so OnScroll is invoked to run the handler as
               ' a drag would.
               C("playbackSlide").Value = 3
               GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C("playbackSlide"), {EventArgs.Empty})
           End Sub)
        Assert.Equal("3 seconds", Ui(Function() C("playbackTime").Text))
        ' The player position follows the slider in whole seconds: a value of 3 gives 3.0.
        Assert.Equal(3.0, Ui(Function() CDbl(Member(C("AxWindowsMediaPlayer1"), "Ctlcontrols").currentPosition)))
        Press("Button143")
        ' Button143 jumps to the end of the recording.
        Assert.Equal(Ui(Function() C("playbackSlide").Maximum), Ui(Function() C("playbackSlide").Value))
        Press("Button144")
        Press("Button145")
        ' Button144 and Button145 carry the recorded position into the position fields, as
        ' hemisphere and whole degrees (N 41, E 2), and select the POSITION tab.
        Assert.Equal({"N", "41", "E", "2"}, Ui(Function() {C("ComboBox4").Text, C("txtLATin").Text, C("ComboBox5").Text, C("txtLONGin").Text}))
        Assert.Same(Ui(Function() C("POSITION")), Ui(Function() C("TabControl1").SelectedTab))
        Press("Button146")
        ' Button146 stops playback. The data label returns to its idle text, the player stops and
        ' Timer6 is off.
        Assert.Equal({"Data available.", "Stopped"}, {Ui(Function() C("lblDATA").Text), PlayerState(MainForm)})
        Assert.False(Ui(Function() C("Timer6").Enabled))
    End Sub
End Class

' Runs in a process of its own, where nothing has been recorded or loaded.
Public Class RecorderEmptyTests
    <Fact>
    Public Sub J27_SaveWithNothingRecordedIsRefused()
        Start()
        ' BeginInvoke queues the press on the UI thread without waiting, so the test thread stays
        ' free to poll for the message while it is shown.
        MainForm.BeginInvoke(New Action(Sub() Press("Button28")))
        WaitFor(Function() Said("There is no stored data to save."))
    End Sub
End Class
