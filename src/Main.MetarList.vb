' Event handlers on the main form for voice recognition on and off, a UDP text listener, flight
' data recorder windows and audio sync, a runway reference list, COM2 frequency entry, and METAR
' download and display. Timer11 drives two tick counters: one starts BackgroundWorker3 and the
' other rereads key.cfg and closes the form when the key check fails. METAR text moves from
' BackgroundWorker1 into lbMETARS, and selecting a line there fills the METAR and airport-name
' labels.
Imports FSUIPC
Imports System.Xml
Imports System.IO
Imports System.ComponentModel
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.Win32
Imports System.Reflection
Imports System.Drawing.Imaging
Imports System.Management
Imports System.Media
Imports FC.GEPluginCtrls
Imports System.Data.SqlClient
Imports AxWMPLib.AxWindowsMediaPlayer
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic
Imports System.Speech.Recognition
Imports System.Speech.Synthesis
Imports System.Globalization

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tick counter for Timer11; at 180 ticks it triggers the key.cfg check and resets to zero.
    ''' </summary>
    Public keycount2 As Integer
    ''' <summary>
    ''' Tick counter for Timer11; at 600 ticks it resets and starts BackgroundWorker3.
    ''' </summary>
    Public keycount3 As Integer
    ''' <summary>
    ''' METAR request address, built in Button173_Click only while empty, so it keeps the station
    ''' list from the first GET.
    ''' </summary>
    Private url As String
    ''' <summary>
    ''' Cleared before each BackgroundWorker3 run started by Timer11.
    ''' </summary>
    Private server1 As String

    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox107 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents Timer12 As System.Windows.Forms.Timer

    Private Sub ONToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ONToolStripMenuItem.Click
        voiceBOX.Visible = True
        ' An engine already listening reports Speech or Silence, and a second RecognizeAsync on a
        ' running engine throws, so the handler stops here after only showing voiceBOX.
        If ((recognizer.AudioState = Speech.Recognition.AudioState.Speech) Or (recognizer.AudioState = Speech.Recognition.AudioState.Silence)) Then Exit Sub
        recognizer.RecognizeAsync(RecognizeMode.Multiple)
        voiceBOX.BackColor = Color.LightGreen
        VoiceControlONToolStripMenuItem.Enabled = False
        ONToolStripMenuItem.Enabled = False
        VoiceControlOFFToolStripMenuItem.Enabled = True
        OFFToolStripMenuItem.Enabled = True
    End Sub
    Private Sub OFFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OFFToolStripMenuItem.Click
        voiceBOX.Visible = False
        voiceBOX.BackColor = Color.LightCoral
        ' Cancel ends the pending recognition at once, and Stop then ends the asynchronous
        ' session; the menus are reset afterwards either way.
        recognizer.RecognizeAsyncCancel()
        recognizer.RecognizeAsyncStop()
        VoiceControlONToolStripMenuItem.Enabled = True
        ONToolStripMenuItem.Enabled = True
        VoiceControlOFFToolStripMenuItem.Enabled = False
        OFFToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Walks down ActiveControl through nested container controls and returns the first control
    ''' that is not a ContainerControl. It returns Nothing when a container has no active control,
    ''' because TypeOf Nothing is False and ends the loop.
    ''' </summary>
    Function FindFocussedControl(ByVal ctr As Control) As Control
        While (TypeOf ctr Is ContainerControl)
            ctr = (DirectCast(ctr, ContainerControl)).ActiveControl
        End While
        Return ctr
    End Function

