' J04-J06: the simulator link, the live monitor and the Tracker repeater, with the rules they rest on.
Public Class SimLinkTests
    <Theory>
    <InlineData("Button112", "btnStart")>
    <InlineData("Disconnect", "Connect")>
    <InlineData("DisconnectToolStripMenuItem", "ConnectToolStripMenuItem")>
    <InlineData("DisconnectToolStripMenuItem1", "ConnectToolStripMenuItem1")>
    Public Sub J04_DisconnectThenConnectShowsStatusAndVersions(disconnect As String, connect As String)
        Live()
        ' The version words show their hex digits as decimal digits: 0x4960 reads "4.960" and
        ' 0x6950 reads "6.950".
        SetSim(Of Short)(&H3306, &H4960S) : SetSim(Of Short)(&H3322, &H6950S) : SetSim(Of Short)(&H3308, 7S)
        Answer = DialogResult.Yes
        Press(disconnect)
        Answer = DialogResult.OK
        Assert.Equal("FSUIPC Status: Connection has been shut.", Ui(Function() C("Label13").Text))
        ' After a disconnect, the start button is enabled again and Timer1 is stopped.
        Assert.True(Ui(Function() C("btnStart").Enabled AndAlso Not C("Timer1").Enabled))
        ' The network list is cleared, so the version line found below can only come from this
        ' connect.
        Ui(Sub() C("lbxNETWORK").Items.Clear())
        Press(connect)
        WaitFor(Function() Ui(Function() C("Label13").Text = "FSUIPC Status: Connected !"))
        Assert.Equal({"4.960", "6.950", "FS2004"}, Ui(Function() {C("txtFSUIPC").Text, C("txtWIDEFS").Text, C("txtMSFS").Text}))
        Assert.Contains(Ui(Function() CType(C("lbxNETWORK"), ListBox).Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList()), Function(l) l.EndsWith("FSUIPC version: 4.960"))
        Assert.True(Ui(Function() C("GroupBox14").Enabled AndAlso C("Button119").Enabled))
    End Sub

    <Fact>
    Public Sub J04_ConnectFailureLocksThePanels()
        Live()
        Ui(Sub() C("chkFAIL").Checked = True)
        Press("ConnectToolStripMenuItem")
        ' A failed connect must leave both panels disabled and clear chkFAIL.
        Assert.False(Ui(Function() C("GroupBox14").Enabled OrElse C("Button119").Enabled OrElse C("chkFAIL").Checked))
    End Sub

    <Fact>
    Public Sub J05_MonitorFollowsTheSimulator()
        Live()
        Ui(Sub() C("RadioButton14").Checked = True)
        ' 12192 m is 40,000 ft, since 12192 / 0.3048 = 40000, and 250 * 128 is 250 kt.
        SetSim(Of Integer)(&H2BC, 250 * 128) : SetSim(Of Integer)(&H574, 12192) : SetSim(Of Integer)(&H20, 0)
        ' The heading is a fraction of 2^32 over 360 degrees: 2^30 / 2^32 * 360 = 90, shown as
        ' "090".
        SetSim(Of Integer)(&H580, 1073741824) : SetSim(Of Short)(&H2A0, 0S) : SetSim(Of Double)(&H2000, 85.5)
        ' 4194304 is 2^22; it shows as 50.0 and fills half of ProgressBar5. 0x2180 is read as BCD
        ' with a leading 1, giving 121.80.
        SetSim(Of Integer)(&HB7C, 4194304) : SetSim(Of Short)(&H34E, &H2180S) : SetSim(Of Byte)(&HD0C, 4)
        SetSim(Of Double)(&H1400, 180.0) : SetSim(Of String)(&H1420, "PILOT", 16)
        WaitFor(Function() Ui(Function() C("txtIAS").Text = "250" AndAlso C("lblSTN1").Text.StartsWith("PILOT") AndAlso C("lblSTNwt1").Text = "82"))
        Assert.Equal({"40,000", "090", "85.5", "50.0", "121.80"}, Ui(Function() {C("txtALT").Text, C("txtHDG").Text, C("txtENG1N1").Text, C("txtINL").Text, C("lblCOM1").Text}))
        Assert.True(Ui(Function() C("chkLanding").Checked AndAlso C("ProgressBar5").Value = 50))
    End Sub

    <Fact>
    Public Sub J06_TrackerFollowsMainReadouts()
        Live()
        Press("Button119")
        ' The Tracker opens from Button119; WaitFor returns the form once OpenForm finds it.
        Dim tracker = WaitFor(Function() Ui(Function() OpenForm("Tracker")))
        SetSim(Of Integer)(&H2BC, 180 * 128)
        ' The Tracker speed must follow each change, both up to 180 and back down to 95.
        WaitFor(Function() Ui(Function() Member(tracker, "Label15").Text = "180"))
        SetSim(Of Integer)(&H2BC, 95 * 128)
        WaitFor(Function() Ui(Function() Member(tracker, "Label15").Text = "95"))
        SetSim(Of Short)(&H2A0, 0S) : SetSim(Of Integer)(&H580, &H40000000) : SetSim(Of Double)(&H3490, 180.0)
        WaitFor(Function() Ui(Function() Member(tracker, "lblacftmhdg").Text = "090" AndAlso Member(tracker, "lblwindir").Text = "180"))
        ' The panel is painted into a bitmap by calling OnPaint with a Graphics on that bitmap, so
        ' no screen capture is needed.
        Dim dial = Ui(Function()
                          Dim p As Panel = Member(tracker, "plClock")
                          Dim b As New Drawing.Bitmap(p.ClientSize.Width, p.ClientSize.Height)
                          GetType(Control).GetMethod("OnPaint", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(p, {New PaintEventArgs(Drawing.Graphics.FromImage(b), p.ClientRectangle)})
                          Return b
                      End Function)
        ' A heading of 090 points right of the dial's centre, so the pixel 60 px to the right must
        ' be the yellow heading mark.
        Assert.Equal(Drawing.Color.Yellow.ToArgb(), dial.GetPixel(dial.Width \ 2 + 60, dial.Height \ 2).ToArgb())
        ' A wind from 180 points down, so the pixel 60 px below the centre must be the cyan wind
        ' mark.
        Assert.Equal(Drawing.Color.Cyan.ToArgb(), dial.GetPixel(dial.Width \ 2, dial.Height \ 2 + 60).ToArgb())
    End Sub

    <Theory>
    <InlineData(&H350, &H1095, 0, "lblNAV1", "110.95")>
    <InlineData(&H311A, &H2345, 0, "Label254", "123.45")>
    <InlineData(&H354, &H700, 0, "lblXPNDR", "0700")>
    <InlineData(&H34C, &H342, 5, "lblADF1", "0342.5")>
    <InlineData(&H34C, &H342, &H105, "lblADF1", "1342.5")>
    Public Sub BcdRadioReadouts(address As Integer, bcd As Integer, adfExtension As Integer, label As String, expected As String)
        Live()
        ' Each hex digit is one decimal digit. 0x1095 reads as 110.95 with a leading 1, and 0x0700
        ' reads as "0700". For the ADF, the low digit of 0x356 gives the tenths and its 0x100
        ' digit the thousands, so 0x342 with 0x105 reads as 1342.5.
        SetSim(Of Short)(&H356, CShort(adfExtension)) : SetSim(Of Short)(address, CShort(bcd))
        WaitFor(Function() Ui(Function() C(label).Text = expected))
    End Sub

    <Theory>
    <InlineData(0, 0, "IDLE", 10, 0, "TAXI")>
    <InlineData(10, 0, "TAXI", 0, 0, "IDLE")>
    <InlineData(10, 0, "TAXI", 150, 30, "Take-Off")>
    <InlineData(250, 1524, "CRUISE", 150, 30, "APP and LDG")>
    Public Sub FlightPhaseRules(ias1 As Integer, altMetres1 As Integer, phase1 As String, ias2 As Integer, altMetres2 As Integer, phase2 As String)
        Live()
        Ui(Sub()
               ' The four option boxes are given fixed values before any phase is judged.
               C("TextBox93").Text = "30" : C("TextBox95").Text = "1500" : C("TextBox97").Text = "100" : C("TextBox100").Text = "2"
           End Sub)
        SetSim(Of Integer)(&H20, 0)
        ' Each step sets the speed (times 128) and the altitude in metres, then waits for the
        ' phase. Because the second step starts from the first step's phase, rules that depend on
        ' the previous phase are covered. For example, 10 kt then 0 kt gives TAXI then IDLE, and
        ' 1524 m is 5000 ft.
        For Each s In {(ias1, altMetres1, phase1), (ias2, altMetres2, phase2)}
            SetSim(Of Integer)(&H2BC, s.Item1 * 128) : SetSim(Of Integer)(&H574, s.Item2)
            WaitFor(Function() Ui(Function() C("Label340").Text = s.Item3))
        Next
    End Sub
End Class
