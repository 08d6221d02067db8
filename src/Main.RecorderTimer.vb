' Samples live flight readings into a table while the recorder timer runs, and the rest of the
' form's handlers serve its controls. Each Timer2 tick fills row p of datalog from the on-screen
' readouts and simulator offsets. It then checks the readings against fixed limits and logs
' time-stamped messages to lbWARNINGS, with an optional sound. The fields landed, gearstatus,
' flapsstatus, spoilersstatus and spoilersarmstatus hold the previous state, so events are
' announced only when they change. The tick then advances p and stops recording at a fixed row
' cap. The other handlers toggle the variable list, connect to or disconnect from FSUIPC, and set
' weather-panel controls and labels.
#Region "Imports"

Imports FSUIPC
Imports System.Math
Imports System
Imports System.Data.ADO
Imports System.Management
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Net.Mail
Imports System.Net.WebClient
Imports WMPLib
Imports System.Media.SystemSound
Imports System.Media.SoundPlayer
Imports System.Globalization.CultureInfo
Imports System.Speech.Recognition
Imports System.Speech.Synthesis
Imports System.Diagnostics.Process
Imports ZedGraph
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Net.Sockets

#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Records one row per tick at index p, so elapsed time is p times loginterval milliseconds.
    ''' Every row of clbVARS is visited whether or not it is checked. Case k writes column k+1, and
    ''' case 0 also writes the time to column 0, so datalog needs at least Items.Count + 1 columns.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        LabelREC.Visible = True
        Dim x As Integer
        For x = 0 To clbVARS.Items.Count - 1
            Select Case x
                Case 0 'Time (sec)
                    If p = 0 Then
                        datalog(p, x) = 0
                    Else
                        ' Gives elapsed seconds for this row, for example p = 5 with loginterval =
                        ' 200 gives 1 s.
                        datalog(p, x) = ((p * loginterval) / 1000) 'time displayed in seconds (loginterval is in ms)
                    End If
                    ' Column 1 holds IAS; it is filled here because column 0 is taken by time.
                    datalog(p, x + 1) = txtIAS.Text
                Case 1 'TAS (kts)
                    datalog(p, x + 1) = txtTAS.Text
                Case 2 'GS (kts)
                    datalog(p, x + 1) = txtGS.Text
                Case 3 'V/S (fpm)
                    ' Removes both separators so that text such as "1,200" becomes 1200; a decimal
                    ' point is removed too, which joins the digits on either side.
                    datalog(p, x + 1) = txtVS.Text.Replace(",", "").Replace(".", "")
                Case 4 'ALT (ft)
                    datalog(p, x + 1) = txtALT.Text.Replace(",", "").Replace(".", "")
                Case 5 'AGL (ft)
                    datalog(p, x + 1) = txtAGL.Text.Replace(",", "").Replace(".", "")
                Case 6 'Pitch
                    datalog(p, x + 1) = txtPITCH.Text
                Case 7 'Bank
                    datalog(p, x + 1) = txtBANK.Text
                Case 8 'True Hdg
                    datalog(p, x + 1) = txtHDG.Text
                Case 9 'Mag Hdg
                    datalog(p, x + 1) = txtMHDG.Text
                Case 10 'Stall Speed
                    datalog(p, x + 1) = txtSS.Text
                Case 11 'Eng. 1 N1
                    datalog(p, x + 1) = txtENG1N1.Text
                Case 12 'Eng. 2 N1
                    datalog(p, x + 1) = txtENG2N1.Text
                Case 13 'Elev. Trim
                    datalog(p, x + 1) = txtelevtrim.Text
                Case 14 'Latt
                    ' Scales the raw simulator latitude by the fixed factor shown. Case 16 later
                    ' reads the result from column 15 as degrees.
                    datalog(p, x + 1) = (latitude.Value * 90.0) / (10001750.0 * 65536.0 * 65536.0)
                Case 15 'long
                    ' Scales the raw longitude into column 16, which case 16 also reads as
                    ' degrees.
                    datalog(p, x + 1) = (longitude.Value * 360.0) / (65536.0 * 65536.0 * 65536.0 * 65536.0)
                Case 16 'Distance to RWYTHR (nm)
                    Dim dLat As Double
                    Dim dLong As Double
                    Dim a As Double
                    Dim c As Double
                    Dim d As Double
                    Dim nm As Double
                    Dim nmshort As Double
                    ' Uses columns 15 and 16 written earlier in this same pass, so it depends on
                    ' cases 14 and 15 running first in the ascending loop.
                    dLat = ((datalog(p, 15) - rwythrlat) * Math.PI / 180)
                    dLong = ((datalog(p, 16) - rwythrlong) * Math.PI / 180)
                    ' Haversine term from the aircraft position and the runway threshold position
                    ' (rwythrlat, rwythrlong), with all angles converted from degrees to radians.
                    a = Sin(dLat / 2) * Sin(dLat / 2) + Cos(rwythrlat * Math.PI / 180) * Cos(datalog(p, 15) * Math.PI / 180) * Sin(dLong / 2) * Sin(dLong / 2)
                    c = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                    ' Multiplies the central angle by a 6371 km Earth radius. For a 1° latitude
                    ' difference with equal longitudes, c ≈ 0.01745, d ≈ 111.2 km and nm ≈ 60.04.
                    d = 6371 * c
                    nm = d * 0.539957
                    ' Formatting to six decimals and converting back to Double rounds the
                    ' distance. The value is then stored as six-decimal text, for example
                    ' "60.040200".
                    nmshort = nm.ToString("f6")
                    datalog(p, x + 1) = nmshort.ToString("f6")
                Case 17 'G-Force
                    ' The raw G value is divided by 625 before it is stored.
                    datalog(p, x + 1) = gforce.Value / 625
                Case 18 'Eng. 1 N2
                    datalog(p, x + 1) = txtENG1N2.Text
                Case 19 'Eng. 2 N2
                    datalog(p, x + 1) = txtENG2N2.Text
                Case 20 'FF
                    datalog(p, x + 1) = txtFFStll.Text
                Case 21 'Clean Ind. Stll spd
                    datalog(p, x + 1) = txtClnStll.Text
                Case 22 'eng1RPM
                    datalog(p, x + 1) = eng1RPM.Text
                Case 23 'eng2RPM
                    datalog(p, x + 1) = eng2RPM.Text
                Case 24 'eng1man
                    datalog(p, x + 1) = eng1man.Text
                Case 25 'eng2man
                    datalog(p, x + 1) = eng2man.Text
                Case Else
                    ' Any list item beyond index 25 records 0 in its column.
                    datalog(p, x + 1) = 0
            End Select
        Next

        ''''' Flight Log Messages
        If aog.Value = 1 And landed = 0 Then
            ' Runs on the first tick where on-ground reads 1 while landed is 0. Touchdown V/S is
            ' divided by 256 and multiplied by 60 and 3.28084 (feet per metre) to give fpm.
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Aircraft LANDED @ " & (touchdownVS.Value * 60 * 3.28084 / 256).ToString("f0") & " fpm & " & txtIAS.Text & " kts IAS.")
            ' Cross-wind uses the magnitude of the raw value times 0.592484. Lateral movement is
            ' shown as its absolute value.
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s:                 @ " & (Math.Abs(xwind.Value) * 0.592484).ToString("f0") & " kts (x-wind). " & (Math.Abs(lateralmove.Value)).ToString("f0") & " ft/sec (lateral displace.)")
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s:                 @ " & txtMHDG.Text & "º Mag.Hdg. & Winds: " & lblWINDDIR.Text & "º / " & lblWINDSPD.Text & " kts.")
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s:                 @ " & TimeOfDay & " Local Time. " & DateTime.UtcNow & " UTC.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            ' Setting landed stops the touchdown report from repeating on later ground ticks until
            ' landed is cleared.
            landed = 1
        End If
        ''''''''''''''''''''''''''' V/S
        If txtVS.Text > 10000 Then
            ' The text comparison relies on late-bound conversion of txtVS to a number, so the box
            ' must hold numeric text. Red colour and the message repeat on every tick while the
            ' limit is exceeded.
            txtVS.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The climb rate exceeds +10,000 fpm.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        ElseIf txtVS.Text < -10000 Then
            txtVS.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The descent rate exceeds -10,000 fpm.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        Else
            txtVS.ForeColor = Color.White
        End If
        ''''''''''''''''''''''''''' Bank
        If txtBANK.Text > 45 Then
            ' By the messages, a positive bank above 45 is left and a value below -45 is right.
            txtBANK.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The bank angle exceeds 45º left.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        ElseIf txtBANK.Text < -45 Then
            txtBANK.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The bank angle exceeds 45º right.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        Else
            txtBANK.ForeColor = Color.White
        End If
        ''''''''''''''''''''''''''' Pitch
        If txtPITCH.Text > 25 Then
            ' The limits are asymmetric: above +25 is reported as nose down and below -30 as nose
            ' up.
            txtPITCH.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The pitch angle exceeds 25º nose down.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        ElseIf txtPITCH.Text < -30 Then
            txtPITCH.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The pitch angle exceeds 30º nose up.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        Else
            txtPITCH.ForeColor = Color.White
        End If
        ''''''''''''''''''''''''''' Speed
        If txtIAS.Text > 356 Then
            ' Only an upper limit is checked; the colour returns to white at 356 kts or below.
            txtIAS.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The Indicated Air Speed (IAS) exceeds 356 kts.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        Else
            txtIAS.ForeColor = Color.White
        End If
        ''''''''''''''''''''''''''' GForce
        If txtgforce.Text > 2.0 Then
            ' Reads G from txtgforce, not the datalog value, so the check does not depend on
            ' clbVARS.
            txtgforce.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The G-Force exceeds +2.0")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        ElseIf txtgforce.Text < 0.0 Then
            txtgforce.ForeColor = Color.Red
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: The G-Force is below 0.0")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        Else
            txtgforce.ForeColor = Color.White
        End If
        ''''''''''''''''''''''''''' Stall
        If stall.Value = 1 Then
            ' This runs after the speed check and sets txtIAS red on stall; otherwise the
            ' speed check's colour stands.
            txtIAS.ForeColor = Color.Red
            ' Logged on every tick while the stall flag is 1, not once per stall.
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Aircraft STALL @ " & txtIAS.Text & " kts.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
        End If
        ''''''''''''''''''''''''''' Gear
        If gear.Value = 0 And gearstatus = 1 Then
            ' gearstatus remembers the last reported state, so only a full transition to 0 or to
            ' 16383 is announced. Positions in between change nothing.
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Gear Up.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
            gearstatus = 0
        End If
        If gear.Value = 16383 And gearstatus = 0 Then
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Gear Down.")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
            gearstatus = 1
        End If
        ''''''''''''''''''''''''''' Flaps
        If flapscontrol.Value <> flapsstatus Then
            ' Any change of the raw flap value is logged, as a percentage of 16383; for example
            ' 8191 gives 50%.
            lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Flaps set @ " & (((flapscontrol.Value / 16383) * 100)).ToString("f0") & "%")
            lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            auralwarning()
            flapsstatus = flapscontrol.Value
        End If
        ''''''''''''''''''''''''''' Spoilers
        If spoilerscontrol.Value <> spoilersstatus Then
            ' Deployments above 5619 (about 34% of 16383) are reported, and so is full retraction
            ' while disarmed. Smaller changes only update spoilersstatus.
            If spoilerscontrol.Value > 5619 Then
                lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Spoilers set @ " & (((spoilerscontrol.Value / 16383) * 100)).ToString("f0") & "%")
                lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
                auralwarning()
            End If
            If spoilerscontrol.Value = 0 And spoilersarm.Value = 0 Then
                lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Spoilers set @ " & (((spoilerscontrol.Value / 16383) * 100)).ToString("f0") & "%")
                lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
                auralwarning()
            End If
            spoilersstatus = spoilerscontrol.Value
        End If
        ''''''''''''''''''''''''''' Spoilers ARM/DISARM
        If spoilersarm.Value <> spoilersarmstatus Then
            ' Arming and disarming are both announced with a sound whenever the arm value differs
            ' from the last one seen.
            If spoilersarm.Value = 1 Then
                lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Spoilers armed.")
                lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            Else
                lbWARNINGS.Items.Add((p * loginterval / 1000).ToString("f1") & " s: Spoilers disarmed.")
                lbWARNINGS.SelectedIndex = lbWARNINGS.Items.Count - 1
            End If
            auralwarning()
            spoilersarmstatus = spoilersarm.Value
        End If

        '''''''''''''''''''''''''' LOGTIME display
        If Fix((p * loginterval / 1000)) < 60 Then
            ' Uses the elapsed time of the row just recorded, before p is advanced.
            lbllogtime.Text = Fix((p * loginterval / 1000)) & " seconds"
        ElseIf Fix((p * loginterval / 1000)) < 3600 Then
            ' Example: 125 s gives Fix(2.08) = 2 min and 125 − 120 = 5 sec.
            lbllogtime.Text = Fix((p * loginterval / 1000 / 60)) & " min " & Fix((p * loginterval / 1000)) - Fix((p * loginterval / 1000 / 60)) * 60 & " sec"
        Else
            ' Example: 3725 s gives 1 hr, then 62 − 60 = 2 min, then 3725 − 62×60 = 5 sec.
            lbllogtime.Text = Fix((p * loginterval / 1000 / 3600)) & " hr " & Fix((p * loginterval / 1000 / 60)) - Fix((p * loginterval / 1000 / 3600)) * 60 & " min " & Fix((p * loginterval / 1000)) - Fix((p * loginterval / 1000 / 60)) * 60 & " sec"
        End If
        '''''''''''''''''''''''''' LOGTIME display

        p = p + 1

        ' The cap is checked after the increment, so rows 0 to 29998 are filled before the warning
        ' shows and the Button25 click handler is invoked.
        If p = 29999 Then
            MessageBox.Show("Maximum logging time reached: 3 hours & 20 minutes (10,800 sec). Please store the data and start logging again if needed.", "Max time reached", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Button25_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Toggles all variables at once, based on the state of the first item.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Dim x As Integer

        ' x is still 0 here, so item 0 decides: if it is checked every item is unchecked,
        ' otherwise every item is checked. The list must have at least one item.
        If clbVARS.GetItemChecked(x) Then
            For x = 0 To clbVARS.Items.Count - 1
                clbVARS.SetItemChecked(x, False)
            Next
        Else
            For x = 0 To clbVARS.Items.Count - 1
                clbVARS.SetItemChecked(x, True)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Plays only when the sound checkbox is ticked. The file is looked up by a relative path, so
    ''' the current working directory must contain warning.wav.
    ''' </summary>
    Private Sub auralwarning()
        If cbWARNSOUND.Checked = True Then
            Dim play As New System.Media.SoundPlayer
            play.SoundLocation = "warning.wav"
            ' Load reads the file synchronously on each call, and Play then returns without
            ' waiting, so the tick is not held up while the sound plays.
            play.Load()
            play.Play()
        End If
    End Sub

    Private Sub btnGetAircraftType_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Refreshes the FSUIPC offset group named "AircraftInfo" before reading aircraftType.
            ' Any exception from the call or the read is shown as a lost connection.
            FSUIPCConnection.Process("AircraftInfo")
            txtAircraftType.Text = aircraftType.Value
        Catch ex As Exception
            Label13.Text = "FSUIPC Status: Not connected !!"
            Label13.ForeColor = Color.Red
        End Try
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        RefSpeeds.Show()
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        autostart = 0
        Button2.Visible = True
        Button10.Visible = True
        Button14.Visible = True
        Button20.Visible = True
        Label77.Visible = False
        ButtonGeneralSU.Visible = True
        autoappr = 0
        btnCANCEL.Visible = False
        Label2.Visible = False
        autosituation = 0
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click

        ' Copies trackbar positions 0 to 4 unchanged into uDynamics2. Any other value leaves it as
        ' it was, and dynamics is raised in either case.
        Select Case TrackBar4.Value
            Case 0
                uDynamics2.Value = 0
            Case 1
                uDynamics2.Value = 1
            Case 2
                uDynamics2.Value = 2
            Case 3
                uDynamics2.Value = 3
            Case 4
                uDynamics2.Value = 4
        End Select

        dynamics = 1

    End Sub

    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        OpenFSUIPC()
    End Sub

    Private Sub DisconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem.Click

        ' Nothing happens unless Yes is chosen, and No is the default button. On Yes, Timer1 stops
        ' and btnStart is re-enabled so a new connection can be started.
        If MessageBox.Show("Are you sure you wan't to disconnect from FSUIPC ??", "Disconnect from FSUIPC", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Timer1.Enabled = False
            btnStart.Enabled = True
            FSUIPCConnection.Close()
            Label13.Text = "FSUIPC Status: Connection has been shut."
            Label13.ForeColor = Color.Red
        End If

    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        txtICAO.Visible = False
        ' Both radio handlers reset the ICAO text to "GLOB"; they differ only in whether the box
        ' is shown.
        txtICAO.Text = "GLOB"
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        txtICAO.Visible = True
        txtICAO.Text = "GLOB"
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ' IIf evaluates both branches and returns Object, which is converted implicitly to each
        ' property's type.
        Label291.Text = IIf(CheckBox18.Checked, "ON", "")
        Label392.Visible = IIf(CheckBox18.Checked, True, False)
        Label291.BackColor = IIf(CheckBox18.Checked, Color.LightGray, Color.Black)

        gbx1.Enabled = IIf(CheckBox18.Checked, True, False)
        gbx2.Enabled = IIf(CheckBox18.Checked, True, False)
        gbx3.Enabled = IIf(CheckBox18.Checked, True, False)
        If CheckBox18.Checked = False Then
            ' Turning the weather engine off disables these two buttons; turning it on does not
            ' re-enable them here.
            Button37.Enabled = False
            Button38.Enabled = False
        End If
        gbx4.Enabled = IIf(CheckBox18.Checked, True, False)
        gbx5.Enabled = IIf(CheckBox18.Checked, True, False)
        gbx6.Enabled = IIf(CheckBox18.Checked, True, False)
        Button180.Enabled = IIf(CheckBox18.Checked, True, False)

        ' firsttimeWXR is 1 only while the checkbox is ticked.
        firsttimeWXR = IIf(CheckBox18.Checked, 1, 0)

        ToolStripStatusLabel2.Text = IIf(CheckBox18.Checked, "Starting WXR Engine...", "WXR Engine OFF")

        ' A simulator version of 7 or less selects RadioButton5, otherwise RadioButton6. Their
        ' CheckedChanged handlers set txtICAO only if the chosen button was not already checked.
        If msfsver.Value <= 7 Then
            RadioButton5.Checked = True
        Else
            RadioButton6.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Maps positions 0 to 4 to names; any other value leaves the label unchanged.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        If TrackBar1.Value = 0 Then
            Label141.Text = "None"
        End If
        If TrackBar1.Value = 1 Then
            Label141.Text = "Light"
        End If
        If TrackBar1.Value = 2 Then
            Label141.Text = "Moderate"
        End If
        If TrackBar1.Value = 3 Then
            Label141.Text = "Heavy"
        End If
        If TrackBar1.Value = 4 Then
            Label141.Text = "Severe"
        End If

    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll

        If TrackBar2.Value = 0 Then
            Label69.Text = "Gradual"
        End If
        If TrackBar2.Value = 1 Then
            Label69.Text = "Moderate"
        End If
        If TrackBar2.Value = 2 Then
            Label69.Text = "Steep"
        End If
        If TrackBar2.Value = 3 Then
            Label69.Text = "Sharp"
        End If

    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll

        ' The steps are not evenly spaced: fractions of a statute mile up to 1 SM, then wider
        ' jumps, with 18 meaning unlimited.
        If TrackBar3.Value = 0 Then
            Label145.Text = "1/64 SM"
        End If
        If TrackBar3.Value = 1 Then
            Label145.Text = "1/32 SM"
        End If
        If TrackBar3.Value = 2 Then
            Label145.Text = "1/16 SM"
        End If
        If TrackBar3.Value = 3 Then
            Label145.Text = "1/8 SM"
        End If
        If TrackBar3.Value = 4 Then
            Label145.Text = "1/4 SM"
        End If
        If TrackBar3.Value = 5 Then
            Label145.Text = "1/2 SM"
        End If
        If TrackBar3.Value = 6 Then
            Label145.Text = "3/4 SM"
        End If
        If TrackBar3.Value = 7 Then
            Label145.Text = "1 SM"
        End If
        If TrackBar3.Value = 8 Then
            Label145.Text = "1-1/4 SM"
        End If
        If TrackBar3.Value = 9 Then
            Label145.Text = "1-1/2 SM"
        End If
        If TrackBar3.Value = 10 Then
            Label145.Text = "1-3/4 SM"
        End If
        If TrackBar3.Value = 11 Then
            Label145.Text = "2 SM"
        End If
        If TrackBar3.Value = 12 Then
            Label145.Text = "3 SM"
        End If
        If TrackBar3.Value = 13 Then
            Label145.Text = "5 SM"
        End If
        If TrackBar3.Value = 14 Then
            Label145.Text = "10 SM"
        End If
        If TrackBar3.Value = 15 Then
            Label145.Text = "20 SM"
        End If
        If TrackBar3.Value = 16 Then
            Label145.Text = "30 SM"
        End If
        If TrackBar3.Value = 17 Then
            Label145.Text = "40 SM"
        End If
        If TrackBar3.Value = 18 Then
            Label145.Text = "Unlimited"
        End If

    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll

        If TrackBar4.Value = 0 Then
            Label144.Text = "None"
        End If
        If TrackBar4.Value = 1 Then
            Label144.Text = "Mild"
        End If
        If TrackBar4.Value = 2 Then
            Label144.Text = "Medium"
        End If
        If TrackBar4.Value = 3 Then
            Label144.Text = "High"
        End If
        If TrackBar4.Value = 4 Then
            Label144.Text = "Extreme"
        End If

    End Sub

End Class
