' Handles the form's radio, transponder and playback-tab controls, moving values between text
' boxes, the frequency fields and a recorded data log. Each set button parses its text box, packs
' the digits as BCD by reading the decimal digits as hex, and writes the result to a frequency
' field's Value, with parse errors caught and reported. Playback uses a shared sample index p,
' advanced by Timer6 once per loginterval milliseconds. p is converted to elapsed seconds for
' playbackTime, for the slider position and for the audio seek, and those seconds are added to the
' hours, minutes and seconds fields to give the clock time shown in Label379. Play, pause and stop
' enable and disable two groups of controls, so editing and playback controls are not both active.
Imports System.Media
Imports System.IO.Ports
Imports System.Globalization
Imports System.Math
Imports System.Net.Sockets
Imports System.Management
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports FSUIPC
Imports System.Threading.Thread
Imports System.Speech.Synthesis
Imports InTheHand.Net.Sockets
Imports InTheHand.Net
Imports InTheHand.Net.Bluetooth
Imports WMPLib

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Button Actions VB Applet"

    ''' <summary>
    ''' Each click writes the fixed value 4 to radioswap; nothing is read or checked first.
    ''' </summary>
    Private Sub Button176_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button176.Click
        radioswap.Value = 4
    End Sub

    '********************************************************
    '*********************UPPER COM1*************************
    '********************************************************

    Private Sub Button130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button130.Click
        ' Writes to nav2freqstdby. The entered value is scaled to hundredths, the leading 1 is
        ' dropped and the remaining four decimal digits are read as hex, giving BCD: 123.45 ->
        ' 12345 -> 2345 -> &H2345. Blank text is skipped; on any conversion or parse failure the
        ' Catch shows an error and nothing is written.
        Try
            Dim newfreq As Integer
            Dim newBCDfreq As Short
            If TextBox39.Text <> "" Then
                ' Multiplying the text by 100 gives a late-bound Double, and assigning it to an
                ' Integer rounds, so 123.449 becomes 12345 before the subtraction.
                newfreq = TextBox39.Text * 100
                newfreq = Truncate(newfreq - &H2710)
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                nav2freqstdby.Value = newBCDfreq
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    '********************************************************
    '*********************UPPER COM1*************************
    '********************************************************

    Private Sub Button137_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button137.Click
        ' Uses the same TextBox39 conversion as Button130, but the result goes to nav2freq instead
        ' of nav2freqstdby.
        Try
            Dim newfreq As Integer
            Dim newBCDfreq As Short
            If TextBox39.Text <> "" Then
                newfreq = TextBox39.Text * 100
                newfreq = Truncate(newfreq - &H2710)
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                nav2freq.Value = newBCDfreq
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    '********************************************************
    '**********************LOWER COM1************************
    '********************************************************

    Private Sub Button139_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button139.Click
        ' Same BCD packing from TextBox50 into com1freqstdby. Input below 100 goes negative after
        ' the subtraction (99.5 -> -50), and the sign fails the hex parse. Input of 200 or more
        ' gives five digits (200.00 -> 10000 -> &H10000), which overflows Short. Both failures end
        ' in the Catch.
        Try
            Dim newfreq As Integer
            Dim newBCDfreq As Short
            If TextBox50.Text <> "" Then
                newfreq = TextBox50.Text * 100
                newfreq = Truncate(newfreq - &H2710)
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                com1freqstdby.Value = newBCDfreq
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    '********************************************************
    '**********************LOWER COM1************************
    '********************************************************

    Private Sub Button132_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button132.Click
        ' Same conversion from TextBox50, written to com1freq rather than the standby field.
        Try
            Dim newfreq As Integer
            Dim newBCDfreq As Short
            If TextBox50.Text <> "" Then
                newfreq = TextBox50.Text * 100
                newfreq = Truncate(newfreq - &H2710)
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                com1freq.Value = newBCDfreq
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    '********************************************************
    '**************************ADF*************************
    '********************************************************
    Private Sub Button131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button131.Click
        ' Splits the entry into a whole-number part and a single tenths digit. Each part is read
        ' as hex so its decimal digits become BCD. The two parts go to adf1freq and adf1frequp.
        Try
            Dim newfreq As Single
            Dim newfrequp As Single
            Dim newBCDfreq As Short
            Dim newBCDfrequp As Short
            If TextBox49.Text <> "" Then
                newfreq = TextBox49.Text
                If newfreq < 1000 Then
                    ' Below 1000 the upper field holds only the tenths digit: 385.5 gives 5,
                    ' written as &H5.
                    newfrequp = (newfreq - Truncate(newfreq)) * 10
                Else
                    ' From 1000 up, the upper field gets an extra leading 1 (100 plus tenths). For
                    ' example, 1234.5 gives 105, and after the hex parse that is &H105.
                    newfrequp = 100 + (newfreq - Truncate(newfreq)) * 10
                End If

                ' Rounding is needed because the Single fraction times 10 can land just under the
                ' digit, for example about 2.9999 for .3. Without it the hex parse would see a
                ' fractional string and fail.
                newfrequp = Math.Round(newfrequp, 0)
                If newfreq < 1000 Then
                    newfreq = Truncate(newfreq)
                Else
                    ' The thousands digit was moved into the upper field, so only the last three
                    ' digits stay here: 1234 becomes 234, written as &H234.
                    newfreq = Truncate(newfreq) - (1 * 1000)
                End If
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                newBCDfrequp = Short.Parse(newfrequp, Globalization.NumberStyles.AllowHexSpecifier)
                adf1freq.Value = newBCDfreq
                adf1frequp.Value = newBCDfrequp
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    '********************************************************
    '**************************XPNDR*************************
    '********************************************************
    Private Sub Button134_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button134.Click
        ' The whole code is read as hex digits, so 7700 becomes &H7700. Text with a fraction such
        ' as 1200.6 rounds to 1201 when assigned to the Integer. A code of 8000 or more overflows
        ' Short and ends in the Catch.
        Try
            Dim newfreq As Integer
            Dim newBCDfreq As Short
            If TextBox51.Text <> "" Then
                newfreq = TextBox51.Text
                newfreq = Truncate(newfreq)
                newBCDfreq = Short.Parse(newfreq, Globalization.NumberStyles.AllowHexSpecifier)
                xpndrfreq.Value = newBCDfreq
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Only copies lblFREQ into an entry box and sends nothing. The target is chosen first by this
    ''' button's own caption, then by RadioButton12, and otherwise TextBox39. The matching set
    ''' button must then be clicked to write the value.
    ''' </summary>
    Private Sub Button128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button128.Click
        If lblFREQ.Text <> "" Then
            If Button128.Text = "SEND TO ADF" Then
                TextBox49.Text = lblFREQ.Text
            ElseIf RadioButton12.Checked = True Then
                TextBox35.Text = lblFREQ.Text
            Else
                TextBox39.Text = lblFREQ.Text
            End If
        End If


    End Sub

