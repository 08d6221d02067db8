' Loads and saves recorded flight data logs in a plain-text .dat format, together with a matching
' .mp3 audio track, and also handles a few menu, network-tab and Wake-on-LAN helpers of the main
' form. The load handler fills the shared datalog grid, the row count p, the runway reference
' values, the software strings and the remarks list, and it records the row count in loadedP. The
' save handler writes the same sections back in the same order, so the reader and the writer must
' always change together. The playback button recomputes p from the slider's length before it
' shows the plot form, so saving first restores p from loadedP.
Imports FSUIPC
Imports AxWMPLib
Imports System.Net

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private WithEvents txtC1UP As System.Windows.Forms.TextBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents lblAUDIO As System.Windows.Forms.Label
    Friend WithEvents CheckBox129 As System.Windows.Forms.CheckBox

#Region "Variables"

    ''' <summary>
    ''' Milliseconds between logged samples; it is set to 400 on every load and is used to turn the
    ''' row count into a duration and back.
    ''' </summary>
    Public loginterval As Integer
    ''' <summary>
    ''' The hours, minutes and seconds are parsed from the first eight characters of the loaded
    ''' log's creation stamp, in hh:mm:ss form.
    ''' </summary>
    Public hours As Integer
    Public minutes As Integer
    Public seconds As Integer
#End Region