#Region "@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@ GOOGLE EARTH @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@"

    Private Sub CheckBox107_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox107.CheckedChanged
        Timer10.Enabled = CheckBox107.Checked
    End Sub
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        Try
            ' Port 11000 is bound anew each tick and Receive blocks the UI thread until a datagram
            ' arrives or the timer interval elapses; closing frees the port for the next tick.
            Dim udpClient As New UdpClient(11000)
            Dim remoteEP As New IPEndPoint(IPAddress.Any, 0)
            Dim receivedData() As Byte = Nothing
            Try
                ' The timeout equals the timer interval, so a tick with no datagram throws a
                ' SocketException, which lands in the Catch below.
                udpClient.Client.ReceiveTimeout = Timer10.Interval
                receivedData = udpClient.Receive(remoteEP)
            Finally
                udpClient.Close()
            End Try
            ' ASCII decoding turns any byte above 127 into a question mark.
            Dim receivedString As String = Encoding.ASCII.GetString(receivedData)
            TextBox86.Text = receivedString.ToString
            ' Shows the sender's address and port taken from remoteEP, which Receive filled in.
            TextBox85.Text = remoteEP.Address.ToString & " " & remoteEP.Port.ToString
        Catch ex As Exception
            ' Any failure, including a receive timeout or port 11000 already in use, switches the
            ' listener off until CheckBox107 is ticked again.
            Timer10.Enabled = False
            MessageBox.Show("Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@ UTILITIES TAB @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@"
    Private Sub Button171_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button171.Click
        FlightDR.Show()
    End Sub

    Private Sub CheckBox129_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox129.CheckedChanged
        If CheckBox129.Checked = True Then
            If lblAUDIO.Text = "AUDIO available." Then
                ' Seeks the audio to p times loginterval divided by 1000, truncated; p=300 and
                ' loginterval=250 give 75.
                AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = Fix((p * loginterval) / 1000)
                ' Seeking alone does not start the audio; it plays only while lblDATA shows
                ' playback.
                If lblDATA.Text = "Playback..." Then
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                End If
            End If
        End If
        If CheckBox129.Checked = False Then AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub

    Private Sub Button172_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button172.Click
        ' An ICAO code is added only when it differs from the previous row's column 1, so
        ' duplicates are removed only when rows for one airport sit next to each other. The list
        ' is not cleared first, so each click appends again.
        For i = 0 To irunways - 1
            If i = 0 Then
                rwyref.ICAO.Items.Add(runways(i, 1))
            ElseIf (runways(i - 1, 1) <> runways(i, 1)) Then
                rwyref.ICAO.Items.Add(runways(i, 1))
            End If
        Next
        rwyref.Show()
    End Sub

    Private Sub FLIGHTDATARECORDERToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLIGHTDATARECORDERToolStripMenuItem.Click
        FlightDR.Show()
    End Sub

    Private Sub FLIGHTDATARECORDERToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLIGHTDATARECORDERToolStripMenuItem1.Click
        FlightDR.Show()
    End Sub

    Private Sub FlightDataRecorderWebsiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlightDataRecorderWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.instructorstation.example/fdr")
    End Sub

    Private Sub FlightDataRecorderWebsiteToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlightDataRecorderWebsiteToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("http://www.instructorstation.example/fdr")
    End Sub

    Private Sub ViewFDRInITunesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewFDRInITunesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://appstore.com/flightdatarecordermobile")
    End Sub

    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        keycount2 = keycount2 + 1
        keycount3 = keycount3 + 1
        If keycount3 = 600 Then
            keycount3 = 0
            ' The worker is started without cancellation or progress reporting.
            BackgroundWorker3.WorkerSupportsCancellation = False
            BackgroundWorker3.WorkerReportsProgress = False
            server1 = ""
            BackgroundWorker3.RunWorkerAsync()
        End If
        If keycount2 = 180 Then
            ' The key check runs only while Timer4 is off; otherwise keycount2 just resets.
            If Timer4.Enabled = False Then
                Dim keyPath As String = appPath & "\key.cfg"
                If Not File.Exists(keyPath) Then
                    Me.Enabled = False
                    Timer6.Enabled = False
                    MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://www.instructorstation.example. For support: support@instructorstation.example", "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Close()
                Else
                    Dim readerZZ2 As StreamReader
                    readerZZ2 = System.IO.File.OpenText(appPath & "\key.cfg")
                    Dim LinZZ2 As String
                    LinZZ2 = readerZZ2.ReadLine()
                    ' The first line of key.cfg is read and ignored; the second line holds the
                    ' key.
                    keycfg = readerZZ2.ReadLine
                    readerZZ2.Close()
                    allkey = keycfg
                    ' Keeps characters 2 through 7 and then the characters from index 10 up to the
                    ' last four; a 20-character key yields 6 plus 6 = 12 characters. A key line
                    ' shorter than 14 characters makes Substring throw.
                    keycfg = allkey.Substring(2, 6) & allkey.Substring(10, allkey.Length - 4 - 10)
                    If keycfg <> keycalculation() Then
                        Me.Enabled = False
                        Timer6.Enabled = False
                        MessageBox.Show("The key is incorrect. Please check your key. For support: support@instructorstation.example", "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Close()
                    End If
                End If
            End If
            keycount2 = 0
        End If
    End Sub

    Private Sub Timer12_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        ' Acts as a one-shot: once simBusy reads 0 it writes 1 to pause and stops its own timer.
        If simBusy.Value = 0 Then
            pause.Value = 1
            Timer12.Enabled = False
        End If
    End Sub

    Private Sub Button173_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button173.Click
        ' The button caption holds the state: GET starts a download and CANCEL requests
        ' cancellation.
        If Button173.Text = "GET" Then
            If url = "" Then url = "http://weather.aero/dataserver_current/httpparam?datasource=metars&requestType=retrieve&format=xml&mostRecentForEachStation=constraint&hoursBeforeNow=1.25&stationString=" & TextBox88.Text
            ' RunWorkerAsync throws on a worker that is still running, so a busy worker is left
            ' alone.
            If BackgroundWorker1.IsBusy Then Exit Sub
            BackgroundWorker1.WorkerSupportsCancellation = True
            BackgroundWorker1.WorkerReportsProgress = True
            BackgroundWorker1.RunWorkerAsync()
            Label325.Text = "** DOWNLOADING **"
            PictureBox64.Visible = True
            Button173.Text = "CANCEL"
        Else
            ' CancelAsync only sets CancellationPending; the worker must check that flag to stop
            ' early.
            BackgroundWorker1.CancelAsync()
            Button173.Text = "GET"
        End If
        ' The station list is saved on every click, in either state.
        My.Settings.metars = TextBox88.Text
    End Sub

    Private Sub Button175_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button175.Click
        Try
            If TextBox89.Text <> "" Then
                ' Converting the Double product to Integer rounds it, so 122.80 becomes 12280.
                Dim newFreq As Integer = CType(TextBox89.Text, Double) * 100

                Dim xxxv As Decimal = (newFreq - 10000)
                newFreq = Math.Truncate(xxxv)

                ' Subtracting 10000 drops the leading 1 (12280 becomes 2280), and parsing the
                ' decimal digits as hex stores each digit in its own nibble: 0x2280 is 8832. Input
                ' below 100.00 gives a negative number, which the hex parse rejects, so the error
                ' box appears.
                com2freqstdby.Value = Short.Parse((newFreq), NumberStyles.AllowHexSpecifier)
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try
    End Sub

    Private Sub Button174_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button174.Click
        Try
            If TextBox89.Text <> "" Then
                Dim newFreq As Integer = CType(TextBox89.Text, Double) * 100

                Dim xxxv As Decimal = (newFreq - 10000)
                newFreq = Math.Truncate(xxxv)

                ' Same conversion as Button175, written to com2freq instead of com2freqstdby.
                com2freq.Value = Short.Parse((newFreq), NumberStyles.AllowHexSpecifier)
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    Private Sub lbMETARS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lbMETARS.KeyPress
        ' Enter runs the same action as Button177, Tab moves focus on, and Handled stops the
        ' keystroke from reaching the list box.
        If e.KeyChar = Chr(13) Then
            Button177_Click(sender, New System.EventArgs())
            SendKeys.Send("{TAB}")

            e.Handled = True
        End If
    End Sub

    Private Sub lbMETARSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lbMETARSl.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Same Enter handling as lbMETARS, for the second list box.
            Button177_Click(sender, New System.EventArgs())
            SendKeys.Send("{TAB}")

            e.Handled = True
        End If
    End Sub

    Private Sub lbMETARS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbMETARS.SelectedIndexChanged
        lblMETAR.Text = lbMETARS.SelectedItem
        Label332.Text = lblMETAR.Text
        Dim strArray() As String, icaox As String
        ' The first space-separated token of a METAR line is the station ident used for the
        ' lookup.
        strArray = Split(lbMETARS.SelectedItem, " ", -1, CompareMethod.Binary)
        icaox = strArray(0)
        ' The loop does not stop at a match, so if several airports2 rows match, the last one sets
        ' the label.
        For i = 0 To iairports2 - 1
            If airports2(i, 1) = strArray(0) Then
                Label323.Text = airports2(i, 3)
                icaox = airports2(i, 3)
                ' Abbreviations are expanded case-sensitively, so "Intl" becomes "International"
                ' but "INTL" is left as it is.
                Label323.Text = Replace(Label323.Text, "Intl", "International", , , CompareMethod.Binary)
                Label323.Text = Replace(Label323.Text, "Regl", "Regional", , , CompareMethod.Binary)
                Label323.Text = Replace(Label323.Text, "Meml", "Memorial", , , CompareMethod.Binary)
            End If
        Next
        ' icaox still equals the ident only when no row matched, so the label falls back to the
        ' ident.
        If icaox = strArray(0) Then
            Label323.Text = icaox
        End If
    End Sub

#End Region

End Class
