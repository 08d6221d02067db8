' J36-J37: waking and stopping the network PCs, the ForeFlight GPS feed and the UDP receiver.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class NetworkTests
    ''' <summary>
    ''' Binds a UDP listener to one exact local address and port; the 5-second receive timeout makes
    ''' Receive throw instead of blocking forever, so a packet that never arrives fails the test.
    ''' </summary>
    Private Shared Function Listen(ip As String, port As Integer) As UdpClient
        Dim u As New UdpClient(New IPEndPoint(IPAddress.Parse(ip), port))
        u.Client.ReceiveTimeout = 5000
        Return u
    End Function

    ' The Wake-on-LAN magic packet: 6 bytes of FF, then the MAC 16 times.
    Private Shared Function Magic(mac As String) As Byte()
        ' Each dash-separated pair is parsed as base 16, so upper and lower case give the same
        ' byte; a six-pair MAC yields six bytes.
        Dim m = mac.Split("-"c).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
        ' Six 0xFF bytes followed by sixteen copies of the MAC give 6 + 16 × 6 = 102 bytes.
        Return Enumerable.Repeat(CByte(255), 6).Concat(Enumerable.Repeat(m, 16).SelectMany(Function(b) b)).ToArray()
    End Function

    Private Shared Function Network() As List(Of String)
        ' Returns the network log's items as strings, so tests can match log lines by their
        ' ending.
        Return Ui(Function() CType(C("lbxNETWORK"), ListBox).Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList())
    End Function

    <Fact>
    Public Sub J36_WakeOnLanWakesAllOrTheSelectedPcOfPcList()
        Start()
        Dim ep As New IPEndPoint(IPAddress.Any, 0)
        ' Both listeners use port 9, one bound to a broadcast address and one to a host address,
        ' where the two PCs' packets are expected.
        Using visual = Listen("127.0.0.255", 9), ios = Listen("127.0.0.3", 9)
            ' Button13 wakes every PC, so each listener must receive the packet for its own MAC.
            AtcVoiceTests.Press(C("Button13"))
            Assert.Equal(Magic("00-1A-2B-3C-4D-5E"), visual.Receive(ep))
            Assert.Equal(Magic("00-1A-2B-3C-4D-5F"), ios.Receive(ep))
            Ui(Sub() C("ListBox1").SelectedItem = "SIM-IOS")
            ' With SIM-IOS selected, Button12 must wake only that PC; the pause gives any stray
            ' packet time to reach the other listener before checking that it got nothing.
            AtcVoiceTests.Press(C("Button12"))
            Assert.Equal(Magic("00-1A-2B-3C-4D-5F"), ios.Receive(ep))
            Threading.Thread.Sleep(300)
            Assert.Equal(0, visual.Available)
        End Using
        Assert.Contains(Network(), Function(s) s.EndsWith(" Computer SIM-IOS started..."))
    End Sub

    ' The packet goes to the broadcast address of the PC's subnet: its IP with every host bit set.
    <Theory>
    <InlineData("127.0.0.2", "255.255.255.0", "127.0.0.255")>
    <InlineData("127.1.2.3", "255.255.0.0", "127.1.255.255")>
    <InlineData("127.0.0.9", "255.255.255.248", "127.0.0.15")>
    <InlineData("127.0.0.3", "255.255.255.255", "127.0.0.3")>
    Public Sub WakeOnLanGoesToTheSubnetBroadcastAddress(ip As String, mask As String, broadcast As String)
        Start()
        Using rx = Listen(broadcast, 40009)
            Ui(Function() MainForm.GetType().GetMethod("wolcmd", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainForm, {"0a-0B-0c-0D-0e-0F", ip, mask, 40009}))
            Assert.Equal(Magic("0A-0B-0C-0D-0E-0F"), rx.Receive(New IPEndPoint(IPAddress.Any, 0)))
        End Using
    End Sub

    ' TURN PCs OFF and RESTART WIDECLIENT write their code for WideClient only when confirmed.
    <Theory>
    <InlineData("Button7", DialogResult.Yes, &HABCD, " Turning OFF all network computers...", 1)>
    <InlineData("Button9", DialogResult.Yes, &HDCBA, " Restarting WideClient Applications...", 1)>
    <InlineData("Button7", DialogResult.No, 0, " Turning OFF all network computers...", 0)>
    Public Sub PcsOffAndRestartAskFirst(button As String, answer As DialogResult, code As Integer, logged As String, added As Integer)
        Start()
        SetSim(Of Integer)(&H3320, 0)
        ' Counts matching log lines before the press, so lines left by earlier tests don't skew
        ' the expected count.
        Dim before = Network().Where(Function(s) s.EndsWith(logged)).Count()
        ' App.Answer is the reply given to the confirmation box; the Finally restores OK, so later
        ' dialogs aren't answered Yes or No even if the press throws.
        App.Answer = answer
        Try
            AtcVoiceTests.Press(C(button))
        Finally
            App.Answer = DialogResult.OK
        End Try
        ' Gives the handler time to write the code and the log line; with No the value at 0x3320
        ' stays 0 and no line is added, while the progress bar reaches 100 either way.
        Threading.Thread.Sleep(600)
        Assert.Equal(code, Sim(Of Integer)(&H3320))
        Assert.Equal(before + added, Network().Where(Function(s) s.EndsWith(logged)).Count())
        Assert.Equal(100, Ui(Function() C("ProgressBar1").Value))
    End Sub

    ' Without STARTSIM.bat/STOPSIM.bat beside it (checked first: they are never run here), START SIM +
    ' WAKE PCs only wakes the PCs, START SIMULATOR only warns, STOP SIMULATOR still turns the PCs off.
    <Fact>
    Public Sub StartAndStopSimulatorWithoutBatchFiles()
        Start()
        ' Checked before any press, since with the batch files present the presses would run them.
        Assert.False(IO.File.Exists("STARTSIM.bat") OrElse IO.File.Exists("STOPSIM.bat"))
        SetSim(Of Integer)(&H3320, 0)
        ' Messages is locked because other threads also add to it; clearing it lets the final
        ' count see only this test's warnings.
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Using visual = Listen("127.0.0.255", 9), ios = Listen("127.0.0.3", 9)
            AtcVoiceTests.Press(C("Button11"))
            Assert.Equal(Magic("00-1A-2B-3C-4D-5E"), visual.Receive(New IPEndPoint(IPAddress.Any, 0)))
            Assert.Equal(Magic("00-1A-2B-3C-4D-5F"), ios.Receive(New IPEndPoint(IPAddress.Any, 0)))
        End Using
        Assert.EndsWith(" Simulator started...", Network().Last())
        ' Button23 only warns; Button22, confirmed with Yes, then writes 0xABCD at 0x3320, the
        ' same code the confirmed Button7 writes.
        AtcVoiceTests.Press(C("Button23"))
        App.Answer = DialogResult.Yes
        Try
            AtcVoiceTests.Press(C("Button22"))
        Finally
            App.Answer = DialogResult.OK
        End Try
        WaitFor(Function() Sim(Of Integer)(&H3320) = &HABCD)
        Assert.EndsWith(" Simulator closing...", Network().Last())
        SyncLock Messages
            ' The three presses together must produce exactly three missing-batch-file warnings.
            Assert.Equal(3, Messages.Where(Function(m) m.Contains(".bat is missing")).Count())
        End SyncLock
    End Sub

    <Fact>
    Public Sub J37_ForeFlightSendsXgpsLineToTheChosenIp()
        Start()
        ' Latitude 45 and longitude 10 use the same scaling as PlaceAircraft; 65536^4 is 2^64.
        SetSim(Of Long)(&H560, CLng(45 / 90 * 10001750.0 * 65536.0 * 65536.0))
        SetSim(Of Long)(&H568, CLng(10 / 360 * 65536.0 * 65536.0 * 65536.0 * 65536.0))
        SetSim(Of Integer)(&H574, 1524)
        ' 2^30 is a quarter of 2^32, which AircraftHeading maps to 90 degrees; the feed must print
        ' 90.
        SetSim(Of Integer)(&H580, 1 << 30)
        SetSim(Of Integer)(&H2B4, 100 * 65536)
        ' Gives the program time to pick up the new values before the feed starts.
        Threading.Thread.Sleep(500)
        Dim line As String
        ' The feed should send to port 49002 of the address typed into txtIP.
        Using rx = Listen("127.0.0.1", 49002)
            Ui(Sub()
                   C("RadioButton18").Checked = True
                   C("txtIP").Text = "127.0.0.1"
               End Sub)
            Assert.False(Ui(Function() C("RadioButton17").Checked))
            Ui(Sub() C("CheckBox128").Checked = True)
            Try
                Assert.Equal("ON", Ui(Function() C("Label292").Text))
                line = Encoding.ASCII.GetString(rx.Receive(New IPEndPoint(IPAddress.Any, 0)))
            Finally
                ' Unchecking in Finally stops the feed even when an assertion fails, so it doesn't
                ' keep sending during later tests.
                Ui(Sub() C("CheckBox128").Checked = False)
            End Try
        End Using
        Dim f = line.Split(","c)
        ' After the XGPSiStation tag come longitude, latitude, altitude, heading and the value
        ' from 0x2B4 (100 × 65536 printed as 100); coordinates are parsed with the invariant
        ' culture and compared to six decimals.
        Assert.Equal({"XGPSiStation", "1524", "90", "100"}, {f(0), f(3), f(4), f(5)})
        Assert.Equal(10.0, Double.Parse(f(1), Globalization.CultureInfo.InvariantCulture), 6)
        Assert.Equal(45.0, Double.Parse(f(2), Globalization.CultureInfo.InvariantCulture), 6)
    End Sub

    <Fact>
    Public Sub J37_UdpReceiveShowsTheDatagramAndItsSender()
        Start()
        Dim done = False, port = 0
        Dim sender As New Threading.Thread(Sub()
                                               ' Port 0 lets the system pick a free port; it is
                                               ' read back so the displayed sender can be checked.
                                               Using tx As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
                                                   port = CType(tx.Client.LocalEndPoint, IPEndPoint).Port
                                                   Dim b = Encoding.ASCII.GetBytes("HELLO IOS")
                                                   ' Sends every 100 ms until stopped, because a
                                                   ' datagram sent before the receiver listens on 11000
                                                   ' is lost.
                                                   Do Until done
                                                       tx.Send(b, b.Length, "127.0.0.1", 11000)
                                                       Threading.Thread.Sleep(100)
                                                   Loop
                                               End Using
                                           End Sub)
        sender.Start()
        Try
            Ui(Sub() C("CheckBox107").Checked = True)
            WaitFor(Function() Ui(Function() C("TextBox86").Text = "HELLO IOS"))
        Finally
            ' The receiver is stopped first, then the sender is ended and joined so its socket is
            ' closed before the next test.
            Ui(Sub() C("CheckBox107").Checked = False)
            done = True
            sender.Join()
        End Try
        ' The sender box shows the source address and port separated by one space.
        Assert.Equal("127.0.0.1 " & port, Ui(Function() C("TextBox85").Text))
    End Sub

    ' Either feed stops with an error box when it cannot work: a bad IP to send to, port 11000 taken.
    <Theory>
    <InlineData("CheckBox128", "Timer8")>
    <InlineData("CheckBox107", "Timer10")>
    Public Sub UdpFeedsStopWithAnErrorWhenTheyCannotWork(box As String, timer As String)
        Start()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        ' Holding 11000 with address reuse off blocks the receiver, and "not an address" blocks
        ' the sender; both faults are set up for either case.
        Using taken As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            taken.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, False)
            taken.Bind(New IPEndPoint(IPAddress.Any, 11000))
            Ui(Sub()
                   C("RadioButton18").Checked = True
                   C("txtIP").Text = "not an address"
                   C(box).Checked = True
               End Sub)
            Try
                WaitFor(Function()
                            SyncLock Messages
                                Return Messages.Contains("Error")
                            End SyncLock
                        End Function)
                ' After the error, the feed's timer must be off.
                Assert.False(Ui(Function() C(timer).Enabled))
            Finally
                Ui(Sub()
                       C(box).Checked = False
                       C("txtIP").Text = "127.0.0.1"
                   End Sub)
            End Try
        End Using
    End Sub
End Class