#Region "MAC Adress"
    ''' <summary>
    ''' Reads the decimal digits of x as binary digits and returns their value as a string. For
    ''' example, 101 gives "5": the digits are weighted 4, 2 and 1. Because the input is a Long, any
    ''' leading zeros are already gone. With Option Strict off, m + s adds numerically, because the
    ''' string is converted and a Nothing string counts as 0. The sum is then stored back as a
    ''' string.
    ''' </summary>
    Private Function ToInteger(ByVal x As Long) As String
        Dim c As Char
        Dim m As Integer = 1
        Dim i As Integer = 1
        Dim y As Integer = CStr(x).Length
        Dim s As String
        For Each c In CStr(x)
            For y = 1 To CStr(x).Length - i
                m *= 2
            Next
            m = CInt(c.ToString()) * m
            s = m + s
            i += 1
            m = 1
        Next
        Return s
    End Function

    ''' <summary>
    ''' Sends a Wake-On-Lan package to the specified MAC adress. This requires the target system to 
    ''' be Wake-On-Lan enabled and shut down in a state where it is still connected to its power supply.
    ''' </summary>
    ''' <param name="Mac">The MAC Adress to wake up e.g. 00-11-22-33-44-55.</param>
    ''' <param name="IpAddress">The IP Adress to used for sending the magic packet. You can use the 
    ''' broadcast adress or the target system's IP adress when it is still up.</param>
    ''' <param name="SubnetMask">Your local net's subnet Mask e.g. 255.255.255.0</param>
    Private Function wolcmd(ByVal Mac As String, _
                                 ByVal IpAddress As String, _
                                 ByVal SubnetMask As String, ByVal port As Integer)
        Dim GOF As Integer
        Dim UdpObject As New System.Net.Sockets.UdpClient
        Dim broadcast As String
        ' A Wake On Lan Magic Packet has the following structure:
        ' 6 bytes with 0xFF
        ' 16 repetitions of the target computer's MAC adress
        ' A Wake On Lan Magic Packet is sent as a broadcast, over UDP, usually to port 9.
        ' This function breaks completely as soon as those specs are not met...
        ' To make things easier, I use a byte array and fill it completely.
        Dim MagicPacket(101) As Char
        ' The Char array has 102 default (Chr(0)) elements, so the byte array is 102 bytes long: 6
        ' marker bytes plus 16 copies of a 6-byte MAC, with no bytes left over.
        Dim MagicPacketByte() As Byte = System.Text.Encoding.ASCII.GetBytes(MagicPacket)
        Dim counter As Integer
        ' The first 6 bytes set to 255/FF.
        For counter = 0 To 5
            ' The hex string "&HFF" converts to 255.
            MagicPacketByte(counter) = CType("&HFF", Integer)
        Next
        ' Now clean up the MAC a bit so we end up with a 12 character string
        ' containign only hexdigits. Then use SubString to extract the single 
        ' bytes and convert them to Bytes.
        Dim cleanmac As String = Replace(Mac, "-", "")
        ' cleanmac only has its dashes removed, so the MAC must arrive as exactly 12 hex digits,
        ' with or without dashes. Any other separator or length makes Substring or the hex
        ' conversion throw.
        Dim MacCounter As Integer = 6 'Skip the first 6 Bytes, they've already been set.
        Dim intCounter As Integer
        Dim bytel As Long
        Dim byteh As Long
        Dim bytel2 As Long
        Dim byteh2 As Long
        Dim maskl As Long
        Dim maskh As Long
        Dim maskl2 As Long
        Dim maskh2 As Long
        For intCounter = 1 To 16
            MagicPacketByte(MacCounter) = CType("&H" & cleanmac.Substring(0, 2), Integer)
            MagicPacketByte(MacCounter + 1) = CType("&H" & cleanmac.Substring(2, 2), Integer)
            MagicPacketByte(MacCounter + 2) = CType("&H" & cleanmac.Substring(4, 2), Integer)
            MagicPacketByte(MacCounter + 3) = CType("&H" & cleanmac.Substring(6, 2), Integer)
            MagicPacketByte(MacCounter + 4) = CType("&H" & cleanmac.Substring(8, 2), Integer)
            MagicPacketByte(MacCounter + 5) = CType("&H" & cleanmac.Substring(10, 2), Integer)
            ' Each pass writes one 6-byte copy. The sixteenth pass ends at index 101, the last
            ' byte of the array.
            MacCounter = MacCounter + 6
        Next

        ' Only the first four dot-separated parts are used. Extra parts are ignored, and missing
        ' parts leave their octet at 0. A non-numeric part makes Convert.ToInt64 throw.
        Dim ipoktet() As String = IpAddress.Split("."c)
        For GOF = 0 To ipoktet.GetUpperBound(0)
            Select Case GOF
                Case 0
                    bytel = Convert.ToInt64(ipoktet(GOF))
                Case 1
                    byteh = Convert.ToInt64(ipoktet(GOF))
                Case 2
                    bytel2 = Convert.ToInt64(ipoktet(GOF))
                Case 3
                    byteh2 = Convert.ToInt64(ipoktet(GOF))
            End Select
        Next GOF
        Dim ipoktet2() As String = SubnetMask.Split("."c)
        For GOF = 0 To ipoktet2.GetUpperBound(0)
            Select Case GOF
                Case 0
                    maskl = Convert.ToInt64(ipoktet2(GOF))
                Case 1
                    maskh = Convert.ToInt64(ipoktet2(GOF))
                Case 2
                    maskl2 = Convert.ToInt64(ipoktet2(GOF))
                Case 3
                    maskh2 = Convert.ToInt64(ipoktet2(GOF))
            End Select
        Next GOF

        ' The destination is built octet by octet, combining each IP octet with its inverted mask
        ' octet through the binary helpers. The four ToInteger results are joined with dots to
        ' form the address that the packet is sent to.
        broadcast = ToInteger(OrIt(ToBinary(bytel), InvertBinary(ToBinary(maskl)))) & "." & _
                 ToInteger(OrIt(ToBinary(byteh), InvertBinary(ToBinary(maskh)))) & "." & _
                 ToInteger(OrIt(ToBinary(bytel2), InvertBinary(ToBinary(maskl2)))) & "." & _
                 ToInteger(OrIt(ToBinary(byteh2), InvertBinary(ToBinary(maskh2))))

        ' End of filling the byte array
        UdpObject.Send(MagicPacketByte, MagicPacketByte.Length, broadcast, port)
        UdpObject.Close()
    End Function
#End Region

#Region "Basic Buttons"

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        AboutBox1.Show()
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' The 400 ms interval is fixed here rather than read from the file, so every loaded log is
        ' timed at 2.5 rows per second.
        loginterval = 400
        If lblDATA.Text = "Data available." Then
            ' This asks only when a log is already loaded. The default button is No.
            If MessageBox.Show("If you load a data file, the current loaded data will be lost. Continue?", "Load data?", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Try
            lbWARNINGS.Items.Clear()
            OpenFileDialog1.Filter = ("dat files (*.dat)|*.dat" & ("|All files (*.*)|*.*"))
            OpenFileDialog1.Title = "Load a Data File"
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim FILE_NAME As String = OpenFileDialog1.FileName
                ' This assumes a three-letter extension. "flight.dat" becomes "flight.mp3", the
                ' audio file looked for next to the log.
                Dim audioname As String = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.Length - 3) & "mp3"
                Dim TextLine As String
                Dim TextLine2 As String
                Dim TextLine3 As String

                Using objReader As IO.TextReader = IO.File.OpenText(FILE_NAME)
                If FILE_NAME Is Nothing Then
                Else

                    lblDATA.Text = "Reading data..."
                    lblDATA.BackColor = Color.LightSalmon
                    lblDATA.ForeColor = Color.Black

                    Dim i As Integer = 0
                    Dim j As Integer = 0
                    ' The whole grid is blanked so that no values from a longer earlier log
                    ' survive past the new row count.
                    For i = 0 To dltime
                        For j = 0 To dlvars
                            datalog(i, j) = ""
                        Next
                    Next
                    i = 0
                    j = 0
                    p = 0
                    objReader.ReadLine()
                    objReader.ReadLine()
                    TextLine = objReader.ReadLine()
                    ' The third line starts with "LOG FILE CREATED: ", which is exactly 18
                    ' characters, matching what the save handler writes. The rest is the stamp,
                    ' whose first 8 characters are read as hh:mm:ss.
                    txtDATE.Text = TextLine.Remove(0, 18)
                    Label379.Text = txtDATE.Text.Substring(0, 8)
                    hours = Convert.ToInt16(Label379.Text.Substring(0, 2))
                    minutes = Convert.ToInt16(Label379.Text.Substring(3, 2))
                    seconds = Convert.ToInt16(Label379.Text.Substring(6, 2))
                    objReader.ReadLine()
                    txtDATANAME.Text = objReader.ReadLine()
                    objReader.ReadLine()
                    ' After the stamp line, the reader skips the blank line, reads the log name,
                    ' skips a second blank line, and this read returns the first data row.
                    TextLine = objReader.ReadLine()

                    ' Rows are read until the "E" terminator line. Each row becomes one datalog
                    ' row, indexed by p.
                    Do While TextLine <> "E" And i <= dltime
                        TextLine2 = TextLine
                        Dim data() As String = TextLine.Split(" "c)
                        j = 0
                        For Each TextLine3 In data
                            ' Saved rows end with a space after every cell, so blank tokens are
                            ' dropped. Otherwise, doubled or trailing spaces would create extra
                            ' empty columns.
                            If TextLine3.Trim <> "" Then
                                datalog(p, j) = TextLine3
                                j += 1
                            End If
                        Next
                        TextLine = objReader.ReadLine()

                        p += 1
                    Loop
                    objReader.ReadLine()
                    'EXPECTING "X"
                    objReader.ReadLine()
                    'EXPECTING HEADER
                    TextLine = objReader.ReadLine()
                    ' These four lines must be the latitude, longitude, altitude and heading, in
                    ' that order. CDbl and CInt throw on text that is not numeric, which ends the
                    ' load through the catch.
                    rwythrlat = CDbl(TextLine)
                    TextLine = objReader.ReadLine()
                    rwythrlong = TextLine
                    TextLine = objReader.ReadLine()
                    rwyalt = CInt(TextLine)
                    TextLine = objReader.ReadLine()
                    rwymhdg = CInt(TextLine)
                    'EXPECTING SOFTWARE HEADER
                    objReader.ReadLine()
                    'EXPECTING EMPTY LINE
                    objReader.ReadLine()
                    'EXPECTING FSUIPC
                    softdata(1) = objReader.ReadLine()
                    'EXPECTING WIDEFS
                    softdata(2) = objReader.ReadLine()
                    'EXPECTING MSFS
                    softdata(3) = objReader.ReadLine()
                    'EXPECTING PMSYSver = 1000
                    softdata(4) = objReader.ReadLine()
                    'EXPECTING MCDUver = 1001
                    softdata(5) = objReader.ReadLine()
                    'EXPECTING FCUver = 1002
                    softdata(6) = objReader.ReadLine()
                    'EXPECTING GCver = 1003
                    softdata(7) = objReader.ReadLine()
                    'EXPECTING PMSNDSver = 1004
                    softdata(8) = objReader.ReadLine()
                    ' These reads consume the blank line, "Remarks:" and the dashed underline
                    ' written before the remarks.
                    objReader.ReadLine()
                    objReader.ReadLine()
                    objReader.ReadLine()
                    TextLine = objReader.ReadLine()

                    ' Remarks run up to the blank line that the writer puts before "END OF LOG
                    ' FILE".
                    Do While TextLine <> ""
                        lbWARNINGS.Items.Add(TextLine)
                        TextLine = objReader.ReadLine()
                    Loop

                    objReader.Close()

                    lblDATA.Text = "Data available."
                    lblDATA.BackColor = Color.LightGreen
                    lblDATA.ForeColor = Color.Blue

                    ' Duration in seconds is p times 400 divided by 1000. For example, 200 rows
                    ' give 80 s, shown as "1 min 20 sec". 10000 rows give 4000 s, shown as "1 hr 6
                    ' min 40 sec": 66 whole minutes minus 60 leaves 6, and 4000 minus 66 times 60
                    ' leaves 40.
                    If Fix((p * loginterval) / 1000) < 60 Then
                        lbllogtime.Text = Fix((p * loginterval) / 1000) & " seconds"
                    Else
                        If Fix((p * loginterval) / 1000) < 3600 Then
                            lbllogtime.Text = Fix((((p * loginterval) / 1000) / 60)) & " min " & Fix((p * loginterval) / 1000) - (Fix(((p * loginterval) / 1000) / 60)) * 60 & " sec"
                        Else
                            lbllogtime.Text = Fix((((p * loginterval) / 1000) / 3600)) & " hr " & Fix((((p * loginterval) / 1000) / 60)) - (Fix(((p * loginterval) / 1000) / 3600)) * 60 & " min " & Fix((p * loginterval) / 1000) - (Fix(((p * loginterval) / 1000) / 60)) * 60 & " sec"
                        End If
                    End If

                    playback.Enabled = True
                    playbackTime.Text = "000 seconds"
                    ' The slider counts whole seconds, so any fraction of a second is truncated.
                    ' For example, 201 rows are 80.4 s, which gives a maximum of 80.
                    playbackSlide.Maximum = Fix(p * loginterval / 1000)

                    If My.Computer.FileSystem.FileExists(audioname) Then
                        AxWindowsMediaPlayer1.Visible = True
                        AxWindowsMediaPlayer1.URL = audioname
                        ' The player is stopped right after the URL is set, so the audio waits at
                        ' the start instead of playing on load.
                        AxWindowsMediaPlayer1.Ctlcontrols.stop()
                        lblAUDIO.Text = "AUDIO available."
                        lblAUDIO.BackColor = Color.LightGreen
                        lblAUDIO.ForeColor = Color.Blue
                        audiofile = audioname
                        CheckBox129.Enabled = True
                        CheckBox129.Checked = True
                    Else
                        lblAUDIO.Text = "No AUDIO available"
                        lblAUDIO.BackColor = Color.DarkSalmon
                        lblAUDIO.ForeColor = Color.Black
                        AxWindowsMediaPlayer1.Visible = True
                        ' The player's URL is cleared so that audio from an earlier log no longer
                        ' plays.
                        audiofile = ""
                        AxWindowsMediaPlayer1.URL = audiofile
                        CheckBox129.Enabled = False
                        CheckBox129.Checked = False
                    End If

                End If
                End Using

                ' The row count is kept apart from p, because the playback button later overwrites
                ' p.
                loadedP = p

            End If
        Catch ex As Exception
            ' Any failure from the open onward lands here. State already set before the failure,
            ' such as the cleared grid or the label text, is not rolled back.
            MessageBox.Show("The file could not be read.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        If lblDATA.Text = "No data available." Then
            MessageBox.Show("There is no stored data to save.", "No data", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            SaveFileDialog1.Filter = "dat files (*.dat)|*.dat" & ("|All files (*.*)|*.*")
            SaveFileDialog1.Title = "Save a Data File"
            If txtDATANAME.Text <> "" Then SaveFileDialog1.FileName = txtDATANAME.Text & ".dat"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' This restores the row count from the last load, because p may have been
                ' recomputed from the slider by the playback button.
                p = loadedP
                Dim FILE_NAME As String = SaveFileDialog1.FileName
                Dim audioname As String = SaveFileDialog1.FileName.Substring(0, SaveFileDialog1.FileName.Length - 3) & "mp3"
                ' The writer emits the same section order that the load handler reads: header,
                ' stamp, name, rows, "E", runway block, software block, remarks, then a blank line
                ' before the end marker.
                Dim objWriter As New System.IO.StreamWriter(FILE_NAME)

                objWriter.WriteLine("Instructor Station " & Application.ProductVersion)
                objWriter.WriteLine("---------------------------------------------------")
                ' This must stay in the form "LOG FILE CREATED: " plus hh:mm:ss at the start of
                ' the text, because the loader strips exactly 18 characters and parses the next 8.
                objWriter.WriteLine("LOG FILE CREATED: " & txtDATE.Text)

                objWriter.WriteLine()
                If txtDATANAME.Text <> "" Then
                    objWriter.WriteLine(txtDATANAME.Text)
                Else
                    objWriter.WriteLine("Instructor Station Data Log")
                End If

                objWriter.WriteLine()

                Dim i As Integer
                Dim j As Integer
                For i = 0 To p - 1
                    For j = 0 To dlvars
                        ' Every cell is followed by one space, including the last cell. Empty
                        ' cells therefore appear only as extra spaces, and the loader drops those.
                        objWriter.Write(datalog(i, j) & " ")
                    Next
                    objWriter.WriteLine()
                Next

                objWriter.WriteLine("E")

                objWriter.WriteLine()
                objWriter.WriteLine("RWY Threshold reference coordinates, altitude and RWY heading")
                'EXPECTING LAT
                objWriter.WriteLine(rwythrlat)
                'EXPECTING LON
                objWriter.WriteLine(rwythrlong)
                'EXPECTING ALT
                objWriter.WriteLine(rwyalt)
                'EXPECTING HDG
                objWriter.WriteLine(rwymhdg)
                objWriter.WriteLine()
                'EXPECTING SOFTWARE HEADER
                objWriter.WriteLine("Software data")
                'EXPECTING FSUIPC
                objWriter.WriteLine(txtFSUIPC.Text)
                'EXPECTING WIDEFS
                objWriter.WriteLine(txtWIDEFS.Text)
                'EXPECTING MSFS
                objWriter.WriteLine(txtMSFS.Text)
                'EXPECTING PMSYS VER
                objWriter.WriteLine(txtPMSYSver.Text)
                'EXPECTING MCDU VER
                objWriter.WriteLine(txtMCDUver.Text)
                'EXPECTING FCU VER
                objWriter.WriteLine(txtFCUver.Text)
                'EXPECTING GC VER
                objWriter.WriteLine(txtGCver.Text)
                'EXPECTING PMSNDS
                objWriter.WriteLine(txtPMSNDSver.Text)

                objWriter.WriteLine()

                objWriter.WriteLine("Remarks:")
                objWriter.WriteLine("--------")

                For j = 0 To lbWARNINGS.Items.Count - 1
                    objWriter.WriteLine(lbWARNINGS.Items(j))
                Next

                objWriter.WriteLine()
                objWriter.WriteLine("END OF LOG FILE")


                objWriter.Close()

                ' The audio file travels with the log, so its name always matches the .dat name
                ' with an .mp3 ending.
                If lblAUDIO.Text = "AUDIO available." And audiofile <> "" Then
                    If IO.Path.GetDirectoryName(audiofile) = IO.Path.GetDirectoryName(audioname) Then
                        If audiofile = audioname Then
                            'nothing to be done
                        Else
                            ' Any existing file with the target name is deleted first, so the
                            ' rename does not collide with it. RenameFile takes only the new file
                            ' name, which is why GetFileName is used.
                            If My.Computer.FileSystem.FileExists(audioname) Then
                                My.Computer.FileSystem.DeleteFile(audioname)
                            End If
                            'move and rename
                            My.Computer.FileSystem.RenameFile(audiofile, IO.Path.GetFileName(audioname))
                        End If
                    Else
                        Try
                            ' Copy source path file to Target path. 
                            My.Computer.FileSystem.CopyFile(audiofile, audioname)
                        Catch ex As Exception
                            ' If the copy fails, the handler leaves before the player and
                            ' audiofile are updated, so both still point at the old audio.
                            Exit Sub
                        End Try
                    End If

                    ' From here on, the player and later saves use the audio next to the newly
                    ' saved log.
                    AxWindowsMediaPlayer1.URL = audioname
                    audiofile = audioname
                End If

            End If
        End If
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        distanceplot = 0
        Try
            ' This turns the slider's seconds back into a row count. For example, a maximum of 80
            ' gives 80000 / 400 = 200 rows. Because the slider was truncated, this can be a few
            ' rows fewer than loadedP.
            p = (1000 * playbackSlide.Maximum) / loginterval
            Form1.Show()
        Catch ex As Exception
            MessageBox.Show("Invalid DATA file or corrupt data. Please select a valid .DAT file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

#End Region

#Region "Strip buttons"

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' All the listed tool forms are closed before the main form, and only after Yes is chosen.
        ' The default button is No.
        If MessageBox.Show("Are you sure you want to EXIT ?", "EXIT", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Form1.Close()
            RefSpeeds.Close()
            Form3.Close()
            windrose.Close()
            Form5.Close()
            Form6.Close()
            Tracker.Close()
            IVAO.Close()
            sitsave.Close()
            loadsit.Close()
            rwygate.Close()
            kmlexport.Close()
            AboutBox1.Close()
            ATC.Close()
            Bluetooth.Close()
            FlightDR.Close()
            Close()
        End If
    End Sub

    Private Sub WebPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebPageToolStripMenuItem.Click
        ' Opens the page in the system's default handler for web addresses.
        System.Diagnostics.Process.Start("http://www.instructorstation.example/")
    End Sub

#End Region

#Region "MAC info in network tab"

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mo As Management.ManagementObject
        Dim moc As Management.ManagementObjectCollection
        ' This WMI query lists every network adapter. Each adapter's MACAddress value is appended
        ' to the text box with no separator between entries.
        Dim mos As New Management.ManagementObjectSearcher("Select * From Win32_NetworkAdapter")
        moc = mos.Get
        For Each mo In moc
            txtC1UP.Text += mo("MACAddress")
        Next
        mos.Dispose()
        mos = Nothing
        mo.Dispose()
        mo = Nothing
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MC As New Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim Moc2 As Management.ManagementObjectCollection = MC.GetInstances()
        For Each Mo As Management.ManagementObject In Moc2
            If Mo("IPEnabled") = True Then

            End If

        Next
    End Sub

#End Region

    Private Sub Main_Shown1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown fires once, when the main form is first displayed, so the login form opens on top
        ' of it at startup.
        LoginForm1.Show()
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        ' CreateText overwrites any earlier log.txt in appPath, so only the current contents of
        ' the network list are kept.
        Dim LogPath As String = appPath & "\log.txt"
        Dim objWriter As System.IO.StreamWriter = System.IO.File.CreateText(LogPath)
        Dim i As Integer
        Dim TextLine As String

        objWriter.WriteLine("Instructor Station " + Application.ProductVersion)
        objWriter.WriteLine("---------------------------------------------------")
        ' The time is taken in UTC and labelled as such, unlike the creation stamp in data files,
        ' which comes from txtDATE.
        objWriter.WriteLine("LOG FILE CTEATED: " + CStr(DateTime.UtcNow) + " (UTC)")
        objWriter.WriteLine()
        For i = 0 To lbxNETWORK.Items.Count - 1
            TextLine = lbxNETWORK.Items(i)
            objWriter.WriteLine(TextLine)
        Next
        objWriter.Close()


    End Sub


    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' This only empties the on-screen list. A log.txt file that has already been written is
        ' not affected.
        lbxNETWORK.Items.Clear()
    End Sub


End Class
