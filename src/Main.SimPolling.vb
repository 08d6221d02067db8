' Runs once per Timer1 tick to exchange every offset registered with the FSUIPC connection and
' mirror the results onto the form: position, speeds, attitude, fuel, payload, radios, clocks and
' status labels. The same pass drives several counters kept in form fields: a key-file check every
' 300 ticks, one-time setup gated by firsttime, a flight-phase estimator, the countdowns
' autosituation, autosituation2 and autoappr, and the fractional cycle value that steps Pipe1 and
' Pipe2 commands one per tick. Failures are armed, counted down and applied here by writing
' offsets. Offsets written during a pass reach the simulator only on the next pass's Process call.
' A lost connection stops the timer and re-enables btnStart, other FSUIPC errors are rethrown, and
' any other exception silently ends the pass.
Imports System.Speech.Synthesis
Imports System.IO
Imports FSUIPC

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One polling pass per Timer1 tick. The steps run in a fixed order because later ones read
    ''' text written earlier in the same pass: the phase estimator parses txtIAS, txtAGL and txtALT,
    ''' the leak code reads txtINLK, txtINRK and txtCTRK, the wind label reuses gs, and the failure
    ''' banner reads Label293 before the failure block updates it. A non-FSUIPC exception anywhere
    ''' jumps to the empty final catch, so every step after the failing one is skipped until the
    ''' next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Process exchanges every registered offset in one round trip. Reads below see the
            ' values fetched now, while offsets assigned later in this pass (flaps, trim input,
            ' fuel, failure bits, Pipe1 and Pipe2) reach the simulator on the next pass's call. A
            ' FSUIPC_ERR_SENDMSG failure here goes to the catch at the end, which closes the
            ' connection and stops Timer1.
            FSUIPCConnection.Process()
            ' keycount counts passes since the last key check and is reset to 0 once it reaches
            ' 300, so the block below runs once per 300 passes.
            keycount = keycount + 1
            If keycount = 300 Then
                ' The check is skipped while Timer4 is enabled, but keycount is still reset
                ' afterwards, so a skipped check waits another full 300 passes rather than
                ' retrying on the next one.
                If Timer4.Enabled = False Then
                    Dim figuraarchivo As String = appPath + "\key.cfg"
                    If Not File.Exists(figuraarchivo) Then
                        ' The form is disabled before the message box so it can't be used while
                        ' the box is open, and Close follows once the box is dismissed.
                        Me.Enabled = False
                        MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://instructorstation.example. For support: support@instructorstation.example", "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Me.Close()
                    Else
                        Dim modalidad As StreamReader
                        Dim temporal As String
                        ' Only the second line of the file is used; the first is read into
                        ' temporal and dropped. The reader is closed before the comparison, so the
                        ' file isn't held open while a message box waits.
                        modalidad = File.OpenText(figuraarchivo)
                        temporal = modalidad.ReadLine()
                        keycfg = modalidad.ReadLine
                        modalidad.Close()
                        allkey = keycfg
                        ' The key line is cut down before the comparison: for a 20-character line,
                        ' Substring(2, 6) keeps characters 2 to 7 and Substring(10, 20 - 14) keeps
                        ' characters 10 to 15, dropping the first two, the pair at 8 and 9, and
                        ' the last four. allkey keeps the full line.
                        keycfg = allkey.Substring(2, 6) + allkey.Substring(10, allkey.Length - 4 - 10)
                        ' The trimmed text must equal the result of keycalculation() exactly; on a
                        ' mismatch the form is disabled, the message shown and the form closed, as
                        ' in the missing-file case.
                        If keycfg <> keycalculation() Then
                            Me.Enabled = False
                            MessageBox.Show("The key is incorrect. Please check your key. For support: support@instructorstation.example", "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Me.Close()
                        End If
                    End If

                End If
                keycount = 0
            End If
            ' firsttime set to 1 marks the first successful pass after connecting. The block fills
            ' the version, simulator-name and tank-capacity fields and then clears firsttime, so
            ' these fields are not refreshed again until firsttime is set back to 1.
            If firsttime = 1 Then
                Dim fsuipcsp As Short
                ' Hex gives the version's hexadecimal digits, and assigning that string to a Short
                ' reads the digits back as a decimal number. A version whose hex form is 4960
                ' becomes 4960, shown as 4.960 after dividing by 1000 with three decimals.
                fsuipcsp = Hex(fsuipcver.Value)
                ' The xpuipc branch labels the version field differently, shows xpuipcver without
                ' the hex-digit step, and sets a fixed simulator name.
                If xpuipc.Value = 1 Then
                    Label57.Text = "XPUIPC version:"
                    txtFSUIPC.Text = xpuipcver.Value.ToString
                    lbxNETWORK.Items.Add(TimeOfDay & " XPUIPC Connected !...")
                    lbxNETWORK.Items.Add(TimeOfDay & " XPUIPC version: " & txtFSUIPC.Text)
                    txtMSFS.Text = "X-PLANE"
                Else
                    Label57.Text = "FSUIPC version:"
                    txtFSUIPC.Text = (fsuipcsp / 1000).ToString("f3")
                    lbxNETWORK.Items.Add(TimeOfDay & " FSUIPC Connected !...")
                    lbxNETWORK.Items.Add(TimeOfDay & " FSUIPC version: " & txtFSUIPC.Text)
                    ' msfsver values 6 through 10 each choose one simulator name for txtMSFS; any
                    ' other value leaves txtMSFS with the text it already had.
                    If msfsver.Value = 6 Then
                        txtMSFS.Text = "FS2002"
                    End If
                    If msfsver.Value = 7 Then
                        txtMSFS.Text = "FS2004"
                    End If
                    ' Value 8 sets a name only when the version text just built isn't "5.000";
                    ' with that version and msfsver 8, txtMSFS is left unchanged.
                    If msfsver.Value = 8 And txtFSUIPC.Text <> "5.000" Then
                        txtMSFS.Text = "FSX"
                    End If
                    If msfsver.Value = 9 Then
                        txtMSFS.Text = "ESP"
                    End If
                    If msfsver.Value = 10 Then
                        txtMSFS.Text = "Prepar3D"
                    End If
                End If

                Dim widefssp As Short
                ' widefsver goes through the same hex-digits-as-decimal step, so a value whose hex
                ' form is 6780 shows as 6.780.
                widefssp = Hex(widefsver.Value)
                txtWIDEFS.Text = (widefssp / 1000).ToString("f3")
                ' Clearing autostart here stops any pending start-up sequence, and clearing
                ' firsttime keeps this block from running on the following passes.
                firsttime = 0
                autostart = 0
                lbxNETWORK.Items.Add(TimeOfDay & " WIDEFS version: " & txtWIDEFS.Text)
                lbxNETWORK.Items.Add(TimeOfDay & " Flight Sim version: " & txtMSFS.Text)
                ' The test compares txtMSFS with the name set for msfsver 8, so it holds only when
                ' that name was written above under its version condition.
                If txtMSFS.Text = "FSX" Then
                    txtelevtrimIN.Text = 2
                End If
                ' Capacities are shown in the unit chosen by the radio buttons: capacity ×
                ' fuelweight / 256, then × 0.4536 (the pound-to-kilogram factor) for
                ' RadioButton14, unscaled for RadioButton15, and divided by TextBox55 for
                ' RadioButton16. For example, capacity 1000 with fuelweight 1536 gives 1000 × 1536
                ' / 256 = 6000, shown as 2,722 under RadioButton14. With none of the three
                ' checked, the capacity fields keep their old text.
                If RadioButton14.Checked Then
                    txtOUTLcap.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
                    txtINLcap.Text = ((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
                    txtCTRcap.Text = ((capctrfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
                    txtINRcap.Text = ((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
                    txtOUTRcap.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
                Else
                    If RadioButton15.Checked Then
                        txtOUTLcap.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256).ToString("n0")
                        txtINLcap.Text = ((capleftfuel.Value * fuelweight.Value) / 256).ToString("n0")
                        txtCTRcap.Text = ((capctrfuel.Value * fuelweight.Value) / 256).ToString("n0")
                        txtINRcap.Text = ((caprightfuel.Value * fuelweight.Value) / 256).ToString("n0")
                        txtOUTRcap.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256).ToString("n0")
                    Else
                        If RadioButton16.Checked Then
                            Try
                                ' TextBox55 text is converted to a number for the division. Text
                                ' that doesn't convert throws, and this inner catch leaves the
                                ' remaining capacity fields unchanged instead of ending the pass.
                                txtOUTLcap.Text = (((capleftoutfuel.Value * fuelweight.Value) / 256) / TextBox55.Text).ToString("n0")
                                txtINLcap.Text = (((capleftfuel.Value * fuelweight.Value) / 256) / TextBox55.Text).ToString("n0")
                                txtCTRcap.Text = (((capctrfuel.Value * fuelweight.Value) / 256) / TextBox55.Text).ToString("n0")
                                txtINRcap.Text = (((caprightfuel.Value * fuelweight.Value) / 256) / TextBox55.Text).ToString("n0")
                                txtOUTRcap.Text = (((caprightoutfuel.Value * fuelweight.Value) / 256) / TextBox55.Text).ToString("n0")
                            Catch ex As Exception

                            End Try

                        End If
                    End If
                End If




            End If
            ' Reaching this point means Process succeeded, so the status is set to connected on
            ' each such pass. This also replaces the lost-connection message once polling runs
            ' again.
            Label13.Text = "FSUIPC Status: Connected !"
            Label13.ForeColor = Color.Chartreuse



            ' Bit 1 of widefsflag chooses the status text; the inner test is the opposite of the
            ' outer one, so exactly one of the two texts is applied.
            If widefsflag.Value(1) = False Then
                Labelwidefs.Text = "WIDEFS Status: Waiting for connections..."
                Labelwidefs.ForeColor = Color.Red
            Else
                If widefsflag.Value(1) = True Then
                    Labelwidefs.Text = "WIDEFS Status: Connected"
                    Labelwidefs.ForeColor = Color.LightGreen
                End If
            End If
            ' Add-on version fields are copied as raw offset values on every pass, without the
            ' hex-digit conversion used for the FSUIPC version.
            txtPMSYSver.Text = pmSystemsver.Value
            txtMCDUver.Text = mcduver.Value
            txtFCUver.Text = fcuver.Value
            txtGCver.Text = gcver.Value
            txtPMSNDSver.Text = pmSoundsver.Value

            ' A pause indicator of 1 shows Labelpause and turns the whole form background red; any
            ' other value restores black.
            If pauseind.Value = 1 Then
                Labelpause.Visible = True
                Me.BackColor = Color.Firebrick    'simulator is paused
            Else
                Labelpause.Visible = False
                Me.BackColor = Color.Black
            End If
            If freeze = 1 Then
                ' While freeze is 1, 255 is written to fltfreeze on every pass, so it is sent
                ' again with each Process call.
                fltfreeze.Value = 255
                Label224.Visible = True
            Else
                Label224.Visible = False
            End If
            If slewind.Value = 1 Then
                SlewLabel.Visible = True    'simulator is under slew mode
            Else
                SlewLabel.Visible = False
            End If
            Dim fps As Double
            ' 32768 divided by the framerate offset gives frames per second, so a raw 1024 shows
            ' 32.0. VB's / operator divides as Double, so a zero framerate gives Infinity instead
            ' of throwing.
            fps = 32768 / framerate.Value
            txtFPS.Text = fps.ToString("f1")
            If chkFOqnh.Checked = True Then
                ' With chkFOqnh ticked, qnhfo is overwritten with qnhcapt on every pass, and 151
                ' is written to fcuinterface on each pass where bit 9 of nddispmodes is set.
                qnhfo.Value = qnhcapt.Value     'use Captain Pilot QNH in FlightOne
                If nddispmodes.Value(9) = True Then
                    fcuinterface.Value = 151    'select the QNH IN HPA mode in FlightOne
                End If
            End If
            Dim a, v, y, q, z As Double
            Dim w, j, m As Single
            Dim s, t, i, p As Double
            ' aas, alt and gs are Short, so the Double expressions assigned to them are rounded to
            ' whole degrees, with halves going to the even neighbour, before any wrap-around
            ' arithmetic.
            Dim aas, alt, gs As Short
            ' This program cannot handle daylight savings/std time changes
            Dim fsy As Short = BitConverter.ToInt16(fsLocalDateTime.Value, 8)
            Dim fdy As Short = BitConverter.ToInt16(fsLocalDateTime.Value, 6)
            Dim FSlocal As DateTime = New DateTime(fsy, 1, 1, fsLocalDateTime.Value(0), fsLocalDateTime.Value(1), fsLocalDateTime.Value(2))
            ' The date starts on 1 January of that year and moves forward by day-of-year minus 1
            ' days, so day 1 stays on 1 January, day 32 lands on 1 February, and day 60 lands on
            ' 29 February in a leap year and 1 March otherwise.
            Dim ts As TimeSpan = New TimeSpan((fdy - 1), 0, 0, 0)
            Dim res As DateTime = FSlocal.Add(ts)
            txtFSDateTime.Text = res.ToString("dddd, MMMM dd yyyy HH:mm:ss")
            TextBox113.Text = txtFSDateTime.Text
            TimeNow = Date.Now
            UTCtime = Date.UtcNow
            ' System local time, system UTC and simulator zulu time are shown side by side, each
            ' with two-digit fields; the simulator seconds come from fssecond.
            txtSYSDateTime.Text = TimeNow.Date & " " & TimeNow.Hour.ToString("d2") & ":" & TimeNow.Minute.ToString("d2") & ":" & TimeNow.Second.ToString("d2")
            txtUTCDateTime.Text = UTCtime.Hour.ToString("d2") & ":" & UTCtime.Minute.ToString("d2") & ":" & UTCtime.Second.ToString("d2")
            txtFSUTCDateTime.Text = fszuluhour.Value.ToString("d2") & ":" & fszuluminute.Value.ToString("d2") & ":" & fssecond.Value.ToString("d2")

            If CheckBox16.Checked = True Then
                ' With CheckBox16 ticked, the flap lever value is corrected in two cases. Fix
                ' drops fractions, so the tests match 3276 and 6553. The 26880 threshold is 210 on
                ' the airSpeed / 128 scale used for txtIAS, so the second correction happens only
                ' in the air at 210 or more.
                If aog.Value = 1 And Fix(flapscontrol.Value) = Fix(3276.6) Then
                    flapscontrol.Value = 6553 'reset Flaps to 1 (they get 0 after reload)
                End If
                If aog.Value = False And Fix(flapscontrol.Value) = Fix(6553.2) And airSpeed.Value >= 26880 Then
                    flapscontrol.Value = 3277 'reset Flaps to 0 (they get 1 after arming takeoff config)
                End If
            End If
            ' departed becomes 1 on any pass where the on-ground flag is false. In this handler it
            ' is cleared only by the trim logic below, so it records that the aircraft has been
            ' airborne since the last trim reset.
            If aog.Value = False Then
                departed = 1
            End If
            If CheckBox17.Checked = True Then
                ' On the ground with departed set and pitch at −2 degrees or more on the 360 /
                ' 2^32 scale, each pass writes 96% of the current elevtrim reading to elevtriminp,
                ' so a reading of 5000 is written back as 4800. Once the reading is within 0.3 of
                ' zero on the elevtrim / 1742.87234 scale, 0 is written and departed is cleared,
                ' which ends this step.
                If aog.Value = 1 And departed = 1 And (pitch.Value * 360D / &H100000000) >= -2 Then
                    'at takeoff
                    elevtriminp.Value = elevtrim.Value * 0.96
                    If Math.Abs(elevtrim.Value / 1742.87234) <= 0.3 Then
                        departed = 0
                        elevtriminp.Value = 0
                    End If
                End If
            End If
            ' Button26_Click runs once per airborne phase. The trigger needs departed set and
            ' autolog at 0, and setting autolog to 1 stops repeats; nothing in this handler clears
            ' autolog. The height test subtracts ground elevation galti / 256 from alti, both
            ' divided by 0.3048, and fires at 3500 or lower.
            If departed = 1 And autolog = 0 And CheckBox15.Checked = True And ((alti.Value / 0.3048D) - (galti.Value / 256 / 0.3048)) <= 3500 Then
                autolog = 1
                Button26_Click(sender, e)
            End If

            ' airSpeed and tairSpeed are scaled by 1/128. Ground speed is gndspeed / 65536 × 1.94,
            ' from metres per second to knots. Vertical speed is vertspeed / 256 × 60 × 3.28084: a
            ' vertspeed of 1280 is 5 m/s, or 300 m/min, shown as 984.
            a = airSpeed.Value / 128
            txtIAS.Text = a.ToString("f0")
            y = tairSpeed.Value / 128
            txtTAS.Text = y.ToString("f0")
            q = (gndspeed.Value / &H10000) * 1.94
            txtGS.Text = q.ToString("f0")
            z = (vertspeed.Value / 256) * 60 * 3.28084
            txtVS.Text = z.ToString("n0")

            If aog.Value = False Then
                landed = 0
            End If
            ' Latitude in degrees is raw × 90 / (10001750 × 2^32), so a raw value of 10001750 ×
            ' 2^32 gives 90. The hemisphere letter is chosen from the sign before the value is
            ' made positive.
            s = latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0)
            If s >= 0 Then
                Label78.Text = "N"
            Else
                Label78.Text = "S"
            End If
            If s < 0 Then
                ' Fix truncates toward zero, so −33.5 shows as 33 with the S letter. After the
                ' sign flip, the fraction 0.5 gives 30.00 minutes.
                txtLAT.Text = (Fix(s) * -1).ToString("f0")
                s = s * -1
            Else
                txtLAT.Text = (Fix(s)).ToString("f0")
            End If
            txtLAT1.Text = ((s - Fix(s)) * 60).ToString("f2")


            ' Longitude is raw × 360 / 2^64, so a raw value of 2^62 is 90 east and −2^62 is 90
            ' west. Degrees and minutes are split the same way as latitude.
            t = longitude.Value * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0)
            If t >= 0 Then
                Label79.Text = "E"
            Else
                Label79.Text = "W"
            End If
            If t < 0 Then
                txtLONG.Text = (Fix(t) * -1).ToString("f0")
                t = t * -1
            Else
                txtLONG.Text = (Fix(t)).ToString("f0")
            End If
            txtLONG1.Text = ((t - Fix(t)) * 60).ToString("f2")

            ' alti / 0.3048 is shown in feet, so 3048 shows as 10,000. txtAGL subtracts galti /
            ' 256 / 0.3048 from that. The "n0" format adds group separators, which the phase
            ' estimator strips again.
            i = (alti.Value / 0.3048D)
            txtALT.Text = i.ToString("n0")
            p = (galti.Value / 256 / 0.3048)
            txtAGL.Text = (i - p).ToString("n0")
            ' Pitch, bank and heading are raw × 360 / 2^32 degrees, so 2^30 is 90. The D suffix
            ' makes the arithmetic Decimal, so multiplying by 360 doesn't overflow the integer
            ' range.
            w = (pitch.Value * 360D / &H100000000)
            txtPITCH.Text = w.ToString("f1")
            j = (bank.Value * 360D / &H100000000)
            txtBANK.Text = j.ToString("f1")
            aas = (heading.Value * 360D / &H100000000)
            ' A negative true heading gets 360 added, so −10 becomes 350, shown with three digits
            ' by the "000" format.
            If aas < 0 Then
                aas = 360 + aas
            End If
            txtHDG.Text = aas.ToString("000")
            ' gs is the magnetic variation in degrees, raw × 360 / 65536, rounded by the Short
            ' conversion: 182 gives 0.9998, stored as 1. alt is true heading minus gs, wrapped
            ' below 0: heading 5 with variation 10 gives −5, shown as 355. gs is reused later for
            ' the wind direction.
            gs = (magvar.Value * 360 / &H10000)
            alt = aas - gs
            If alt < 0 Then
                alt = alt + 360
            End If
            txtMHDG.Text = alt.ToString("000")

            ' This uses the same divisor as the trim test above, so txtelevtrim shows the number
            ' that test compares with 0.3.
            m = (elevtrim.Value / 1742.87234)
            txtelevtrim.Text = m.ToString("f1")
            ' Sideslip is read in radians and shown in whole degrees.
            v = (sideslip.Value * 180 / Math.PI)
            txtSS.Text = v.ToString("f0")
            txtENG1N1.Text = eng1n1.Value.ToString("f1")
            txtENG2N1.Text = eng2n1.Value.ToString("f1")
            txtENG3N1.Text = eng3n1.Value.ToString("f1")
            txtENG4N1.Text = eng4n1.Value.ToString("f1")
            txtENG1N2.Text = eng1n2.Value.ToString("f1")
            txtENG2N2.Text = eng2n2.Value.ToString("f1")
            txtENG3N2.Text = eng3n2.Value.ToString("f1")
            txtENG4N2.Text = eng4n2.Value.ToString("f1")
            ' gforce / 625 gives the displayed load factor, so 625 reads 1.0 and 1250 reads 2.0.
            txtgforce.Text = (gforce.Value / 625).ToString("f1")
            txtClnStll.Text = (cleanstall.Value * 0.592484).ToString("f0")
            txtFFStll.Text = (FFstall.Value * 0.592484).ToString("f0")
            eng1RPM.Text = engine1.Value.ToString("f0")
            eng2RPM.Text = engine2.Value.ToString("f0")
            eng3RPM.Text = engine3.Value.ToString("f0")
            eng4RPM.Text = engine4.Value.ToString("f0")
            ' Manifold values are divided by 1024 and shown with one decimal; only engines 1 and 2
            ' have these fields.
            eng1man.Text = (engine1man.Value / 1024).ToString("f1")
            eng2man.Text = (engine2man.Value / 1024).ToString("f1")
            ' Phase estimation runs only when txtIAS and txtAGL hold numbers rather than the dash
            ' placeholders.
            If txtIAS.Text <> "---" And txtAGL.Text <> "--,---" Then
                Dim as1, as2, as3 As String
                Dim txt, txt1, txt2 As Integer
                as1 = txtIAS.Text
                ' Deleting both comma and period turns the displayed text back into an integer,
                ' whichever group separator the "n0" format used: "12,345" and "12.345" both give
                ' 12345. txtIAS uses "f0", so it has no separator to remove.
                as1 = as1.Replace(",", "")
                as1 = as1.Replace(".", "")
                txt = Convert.ToInt32(as1)
                as2 = txtAGL.Text
                as2 = as2.Replace(",", "")
                as2 = as2.Replace(".", "")
                txt1 = Convert.ToInt32(as2)

                as3 = txtALT.Text
                as3 = as3.Replace(",", "")
                as3 = as3.Replace(".", "")
                txt2 = Convert.ToInt32(as3)
                ' avgALT is a running average: on each pass it becomes (avgALT + current altitude)
                ' / 2, giving the newest reading half the weight. avgint counts 20 such blends,
                ' and on the 21st pass the average restarts from the raw altitude. Both inner
                ' branches blend the same way.
                If avgint <= 20 Then
                    If avgint = 1 Then
                        avgALT = (avgALT + txt2) / 2
                    Else
                        avgALT = (avgALT + txt2) / 2
                    End If
                    avgint = avgint + 1
                Else
                    avgint = 1
                    avgALT = txt2
                End If
                Label344.Text = avgALT
                ' Phases come from IAS against TextBox93 and AGL against TextBox95. IAS 0 is IDLE
                ' and anything below TextBox93 is TAXI. Above TextBox93 and below TextBox95, the
                ' previous label decides: after TAXI or Take-Off it stays Take-Off, and otherwise
                ' it becomes APP and LDG. IAS exactly equal to TextBox93 falls through to the
                ' airborne tests. CInt converts the TextBox values on every test, so a non-numeric
                ' entry throws and ends the pass.
                If txt = 0 Then
                    Label340.Text = "IDLE"
                Else
                    If txt < CInt(TextBox93.Text) Then
                        Label340.Text = "TAXI"
                    Else
                        If txt > CInt(TextBox93.Text) And txt1 < CInt(TextBox95.Text) Then
                            If Label340.Text = "TAXI" Or Label340.Text = "Take-Off" Then
                                Label340.Text = "Take-Off"
                            Else
                                Label340.Text = "APP and LDG"
                            End If

                        Else
                            ' Above TextBox97 in IAS and TextBox95 in AGL, three counters track
                            ' climb, level flight and descent against avgALT. A phase is shown
                            ' once its counter reaches TextBox100. If more than one counter
                            ' qualifies in the same pass, the last test wins, so DESCENT overrides
                            ' CRUISE and CRUISE overrides CLIMB.
                            If txt > CInt(TextBox97.Text) And txt1 > CInt(TextBox95.Text) Then
                                ' These labels show the counters as they stood before this pass
                                ' updates them.
                                Label341.Text = phasetime
                                Label342.Text = phaseCtime
                                Label343.Text = phaseDtime
                                ' The climb counter grows by 2 on each pass where the altitude is
                                ' at least 1 above avgALT and resets to 0 otherwise, so with
                                ' TextBox100 at 10, CLIMB appears after 5 consecutive rising
                                ' passes.
                                If txt2 >= (avgALT + 1) Then
                                    phaseCtime = phaseCtime + 2
                                Else
                                    phaseCtime = 0
                                End If
                                If txt > CInt(TextBox97.Text) And phaseCtime >= CInt(TextBox100.Text) Then
                                    Label340.Text = "CLIMB"
                                    ' The other two counters are cleared only on the pass where
                                    ' this counter equals exactly 10, which is the first pass it
                                    ' reaches 10 in steps of 2 from 0.
                                    If phaseCtime = 10 Then
                                        phasetime = 0
                                        phaseDtime = 0
                                    End If
                                End If
                                ' The level counter grows by 0.5 while the altitude stays strictly
                                ' within 2 of avgALT, so with TextBox100 at 10, CRUISE needs 20
                                ' steady passes, four times as many as CLIMB or DESCENT.
                                If txt2 < (avgALT + 2) And txt2 > (avgALT - 2) Then
                                    phasetime = phasetime + 0.5
                                Else
                                    phasetime = 0
                                End If
                                If txt > CInt(TextBox97.Text) And phasetime >= CInt(TextBox100.Text) Then
                                    Label340.Text = "CRUISE"
                                    If phasetime = 10 Then
                                        phaseCtime = 0
                                        phaseDtime = 0
                                    End If
                                End If
                                ' The descent counter mirrors the climb counter: it adds 2 while
                                ' the altitude is at least 1 below avgALT and resets to 0
                                ' otherwise.
                                If txt2 <= (avgALT - 1) Then
                                    phaseDtime = phaseDtime + 2
                                Else
                                    phaseDtime = 0
                                End If
                                If txt > CInt(TextBox97.Text) And phaseDtime >= CInt(TextBox100.Text) Then
                                    Label340.Text = "DESCENT"
                                    If phaseDtime = 10 Then
                                        phasetime = 0
                                        phaseCtime = 0
                                    End If
                                End If
                            End If
                        End If

                    End If

                End If

                ' ALTprev keeps this pass's parsed altitude for use after this pass.
                ALTprev = txt2

            End If
            ' autosituation counts down by 200 per pass while above 1 and acts when it hits exact
            ' values. From 20001 it ticks CheckBox18 at once, calls Button38 after 25 passes
            ' (15001), Button37 after 50 and Button40 after 75, and reaches 1 after 100 passes. A
            ' start value not of the form 200k + 1 never hits these marks and stops at 1 or below
            ' without firing them.
            If autosituation > 1 Then
                Label2.Visible = True
                If autosituation = 20001 Then
                    CheckBox18.Checked = True
                End If

                If autosituation = 15001 Then
                    Button38_Click(sender, e)
                End If
                If autosituation = 10001 Then
                    Button37_Click(sender, e)
                End If
                If autosituation = 5001 Then
                    Button40_Click(sender, e)
                End If
                autosituation = autosituation - 200
            End If
            ' This is the end of the countdown: Button20_Click runs once, and setting the counter
            ' to 0 prevents a repeat.
            If autosituation = 1 Then
                autosituation = 0
                Button20_Click(sender, e)
            End If

            ' autostart drives start-up sequences for three panels and a general one. A box is
            ' checked only once it is visible, and visibility is recomputed later in this pass
            ' from the previous box and from simulator bits, so a sequence moves forward over
            ' several passes. When both engines exceed the N1 threshold, the sequence ends; if
            ' autoappr is 1, the follow-up buttons run and the hidden controls are shown again.
            If autostart = 1 Then

                If gbxPMSYSTEMSa320.Visible Then

                    chkBAT.Checked = True
                    If chkSU.Visible Then
                        chkSU.Checked = True
                    End If
                    If chkAPU.Visible Then
                        chkAPU.Checked = True
                    End If
                    If chkENG.Visible Then
                        chkENG.Checked = True
                    End If
                    If chkENG.Checked = True Then
                        ' On this panel, N1 above 10 on engines 1 and 2 ends the sequence.
                        If eng1n1.Value > 10 And eng2n1.Value > 10 Then
                            autostart = 0
                            If autoappr = 1 Then
                                Button2_Click(sender, e)
                                Button14_Click(sender, e)
                                Button2.Visible = True
                                Button10.Visible = True
                                Button14.Visible = True
                                Button20.Visible = True
                                Label77.Visible = False
                                autoappr = 0
                                btnCANCEL.Visible = False
                                If autosituation2 = 1 Then
                                    ' autosituation2 going from 1 to 2002 starts the countdown
                                    ' below, which calls Button2_Click again ten passes after this
                                    ' one.
                                    autosituation2 = 2002
                                End If
                            End If
                        End If
                    End If
                End If
                ' The start737 panel uses an N1 threshold of 15 and checks the battery, APU, SU
                ' and engine boxes in that order as each becomes visible.
                If start737.Visible = True Then
                    chkBat737.Checked = True
                    If ChkAPU737.Visible Then
                        ChkAPU737.Checked = True
                    End If
                    If ChkSU737.Visible Then
                        ChkSU737.Checked = True
                    End If
                    If ChkENG737.Visible Then
                        ChkENG737.Checked = True
                    End If
                    If ChkENG737.Checked = True Then
                        If eng1n1.Value > 15 And eng2n1.Value > 15 Then
                            autostart = 0
                            If autoappr = 1 Then
                                Button2_Click(sender, e)
                                Button14_Click(sender, e)
                                Button2.Visible = True
                                Button10.Visible = True
                                Button14.Visible = True
                                Button20.Visible = True
                                Label77.Visible = False
                                autoappr = 0
                                btnCANCEL.Visible = False
                                If autosituation2 = 1 Then
                                    autosituation2 = 2002
                                End If
                            End If
                        End If
                    End If
                End If
                If startAST.Visible = True Then
                    ' These boxes are ticked only while cycle is 0, so no box changes while a Pipe
                    ' command sequence from the cycle state machine is still running.
                    If chkBATast.Checked = False And cycle = 0 Then
                        chkBATast.Checked = True
                    End If
                    If chkSUast.Visible = True And cycle = 0 Then
                        chkSUast.Checked = True
                    End If
                    If chkAPUast.Visible = True And cycle = 0 Then
                        chkAPUast.Checked = True
                    End If
                    If chkENGast.Visible = True And cycle = 0 Then
                        chkENGast.Checked = True
                    End If
                    If chkENGast.Checked = True Then
                        If eng1n1.Value > 10 And eng2n1.Value > 10 Then
                            autostart = 0
                            If autoappr = 1 Then
                                Button2_Click(sender, e)
                                Button14_Click(sender, e)
                                Button2.Visible = True
                                Button10.Visible = True
                                Button14.Visible = True
                                Button20.Visible = True
                                Label77.Visible = False
                                autoappr = 0
                                btnCANCEL.Visible = False
                                If autosituation2 = 1 Then
                                    autosituation2 = 2002
                                End If
                            End If
                        End If
                    End If
                End If
                If gbxGENERALSU.Visible Then
                    ' The general start-up runs btnSUgeneral_Click once and then uses autoappr as
                    ' a countdown from 20001 in steps of 200. After 100 passes, counting this one,
                    ' it reaches 1; then Button2 and Button55 run, the hidden buttons come back
                    ' and autostart is cleared.
                    If firstgeneralSU = 1 Then
                        btnSUgeneral_Click(sender, e)
                        firstgeneralSU = 0
                        autoappr = 20001
                    End If
                    autoappr = autoappr - 200
                    If autoappr = 1 Then
                        autostart = 0
                        Button2_Click(sender, e)
                        Button55_Click(sender, e)
                        Button2.Visible = True
                        Button10.Visible = True
                        Button14.Visible = True
                        Button20.Visible = True
                        ButtonGeneralSU.Visible = True
                        Label77.Visible = False
                        autoappr = 0
                        btnCANCEL.Visible = False
                        If autosituation2 = 1 Then
                            autosituation2 = 2002
                        End If
                    End If
                End If
            End If
            ' autosituation2 counts down by 200 from 2002 to 2 over ten passes; at exactly 2,
            ' Button2_Click runs once and the counter becomes 0. Values of 0 and 1 are left alone
            ' here.
            If autosituation2 > 2 Then
                autosituation2 = autosituation2 - 200
            Else
                If autosituation2 = 2 Then
                    Button2_Click(sender, e)
                    autosituation2 = 0
                End If
            End If
            If timesituation = 1 Then
                ' timesituation copies a stored "HH:mm" text into the simulator's zulu clock: for
                ' "14:35", Remove(2) gives hour "14" and Substring(3, 2) gives minute "35".
                ' Seconds come from the PC clock read earlier in this pass, and Label2 is hidden
                ' once the time is written.
                fszuluminute.Value = tiempoutc.Substring(3, 2)
                fssecond.Value = TimeNow.Second
                fszuluhour.Value = tiempoutc.Remove(2)
                timesituation = 0
                Label2.Visible = False
            End If

            ' This is the visibility chain for the chkBAT panel: chkSU appears once chkBAT is
            ' checked, and chkAPU and chkENG follow bits 2 and 1 of apucontrol. The autostart code
            ' above relies on it, because it checks a box only when that box is visible.
            If chkBAT.Checked = True Then
                chkSU.Visible = True
            Else
                chkSU.Visible = False
            End If
            If apucontrol.Value(2) = True Then
                chkAPU.Visible = True
            Else
                chkAPU.Visible = False
            End If
            If apucontrol.Value(1) = True Then
                chkENG.Visible = True
            Else
                chkENG.Visible = False
            End If
            ' lblSystems shows once chkENG is ticked and both N1 values exceed 10.
            If chkENG.Checked = True And eng1n1.Value > 10 And eng2n1.Value > 10 Then
                lblSystems.Visible = True
            Else
                lblSystems.Visible = False
            End If

            ' For the start737 panel, ChkAPU737 appears once the battery box is ticked, ChkSU737
            ' follows bit 7 of apucontrol, and ChkENG737 appears once ChkSU737 is ticked.
            If chkBat737.Checked = True Then
                ChkAPU737.Visible = True
            Else
                ChkAPU737.Visible = False
            End If
            If apucontrol.Value(7) = True Then
                ChkSU737.Visible = True
            Else
                ChkSU737.Visible = False
            End If
            If ChkSU737.Checked = True Then
                ChkENG737.Visible = True
            Else
                ChkENG737.Visible = False
            End If
            ' With ChkENG737 ticked and engines above 15 N1, gen1 and gen2 receive 2 once: bit 1
            ' of yawspoil737 is set in the same step, and the write repeats only if that bit reads
            ' 0 again.
            If ChkENG737.Checked = True And eng1n1.Value > 15 And eng2n1.Value > 15 Then
                lblpmSystems737.Visible = True
                If yawspoil737.Value(1) = 0 Then
                    gen1.Value = 2
                    gen2.Value = 2
                    yawspoil737.Value(1) = 1
                End If
            Else
                lblpmSystems737.Visible = False
            End If


            ' The chkBATast panel chain works the same way: chkSUast appears after the battery
            ' box, and chkAPUast and chkENGast follow bits 3 and 2 of astlts5.
            If chkBATast.Checked = True Then
                chkSUast.Visible = True
            Else
                chkSUast.Visible = False
            End If
            If astlts5.Value(3) = True Then
                chkAPUast.Visible = True
            Else
                chkAPUast.Visible = False
            End If
            If astlts5.Value(2) = True Then
                chkENGast.Visible = True
            Else
                chkENGast.Visible = False
            End If
            If chkENGast.Checked = True And eng1n1.Value > 10 And eng2n1.Value > 10 Then
                lblAST.Visible = True
            Else
                lblAST.Visible = False
            End If

            'start cycle
            If cycle <> 0 Then
                ' cycle is a fractional step number, and each range below owns one sequence: 1 to
                ' 2 for the battery, 2.5 to 71 for the SU panel, 72 to 74 for the APU, 75 to 77
                ' for the engines and 78 to 84 for a fixed Pipe2 series. Each pass performs one
                ' step and moves cycle to the next value within the same range, so at most one
                ' block acts per pass.
                If cycle > 0 And cycle <= 2 Then
                    ' The battery sequence takes three passes: at 1 it sends one code of a pair
                    ' chosen by chkBATast, at 1.5 it only advances, and at 2 it sends a second
                    ' code chosen the same way and returns to 0.
                    If cycle = 1 Then
                        Pipe1.Value = IIf(chkBATast.Checked = True, &HA, &HB)
                        cycle = 1.5
                    Else
                        If cycle = 1.5 Then
                            cycle = cycle + 0.5
                        Else
                            Pipe1.Value = IIf(chkBATast.Checked = True, 13, 14)
                            cycle = 0
                        End If

                    End If
                End If

                If cycle > 2 And cycle <= 71 Then
                    ' From 2.5, the SU sequence sends a command at 2.5, at 3 and at every odd
                    ' value from 5 to 71, and uses the even values as one-pass gaps: 36 commands
                    ' over 70 passes. Each send picks one of two codes from chkSUast as it is on
                    ' that pass, so toggling the box mid-sequence changes the remaining commands.
                    ' Case 71 returns cycle to 0.
                    Select Case cycle
                        Case 2.5
                            'press SU start button

                            Pipe1.Value = IIf(chkSUast.Checked = True, &HBF, &HBE)
                            cycle = cycle + 0.5
                        Case 3
                            'release the SU start button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &HC2, &HC1)
                            cycle = cycle + 1
                        Case 4
                            cycle = cycle + 1
                        Case 5
                            'push SU hyd pump button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &HC5, &HC4)
                            cycle = cycle + 1
                        Case 6
                            cycle = cycle + 1
                        Case 7
                            'push SU fuel pump 1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H8D, &H8E)
                            cycle = cycle + 1
                        Case 8
                            cycle = cycle + 1
                        Case 9
                            'push SU fuel pump 2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H90, &H91)
                            cycle = cycle + 1
                        Case 10
                            cycle = cycle + 1
                        Case 11
                            'push SU gen1 button

                            Pipe1.Value = IIf(chkSUast.Checked = True, &H93, &H94)
                            cycle = cycle + 1
                        Case 12
                            cycle = cycle + 1
                        Case 13
                            'push SU gen2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H96, &H97)
                            cycle = cycle + 1
                        Case 14
                            cycle = cycle + 1
                        Case 15
                            'push SU pack1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H99, &H9A)
                            cycle = cycle + 1
                        Case 16
                            cycle = cycle + 1
                        Case 17
                            'push SU pack2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H9C, &H9D)
                            cycle = cycle + 1
                        Case 18
                            cycle = cycle + 1
                        Case 19
                            'push AFT fuel pump 1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H9F, &HA0)
                            cycle = cycle + 1
                        Case 20
                            cycle = cycle + 1
                        Case 21
                            'push AUTO throttle button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H39, &H3A)
                            cycle = cycle + 1
                        Case 22
                            cycle = cycle + 1
                        Case 23
                            'set 10% N1 on engine1
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H3C, &H3D)
                            cycle = cycle + 1
                        Case 24
                            cycle = cycle + 1
                        Case 25
                            'set 10% N1 on engine2
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H3F, &H40)
                            cycle = cycle + 1
                        Case 26
                            cycle = cycle + 1
                        Case 27
                            'push Toliss check button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H42, &H43)
                            cycle = cycle + 1
                        Case 28
                            cycle = cycle + 1
                        Case 29
                            'push Oxygen button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H54, &H55)
                            cycle = cycle + 1
                        Case 30
                            cycle = cycle + 1
                        Case 31
                            'push NAV & IRS1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H57, &H58)
                            cycle = cycle + 1
                        Case 32
                            cycle = cycle + 1
                        Case 33
                            'push NAV & IRS2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H5A, &H5B)
                            cycle = cycle + 1
                        Case 34
                            cycle = cycle + 1
                        Case 35
                            'push NAV & IRS3 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H5D, &H5E)
                            cycle = cycle + 1
                        Case 36
                            cycle = cycle + 1
                        Case 37
                            'push Mcdu1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H60, &H61)
                            cycle = cycle + 1
                        Case 38
                            cycle = cycle + 1
                        Case 39
                            'push Mcdu2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H63, &H64)
                            cycle = cycle + 1
                        Case 40
                            cycle = cycle + 1
                        Case 41
                            'push ND switching capt. button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H66, &H67)
                            cycle = cycle + 1
                        Case 42
                            cycle = cycle + 1
                        Case 43
                            'push ND switching fo button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H7, &H8)
                            cycle = cycle + 1
                        Case 44
                            cycle = cycle + 1
                        Case 45
                            'push SU fuel pump 3 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H10, &H11)
                            cycle = cycle + 1
                        Case 46
                            cycle = cycle + 1
                        Case 47
                            'push SU fuel pump 4 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H13, &H14)
                            cycle = cycle + 1
                        Case 48
                            cycle = cycle + 1
                        Case 49
                            'push center fuel pump 1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H16, &H17)
                            cycle = cycle + 1
                        Case 50
                            cycle = cycle + 1
                        Case 51
                            'push center fuel pump 2 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H29, &H2A)
                            cycle = cycle + 1
                        Case 52
                            cycle = cycle + 1
                        Case 53
                            'push SU pack1 button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H48, &H49)
                            cycle = cycle + 1
                        Case 54
                            cycle = cycle + 1
                        Case 55
                            'push SU gen3 & APU gen button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H4B, &H4C)
                            cycle = cycle + 1
                        Case 56
                            cycle = cycle + 1
                        Case 57
                            'push ND T.O.config button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &HE7, &HE8)
                            cycle = cycle + 1
                        Case 58
                            cycle = cycle + 1
                        Case 59
                            'push SU park brake button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H2C, &H2D)
                            cycle = cycle + 1
                        Case 60
                            cycle = cycle + 1
                        Case 61
                            'push anti skid button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H2F, &H30)
                            cycle = cycle + 1
                        Case 62
                            cycle = cycle + 1
                        Case 63
                            'push Auto brake button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H32, &H33)
                            cycle = cycle + 1
                        Case 64
                            cycle = cycle + 1
                        Case 65
                            'push ND T.O.config button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H35, &H37)
                            cycle = cycle + 1
                        Case 66
                            cycle = cycle + 1
                        Case 67
                            'push source capt. button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H4F, &H4D)
                            cycle = cycle + 1
                        Case 68
                            cycle = cycle + 1
                        Case 69
                            'push source fo button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H52, &H51)
                            cycle = cycle + 1
                        Case 70
                            cycle = cycle + 1
                        Case 71
                            'push ND T.O.config button
                            Pipe1.Value = IIf(chkSUast.Checked = True, &H22, &H23)
                            cycle = 0
                    End Select
                End If
                ' The APU steps run only while chkAPUast is checked; while it is unchecked, a
                ' cycle value from 72 to 74 is not advanced. 72 waits one pass, 73 sends &H25, and
                ' 74 sends a Pipe2 code chosen by chkSUast and ends the sequence.
                If cycle > 71 And cycle <= 74 And chkAPUast.Checked = True Then
                    If cycle = 72 Then
                        cycle = cycle + 1
                    Else
                        If cycle = 73 Then
                            If chkAPUast.Checked = True Then
                                Pipe1.Value = &H25
                                cycle = cycle + 1
                            Else
                                Pipe1.Value = &H26
                            End If
                        Else
                            Pipe2.Value = IIf(chkSUast.Checked = True, &H2C, &H2D)
                            cycle = 0
                        End If
                    End If
                End If
                If cycle > 74 And cycle <= 77 Then
                    ' The engine steps wait from 75 through 76.25 in quarter and half steps. They
                    ' then send a Pipe2 code chosen by chkENGast at 76.75 and a second one at 76.9
                    ' after a one-pass gap, and return to 0 at 77.
                    Select Case cycle
                        Case 75
                            cycle = cycle + 0.5
                        Case 75.5
                            cycle = cycle + 0.25
                        Case 75.75
                            cycle = cycle + 0.25
                        Case 76
                            cycle = cycle + 0.25
                        Case 76.25
                            cycle = cycle + 0.5
                        Case 76.75
                            Pipe2.Value = IIf(chkENGast.Checked = True, &H17, &H18)
                            cycle = cycle + 0.05
                        Case 76.8
                            cycle = cycle + 0.1
                        Case 76.9
                            If chkENGast.Checked = True Then
                                Pipe2.Value = &H14
                                cycle = cycle + 0.1
                            Else
                                Pipe2.Value = &H15
                                cycle = cycle + 0.1
                            End If
                        Case 77
                            cycle = 0
                    End Select
                End If
                If cycle > 77 And cycle <= 84 Then
                    ' Values 78 to 84 send seven fixed Pipe2 values on seven consecutive passes,
                    ' independent of any checkbox, and then end at 0.
                    Select Case cycle
                        Case 78
                            Pipe2.Value = &H10D8
                            cycle = cycle + 1
                        Case 79
                            Pipe2.Value = &H10DC
                            cycle = cycle + 1
                        Case 80
                            Pipe2.Value = &H10E0
                            cycle = cycle + 1
                        Case 81
                            Pipe2.Value = &H10E5
                            cycle = cycle + 1
                        Case 82
                            Pipe2.Value = &H101A
                            cycle = cycle + 1
                        Case 83
                            Pipe2.Value = &H10CD
                            cycle = cycle + 1
                        Case 84
                            Pipe2.Value = &H10CC
                            cycle = 0
                    End Select

                End If

            End If

            ' Tank levels are raw / 2^7 / 65536 × 100 percent, so a full tank reads 2^23 = 8388608
            ' raw and 4194304 shows 50.0.
            txtCTR.Text = ((ctrfuel.Value / (2 ^ 7)) / 65536 * 100).ToString("f1")
            txtINL.Text = ((leftfuel.Value / (2 ^ 7)) / 65536 * 100).ToString("f1")
            txtOUTL.Text = ((leftoutfuel.Value / (2 ^ 7)) / 65536 * 100).ToString("f1")
            txtINR.Text = ((rightfuel.Value / (2 ^ 7)) / 65536 * 100).ToString("f1")
            txtOUTR.Text = ((rightoutfuel.Value / (2 ^ 7)) / 65536 * 100).ToString("f1")
            ' CInt rounds the one-decimal text, so 99.6 sets the bar to 100. A value that can't be
            ' converted, or that falls outside a bar's range, throws; the shared catch then skips
            ' the remaining bars for this pass, leaving them at their previous values.
            Try
                If CInt(txtCTR.Text) <= 100 And txtCTR.Text <> "" Then
                    ProgressBar6.Value = CInt(txtCTR.Text)
                End If
                If CInt(txtINL.Text) <= 100 And txtINL.Text <> "" Then
                    ProgressBar5.Value = CInt(txtINL.Text)
                End If
                If CInt(txtOUTL.Text) <= 100 And txtOUTL.Text <> "" Then
                    ProgressBar4.Value = CInt(txtOUTL.Text)
                End If
                If CInt(txtINR.Text) <= 100 And txtINR.Text <> "" Then
                    ProgressBar7.Value = CInt(txtINR.Text)
                End If
                If CInt(txtOUTR.Text) <= 100 And txtOUTR.Text <> "" Then
                    ProgressBar8.Value = CInt(txtOUTR.Text)
                End If
            Catch ex As Exception

            End Try
            ' A tank quantity is fill fraction × capacity × fuelweight / 256 in the selected unit,
            ' and Label101 sums the five tanks using the same expressions. A half-full tank with
            ' capacity 1000 and fuelweight 1536 gives 0.5 × 6000 = 3000, shown as 1,361 under
            ' RadioButton14 after the 0.4536 factor.
            If RadioButton14.Checked = True Then
                txtCTRK.Text = (((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256) * 0.4536)).ToString("n0") 'K
                txtINLK.Text = (((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256) * 0.4536)).ToString("n0")
                txtOUTLK.Text = (((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256) * 0.4536)).ToString("n0")
                txtINRK.Text = (((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256) * 0.4536)).ToString("n0")
                txtOUTRK.Text = (((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256) * 0.4536)).ToString("n0")
                Label101.Text = ((((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256) * 0.4536) + ((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256) * 0.4536) + ((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256) * 0.4536) + ((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256) * 0.4536) + ((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256) * 0.4536))).ToString("n0")

            Else
                If RadioButton15.Checked Then
                    txtCTRK.Text = (((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256))).ToString("n0") 'GL
                    txtINLK.Text = (((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256))).ToString("n0")
                    txtOUTLK.Text = (((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256))).ToString("n0")
                    txtINRK.Text = (((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256))).ToString("n0")
                    txtOUTRK.Text = (((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256))).ToString("n0")
                    Label101.Text = ((((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256))) + ((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256)) + ((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256)) + ((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256)) + ((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256))).ToString("n0")
                Else
                    If RadioButton16.Checked Then
                        ' The RadioButton16 branch divides each tank by TextBox55. A non-numeric
                        ' entry throws inside this try and leaves the quantity fields and Label101
                        ' unchanged for the pass.
                        Try
                            txtCTRK.Text = ((((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text).ToString("n0") 'FL
                            txtINLK.Text = ((((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text).ToString("n0")
                            txtOUTLK.Text = ((((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text).ToString("n0")
                            txtINRK.Text = ((((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text).ToString("n0")
                            txtOUTRK.Text = ((((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text).ToString("n0")
                            Label101.Text = (((((ctrfuel.Value / (2 ^ 7)) / 65536 * (capctrfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text) + ((((leftfuel.Value / (2 ^ 7)) / 65536 * (capleftfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text) + ((((leftoutfuel.Value / (2 ^ 7)) / 65536 * (capleftoutfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text) + ((((rightfuel.Value / (2 ^ 7)) / 65536 * (caprightfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text) + ((((rightoutfuel.Value / (2 ^ 7)) / 65536 * (caprightoutfuel.Value * (fuelweight.Value) / 256))) / TextBox55.Text)).ToString("n0")
                        Catch ex As Exception

                        End Try

                    End If
                End If
            End If
            ' Zero-fuel weight is zerofuelwt / 256, scaled by 0.4536 under RadioButton14. Label177
            ' copies the fuel total from Label101, except in the last case, which multiplies that
            ' text by TextBox55 and so reverses the per-tank division made under RadioButton16.
            If RadioButton14.Checked = True Then
                lblZFW.Text = ((zerofuelwt.Value / 256 * 0.4536)).ToString("n0") 'K
                txtFUEL3.Text = ((zerofuelwt.Value / 256 * 0.4536)).ToString("n0")
                Label178.Text = ((totalweight.Value * 32.174049 * 0.4536)).ToString("n0")
                Label177.Text = Label101.Text
            Else
                If RadioButton15.Checked = True Then
                    lblZFW.Text = ((zerofuelwt.Value / 256)).ToString("n0") 'GL
                    txtFUEL3.Text = ((zerofuelwt.Value / 256)).ToString("n0")
                    Label178.Text = ((totalweight.Value * 32.174049)).ToString("n0")
                    Label177.Text = Label101.Text
                Else
                    Try
                        lblZFW.Text = ((zerofuelwt.Value / 256)).ToString("n0") 'FL
                        txtFUEL3.Text = ((zerofuelwt.Value / 256)).ToString("n0")
                        Label178.Text = ((totalweight.Value * 32.174049)).ToString("n0")
                        Label177.Text = (Label101.Text * TextBox55.Text)
                    Catch ex As Exception
                    End Try
                End If


            End If

            Dim g As Double
            ' cg is multiplied by 100 and its sign flipped for display, so a raw 0.25 shows as
            ' −25.0.
            g = cg.Value * 100 * -1
            txtCG.Text = g.ToString("f1")
            'PASSENGER LOAD
            Dim stringv As String
            Dim wt As Double
            Dim hexchars() As Char
            ' The payload block reads station records from ploadstns into payst, with column 0
            ' holding the weight and column 1 the name. Any failure, such as a station index
            ' beyond the array, jumps to the empty catch and leaves the station labels not yet
            ' reached with their previous text.
            Try
                txtPLstations.Text = ploadcount.Value.ToString("n0")   'num of passengers on board
                ' Each record holds the weight as a Double in its first 8 bytes and the name in
                ' bytes 32 to 47. BitConverter.ToString renders those 16 bytes as two hex digits
                ' per byte joined by dashes, so each byte's digits sit at positions 0, 3, 6 and so
                ' on. Every pair is parsed and passed to Chr, giving a 16-character name: hex
                ' bytes 41 and 42 give "AB".
                wt = BitConverter.ToDouble(ploadstns(1).Value, 0)
                lblSTNwt1.Text = (wt).ToString("n0")
                stringv = BitConverter.ToString(ploadstns(1).Value, 32, 16)
                hexchars = stringv.ToCharArray
                lblSTN1.Text = Chr("&h" & hexchars(0) & hexchars(1)).ToString & Chr("&h" & hexchars(3) & hexchars(4)).ToString & Chr("&h" & hexchars(6) & hexchars(7)).ToString & Chr("&h" & hexchars(9) & hexchars(10)).ToString & Chr("&h" & hexchars(12) & hexchars(13)).ToString & Chr("&h" & hexchars(15) & hexchars(16)).ToString & Chr("&h" & hexchars(18) & hexchars(19)).ToString & Chr("&h" & hexchars(21) & hexchars(22)).ToString & Chr("&h" & hexchars(24) & hexchars(25)).ToString & Chr("&h" & hexchars(27) & hexchars(28)).ToString & Chr("&h" & hexchars(30) & hexchars(31)).ToString & Chr("&h" & hexchars(33) & hexchars(34)).ToString & Chr("&h" & hexchars(36) & hexchars(37)).ToString & Chr("&h" & hexchars(39) & hexchars(40)).ToString & Chr("&h" & hexchars(42) & hexchars(43)).ToString & Chr("&h" & hexchars(45) & hexchars(46)).ToString
                ' Station 1 goes to row 0. Its weight label is then replaced by the weight ×
                ' 0.4536, rounded, under RadioButton14, or by the raw weight otherwise.
                payst(0, 0) = wt
                payst(0, 1) = lblSTN1.Text
                If RadioButton14.Checked = True Then
                    lblSTNwt1.Text = Math.Round(payst(0, 0) * 0.4536)
                Else
                    lblSTNwt1.Text = payst(0, 0)
                End If
                ' Stations 2 onward go to row payno − 1. With ploadcount below 2 the loop does not
                ' run, and rows not written on this pass keep whatever payst held before.
                For payno = 2 To ploadcount.Value
                    wt = BitConverter.ToDouble(ploadstns(payno).Value, 0)
                    stringv = BitConverter.ToString(ploadstns(payno).Value, 32, 16)
                    hexchars = stringv.ToCharArray
                    payst(payno - 1, 0) = wt
                    payst(payno - 1, 1) = Chr("&h" & hexchars(0) & hexchars(1)).ToString & Chr("&h" & hexchars(3) & hexchars(4)).ToString & Chr("&h" & hexchars(6) & hexchars(7)).ToString & Chr("&h" & hexchars(9) & hexchars(10)).ToString & Chr("&h" & hexchars(12) & hexchars(13)).ToString & Chr("&h" & hexchars(15) & hexchars(16)).ToString & Chr("&h" & hexchars(18) & hexchars(19)).ToString & Chr("&h" & hexchars(21) & hexchars(22)).ToString & Chr("&h" & hexchars(24) & hexchars(25)).ToString & Chr("&h" & hexchars(27) & hexchars(28)).ToString & Chr("&h" & hexchars(30) & hexchars(31)).ToString & Chr("&h" & hexchars(33) & hexchars(34)).ToString & Chr("&h" & hexchars(36) & hexchars(37)).ToString & Chr("&h" & hexchars(39) & hexchars(40)).ToString & Chr("&h" & hexchars(42) & hexchars(43)).ToString & Chr("&h" & hexchars(45) & hexchars(46)).ToString
                    ' Setting payno past the loop end stops the loop after station 18, the last one
                    ' shown, whatever ploadcount says.
                    If payno >= 18 Then
                        payno = ploadcount.Value + 1
                    End If

                Next
                ' Labels 2 to 18 read rows 1 to 17 whether or not the loop filled them on this
                ' pass.
                lblSTN2.Text = payst(1, 1)
                lblSTN3.Text = payst(2, 1)
                lblSTN4.Text = payst(3, 1)
                lblSTN5.Text = payst(4, 1)
                lblSTN6.Text = payst(5, 1)
                lblSTN7.Text = payst(6, 1)
                lblSTN8.Text = payst(7, 1)
                lblSTN9.Text = payst(8, 1)
                lblSTN10.Text = payst(9, 1)
                lblSTN11.Text = payst(10, 1)
                lblSTN12.Text = payst(11, 1)
                lblSTN13.Text = payst(12, 1)
                lblSTN14.Text = payst(13, 1)
                lblSTN15.Text = payst(14, 1)
                lblSTN16.Text = payst(15, 1)
                lblSTN17.Text = payst(16, 1)
                lblSTN18.Text = payst(17, 1)
                ' The weights follow the same unit rule as station 1: × 0.4536 and rounded under
                ' RadioButton14, raw otherwise.
                If RadioButton14.Checked = True Then
                    lblSTNwt2.Text = Math.Round(payst(1, 0) * 0.4536)
                    lblSTNwt3.Text = Math.Round(payst(2, 0) * 0.4536)
                    lblSTNwt4.Text = Math.Round(payst(3, 0) * 0.4536)
                    lblSTNwt5.Text = Math.Round(payst(4, 0) * 0.4536)
                    lblSTNwt6.Text = Math.Round(payst(5, 0) * 0.4536)
                    lblSTNwt7.Text = Math.Round(payst(6, 0) * 0.4536)
                    lblSTNwt8.Text = Math.Round(payst(7, 0) * 0.4536)
                    lblSTNwt9.Text = Math.Round(payst(8, 0) * 0.4536)
                    lblSTNwt10.Text = Math.Round(payst(9, 0) * 0.4536)
                    lblSTNwt11.Text = Math.Round(payst(10, 0) * 0.4536)
                    lblSTNwt12.Text = Math.Round(payst(11, 0) * 0.4536)
                    lblSTNwt13.Text = Math.Round(payst(12, 0) * 0.4536)
                    lblSTNwt14.Text = Math.Round(payst(13, 0) * 0.4536)
                    lblSTNwt15.Text = Math.Round(payst(14, 0) * 0.4536)
                    lblSTNwt16.Text = Math.Round(payst(15, 0) * 0.4536)
                    lblSTNwt17.Text = Math.Round(payst(16, 0) * 0.4536)
                    lblSTNwt18.Text = Math.Round(payst(17, 0) * 0.4536)

                Else
                    lblSTNwt2.Text = payst(1, 0)
                    lblSTNwt3.Text = payst(2, 0)
                    lblSTNwt4.Text = payst(3, 0)
                    lblSTNwt5.Text = payst(4, 0)
                    lblSTNwt6.Text = payst(5, 0)
                    lblSTNwt7.Text = payst(6, 0)
                    lblSTNwt8.Text = payst(7, 0)
                    lblSTNwt9.Text = payst(8, 0)
                    lblSTNwt10.Text = payst(9, 0)
                    lblSTNwt11.Text = payst(10, 0)
                    lblSTNwt12.Text = payst(11, 0)
                    lblSTNwt13.Text = payst(12, 0)
                    lblSTNwt14.Text = payst(13, 0)
                    lblSTNwt15.Text = payst(14, 0)
                    lblSTNwt16.Text = payst(15, 0)
                    lblSTNwt17.Text = payst(16, 0)
                    lblSTNwt18.Text = payst(17, 0)
                End If
            Catch ex As Exception

            End Try
            'passenger LOADSHEET info
            Select Case season.Value
                ' A season value outside 0 to 3 leaves txtSEASON unchanged.
                Case 0
                    txtSEASON.Text = "Winter"
                Case 1
                    txtSEASON.Text = "Spring"
                Case 2
                    txtSEASON.Text = "Summer"
                Case 3
                    txtSEASON.Text = "Fall"
            End Select
            Select Case TSRrwycond.Value
                ' A runway condition outside 0 to 6 leaves txtRWYcond unchanged.
                Case 0
                    txtRWYcond.Text = "DRY"
                Case 1
                    txtRWYcond.Text = "WET"
                Case 2
                    txtRWYcond.Text = "WET 6mm"
                Case 3
                    txtRWYcond.Text = "SLUSH 6mm"
                Case 4
                    txtRWYcond.Text = "SLUSH 13mm"
                Case 5
                    txtRWYcond.Text = "SNOW 5cm"
                Case 6
                    txtRWYcond.Text = "ICE"
            End Select
            ' TAT / 256 is shown in whole degrees.
            lblTAT.Text = (TAT.Value / 256).ToString("f0")
            lblWINDDIR.Text = (winddir.Value - gs).ToString("f0") 'magnetic headings, the equation substract the magnetic variation
            ' The label text is compared and adjusted as a number through VB's implicit
            ' conversion: −5 becomes 355 and 365 becomes 5, while exactly 360 is left as is.
            If lblWINDDIR.Text > 360 Then
                lblWINDDIR.Text = lblWINDDIR.Text - 360
            Else
                If lblWINDDIR.Text < 0 Then
                    lblWINDDIR.Text = lblWINDDIR.Text + 360
                End If
            End If
            lblWINDSPD.Text = (windspd.Value * 1.94384).ToString("f0") 'knots
            lblwxrhdg.Text = txtMHDG.Text
            If CheckBox18.Checked Then
                ' Timer3 runs every 2000 ms while CheckBox18 is ticked; the autosituation
                ' countdown above can tick that box.
                Timer3.Interval = 2000
                Timer3.Enabled = True
            Else
                Timer3.Enabled = False
            End If
            'FAILURES
            If Label293.Text = "FAIL" Then
                ' Label293 is set by the failure block further down, so this banner shows the
                ' state from the previous pass. In the FAIL state the banner is hidden on odd
                ' seconds and shown on even ones, so it blinks once per second.
                LabelFail.Text = "** FAIL **"
                LabelFail.ForeColor = Color.White
                LabelFail.BackColor = Color.Red
                Dim c_Timer As DateTime = Now
                If (1 = c_Timer.Second Mod 2) Then
                    LabelFail.Visible = False
                Else
                    LabelFail.Visible = True
                End If
            Else
                If Label293.Text = "ON" Then
                    ' When armed, the banner shows FAIL ARMED steadily in yellow on black.
                    LabelFail.Text = "FAIL ARMED"
                    LabelFail.ForeColor = Color.Yellow
                    LabelFail.BackColor = Color.Black
                    LabelFail.Visible = True
                Else
                    LabelFail.Visible = False
                End If
            End If
            If startfail = 1 And pauseind.Value = 0 Then
                ' The delayed-failure countdown takes 0.2 off failnow on each unpaused pass while
                ' startfail is 1. Minutes are Fix(failnow / 60) and seconds are the remainder, so
                ' failnow 125 shows 02:05.
                failnow = failnow - 0.2
                timermin = Fix(failnow / 60)
                timersec = failnow - (Fix(failnow / 60) * 60)
                txtTIMER.Text = timermin.ToString("d2") & ":" & timersec.ToString("d2")
                ' The seconds are rounded to a whole number, so the display reads 00:00 while
                ' failnow is still just under 0.5. failnow is then forced to exactly 0, which is
                ' the value the failure block below tests for.
                If timermin = 0 And timersec = 0 Then
                    startfail = 0
                    failnow = 0
                End If
            End If
            'altitude and speed based failure
            If RadioButton10.Checked = True And spdaltfail = 1 And CheckBox124.Checked = True Then
                ' With RadioButton10 the trigger is altitude in feet against TextBox33.
                ' CheckBox113 ticked fires at or below that value, and unticked fires at or above
                ' it. Firing sets failnow to 0 and clears both spdaltfail and CheckBox124, so it
                ' happens once until they are set again.
                If CheckBox113.Checked = True And alti.Value / 0.3048 <= CDbl(TextBox33.Text) Then
                    failnow = 0
                    spdaltfail = 0
                    CheckBox124.Checked = False
                End If

                If CheckBox113.Checked = False And alti.Value / 0.3048 >= CDbl(TextBox33.Text) Then
                    failnow = 0
                    spdaltfail = 0
                    CheckBox124.Checked = False
                End If
            End If
            If RadioButton11.Checked = True And spdaltfail = 1 And CheckBox124.Checked = True Then
                ' With RadioButton11, the same rule applies to airSpeed / 128, the scale used for
                ' txtIAS.
                If CheckBox113.Checked = True And (airSpeed.Value / 128) <= CDbl(TextBox33.Text) Then
                    failnow = 0
                    spdaltfail = 0
                    CheckBox124.Checked = False
                End If

                If CheckBox113.Checked = False And (airSpeed.Value / 128) >= CDbl(TextBox33.Text) Then
                    failnow = 0
                    spdaltfail = 0
                    CheckBox124.Checked = False
                End If
            End If

            'normal failure
            If chkFAIL.Checked = True And failnow = 0 Then
                ' This block applies the selected failures while chkFAIL is ticked and failnow is
                ' 0. With chkRECOV ticked, failnow becomes 1, so the block runs once and the label
                ' changes to ON on the next pass. Without chkRECOV, failnow stays 0 and the
                ' failures are rewritten on every pass.
                Label293.BackColor = Color.Red
                Label293.ForeColor = Color.White
                Label293.Text = "FAIL"
                If chkFAIL.Checked = True Then
                    ' Bits 0, 1, 2, 4 and 5 of fsfailures are written on every run of this block:
                    ' 1 for a ticked box, 0 otherwise, so unticking a box clears its bit on the
                    ' next run. The repeated chkFAIL tests are true whenever this block runs, so
                    ' with chkRECOV ticked failnow becomes 1 even when none of these boxes is
                    ' ticked.
                    fsfailures.Value(2) = IIf(CheckBox21.Checked = True, 1, 0)
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If chkFAIL.Checked = True Then
                    fsfailures.Value(4) = IIf(CheckBox23.Checked = True, 1, 0)
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If chkFAIL.Checked = True Then
                    fsfailures.Value(5) = IIf(CheckBox24.Checked = True, 1, 0)
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If chkFAIL.Checked = True Then
                    fsfailures.Value(1) = IIf(CheckBox20.Checked = True, 1, 0)
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If chkFAIL.Checked = True Then
                    fsfailures.Value(0) = IIf(CheckBox19.Checked = True, 1, 0)
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox25.Checked = True Then
                    ' Trackbar positions 0 to 10 map to a fixed control input from −16383 to 16383
                    ' in steps of about 3277, with position 5 giving 0; any other position writes
                    ' nothing.
                    Select Case tbELEV.Value
                        Case 0
                            elevinput.Value = -16383
                        Case 1
                            elevinput.Value = -13106
                        Case 2
                            elevinput.Value = -9830
                        Case 3
                            elevinput.Value = -6553
                        Case 4
                            elevinput.Value = -3276
                        Case 5
                            elevinput.Value = 0
                        Case 6
                            elevinput.Value = 3276
                        Case 7
                            elevinput.Value = 6553
                        Case 8
                            elevinput.Value = 9830
                        Case 9
                            elevinput.Value = 13106
                        Case 10
                            elevinput.Value = 16383
                    End Select
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox22.Checked = True Then
                    ' The same mapping applies to the aileron input from tbALIERONS.
                    Select Case tbALIERONS.Value
                        Case 0
                            alieronsinput.Value = -16383
                        Case 1
                            alieronsinput.Value = -13106
                        Case 2
                            alieronsinput.Value = -9830
                        Case 3
                            alieronsinput.Value = -6553
                        Case 4
                            alieronsinput.Value = -3276
                        Case 5
                            alieronsinput.Value = 0
                        Case 6
                            alieronsinput.Value = 3276
                        Case 7
                            alieronsinput.Value = 6553
                        Case 8
                            alieronsinput.Value = 9830
                        Case 9
                            alieronsinput.Value = 13106
                        Case 10
                            alieronsinput.Value = 16383
                    End Select
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox26.Checked = True Then
                    ' The same mapping applies to the rudder input from tbRUDDER.
                    Select Case tbRUDDER.Value
                        Case 0
                            rudderinput.Value = -16383
                        Case 1
                            rudderinput.Value = -13106
                        Case 2
                            rudderinput.Value = -9830
                        Case 3
                            rudderinput.Value = -6553
                        Case 4
                            rudderinput.Value = -3276
                        Case 5
                            rudderinput.Value = 0
                        Case 6
                            rudderinput.Value = 3276
                        Case 7
                            rudderinput.Value = 6553
                        Case 8
                            rudderinput.Value = 9830
                        Case 9
                            rudderinput.Value = 13106
                        Case 10
                            rudderinput.Value = 16383
                    End Select
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox45.Checked = True Then
                    ' A ticked valve box writes 0 and an unticked one writes 1; the unticked value
                    ' is written back only on passes where this block runs.
                    eng1valve.Value = 0
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                Else
                    eng1valve.Value = 1
                End If
                If CheckBox46.Checked = True Then
                    eng2valve.Value = 0
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                Else
                    eng2valve.Value = 1
                End If
                If CheckBox120.Checked = True Then
                    ' Bits 6 and 7 of axisfail are set and the throttle inputs for engines 1 and 2
                    ' are zeroed; nothing in this block clears those bits.
                    axisfail.Value(6) = True
                    eng1thr.Value = 0
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox121.Checked = True Then
                    axisfail.Value(7) = True
                    eng2thr.Value = 0
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox122.Checked = True Then
                    ' Bits 0 and 1 of engfire are set for the two ticked boxes and are not cleared
                    ' here.
                    engfire.Value(0) = True
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox123.Checked = True Then
                    engfire.Value(1) = True
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox117.Checked = True Then
                    ' A leak runs while the tank shows more than 10 in the selected unit, the
                    ' simulator is unpaused and fuelleaktime isn't 0. Each running leak takes 0.02
                    ' from the shared fuelleaktime, so three active leaks use it up three times as
                    ' fast. Each leak sets the tank to its shown quantity × fuelleaktime / 300: at
                    ' fuelleaktime 150, a tank showing 2,000 is set to 1,000.
                    If txtINLK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                        fuelleaktime = fuelleaktime - 0.02
                        txtINLinput.Text = txtINLK.Text * fuelleaktime / 300
                        If RadioButton14.Checked = True Then 'K
                            ' The quantity is turned back into the raw tank value by inverting the
                            ' display formula: divide by capacity × fuelweight / 256 in the
                            ' selected unit, then multiply by 2^7 × 65536. In the capacity 1000,
                            ' fuelweight 1536 example, 1,361 under RadioButton14 is 1361 / 2721.6
                            ' ≈ 0.5, written as about 4.19 million.
                            leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton15.Checked = True Then 'GL
                            leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton16.Checked = True Then 'FL
                            leftfuel.Value = (txtINLinput.Text / ((capleftfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536
                        End If
                    End If
                End If
                If CheckBox119.Checked = True Then
                    ' The right inner tank leaks the same way, using txtINRK and caprightfuel.
                    If txtINRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                        fuelleaktime = fuelleaktime - 0.02
                        txtINRinput.Text = txtINRK.Text * fuelleaktime / 300
                        If RadioButton14.Checked = True Then 'K
                            rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton15.Checked = True Then 'GL
                            rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton16.Checked = True Then 'FL
                            rightfuel.Value = (txtINRinput.Text / ((caprightfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536
                        End If
                    End If
                End If
                If CheckBox118.Checked = True Then
                    ' The centre tank leaks the same way, using txtCTRK and capctrfuel.
                    If txtCTRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                        fuelleaktime = fuelleaktime - 0.02
                        txtCTRinput.Text = txtCTRK.Text * fuelleaktime / 300
                        If RadioButton14.Checked = True Then 'K
                            ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton15.Checked = True Then 'GL
                            ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536
                        End If
                        If RadioButton16.Checked = True Then 'FL
                            ctrfuel.Value = (txtCTRinput.Text / ((capctrfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536
                        End If
                    End If
                End If


                If CheckBox4.Checked = True Then
                    ' elecsysinop bits 0 to 6 and 8 to 11 are set for ticked boxes. Bit 7 is not
                    ' touched, and no bit is cleared here when a box is unticked.
                    elecsysinop.Value(0) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox5.Checked = True Then
                    elecsysinop.Value(1) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox6.Checked = True Then
                    elecsysinop.Value(2) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox7.Checked = True Then
                    elecsysinop.Value(3) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox12.Checked = True Then
                    elecsysinop.Value(4) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox11.Checked = True Then
                    elecsysinop.Value(5) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox10.Checked = True Then
                    elecsysinop.Value(6) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox9.Checked = True Then
                    elecsysinop.Value(8) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox8.Checked = True Then
                    elecsysinop.Value(9) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox13.Checked = True Then
                    elecsysinop.Value(10) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If
                If CheckBox14.Checked = True Then
                    elecsysinop.Value(11) = 1
                    If chkRECOV.Checked = True Then
                        failnow = 1
                    End If
                End If

                'adf fail
                adf.Value = IIf(CheckBox62.Checked = True, 1, 0)
                ' These instrument flags are rewritten on each run of the block, 1 for a ticked
                ' box and 0 otherwise, so unticking one clears it on the next run.
                asi.Value = IIf(CheckBox61.Checked = True, 1, 0)
                altimeter.Value = IIf(CheckBox60.Checked = True, 1, 0)
                attind.Value = IIf(CheckBox59.Checked = True, 1, 0)
                comm1.Value = IIf(CheckBox54.Checked = True, 1, 0)
                comm2.Value = IIf(CheckBox55.Checked = True, 1, 0)
                compasss.Value = IIf(CheckBox56.Checked = True, 1, 0)
                fuelindicator.Value = IIf(CheckBox57.Checked = True, 1, 0)
                hdgindicator.Value = IIf(CheckBox58.Checked = True, 1, 0)
                nav1.Value = IIf(CheckBox51.Checked = True, 1, 0)
                nav2.Value = IIf(CheckBox50.Checked = True, 1, 0)
                pitotheat.Value = IIf(CheckBox67.Checked = True, 1, 0)
                xpndr.Value = IIf(CheckBox66.Checked = True, 1, 0)
                turncoord.Value = IIf(CheckBox65.Checked = True, 1, 0)
                vacuum.Value = IIf(CheckBox64.Checked = True, 1, 0)
                vsi.Value = IIf(CheckBox63.Checked = True, 1, 0)

                'A320
                If RadioButton1.Checked = True Then
                    ' Under the Boeing and Airbus sets, the leaks convert using the capacity in
                    ' the selected unit, as the general leaks do.
                    If CheckBox41.Checked = True Then
                        ' This set applies only with RadioButton1 chosen. Ticked boxes zero the
                        ' three hydraulic values.
                        greenhyd.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox42.Checked = True Then
                        bluehyd.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox43.Checked = True Then
                        yellowhyd.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox27.Checked = True Then
                        ' hydpumps bits 0, 4, 1 and 6 are cleared for ticked boxes, while
                        ' CheckBox31 sets bit 5 instead of clearing it.
                        hydpumps.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox29.Checked = True Then
                        hydpumps.Value(4) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox28.Checked = True Then
                        hydpumps.Value(1) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox30.Checked = True Then
                        hydpumps.Value(6) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox31.Checked = True Then
                        hydpumps.Value(5) = True
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox32.Checked = True Then
                        ' fuelpumps bits 0 to 5 are cleared for ticked boxes; none are set back
                        ' here.
                        fuelpumps.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox33.Checked = True Then
                        fuelpumps.Value(1) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox35.Checked = True Then
                        fuelpumps.Value(2) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox34.Checked = True Then
                        fuelpumps.Value(3) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox36.Checked = True Then
                        fuelpumps.Value(4) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox37.Checked = True Then
                        fuelpumps.Value(5) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox47.Checked = True Then
                        ' These leaks share fuelleaktime with the general ones above, so ticking
                        ' the same tank's leak in both places applies the reduction twice per
                        ' pass.
                        If txtINLK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtINLinput.Text = txtINLK.Text * fuelleaktime / 300
                            If RadioButton14.Checked = True Then leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then leftfuel.Value = (txtINLinput.Text / ((capleftfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If

                    End If
                    If CheckBox49.Checked = True Then
                        If txtINRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtINRinput.Text = txtINRK.Text * fuelleaktime / 300
                            If RadioButton14.Checked = True Then rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then rightfuel.Value = (txtINRinput.Text / ((caprightfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If

                    End If
                    If CheckBox48.Checked = True Then
                        If txtCTRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtCTRinput.Text = txtCTRK.Text * fuelleaktime / 300
                            If RadioButton14.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / ((capctrfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If

                    End If
                    If CheckBox39.Checked = True Then
                        ' batts bits 0 and 1 are cleared for the ticked battery boxes.
                        batts.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox40.Checked = True Then
                        batts.Value(1) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox44.Checked = True Then
                        ' Ticked generator boxes write 0 to gen1 and gen2.
                        gen1.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox38.Checked = True Then
                        gen2.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox53.Checked = True Then
                        ' Ticked pack boxes write 0 to pack1 and pack2.
                        pack1.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox52.Checked = True Then
                        pack2.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If

                End If

                'B737
                If RadioButton2.Checked = True Then
                    ' With RadioButton2 chosen, ticked boxes clear hydpumps bits 0, 1, 4 and 5 and
                    ' fuelpumps bits 0 to 5.
                    If CheckBox116.Checked = True Then
                        hydpumps.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox115.Checked = True Then
                        hydpumps.Value(1) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox114.Checked = True Then
                        hydpumps.Value(4) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox112.Checked = True Then
                        hydpumps.Value(5) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox99.Checked = True Then
                        fuelpumps.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox102.Checked = True Then
                        fuelpumps.Value(1) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox97.Checked = True Then
                        fuelpumps.Value(2) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox101.Checked = True Then
                        fuelpumps.Value(3) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox103.Checked = True Then
                        fuelpumps.Value(4) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox104.Checked = True Then
                        fuelpumps.Value(5) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox100.Checked = True Then
                        If txtINLK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtINLinput.Text = (txtINLK.Text * fuelleaktime / 300)
                            If RadioButton14.Checked = True Then leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then leftfuel.Value = (txtINLinput.Text / (capleftfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then leftfuel.Value = (txtINLinput.Text / ((capleftfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If
                    End If
                    If CheckBox96.Checked = True Then
                        If txtINRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtINRinput.Text = txtINRK.Text * fuelleaktime / 300
                            If RadioButton14.Checked = True Then rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then rightfuel.Value = (txtINRinput.Text / (caprightfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then rightfuel.Value = (txtINRinput.Text / ((caprightfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If
                    End If

                    If CheckBox98.Checked = True Then
                        If txtCTRK.Text > 10 And pauseind.Value = 0 And fuelleaktime <> 0 Then
                            fuelleaktime = fuelleaktime - 0.02
                            txtCTRinput.Text = txtCTRK.Text * fuelleaktime / 300
                            If RadioButton14.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256 * 0.4536)) * (2 ^ 7) * 65536 'K
                            If RadioButton15.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / (capctrfuel.Value * (fuelweight.Value) / 256)) * (2 ^ 7) * 65536 'GL
                            If RadioButton16.Checked = True Then ctrfuel.Value = (txtCTRinput.Text / ((capctrfuel.Value * (fuelweight.Value) / 256) / TextBox55.Text)) * (2 ^ 7) * 65536 'FL
                        End If
                    End If
                    If CheckBox95.Checked = True Then
                        ' Ticked pack boxes write 0 to pack1 and pack2, as in the other set.
                        pack1.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox94.Checked = True Then
                        pack2.Value = 0
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If

                    End If
                    If CheckBox108.Checked = True Then
                        ' batts bit 0 is cleared for the ticked battery box.
                        batts.Value(0) = False
                        If chkRECOV.Checked = True Then
                            failnow = 1
                        End If
                    End If
                    If CheckBox106.Checked = True Then
                        ' These two generator failures set failnow to 1 whether or not chkRECOV is
                        ' ticked, so a ticked box stops the repeated application after one run.
                        gen1.Value = 0
                        failnow = 1
                    End If
                    If CheckBox105.Checked = True Then
                        gen2.Value = 0
                        failnow = 1
                    End If

                End If

            Else
                If chkFAIL.Checked = True Then
                    ' With chkFAIL ticked and failnow not 0, Label293 shows ON in yellow; the
                    ' banner at the top turns this into FAIL ARMED on the next pass.
                    Label293.BackColor = Color.Yellow
                    Label293.ForeColor = Color.Black
                    Label293.Text = "ON"
                End If
            End If

            If instreplay.Value = 1 Then
                ' The instant-replay group is usable only while instreplay reads 1.
                gbxIR.Enabled = True
            Else
                gbxIR.Enabled = False
            End If
            ' simrate / 256 is the rate multiplier, so 512 shows x 2.00 and 128 shows x 0.50.
            txtSIMRATE.Text = "x " & (simrate.Value / 256).ToString("f2")

            Try
                ' The heading bug is apHdg / 65536 × 360, so 16384 shows 090. The altitude bug is
                ' apAlt / 65536 / 0.3048, so 3048 × 65536 shows 10000. This group has its own try,
                ' so a bad value here doesn't skip the radio section.
                Label339.Text = (Math.Round((apHdg.Value) / 65536 * (360))).ToString("000") 'heading bug armed
                Label433.Text = (Math.Round((apAlt.Value) / 65536 / 0.3048)).ToString 'altitude bug armed
                ' apVS above 60000 is taken as a negative 16-bit value, so 64536 shows −1000.
                If (apVS.Value) > 60000 Then
                    Label434.Text = (apVS.Value - 65536).ToString
                Else
                    Label434.Text = (apVS.Value).ToString
                End If 'VS bug armed
                Label432.Text = nav1obs.Value.ToString("000") 'crs1 OBS armed
            Catch ex As Exception

            End Try

            'FREQUENCIES
            'converting FSUIPC BCD frequencies to real frequencies.
            freqread = Hex(nav1freq.Value)
            ' The hex digits are read as a decimal number, divided by 100 and added to 100, so a
            ' stored &H1130 becomes 1130 and then 111.30.
            lblNAV1.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(nav2freq.Value)
            lblNAV2.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(adf1freq.Value)
            ' ADF is built from two parts read the same hex-as-decimal way. An adf1frequp value of
            ' 100 or more adds 1000 plus the rest in tenths; below 100 it is just tenths. Main 340
            ' with 5 gives 340.5, shown as 0340.5; main 340 with 102 gives 1340.2. A total of 1000
            ' or less gets one leading 0.
            freqread2 = Hex(adf1frequp.Value)
            If freqread2 >= 100 Then
                freqread2 = 1000 + ((freqread2 - 100) / 10)
            Else
                freqread2 = freqread2 / 10
            End If
            freqread2 = freqread2.ToString("f1")
            If (freqread + freqread2) <= 1000 Then
                lblADF1.Text = "0" & (freqread + freqread2).ToString("f1")
            Else
                lblADF1.Text = (freqread + freqread2).ToString("f1")
            End If

            freqread = Hex(com1freq.Value)
            ' COM frequencies use the same hex-digits, divide by 100, add 100 conversion as NAV.
            lblCOM1.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(com2freq.Value)
            lblCOM2.Text = (((100) + (freqread / 100))).ToString("f2")
            ' The transponder code is its hex digits read as a number and padded with one leading
            ' 0 below 1000: &H700 gives 700, shown as 0700. A code below 100 still gets only one
            ' 0.
            freqread = Hex(xpndrfreq.Value)
            If freqread < 1000 Then
                lblXPNDR.Text = "0" & freqread
            Else
                lblXPNDR.Text = freqread
            End If

            freqread = Hex(nav1freqstdby.Value)
            ' The standby frequencies use the same conversion as the active ones.
            Label246.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(nav2freqstdby.Value)
            Label251.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(com1freqstdby.Value)
            Label254.Text = (((100) + (freqread / 100))).ToString("f2")
            freqread = Hex(com2freqstdby.Value)
            Label315.Text = (((100) + (freqread / 100))).ToString("f2")
            ' Distance and bearing to a typed position are computed only while chkNAV is ticked
            ' and Label244 holds a hemisphere letter.
            If chkNAV.Checked = True And Label244.Text <> "" Then
                Dim lat, [long] As Double
                Dim pos1, pos2 As FsLatitude
                Dim pos3, pos4 As FsLongitude
                Dim posc1 As FsLatLonPoint
                Dim posc2 As FsLatLonPoint
                ' The text in Label240 and Label242 is converted to Double on assignment, so a
                ' non-numeric entry throws and the general catch ends the pass.
                If Label244.Text = "N" Then
                    ' A hemisphere other than "N" makes the typed latitude negative. The longitude
                    ' test below checks Label245 for "E".
                    lat = Label240.Text
                Else
                    lat = -1 * Label240.Text
                End If
                If Label245.Text = "E" Then
                    [long] = Label242.Text
                Else
                    [long] = -1 * Label242.Text
                End If
                ' the stuff below sets position 1
                pos3 = New FsLongitude([long])
                pos1 = New FsLatitude(lat)
                posc1 = New FsLatLonPoint(pos1, pos3)
                ' the stuff below sets position 2
                pos4 = New FsLongitude(longitude.Value)
                ' posc2 is built from the raw latitude and longitude offsets, so the distance and
                ' bearing below run from the aircraft toward the typed point posc1.
                pos2 = New FsLatitude(latitude.Value)
                posc2 = New FsLatLonPoint(pos2, pos4)
                ' calculate distance and bearing
                lblDIST.Text = (posc2.DistanceFromInNauticalMiles(posc1)).ToString("f1")
                Label431.Text = (posc2.BearingTo(posc1)).ToString("f0")
            End If
            If chkNAV.Checked = True Then
                ' On odd seconds only, the waypoint name, bearing and distance are copied into the
                ' three text boxes, provided both a name and a hemisphere are present.
                Dim c_Timer As DateTime = DateAndTime.Now
                If (1 = c_Timer.Second Mod 2) Then
                    If lblName.Text <> "" And Label244.Text <> "" Then
                        TextBox124.Text = lblName.Text
                        TextBox126.Text = Label431.Text
                        TextBox125.Text = lblDIST.Text
                    End If
                End If
            End If
            If TextBox90.Text <> "" Then
                ' When either active COM text equals TextBox90 exactly, for example "121.50", and
                ' the synthesizer is idle, Button178_Click starts the message. The comparison is
                ' on the "f2" text, so TextBox90 must be typed in that format.
                If (lblCOM1.Text = TextBox90.Text Or lblCOM2.Text = TextBox90.Text) And p_objSynth.State = SynthesizerState.Ready Then
                    Button178_Click(sender, New System.EventArgs())
                End If
            End If
            ' Speech is cancelled once neither COM text matches TextBox90 while the synthesizer is
            ' still speaking.
            If lblCOM1.Text <> TextBox90.Text And lblCOM2.Text <> TextBox90.Text And p_objSynth.State = SynthesizerState.Speaking And TextBox90.Text <> "" Then
                p_objSynth.SpeakAsyncCancelAll()
            End If

            txtIR.Text = instreplaytime.Value

            ' These boxes mirror simulator switch states on every pass, so a change made to them
            ' by hand is replaced by the simulator's value on the next successful pass.
            chkAvionics.Checked = avionics.Value
            chkMaster.Checked = masterswitch.Value
            chkBeacon.Checked = lights.Value(1)
            chkLanding.Checked = lights.Value(2)
            chkNavigation.Checked = lights.Value(0)
            chkStrobes.Checked = lights.Value(4)
            chkTaxi.Checked = lights.Value(3)

        Catch ex As FSUIPCException

            ' FSUIPC_ERR_SENDMSG is treated as a lost connection: polling stops, btnStart is
            ' re-enabled so a new connection can be made, and the connection is closed.
            If ex.FSUIPCErrorCode = FSUIPCError.FSUIPC_ERR_SENDMSG Then
                Timer1.Enabled = False
                btnStart.Enabled = True
                FSUIPCConnection.Close()
                Label13.Text = "FSUIPC Status: Connection has been lost."
                Label13.ForeColor = Color.Red
            Else
                ' Other FSUIPC errors leave the handler, because the Catch ex As Exception below
                ' does not catch an exception thrown from a sibling catch block.
                Throw ex
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
