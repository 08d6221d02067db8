' Event handlers on the main form that drive simulator state through FSUIPC offset objects (names
' ending in `.Value`) and recolor toggle buttons. The largest handler computes a sunrise or sunset
' time with a standard solar algorithm from the aircraft's raw latitude, longitude and day of
' year. It writes that time into the simulator's zulu hour and minute, then mirrors it into two
' form spinners. Other handlers fill weather layer-2 fields with preset values, batch-invoke
' failure buttons, and engage the autopilot with a heading derived from `headingforapp` and
' magnetic variation. All handlers share module-level fields of `Main` such as `failnow`,
' `fuelleaktime` and the solar intermediates.
Imports System.IO.Ports
Imports FSUIPC
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports ZedGraph
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports GoogleMapsStaticAPI
Imports FC.GEPlugin

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked shows orange with black text; unchecked reverts to dim gray with magenta text. The
    ''' seven handlers that follow use the same scheme.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox7.BackColor = IIf(CheckBox7.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox7.ForeColor = IIf(CheckBox7.Checked = True, Color.Black, Color.Magenta)
    End Sub


    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox12.BackColor = IIf(CheckBox12.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox12.ForeColor = IIf(CheckBox12.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox11.BackColor = IIf(CheckBox11.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox11.ForeColor = IIf(CheckBox11.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox10.BackColor = IIf(CheckBox10.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox10.ForeColor = IIf(CheckBox10.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox9.BackColor = IIf(CheckBox9.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox9.ForeColor = IIf(CheckBox9.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox8.BackColor = IIf(CheckBox8.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox8.ForeColor = IIf(CheckBox8.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox13.BackColor = IIf(CheckBox13.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox13.ForeColor = IIf(CheckBox13.Checked = True, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox14.BackColor = IIf(CheckBox14.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox14.ForeColor = IIf(CheckBox14.Checked = True, Color.Black, Color.Magenta)
    End Sub

    ''' <summary>
    ''' Clears eleven toggles in one go. Any of them wired to a CheckedChanged handler will recolor
    ''' as a side effect.
    ''' </summary>
    Private Sub Button49_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox12.Checked = False
        CheckBox11.Checked = False
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False

    End Sub

    ''' <summary>
    ''' The picture acts as a second click target and reuses Button33's handler with the same sender
    ''' and args.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Button33_Click(sender, e)
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        Button32_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Toggling in either direction restarts `fuelleaktime` at 300, as do the two handlers that
    ''' follow.
    ''' </summary>
    Private Sub CheckBox47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CheckBox47.CheckedChanged
        CheckBox47.BackColor = IIf(CheckBox47.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox47.ForeColor = IIf(CheckBox47.Checked = True, Color.Black, Color.Cyan)
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox49_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CheckBox49.CheckedChanged
        CheckBox49.BackColor = IIf(CheckBox49.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox49.ForeColor = IIf(CheckBox49.Checked = True, Color.Black, Color.Cyan)
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox48_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CheckBox48.CheckedChanged
        CheckBox48.BackColor = IIf(CheckBox48.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox48.ForeColor = IIf(CheckBox48.Checked = True, Color.Black, Color.Cyan)
        fuelleaktime = 300
    End Sub

    ''' <summary>
    ''' Fires eleven other button handlers in the listed order, then sets the shared failure flags.
    ''' Those handlers run before `failnow` is updated, so they see its previous value.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Button47_Click(sender, e)
        Button49_Click(sender, e)
        Button50_Click(sender, e)
        Button51_Click(sender, e)
        Button52_Click(sender, e)
        Button63_Click(sender, e)
        Button62_Click(sender, e)
        Button86_Click(sender, e)
        Button87_Click(sender, e)
        Button88_Click(sender, e)
        Button89_Click(sender, e)

        ' `failnow` becomes 0 when RadioButton8 is selected and 1 for any other choice.
        If RadioButton8.Checked = True Then
            failnow = 0
        Else
            failnow = 1
        End If
        spdaltfail = 0
        startfail = 0

    End Sub

    ''' <summary>
    ''' Each picture box is visible only when its exact caption is selected, so at most one shows.
    ''' An unmatched item hides all eight.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ComboBox1.SelectedIndexChanged
        pbHYD.Visible = IIf(ComboBox1.SelectedItem = "A32X HYD", True, False)
        pbFUEL.Visible = IIf(ComboBox1.SelectedItem = "A32X FUEL", True, False)
        pbELEC.Visible = IIf(ComboBox1.SelectedItem = "A32X ELEC", True, False)
        pbAIRCOND.Visible = IIf(ComboBox1.SelectedItem = "A32X AIR COND", True, False)
        pb737HYD.Visible = IIf(ComboBox1.SelectedItem = "B737 HYD", True, False)
        pb737FUEL.Visible = IIf(ComboBox1.SelectedItem = "B737 FUEL", True, False)
        pb737ELEC.Visible = IIf(ComboBox1.SelectedItem = "B737 ELEC", True, False)
        pb737AIRCOND.Visible = IIf(ComboBox1.SelectedItem = "B737 AIR COND", True, False)
    End Sub

    ''' <summary>
    ''' Writes fixed values to two FSUIPC offset objects. The write order matters if the receiving
    ''' side reads `key1` as the trigger.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        key1.Value = &H10239
        key2.Value = 12000

    End Sub

    Private Sub btnSUgeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ButtonGeneralSU.Click
        key1.Value = &H102B0
    End Sub

    ''' <summary>
    ''' Converts the selected time of day into a simulator UTC time at the aircraft's position. DAY
    ''' and DAWN use sunrise; DUSK and NIGHT use sunset. All four branches run the same solar steps
    ''' and differ only in the start hour, whether the hour angle is flipped, and a one-hour offset.
    ''' </summary>
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click

        ' Zenith of 90°50′, converted to radians.
        zenith = (90 + 50 / 60) * Pi / 180

        Select Case cbxtod.SelectedItem
            Case "DAY"

                ' Converts the raw 64-bit longitude to degrees by scaling with 360/2^64, then
                ' divides by 15 to get hours. For example, -75° gives -5 h.
                lngHour = longitude.Value * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0) / 15
                ' Approximate day fraction at a 06:00 local start. On day 172 at lngHour -5, this
                ' is 172 + 11/24 ≈ 172.458.
                timeset = dayofyearN.Value + (6 - lngHour) / 24
                ' Sun's mean anomaly in degrees; the next line adds the equation-of-centre terms
                ' to get true longitude.
                Sanomaly = 0.9856 * timeset - 3.289
                Slong = Sanomaly + 1.916 * Sin(Sanomaly * Pi / 180) + 0.02 * Sin(2 * Sanomaly * Pi / 180) + 282.634

                ' A single adjustment into 0..360 is enough because the anomaly terms keep `Slong`
                ' within one turn of that range.
                If Slong > 360 Then
                    Slong -= 360
                ElseIf Slong < 0 Then
                    Slong += 360
                End If

                ' `Atan` only returns -90..90°, so the quadrant step below moves right ascension
                ' into the same quadrant as `Slong`.
                Sra = (1 / Pi * 180) * Atan(0.91764 * Tan(Slong * Pi / 180))

                If Sra > 360 Then
                    Sra -= 360
                Else
                End If

                ' Example: `Slong` = 200 gives `Sra` ≈ 18.5. `Lquadrant` is 180 and `RAquadrant`
                ' is 0, so `Sra` becomes 198.5° before being divided by 15 into hours.
                Lquadrant = (Int(Slong / 90)) * 90
                RAquadrant = (Int(Sra / 90)) * 90
                Sra = Sra + (Lquadrant - RAquadrant)
                Sra /= 15
                ' 0.39782 is sin of the obliquity, so this yields the sine of the sun's
                ' declination.
                sinDec = 0.39782 * Sin(Slong * Pi / 180)
                cosDec = Cos(Asin(sinDec))
                ' Latitude is rescaled to degrees by 90/(10001750·2^32) and then to radians. If
                ' |`cosH`| exceeds 1, the sun never reaches the zenith that day, and `Acos`
                ' returns NaN.
                cosH = (Cos(zenith) - sinDec * Sin(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180)) / (cosDec * Cos(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180))

                eich = (1 / Pi * 180) * Acos(cosH)

                ' For rising, the hour angle is 360 − H. The setting branches skip this flip.
                eich = 360 - eich
                eich /= 15

                ' Local mean time of the event, in hours.
                timesetT = eich + Sra - (0.06571 * timeset) - 6.622

                UTCtimeset = timesetT - lngHour

                ' Wraps the UTC hour back into 0..24 once. An exact 24 is left unchanged.
                If UTCtimeset > 24 Then
                    UTCtimeset -= 24
                ElseIf UTCtimeset < 0 Then
                    UTCtimeset += 24
                End If

                ' DAY adds one hour past sunrise and wraps 24 or more to 0. The minutes come from
                ' the unshifted fraction, so UTC 10.75 becomes 11:45.
                fszuluhour.Value = Int(UTCtimeset) + 1
                If fszuluhour.Value >= 24 Then
                    fszuluhour.Value = fszuluhour.Value - 24
                End If
                fszuluminute.Value = Int((UTCtimeset - Int(UTCtimeset)) * 60)

            Case "DUSK"

                lngHour = longitude.Value * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0) / 15
                ' Uses an 18:00 local start because DUSK targets sunset.
                timeset = dayofyearN.Value + (18 - lngHour) / 24
                Sanomaly = 0.9856 * timeset - 3.289
                Slong = Sanomaly + 1.916 * Sin(Sanomaly * Pi / 180) + 0.02 * Sin(2 * Sanomaly * Pi / 180) + 282.634

                If Slong > 360 Then
                    Slong -= 360
                ElseIf Slong < 0 Then
                    Slong += 360
                End If

                Sra = (1 / Pi * 180) * Atan(0.91764 * Tan(Slong * Pi / 180))

                If Sra > 360 Then
                    Sra -= 360
                Else
                End If

                Lquadrant = (Int(Slong / 90)) * 90
                RAquadrant = (Int(Sra / 90)) * 90
                Sra = Sra + (Lquadrant - RAquadrant)
                Sra /= 15
                sinDec = 0.39782 * Sin(Slong * Pi / 180)
                cosDec = Cos(Asin(sinDec))
                cosH = (Cos(zenith) - sinDec * Sin(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180)) / (cosDec * Cos(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180))

                ' No 360 − H flip here, since the setting time uses H directly.
                eich = (1 / Pi * 180) * Acos(cosH)

                eich /= 15

                timesetT = eich + Sra - (0.06571 * timeset) - 6.622

                UTCtimeset = timesetT - lngHour

                If UTCtimeset > 24 Then
                    UTCtimeset -= 24
                ElseIf UTCtimeset < 0 Then
                    UTCtimeset += 24
                End If

                ' DUSK writes the sunset time itself, truncated to whole hours and minutes.
                fszuluhour.Value = Int(UTCtimeset)
                fszuluminute.Value = Int((UTCtimeset - Int(UTCtimeset)) * 60)

            Case "DAWN"

                lngHour = longitude.Value * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0) / 15
                ' DAWN shares DAY's sunrise computation but writes the time with no hour offset.
                timeset = dayofyearN.Value + (6 - lngHour) / 24
                Sanomaly = 0.9856 * timeset - 3.289
                Slong = Sanomaly + 1.916 * Sin(Sanomaly * Pi / 180) + 0.02 * Sin(2 * Sanomaly * Pi / 180) + 282.634

                If Slong > 360 Then
                    Slong -= 360
                ElseIf Slong < 0 Then
                    Slong += 360
                End If

                Sra = (1 / Pi * 180) * Atan(0.91764 * Tan(Slong * Pi / 180))

                If Sra > 360 Then
                    Sra -= 360
                Else
                End If

                Lquadrant = (Int(Slong / 90)) * 90
                RAquadrant = (Int(Sra / 90)) * 90
                Sra = Sra + (Lquadrant - RAquadrant)
                Sra /= 15
                sinDec = 0.39782 * Sin(Slong * Pi / 180)
                cosDec = Cos(Asin(sinDec))
                cosH = (Cos(zenith) - sinDec * Sin(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180)) / (cosDec * Cos(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180))

                eich = (1 / Pi * 180) * Acos(cosH)

                eich = 360 - eich
                eich /= 15

                timesetT = eich + Sra - (0.06571 * timeset) - 6.622

                UTCtimeset = timesetT - lngHour

                If UTCtimeset > 24 Then
                    UTCtimeset -= 24
                ElseIf UTCtimeset < 0 Then
                    UTCtimeset += 24
                End If

                fszuluhour.Value = Int(UTCtimeset)
                fszuluminute.Value = Int((UTCtimeset - Int(UTCtimeset)) * 60)

            Case "NIGHT"

                lngHour = longitude.Value * 360.0 / (65536.0 * 65536.0 * 65536.0 * 65536.0) / 15
                ' NIGHT starts from sunset like DUSK.
                timeset = dayofyearN.Value + (18 - lngHour) / 24
                Sanomaly = 0.9856 * timeset - 3.289
                Slong = Sanomaly + 1.916 * Sin(Sanomaly * Pi / 180) + 0.02 * Sin(2 * Sanomaly * Pi / 180) + 282.634

                If Slong > 360 Then
                    Slong -= 360
                ElseIf Slong < 0 Then
                    Slong += 360
                End If

                Sra = (1 / Pi * 180) * Atan(0.91764 * Tan(Slong * Pi / 180))

                If Sra > 360 Then
                    Sra -= 360
                Else
                End If

                Lquadrant = (Int(Slong / 90)) * 90
                RAquadrant = (Int(Sra / 90)) * 90
                Sra = Sra + (Lquadrant - RAquadrant)
                Sra /= 15
                sinDec = 0.39782 * Sin(Slong * Pi / 180)
                cosDec = Cos(Asin(sinDec))
                cosH = (Cos(zenith) - sinDec * Sin(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180)) / (cosDec * Cos(latitude.Value * 90.0 / (10001750.0 * 65536.0 * 65536.0) * Pi / 180))

                eich = (1 / Pi * 180) * Acos(cosH)


                eich /= 15

                timesetT = eich + Sra - (0.06571 * timeset) - 6.622

                UTCtimeset = timesetT - lngHour

                If UTCtimeset > 24 Then
                    UTCtimeset -= 24
                ElseIf UTCtimeset < 0 Then
                    UTCtimeset += 24
                End If

                ' One hour after sunset. Only an exact 24 wraps to 0, which is the only overflow
                ' possible here because `UTCtimeset` is already at most 24.
                fszuluhour.Value = Int(UTCtimeset) + 1
                If fszuluhour.Value = 24 Then
                    fszuluhour.Value = fszuluhour.Value - 24
                End If
                fszuluminute.Value = Int((UTCtimeset - Int(UTCtimeset)) * 60)

        End Select

        ' Mirrors the written simulator time into the form's spinners. If `cbxtod` matched no
        ' case, the previous simulator values are copied instead.
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value
        ' The integer 1 converts implicitly to True.
        RadioButton25.Checked = 1

    End Sub

    ''' <summary>
    ''' Preset for weather layer 2: overcast thunderstorm cloud from 3500 to 10000, with moderate
    ''' turbulence and wind of 12 gusting 17, variance 20. The numbers convert implicitly to text.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        txtC2UP.Text = 10000
        txtC2LOW.Text = 3500
        cbxC2COV.Text = "Overcast(8/8)"
        cbxC2TYP.Text = "Thunderstorm"
        cbxC2TURB.Text = "Moderate"
        txtW2SPD.Text = 12
        txtW2GUST.Text = 17
        txtW2VAR.Text = 20
    End Sub

    ''' <summary>
    ''' Rain preset with a precipitation base of 0; Button57 below is identical except for snow.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        txtC2PBASE.Text = 0
        cbxC2PTYPE.Text = "Rain"
        cbxC2PRATE.Text = "Moderate"
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        txtC2PBASE.Text = 0
        cbxC2PTYPE.Text = "Snow"
        cbxC2PRATE.Text = "Moderate"
    End Sub

    ''' <summary>
    ''' Low-visibility preset from 0 to 10000. The label text is set to match trackbar position 5.
    ''' </summary>
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        txtV2UP.Text = 10000
        txtV2LOW.Text = 0
        TrackBar3.Value = 5
        If (TrackBar3.Value = 5) Then
            Label145.Text = "1/2 sm"
        End If
    End Sub

    ''' <summary>
    ''' Rejects the click when altitude or speed contains non-numeric text; a blank field is
    ''' accepted and simply skipped below. This check runs before anything is written, so a bad
    ''' entry leaves the autopilot untouched.
    ''' </summary>
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        If (txtALTIN.Text <> "" And Not IsNumeric(txtALTIN.Text)) Or (txtIASIN.Text <> "" And Not IsNumeric(txtIASIN.Text)) Then
            Exit Sub
        End If
        ' Flight director, autothrottle and autopilot master are engaged even when every input box
        ' is blank.
        apFD.Value = 1
        apATHR.Value = 1
        aponoff.Value = 1

        Dim degOff As Double
        ' Magnetic variation in raw units (65536 per full turn), converted to degrees and rounded
        ' to a 16-bit integer.
        Dim ag As Int16 = magvar.Value * 360 / 65536


        ' For all entries other than the listed ILS, hold and downwind types, the reciprocal
        ' heading is used (+180). In every case, variation is subtracted and one wrap is applied.
        ' Example: heading 350 with ag 5 gives 525 − 360 = 165. An exact 360 is not wrapped.
        If Not (cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or _
                cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind") Then
            If headingforapp - ag + 180 > 360 Then
                degOff = headingforapp - ag + 180 - 360
            ElseIf headingforapp - ag + 180 < 0 Then
                degOff = headingforapp - ag + 180 + 360
            Else
                degOff = headingforapp - ag + 180
            End If
        Else
            If headingforapp - ag > 360 Then
                degOff = headingforapp - ag - 360
            ElseIf headingforapp - ag < 0 Then
                degOff = headingforapp - ag + 360
            Else
                degOff = headingforapp - ag
            End If
        End If

        ' Only the box being non-empty matters. The heading itself comes from `headingforapp`, not
        ' from the box's text. Encoding scales by 65536/360, so 90° becomes 16384.
        If Not (txtHDGin.Text = "") Then
            apHdg.Value = degOff * 65536 / 360
        End If
        ' Each lock is set whether or not a new target was written, so it holds whatever target
        ' was already present.
        apHdgLock.Value = 1


        If Not (txtALTIN.Text = "") Then
            ' Feet to metres, then scaled by 65536. For example, 10000 ft gives 3048 m, which
            ' becomes 199,753,728.
            apAlt.Value = CDbl(txtALTIN.Text) * 0.3048 * 65536
        End If
        apAltLock.Value = 1

        If Not (txtIASIN.Text = "") Then
            ' The text is converted implicitly to the offset's numeric type; the check at the top
            ' ensures it is numeric.
            apSpd.Value = txtIASIN.Text
        End If
        apSpdLock.Value = 1

    End Sub

End Class