#End Region

#Region "Play Back Tab"

    Private Sub CheckBox125_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox125.CheckedChanged
        ' The Tolerances button is visible exactly while CheckBox125 is checked.
        Button141.Visible = IIf(CheckBox125.Checked, True, False)
    End Sub

    Private Sub Button141_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button141.Click
        Tolerances.Show()
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' Only fills TextBox51 and does not send it; Button134 writes the code. Items not listed
        ' here leave the text unchanged.
        Select Case ComboBox8.SelectedItem
            Case "1200 (VFR US)"
                TextBox51.Text = "1200"
            Case "7000 (VFR JAR)"
                TextBox51.Text = "7000"
            Case "7500 (Hijack)"
                TextBox51.Text = "7500"
            Case "7600 (Comm Loss)"
                TextBox51.Text = "7600"
            Case "7700 (Emergency)"
                TextBox51.Text = "7700"
        End Select

    End Sub

    Private Sub Button142_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button142.Click
        ATC.Show()
    End Sub

    Private Sub playbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playbtn.Click
        ' The play/pause buttons swap on every click, even when the label guard below does not
        ' start playback.
        playbtn.Visible = False
        pausebtn.Visible = True

        ' Playback starts only from the idle or paused label states, so a second press while
        ' already playing does nothing.
        If lblDATA.Text = "Data available." Or lblDATA.Text = "Playback PAUSED" Then
            lblDATA.Text = "Playback..."
            lblDATA.BackColor = Color.White
            lblDATA.ForeColor = Color.Red

            ' Controls that would disturb the loaded data are disabled for the run; Button146
            ' turns them back on.
            Button26.Enabled = False
            Button25.Enabled = False
            Button28.Enabled = False
            Button29.Enabled = False
            Button26.Enabled = False
            Button6.Enabled = False
            Button30.Enabled = False
            Button31.Enabled = False
            PictureBox9.Enabled = False
            PictureBox10.Enabled = False
            Button27.Enabled = False
            Button172.Enabled = False
            Button171.Enabled = False

            Button113.Enabled = True
            Button114.Enabled = True
            Button115.Enabled = True
            GroupBox32.Enabled = True
            CheckBox111.Enabled = True
            Button123.Enabled = True

            ' One tick per logging interval makes each tick advance exactly one recorded sample,
            ' so playback runs at recording speed.
            Timer6.Interval = loginterval
            Timer6.Enabled = True

            ' Audio starts only when a file is loaded and CheckBox129 is checked. Otherwise the
            ' data plays silently.
            If lblAUDIO.Text = "AUDIO available." And CheckBox129.Checked = True Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            End If
        End If


    End Sub

    Private Sub pausebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pausebtn.Click
        lblDATA.Text = "Playback PAUSED"
        pausebtn.Visible = False
        playbtn.Visible = True
        ' Stopping Timer6 freezes p where it is, so a later play resumes from the same sample.
        Timer6.Enabled = False
        Button113.Enabled = False
        Button114.Enabled = False
        Button115.Enabled = False
        GroupBox32.Enabled = False
        CheckBox111.Enabled = False
        Button123.Enabled = False


        ' The audio is paused whenever it is loaded, whether or not CheckBox129 allowed it to
        ' play.
        If lblAUDIO.Text = "AUDIO available." Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
        End If

    End Sub

    ''' <summary>
    ''' Resets playback: it restores the idle label, re-enables the editing controls, disables the
    ''' playback controls, and returns slider and display to zero.
    ''' </summary>
    Private Sub Button146_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button146.Click
        lblDATA.Text = "Data available."
        lblDATA.BackColor = Color.LightGreen
        lblDATA.ForeColor = Color.Blue

        p = 0
        Button26.Enabled = True
        Button25.Enabled = True
        Button28.Enabled = True
        Button29.Enabled = True
        Button26.Enabled = True
        Button6.Enabled = True
        Button30.Enabled = True
        Button31.Enabled = True
        PictureBox9.Enabled = True
        PictureBox10.Enabled = True
        Button27.Enabled = True
        Button172.Enabled = True
        Button171.Enabled = True

        pausebtn.Visible = False
        playbtn.Visible = True
        Timer6.Enabled = False
        playbackSlide.Value = 0
        playbackTime.Text = "000 seconds"
        Button113.Enabled = False
        Button114.Enabled = False
        Button115.Enabled = False
        GroupBox32.Enabled = False
        CheckBox111.Enabled = False
        CheckBox111.Checked = False
        Button123.Enabled = False

        ' The slider was just set to 0, so p is 0 and the block below shows 0 seconds. Label379
        ' then shows the plain hours:minutes:seconds offset.
        p = (playbackSlide.Value * 1000) / (loginterval)

        If Fix((p * loginterval) / 1000) < 60 Then
            playbackTime.Text = Fix((p * loginterval) / 1000) & " seconds"
            tothours = 0
            totminutes = 0
            totseconds = Fix((p * loginterval) / 1000)
        ElseIf Fix((p * loginterval) / 1000) < 3600 Then
            playbackTime.Text = Fix((p * loginterval) / 1000 / 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = 0
            totminutes = Fix((p * loginterval) / 1000 / 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        Else
            playbackTime.Text = Fix((p * loginterval) / 1000 / 3600) & " hr " & Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = Fix((p * loginterval) / 1000 / 3600)
            totminutes = Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        End If


        ' The clock adds elapsed time to the hours, minutes and seconds fields with one carry per
        ' unit. For example, 23:59:50 plus 15 s gives 65 s, so 5 s and minute 60; minute 60
        ' becomes 0 with hour 24, and hour 24 becomes 0, showing 00:00:05.
        addseconds = totseconds + seconds
        addminutes = totminutes + minutes
        addhours = tothours + hours
        If addseconds > 59 Then
            addseconds = addseconds - 60
            addminutes = addminutes + 1
        End If
        If addminutes > 59 Then
            addminutes = addminutes - 60
            addhours = addhours + 1
        End If
        If addhours > 23 Then
            addhours = addhours - 24
        End If

        Label379.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")

        If lblAUDIO.Text = "AUDIO available." Then
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
        ' p ends at the last sample index, not 0. The first tick after play therefore draws the
        ' end position, and the tick after that, finding p past the end, wraps to 0 and restarts
        ' the audio.
        p = (playbackSlide.Maximum * 1000) / (loginterval)

    End Sub


    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' Elapsed seconds are Fix(p * loginterval / 1000). With loginterval 500 and p 250, that is
        ' 125 s, which falls in the minutes branch as "2 min 5 sec".
        If Fix((p * loginterval) / 1000) < 60 Then
            playbackTime.Text = Fix((p * loginterval) / 1000) & " seconds"
            tothours = 0
            totminutes = 0
            totseconds = Fix((p * loginterval) / 1000)
        ElseIf Fix((p * loginterval) / 1000) < 3600 Then
            playbackTime.Text = Fix((p * loginterval) / 1000 / 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = 0
            totminutes = Fix((p * loginterval) / 1000 / 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        Else
            ' Hour branch example: 4000 s gives 1 hr. Fix(66.67) is 66, and 66 minus 60 gives 6
            ' min. 4000 minus 66 * 60 gives 40 sec, so the text is "1 hr 6 min 40 sec".
            playbackTime.Text = Fix((p * loginterval) / 1000 / 3600) & " hr " & Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = Fix((p * loginterval) / 1000 / 3600)
            totminutes = Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        End If

        ' The clamp stops p from moving the TrackBar past its Maximum, which would throw
        ' ArgumentOutOfRangeException on the last ticks before the wrap.
        playbackSlide.Value = Math.Min(Fix((p * loginterval) / 1000), playbackSlide.Maximum)
        addseconds = totseconds + seconds
        addminutes = totminutes + minutes
        addhours = tothours + hours
        If addseconds > 59 Then
            addseconds = addseconds - 60
            addminutes = addminutes + 1
        End If
        If addminutes > 59 Then
            addminutes = addminutes - 60
            addhours = addhours + 1
        End If
        If addhours > 23 Then
            addhours = addhours - 24
        End If

        Label379.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")
        ' Past the last sample, playback loops: p returns to 0 and the audio is rewound and
        ' replayed if enabled. The display for this tick was already drawn before the check, and p is
        ' incremented only after it.
        If p > (playbackSlide.Maximum * 1000) / (loginterval) Then
            p = 0
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 0
            If lblAUDIO.Text = "AUDIO available." And CheckBox129.Checked = True Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            End If
        End If
        ' The increment comes after drawing, so each tick shows the sample it is about to leave.
        p = p + 1
    End Sub

    Private Sub playbackSlide_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playbackSlide.Scroll
        ' The slider is in seconds and p is in samples. For example, 30 s at loginterval 250 gives
        ' p = 120.
        p = (playbackSlide.Value * 1000) / (loginterval)

        ShowPlaybackPosition()
    End Sub

    ''' <summary>
    ''' Shows the playback position p as elapsed time and as clock time, and seeks the audio
    ''' to the same second.
    ''' </summary>
    Private Sub ShowPlaybackPosition()
        If Fix((p * loginterval) / 1000) < 60 Then
            playbackTime.Text = Fix((p * loginterval) / 1000) & " seconds"
            tothours = 0
            totminutes = 0
            totseconds = Fix((p * loginterval) / 1000)
        ElseIf Fix((p * loginterval) / 1000) < 3600 Then
            playbackTime.Text = Fix((p * loginterval) / 1000 / 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = 0
            totminutes = Fix((p * loginterval) / 1000 / 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        Else
            playbackTime.Text = Fix((p * loginterval) / 1000 / 3600) & " hr " & Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60) & " min " & Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60) & " sec"
            tothours = Fix((p * loginterval) / 1000 / 3600)
            totminutes = Fix((p * loginterval) / 1000 / 60) - (Fix((p * loginterval) / 1000 / 3600) * 60)
            totseconds = Fix((p * loginterval) / 1000) - (Fix((p * loginterval) / 1000 / 60) * 60)
        End If

        addseconds = totseconds + seconds
        addminutes = totminutes + minutes
        addhours = tothours + hours
        If addseconds > 59 Then
            addseconds = addseconds - 60
            addminutes = addminutes + 1
        End If
        If addminutes > 59 Then
            addminutes = addminutes - 60
            addhours = addhours + 1
        End If
        If addhours > 23 Then
            addhours = addhours - 24
        End If

        Label379.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")

        If lblAUDIO.Text = "AUDIO available." Then
            ' currentPosition takes seconds, so the audio is seeked to the same whole second shown
            ' in playbackTime.
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = Fix((p * loginterval) / 1000)
        End If
    End Sub
    Private Sub Button144_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button144.Click
        ' Start A
        playbackSlide.Value = 0
        ' Only the slider, p, the elapsed text and the audio position are reset. Label379 keeps
        ' its last clock time until the next tick or scroll.
        p = 0
        playbackTime.Text = "000 seconds"
        If lblAUDIO.Text = "AUDIO available." Then
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 0
        End If
    End Sub

    Private Sub Button143_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button143.Click
        ' End B 
        playbackSlide.Value = playbackSlide.Maximum
        ' p is set one sample before the slider maximum, for example 600 s at 500 ms gives 1199.
        ' Playing then shows the last samples before Timer6 wraps to 0.
        p = (playbackSlide.Maximum * 1000) / (loginterval) - 1
        ShowPlaybackPosition()
    End Sub

    ''' <summary>
    ''' Copies the sample at p from datalog into the position-entry fields as degrees and minutes,
    ''' then switches to the tab that holds them.
    ''' </summary>
    Private Sub Button145_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button145.Click
        Dim newvalue As Single

        ' Only the sign picks the hemisphere letter, so a value of exactly 0 shows S or W.
        If datalog(p, 15) > 0 Then
            ComboBox4.Text = "N"
        Else
            ComboBox4.Text = "S"
        End If
        If datalog(p, 16) > 0 Then
            ComboBox5.Text = "E"
        Else
            ComboBox5.Text = "W"
        End If
        ' Set to "No" because the values below are written as whole degrees plus minutes, not as
        ' decimal degrees.
        cbxDECIMAL.Text = "No"
        If datalog(p, 15) < 0 Then
            newvalue = -(datalog(p, 15))
        Else
            newvalue = datalog(p, 15)
        End If
        txtLATin.Text = Truncate(newvalue)
        ' The fractional degrees become minutes: 51.5 gives 51 and 30, and -0.25 gives S, 0 and
        ' 15.
        txtLAT1in.Text = (newvalue - Truncate(newvalue)) * 60
        If datalog(p, 16) < 0 Then
            newvalue = -(datalog(p, 16))
        Else
            newvalue = datalog(p, 16)
        End If
        txtLONGin.Text = Truncate(newvalue)
        txtLONG1in.Text = (newvalue - Truncate(newvalue)) * 60
        ' Columns 10, 5, 1 and 14 of the same row fill the heading, altitude, speed and trim
        ' inputs.
        txtHDGin.Text = datalog(p, 10)
        txtALTIN.Text = datalog(p, 5)
        txtIASIN.Text = datalog(p, 1)
        txtelevtrimIN.Text = datalog(p, 14)
        ' Switches the main and inner tabs to the filled-in fields. Nothing is sent until those
        ' fields are applied.
        TabControl1.SelectedTab = POSITION
        TabControl14.SelectedTab = TabPage50
    End Sub


#End Region


End Class
