Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Timers
Imports System.Management
Imports System.ComponentModel
Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.Web
Imports FSUIPC
Imports GEC.Graphing
Imports System.IO.Ports
Imports Microsoft
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.ComponentModel.ComponentResourceManager
Imports System.Speech.Synthesis
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the simulator's zulu date forward or back to the moon phase picked in ComboBox11, and
    ''' fills TextBox106 to TextBox109 from MoonRiseSet for the aircraft position and time zone. K,
    ''' F and MSmon estimate a new-moon day near the current month. MSA is the number of days
    ''' between that estimate and today's julian_day value, and the chosen phase sets how many days
    ''' to add.
    ''' </summary>
    Private Sub Button184_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button184.Click
        'this calculates the moon phases: http://www.astro.com/swisseph/util3.txt

        Dim K As Object
        Dim T As Object
        Dim T2 As Object
        Dim RAD As Object
        Dim MphaseN As Object
        Dim MSmon As Object
        Dim MSA As Object
        Dim NM As String
        Dim GS As Object
        Dim F As Object
        Dim ML As Object
        Dim Pos As FsLatLonPoint
        Dim Lat As FsLatitude
        Dim Lon As FsLongitude
        Dim TZ As Integer
        Dim Ndays As Integer
        Dim MoonLine1, MoonLine2, MoonLine3 As String


        ' K is a whole count of lunar months since 1900, at 12.37 per year. For year 2024 and
        ' month 3: 124 + 2.5 / 12 = 124.2083, and times 12.37 that is 1536.46, so K = 1536.
        K = Math.Floor(12.37 * ((fszuluyear.Value - 1900) + ((1.0 * fszulumonth.Value - 0.5) / 12.0)))
        ' T is K scaled by 1236.85, so 1536 gives about 1.242. T2 feeds the small squared terms
        ' below.
        T = K / 1236.85
        ' RAD turns degrees into radians for Math.Sin.
        RAD = 0.017453292500000002
        T2 = T * T

        'sun
        GS = 359.2242 + (29.105356 * K)
        'moon
        ML = 306.0253 + (385.816918 * K) + (0.010730 * T2)

        ' F starts as a linear term in K and is then corrected by sines of the angles GS and ML.
        ' Only its whole part is kept below.
        F = 0.75933 + (1.53058868 * K) + ((0.0001178 - 0.000000155 * T) * T2)
        F = F + ((0.1734 - 0.000393 * T) * Math.Sin(RAD * GS) - 0.4068 * Math.Sin(RAD * ML))

        ' A positive F is cut down to its whole part. A negative F goes through Ceiling(F - 1), so
        ' -2.3 gives Ceiling(-3.3) = -3, the same as rounding down.
        If F > 0 Then
            F = Math.Floor(F)
        Else
            F = Math.Ceiling(F - 1)
        End If

        ' julian_day is given the month minus one, with the zulu day and year.
        MphaseN = julian_day(fszulumonth.Value - 1, fszuluday.Value, fszuluyear.Value)
        ' MSmon adds 28 days per K plus the whole part of F. MSA rounds today's day number minus
        ' MSmon, and below it is used as the moon's age in days.
        MSmon = 2415020 + 28 * K + F
        MSA = Math.Round(MphaseN - MSmon)

        Lon = New FsLongitude(longitude.Value)
        Lat = New FsLatitude(latitude.Value)
        Pos = New FsLatLonPoint(Lat, Lon)
        ' TZ is zulu hour minus local hour, folded into -12 to 12 so a date change between the two
        ' does not give 18 or -18. Zulu 2 and local 20 give -18, which becomes 6.
        TZ = Convert.ToInt16(fszuluhour.Value) - Convert.ToInt16(fshour.Value)

        If TZ > 12 Then
            TZ = TZ - 24
        ElseIf TZ < -12 Then
            TZ = 24 + TZ
        End If

        ' MoonRiseSet receives -TZ, which is local minus zulu, so in the example above it gets -6.
        TextBox106.Text = MoonRiseSet(fszuluyear.Value, fszulumonth.Value, fszuluday.Value, Pos.Longitude.DecimalDegrees, Pos.Latitude.DecimalDegrees, -TZ, MoonLine1, MoonLine2, MoonLine3)
        TextBox107.Text = MoonLine1
        TextBox108.Text = MoonLine2
        TextBox109.Text = MoonLine3

        ' Ndays is the target phase's day in the cycle (29, 8, 15 or 23) minus MSA. With MSA = 10
        ' and FULL MOON, Ndays = 5 and the date moves five days on. With MSA = 20 it is -5 and the
        ' date moves back. Any other text leaves Ndays at 0, so the date stays as it is.
        NM = ComboBox11.Text
        If NM = "NEW MOON" Then
            Ndays = 29 - MSA
        ElseIf NM = "FIRST QUARTER" Then
            Ndays = 8 - MSA
        ElseIf NM = "FULL MOON" Then
            Ndays = 15 - MSA
        ElseIf NM = "LAST QUARTER" Then
            Ndays = 23 - MSA
        End If
        ' Counting from 1 January lets Date arithmetic cross a year end. Day 360 plus 10 days in a
        ' 365-day year lands on day 5 of the next year, and both the day of year and the year are
        ' written back.
        Dim NewDate As Date = New Date(CInt(fszuluyear.Value), 1, 1).AddDays(CInt(fszuludayofyear.Value) - 1 + Ndays)
        fszuludayofyear.Value = NewDate.DayOfYear
        fszuluyear.Value = NewDate.Year




    End Sub

   
    ''' <summary>
    ''' Opening this page loads the simulator's current zulu hour and minute into the editors and
    ''' puts them in UTC mode.
    ''' </summary>
    Private Sub TabControl15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl15.SelectedIndexChanged
        If TabControl15.SelectedTab Is TabPage54 Then
            NumericUpDown1.Value = fszuluhour.Value
            NumericUpDown2.Value = fszuluminute.Value
            RadioButton25.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the hour and minute editors to the simulator. In UTC mode they are copied as they
    ''' are. Otherwise the hour is taken as local time and TZ is added, wrapped into 0 to 23, so
    ''' local 22 with TZ 6 gives 28 and is written as 4. Minutes are copied unchanged in both modes.
    ''' </summary>
    Private Sub Button185_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button185.Click
        Dim TZ As Object

        If RadioButton25.Checked = True Then
            fszuluhour.Value = NumericUpDown1.Value
            fszuluminute.Value = NumericUpDown2.Value
        Else
            TZ = Convert.ToInt16(fszuluhour.Value) - Convert.ToInt16(fshour.Value)

            If TZ > 12 Then
                TZ = TZ - 24
            ElseIf TZ < -12 Then
                TZ = TZ + 24
            End If

            If NumericUpDown1.Value + TZ > 23 Then
                fszuluhour.Value = NumericUpDown1.Value + TZ - 24
            ElseIf NumericUpDown1.Value + TZ < 0 Then
                fszuluhour.Value = NumericUpDown1.Value + TZ + 24
            Else
                fszuluhour.Value = NumericUpDown1.Value + TZ
            End If



            fszuluminute.Value = NumericUpDown2.Value
        End If
    End Sub

    ''' <summary>
    ''' Same loading as for TabPage54, done when the ENVIRONMENT tab is opened.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is ENVIRONMENT Then
            NumericUpDown1.Value = fszuluhour.Value
            NumericUpDown2.Value = fszuluminute.Value
            RadioButton25.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Switching to UTC mode reloads the zulu hour and minute unchanged.
    ''' </summary>
    Private Sub RadioButton25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton25.CheckedChanged
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value
        
    End Sub

    ''' <summary>
    ''' Shows the local hour: zulu hour minus TZ, wrapped into 0 to 23. Zulu 4 with TZ 6 gives -2,
    ''' shown as 22.
    ''' </summary>
    Private Sub RadioButton24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton24.CheckedChanged
        Dim TZ As Object
        NumericUpDown2.Value = fszuluminute.Value

        TZ = Convert.ToInt16(fszuluhour.Value) - Convert.ToInt16(fshour.Value)

        If TZ > 12 Then
            TZ = TZ - 24
        ElseIf TZ < -12 Then
            TZ = TZ + 24
        End If

        If fszuluhour.Value - TZ > 23 Then
            NumericUpDown1.Value = fszuluhour.Value - TZ - 24
        ElseIf fszuluhour.Value - TZ < 0 Then
            NumericUpDown1.Value = fszuluhour.Value - TZ + 24
        Else
            NumericUpDown1.Value = fszuluhour.Value - TZ
        End If
    End Sub

    ''' <summary>
    ''' Keeps a two-digit hour display, so 7 shows as "07".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        NumericUpDown1.Text = NumericUpDown1.Value.ToString("00")
    End Sub

    ''' <summary>
    ''' The button's text holds the state. While it reads the sync caption, a click starts
    ''' BackgroundWorker2; otherwise a click asks the worker to cancel. The IsBusy check ignores a
    ''' start while an earlier run is still going. Cancelling only sets a request, and
    ''' RunWorkerCompleted later hides the progress bar.
    ''' </summary>
    Private Sub Button186_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button186.Click

        If Button186.Text = "SYNC UTC TIME (internet)" Then


            BackgroundWorker2.WorkerSupportsCancellation = True
            BackgroundWorker2.WorkerReportsProgress = True
            If BackgroundWorker2.IsBusy Then Exit Sub
            BackgroundWorker2.RunWorkerAsync()
            Button186.Text = "CANCEL"
            PictureBox65.Visible = True
            ProgressBar3.Visible = True


        Else
            BackgroundWorker2.CancelAsync()

            Button186.Text = "SYNC UTC TIME (internet)"
            PictureBox65.Visible = False


        End If



        Exit Sub
    End Sub
    ''' <summary>
    ''' Copies the picked calendar date into the simulator's zulu day of year and year. The time of
    ''' day is left as it is.
    ''' </summary>
    Private Sub Button187_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button187.Click
        fszuludayofyear.Value = DateTimePicker1.Value.DayOfYear
        fszuluyear.Value = DateTimePicker1.Value.Year
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so the fetched time, host and host time go into the fields
    ''' DateTimeNow, server and servertime for RunWorkerCompleted to read on the UI thread. The time
    ''' fetch comes first. The loop afterwards only reports progress 1 to 100 and is where a cancel
    ''' request is noticed.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim i As Integer


        DateTimeNow = Daytime.GetTime()
        server = Daytime.LastHost.ToString
        servertime = Daytime.LastSysTime.ToString

        For i = 1 To 100
            BackgroundWorker2.ReportProgress(CInt(100 * i / 100), ("Running..." + i.ToString))

            If BackgroundWorker2.CancellationPending Then
                BackgroundWorker2.ReportProgress(CInt(100 * i / 100), "Cancelling...")
                Exit For
            End If


        Next
        ' A pending cancel marks the run as cancelled, so RunWorkerCompleted does not apply the
        ' fetched time even though the fetch has finished.
        If BackgroundWorker2.CancellationPending Then
            e.Cancel = True
            BackgroundWorker2.ReportProgress(100, "Cancelled.")
        End If


    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the progress bar can be set here. The reported 100 * i / 100 is
    ''' just i.
    ''' </summary>
    Private Sub BackgroundWorker2_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        ProgressBar3.Visible = True
        ProgressBar3.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' On success with a non-empty host, the fetched time is logged to TextBox112 and written into
    ''' the zulu day of year, year, hour and minute; seconds are not written. An error shows its
    ''' message. A cancel or an empty host changes no simulator value.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        If Not (e.Error Is Nothing) Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            ProgressBar3.Visible = False
        Else
            If server <> "" Then
                Try

                    TextBox112.AppendText(DateTimeNow.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Year.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Month.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Day.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.DayOfYear.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Hour.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Minute.ToString + vbNewLine)
                    TextBox112.AppendText(DateTimeNow.Second.ToString + vbNewLine)
                    TextBox112.AppendText(server + vbNewLine)
                    TextBox112.AppendText(servertime + vbNewLine)

                    fszuludayofyear.Value = DateTimeNow.DayOfYear
                    fszuluyear.Value = DateTimeNow.Year
                    fszuluhour.Value = DateTimeNow.Hour
                    fszuluminute.Value = DateTimeNow.Minute
                Catch ex As Exception
                    Console.Write(ex.ToString)

                End Try
            Else

            End If

        End If
        ' These lines run on every path, error and cancel included, and return the button to its
        ' start caption.
        ProgressBar3.Visible = False
        Button186.Text = "SYNC UTC TIME (internet)"
        PictureBox65.Visible = False

    End Sub

    Private Sub Button188_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button188.Click


        ' EscapeDataString percent-encodes the ICAO text, so spaces or slashes in it stay inside
        ' the last path segment.
        System.Diagnostics.Process.Start("http://skyvector.com/airport/" + Uri.EscapeDataString(ICAO.Text))
        Exit Sub
    End Sub

    Private Sub Button189_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button189.Click


        System.Diagnostics.Process.Start("http://airnav.com/airport/" + Uri.EscapeDataString(ICAO.Text))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Splits the log in datalog rows 0 to p-1 into phases using GS (column 1), ALT (column 6) and
    ''' avgALT2 (column 5), and lists each change in CheckedListBox1 with its time. Thresholds come
    ''' from TextBox93, TextBox95, TextBox97 and TextBox100. Non-numeric text in those boxes makes
    ''' CInt throw.
    ''' </summary>
    Private Sub Button181_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button181.Click
        Dim GS As Integer
        Dim ALT As Integer
        Dim avgALT2 As Integer
        Dim counter2 As Integer
        Dim Phase As String


        CheckedListBox1.Items.Clear()
        Dim Phaseprev As String = ""
        ' These counters are form fields, so they are reset here to keep a previous analysis from
        ' carrying into this one.
        avgint = 1 : avgALT = 0 : phasetime = 0 : phaseCtime = 0 : phaseDtime = 0



        For counter2 = 0 To p - 1
            GS = datalog(counter2, 1)
            ALT = datalog(counter2, 6)
            avgALT2 = datalog(counter2, 5)

            ' For up to ten rows after a reset, avgALT is averaged with the new value, so older
            ' rows weigh less. Starting from 0, two rows of 1000 give 500 and then 750. The
            ' eleventh row restarts the average at that row's value.
            If avgint <= 10 Then
                If avgint = 1 Then
                    avgALT = (avgALT + avgALT2) / 2
                Else
                    avgALT = (avgALT + avgALT2) / 2

                End If
                avgint += 1

            Else
                avgint = 1
                avgALT = avgALT2


            End If


            ' Phase is declared at method level, so a row that matches no branch keeps the
            ' previous row's phase. A low altitude above taxi speed counts as Take-Off only
            ' straight after TAXI or Take-Off, and as APP and LDG otherwise.
            If GS = 0 Then
                Phase = "IDLE"
            ElseIf GS < CInt(TextBox93.Text) Then
                Phase = "TAXI"
            ElseIf GS > CInt(TextBox93.Text) And ALT < CInt(TextBox95.Text) Then
                If Phase = "TAXI" Or Phase = "Take-Off" Then
                    Phase = "Take-Off"
                Else
                    Phase = "APP and LDG"
                End If

            ElseIf GS > CInt(TextBox97.Text) And ALT > CInt(TextBox95.Text) Then
                ' The labels show the three counters as they stood before this row updates them.
                Label341.Text = phasetime
                Label342.Text = phaseCtime
                Label343.Text = phaseDtime

                'CLIMB
                If avgALT2 >= avgALT + 3 Then
                    phaseCtime += 2
                Else
                    phaseCtime = 0
                End If
                If GS > CInt(TextBox97.Text) And phaseCtime >= CInt(TextBox100.Text) Then
                    Phase = "CLIMB"
                    ' Only a count of exactly 10 clears the other two counters, not every count
                    ' above the threshold.
                    If phaseCtime = 10 Then
                        phasetime = 0
                        phaseDtime = 0
                    End If

                End If

                'CRUISE
                If avgALT2 < avgALT + 5 And avgALT2 > avgALT - 5 Then
                    phasetime += 0.5
                Else
                    phasetime = 0
                End If
                If GS > CInt(TextBox97.Text) And phasetime >= CInt(TextBox100.Text) Then
                    Phase = "CRUISE"
                    If phasetime = 10 Then
                        phaseCtime = 0
                        phaseDtime = 0
                    End If

                End If

                'DESCENT
                If avgALT2 <= avgALT - 3 Then
                    phaseDtime += 2
                Else
                    phaseDtime = 0
                End If
                If GS > CInt(TextBox97.Text) And phaseDtime >= CInt(TextBox100.Text) Then
                    Phase = "DESCENT"
                    If phaseDtime = 10 Then
                        phasetime = 0
                        phaseCtime = 0
                    End If

                End If

            End If
            ALTprev = avgALT2


            ' Only changes are listed. The time is the row index times loginterval divided by
            ' 1000, so row 30 with loginterval 500 shows "15.0 s".
            If Phase <> Phaseprev Then
                CheckedListBox1.Items.Add((counter2 * loginterval / 1000).ToString("f1") + " s: " + Phase)
            End If

            Phaseprev = Phase

        Next


    End Sub

    ''' <summary>
    ''' Toggles every tick based on the first item, because counter is still 0 at the GetItemChecked
    ''' call. If that item is ticked, all items are unticked. Otherwise pstart and pend are set to
    ''' cover the whole log and all items are ticked.
    ''' </summary>
    Private Sub Button182_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button182.Click

        If CheckedListBox1.Items.Count > 0 Then
            Dim counter As Integer
            If CheckedListBox1.GetItemChecked(counter) = True Then
                For counter = 0 To CheckedListBox1.Items.Count - 1
                    CheckedListBox1.SetItemChecked(counter, False)
                    Label429.Text = "GLOBAL REPORT"
                Next

            Else
                pstart = 0 : pend = p
                For counter = 0 To CheckedListBox1.Items.Count - 1
                    CheckedListBox1.SetItemChecked(counter, True)
                    Label429.Text = "FLIGHT PHASES SELECTED FOR REPORTING"
                Next

            End If
        End If
    End Sub

    Private Sub Button190_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button190.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation3")
    End Sub

    Private Sub Button191_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button191.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation/page5")
    End Sub

    Private Sub Button194_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button194.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation/page4")
    End Sub

    Private Sub Button193_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button193.Click
        System.Diagnostics.Process.Start("http://www.cockpitbuilders.com/community/index.php?action=community;#c23")
    End Sub

    Private Sub Button192_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button192.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation/fdr")
    End Sub

    Private Sub Button195_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button195.Click
        System.Diagnostics.Process.Start("http://itunes.apple.com/us/app/flight-data-recorder-mobile/id756318302?mt=8")
    End Sub

    Private Sub Button196_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button196.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation")
    End Sub

    ''' <summary>
    ''' Checks the licence in the background. It reads the key from the second line of key.cfg,
    ''' turns fixed character pairs into a day, year and month by subtracting constants, and takes
    ''' the expiry as that date plus 365 days. It then fetches the current time with Daytime and
    ''' records the host in server1, which RunWorkerCompleted uses to decide whether the check was
    ''' done.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim side, keyfile, line As String
        Dim objReader As StreamReader
        Try

            keyfile = appPath + "\key.cfg"

            If System.IO.File.Exists(keyfile) = False Then
                Me.Enabled = False
                Timer6.Enabled = False
                MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://pages.instructorstation.example/instructorstation. For support: support@instructorstation.example", "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Me.Close()
            Else
                objReader = File.OpenText(keyfile)
                side = objReader.ReadLine
                keycfg = objReader.ReadLine
                objReader.Close()

                allkey = keycfg

                ' The subtractions rely on Visual Basic's implicit conversion of the two-character
                ' strings to numbers. Characters that are not digits throw and go to the Catch.
                day = allkey.Substring(0, 2) - 37
                year = allkey.Substring(8, 2) - 65

                month = allkey.Substring(allkey.Length - 2, 2) - 70


                keycfg = allkey.Substring(2, 6) + allkey.Substring(10, allkey.Length - 4 - 10)

                ' ParseExact needs a two-digit month and day and a four-digit year, so day and
                ' month are padded. A string that does not fit the pattern throws.
                line = month.PadLeft(2, "0") + "/" + day.PadLeft(2, "0") + "/" + "20" + year
                licensemaxdate = Date.ParseExact(line, "MM/dd/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                licensemaxdate = licensemaxdate.AddDays(365)


                DateTimeNow = Daytime.GetTime()
                server1 = Daytime.LastHost.ToString

                ' The licence holds only while the expiry date is strictly after today's date, so
                ' on the expiry day itself it counts as expired.
                If Date.Compare(licensemaxdate, DateTimeNow.Date) > 0 Then
                Else
                    Me.Enabled = False
                    Timer6.Enabled = False
                    MessageBox.Show("The License has expired. Please renew. For support: support@instructorstation.example", "LICENSE EXPIRED", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            server1 = ""
        End Try

    End Sub

    ''' <summary>
    ''' A non-empty server1 re-enables the form. An empty one locks the form and offers Retry or
    ''' Cancel. Both choices set keycount3, and Cancel also stops Timer6 and closes the form.
    ''' </summary>
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        If server1 <> "" Then
            Me.Enabled = True
        Else
            Me.Enabled = False
            If MessageBox.Show("The License could not be verified. Please make sure you have internet connection and that if a Firewall (PC or Router) is used, it is properly configured. For support: support@instructorstation.example", "LICENSE CAN NOT BE VALIDATED", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Retry Then
                keycount3 = 595
            Else
                Me.Enabled = False
                Timer6.Enabled = False
                Me.Close()
                keycount3 = 595

            End If
        End If
        BackgroundWorker3.Dispose()
    End Sub

    ''' <summary>
    ''' All five tanks get the same value, and only after OK, with Cancel as the default button. The
    ''' three fuel buttons write values in the ratio 3 : 2 : 1, matching their 75, 50 and 25 percent
    ''' messages.
    ''' </summary>
    Private Sub Button197_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button197.Click

        If MessageBox.Show("You are about to LOAD UP the Fuel Tanks of the Aircraft up to 75% capacity. Please confirm.", "Confirm FUEL LOAD operation", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.OK Then


            leftoutfuel.Value = 6291456
            leftfuel.Value = 6291456
            ctrfuel.Value = 6291456
            rightfuel.Value = 6291456
            rightoutfuel.Value = 6291456

        End If

    End Sub

    Private Sub Button199_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button199.Click
        If MessageBox.Show("You are about to LOAD UP the Fuel Tanks of the Aircraft up to 50% capacity. Please confirm.", "Confirm FUEL LOAD operation", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.OK Then


            leftoutfuel.Value = 4194304
            leftfuel.Value = 4194304
            ctrfuel.Value = 4194304
            rightfuel.Value = 4194304
            rightoutfuel.Value = 4194304

        End If
    End Sub

    Private Sub Button198_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button198.Click

        If MessageBox.Show("You are about to LOAD UP the Fuel Tanks of the Aircraft up to 25% capacity. Please confirm.", "Confirm FUEL LOAD operation", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.OK Then


            leftoutfuel.Value = 2097152
            leftfuel.Value = 2097152
            ctrfuel.Value = 2097152
            rightfuel.Value = 2097152
            rightoutfuel.Value = 2097152

        End If

    End Sub

End Class
