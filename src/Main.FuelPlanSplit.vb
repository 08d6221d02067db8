' Event handlers on the main form drive a flight simulator through values written into
' FSUIPC-backed fields and through a UDP socket. Menu and button handlers write pause, freeze and
' key codes. The weather-category list presets visibility and a cloud base above ground. The fuel
' button splits a requested total across the inner, outer and center tank entries and then hands
' them to Button40_Click. Timer8 sends the aircraft position to a network address on each tick
' while CheckBox128 keeps it enabled, and Timer9 steps through a six-tick sequence driven by the
' shared groundpos counter.
Imports FSUIPC
Imports INSTRUCTOR_STATION.My.Resources
Imports System.Math
Imports System.Security.Permissions
Imports System.Net.Sockets
Imports System.Net
Imports System.Text
Imports libHID

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps between two sets of three pictures so that one picture of each pair (3/1, 5/16, 15/8)
    ''' is visible. It also stores the choice in the galook user setting.
    ''' </summary>
    Private Sub CheckBox127_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox127.CheckedChanged
        PictureBox3.Visible = CheckBox127.Checked
        PictureBox1.Visible = Not CheckBox127.Checked
        PictureBox5.Visible = CheckBox127.Checked
        PictureBox16.Visible = Not CheckBox127.Checked
        PictureBox15.Visible = CheckBox127.Checked
        PictureBox8.Visible = Not CheckBox127.Checked
        My.Settings.galook = IIf(CheckBox127.Checked = True, True, False)
    End Sub

    ''' <summary>
    ''' The decision reads pauseind rather than pause, so the toggle follows the state reported back
    ''' instead of the value last written. An indicator of 1 writes 0, and any other value writes 1.
    ''' </summary>
    Private Sub PAUSEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PAUSEToolStripMenuItem.Click
        If pauseind.Value = 1 Then
            pause.Value = 0
        Else
            pause.Value = 1
        End If
    End Sub

    ''' <summary>
    ''' The toggle is tracked in the form's freeze field rather than read back from fltfreeze. When
    ''' freeze is 0 it becomes 1 and 255 is written; otherwise it becomes 0 and 0 is written.
    ''' </summary>
    Private Sub FREEZEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FREEZEToolStripMenuItem.Click
        If freeze = 0 Then
            freeze = 1
            fltfreeze.Value = 255
        Else
            freeze = 0
            fltfreeze.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Each category sets TrackBar3 and its distance label. Every category except VFR also places
    ''' the second cloud layer's base a fixed number of feet above ground. VFR clears the layer's
    ''' coverage and leaves txtC2LOW unchanged. Selections not listed change nothing.
    ''' </summary>
    Private Sub cbxCAT_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxCAT.SelectedIndexChanged
        Select Case cbxCAT.SelectedItem
            Case "VFR"
                TrackBar3.Value = 14
                If TrackBar3.Value = 14 Then Label145.Text = "10 SM"
                cbxC2COV.Text = "None"
                cbxC2TYP.Text = "Cirrus"
            Case "MVFR"
                TrackBar3.Value = 13
                If TrackBar3.Value = 13 Then Label145.Text = "5 SM"
                ' galti.Value / 256 is divided by 0.3048 to turn meters into feet before the
                ' offset is added. For example, galti.Value = 25600 gives 100 / 0.3048 ≈ 328.1,
                ' plus 1200 ≈ 1528.1. The Double reaches Text through implicit conversion, so it
                ' shows full precision in the current culture's format.
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 1200
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "IFR"
                TrackBar3.Value = 11
                If TrackBar3.Value = 11 Then Label145.Text = "2 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 800
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "LIFR"
                TrackBar3.Value = 6
                If TrackBar3.Value = 6 Then Label145.Text = "3/4 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 400
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT I"
                TrackBar3.Value = 5
                If TrackBar3.Value = 5 Then Label145.Text = "1/2 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 300
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT II"
                TrackBar3.Value = 4
                If TrackBar3.Value = 4 Then Label145.Text = "1/4 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 200
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT III A"
                TrackBar3.Value = 3
                If TrackBar3.Value = 3 Then Label145.Text = "1/8 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 50
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT III B"
                TrackBar3.Value = 2
                If TrackBar3.Value = 2 Then Label145.Text = "1/16 SM"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 25
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT III C"
                TrackBar3.Value = 0
                If TrackBar3.Value = 0 Then Label145.Text = "1/64 SM"
                ' The lowest category puts the trackbar at 0 and the cloud base at ground level.
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 0
                cbxC2COV.Text = "Overcast(8/8)"
                cbxC2TYP.Text = "Cumulus"
        End Select
    End Sub

    ''' <summary>
    ''' Splits totalfuel across the tank entry boxes in a fixed order: the inner pair, then the
    ''' outer pair, then the center. TextBox55.Text is the factor between totalfuel's unit and the
    ''' capacity weights capX.Value * fuelweight.Value / 256. Nothing happens while Label262 shows
    ''' "--,---" or totalfuel is 0. RadioButton14 scales entries by 0.4536 (pounds to kilograms),
    ''' RadioButton15 leaves them in the capacity-weight unit, and the third mode writes totalfuel's
    ''' own unit.
    ''' </summary>
    Private Sub Button148_Click(sender As System.Object, e As System.EventArgs) Handles Button148.Click
        If Label262.Text = "--,---" Then
        Else
            If totalfuel = 0 Then
            Else
                If RadioButton14.Checked = True Then
                    ' Fits-in-inner test. With TextBox55 = 1 and inner capacities of 50 and 50, a
                    ' totalfuel of 100 fits, so each inner entry gets 100 / 2 - 1 = 49 before the
                    ' 0.4536 scaling. TextBox55.Text is converted implicitly, so non-numeric text
                    ' throws, and in this mode and the next that exception is not caught in this
                    ' method.
                    If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                        txtINLinput.Text = (totalfuel * TextBox55.Text * 0.4536) / 2 - 1
                        txtINRinput.Text = (totalfuel * TextBox55.Text * 0.4536) / 2 - 1
                        ' A tank whose capacity box reads "0" gets an empty entry instead of 0.
                        ' The same rule applies to every tank below.
                        If txtOUTLcap.Text <> "0" Then
                            txtOUTLinput.Text = 0
                        Else
                            txtOUTLinput.Text = ""
                        End If
                        If txtOUTRcap.Text <> "0" Then
                            txtOUTRinput.Text = 0
                        Else
                            txtOUTRinput.Text = ""
                        End If
                        If txtCTRcap.Text <> "0" Then
                            txtCTRinput.Text = 0
                        Else
                            txtCTRinput.Text = ""
                        End If
                        Call Button40_Click(sender, e)
                    Else
                        ' Overflow case: each inner entry is filled to its capacity weight minus
                        ' 1.
                        If txtINLcap.Text <> "0" Then
                            txtINLinput.Text = (capleftfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                        Else
                            txtINLinput.Text = ""
                        End If
                        If txtINRcap.Text <> "0" Then
                            txtINRinput.Text = (caprightfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                        Else
                            txtINRinput.Text = ""
                        End If
                        ' The carry to the outer pair adds 4 before the full inner capacity is
                        ' subtracted. For example, a total of 150 with inner capacities 50 + 50
                        ' gives 150 + 4 - 100 = 54. remainfuel is a form field, so each click
                        ' overwrites it.
                        remainfuel = totalfuel + 4 - ((capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                        ' With outer capacities 30 + 30 the 54 fits, so each outer entry gets 54 /
                        ' 2 - 1 = 26 before unit scaling. If it does not fit, the outer tanks are
                        ' filled to capacity minus 1 and the rest moves on.
                        If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                            txtOUTLinput.Text = (remainfuel * TextBox55.Text * 0.4536) / 2 - 1
                            txtOUTRinput.Text = (remainfuel * TextBox55.Text * 0.4536) / 2 - 1
                            If txtCTRcap.Text <> "0" Then
                                txtCTRinput.Text = 0
                            Else
                                txtCTRinput.Text = ""
                            End If
                            Call Button40_Click(sender, e)
                        Else
                            If txtOUTLcap.Text <> "0" Then
                                txtOUTLinput.Text = (capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                            Else
                                txtOUTLinput.Text = ""
                            End If
                            If txtOUTRcap.Text <> "0" Then
                                txtOUTRinput.Text = (caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                            Else
                                txtOUTRinput.Text = ""
                            End If
                            ' The second carry adds 3 before the outer capacity is subtracted. For
                            ' example, a remainder of 80 with outer capacities 30 + 30 leaves 80 +
                            ' 3 - 60 = 23 for the center.
                            remainfuel = (remainfuel + 3) - ((capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                            ' Whichever way the center capacity test falls, the center entry is
                            ' set to the remaining quantity times the factor, less 1, and
                            ' Button40_Click is called.
                            If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 / TextBox55.Text Then
                                txtCTRinput.Text = (remainfuel * TextBox55.Text * 0.4536) - 1
                                Call Button40_Click(sender, e)
                            Else
                                txtCTRinput.Text = (remainfuel * TextBox55.Text * 0.4536) - 1
                                Call Button40_Click(sender, e)
                            End If
                        End If
                    End If
                Else
                    ' Same cascade as above without the 0.4536 factor. For example, totalfuel 100
                    ' with TextBox55 = 2 gives 100 * 2 / 2 - 1 = 99 per inner tank.
                    If RadioButton15.Checked = True Then
                        If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                            txtINLinput.Text = (totalfuel * TextBox55.Text) / 2 - 1
                            txtINRinput.Text = (totalfuel * TextBox55.Text) / 2 - 1
                            If txtOUTLcap.Text <> "0" Then
                                txtOUTLinput.Text = 0
                            Else
                                txtOUTLinput.Text = ""
                            End If
                            If txtOUTRcap.Text <> "0" Then
                                txtOUTRinput.Text = 0
                            Else
                                txtOUTRinput.Text = ""
                            End If
                            If txtCTRcap.Text <> "0" Then
                                txtCTRinput.Text = 0
                            Else
                                txtCTRinput.Text = ""
                            End If
                            Call Button40_Click(sender, e)
                        Else
                            If txtINLcap.Text <> "0" Then
                                txtINLinput.Text = ((capleftfuel.Value * fuelweight.Value) / 256) - 1
                            Else
                                txtINLinput.Text = ""
                            End If
                            If txtINRcap.Text <> "0" Then
                                txtINRinput.Text = ((caprightfuel.Value * fuelweight.Value) / 256) - 1
                            Else
                                txtINRinput.Text = ""
                            End If
                            remainfuel = totalfuel + 4 - ((capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                            If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                                txtOUTLinput.Text = (remainfuel * TextBox55.Text) / 2 - 1
                                txtOUTRinput.Text = (remainfuel * TextBox55.Text) / 2 - 1
                                If txtCTRcap.Text <> "0" Then
                                    txtCTRinput.Text = 0
                                Else
                                    txtCTRinput.Text = ""
                                End If
                                Call Button40_Click(sender, e)
                            Else
                                If txtOUTLcap.Text <> "0" Then
                                    txtOUTLinput.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256) - 1
                                Else
                                    txtOUTLinput.Text = ""
                                End If
                                If txtOUTRcap.Text <> "0" Then
                                    txtOUTRinput.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256) - 1
                                Else
                                    txtOUTRinput.Text = ""
                                End If
                                remainfuel = remainfuel + 3 - ((capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                                If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 / TextBox55.Text Then
                                    txtCTRinput.Text = remainfuel * TextBox55.Text - 1
                                    Call Button40_Click(sender, e)
                                Else
                                    txtCTRinput.Text = remainfuel * TextBox55.Text - 1
                                    Call Button40_Click(sender, e)
                                End If
                            End If
                        End If
                    Else
                        ' Any conversion or arithmetic error in this branch is reported, but the
                        ' tank entries may be only partly updated.
                        Try
                            ' This mode keeps totalfuel's unit. The even split subtracts 1/6
                            ' instead of 1, so totalfuel 100 gives 49.8333 per side. Capped tanks
                            ' get (capacity weight - 1) / TextBox55, so the 1 is removed before
                            ' the unit conversion rather than after.
                            If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                                txtINLinput.Text = totalfuel / 2 - (1 / 6)
                                txtINRinput.Text = totalfuel / 2 - (1 / 6)
                                If txtOUTLcap.Text <> "0" Then
                                    txtOUTLinput.Text = 0
                                Else
                                    txtOUTLinput.Text = ""
                                End If
                                If txtOUTRcap.Text <> "0" Then
                                    txtOUTRinput.Text = 0
                                Else
                                    txtOUTRinput.Text = ""
                                End If
                                If txtCTRcap.Text <> "0" Then
                                    txtCTRinput.Text = 0
                                Else
                                    txtCTRinput.Text = ""
                                End If
                                Call Button40_Click(sender, e)
                            Else
                                If txtINLcap.Text <> "0" Then
                                    txtINLinput.Text = (((capleftfuel.Value * fuelweight.Value) / 256) - 1) / TextBox55.Text
                                Else
                                    txtINLinput.Text = ""
                                End If
                                If txtINRcap.Text <> "0" Then
                                    txtINRinput.Text = (((caprightfuel.Value * fuelweight.Value) / 256) - 1) / TextBox55.Text
                                Else
                                    txtINRinput.Text = ""
                                End If
                                remainfuel = totalfuel + 4 - ((capleftfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                                If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text Then
                                    txtOUTLinput.Text = remainfuel / 2 - (1 / 6)
                                    txtOUTRinput.Text = remainfuel / 2 - (1 / 6)
                                    If txtCTRcap.Text <> "0" Then
                                        txtCTRinput.Text = 0
                                    Else
                                        txtCTRinput.Text = ""
                                    End If
                                    Call Button40_Click(sender, e)
                                Else
                                    If txtOUTLcap.Text <> "0" Then
                                        txtOUTLinput.Text = (((capleftoutfuel.Value * fuelweight.Value) / 256) - 1) / TextBox55.Text
                                    Else
                                        txtOUTLinput.Text = ""
                                    End If
                                    If txtOUTRcap.Text <> "0" Then
                                        txtOUTRinput.Text = (((caprightoutfuel.Value * fuelweight.Value) / 256) - 1) / TextBox55.Text
                                    Else
                                        txtOUTRinput.Text = ""
                                    End If
                                    remainfuel = remainfuel + 3 - ((capleftoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text + (caprightoutfuel.Value * fuelweight.Value / 256) / TextBox55.Text)
                                    If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 / TextBox55.Text Then
                                        ' The center value is the remaining quantity less 1/6 in
                                        ' both outcomes, matching the even-split adjustment used
                                        ' for the other tanks in this mode.
                                        txtCTRinput.Text = remainfuel - (1 / 6)
                                        Call Button40_Click(sender, e)
                                    Else
                                        txtCTRinput.Text = remainfuel - (1 / 6)
                                        Call Button40_Click(sender, e)
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            ' If the error is raised before Button40_Click is reached, that call
                            ' is skipped for this click.
                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of these three buttons writes one fixed code into key1. Timer9 also writes its own
    ''' codes into key1 during its sequence.
    ''' </summary>
    Private Sub Button90_Click_1(sender As System.Object, e As System.EventArgs) Handles Button90.Click
        key1.Value = 65591
    End Sub

    Private Sub Button150_Click(sender As System.Object, e As System.EventArgs) Handles Button150.Click
        key1.Value = 66062
    End Sub

    Private Sub Button149_Click(sender As System.Object, e As System.EventArgs) Handles Button149.Click
        key1.Value = 66063
    End Sub

    ''' <summary>
    ''' Builds and sends one position message per tick while Timer8 is enabled.
    ''' </summary>
    Private Sub Timer8_Tick(sender As System.Object, e As System.EventArgs) Handles Timer8.Tick

        Try
            Dim lon As New FsLongitude(longitude.Value)
            Dim lat As New FsLatitude(latitude.Value)
            Dim coord As New FsLatLonPoint(lat, lon)
            ' heading.Value spans a full circle over 2^32, so multiplying by 360 and dividing by
            ' 4294967296 gives degrees. Decimal keeps the arithmetic exact, and the Int16
            ' conversion rounds to the nearest whole degree, with halves going to even. For
            ' example, a raw value of 1073741824 gives 90.
            Dim TMP As Int16 = CType((New Decimal(heading.Value) * New Decimal(360L) / New Decimal(4294967296L)), Int16)
            ' A negative raw heading gives negative degrees, which are shifted into range: -90
            ' becomes 270.
            If TMP < 0 Then
                TMP = CType(360 + TMP, Int16)
            End If
            ' Dividing by 65536 scales the raw ground speed; for example, 16384000 gives 250.
            Dim gndspeedkts As Double = (New Decimal(gndspeed.Value) / New Decimal(65536L))

            ' RadioButton17 sends to the limited broadcast address 255.255.255.255. Otherwise
            ' txtIP must parse as an IP address, and a bad entry lands in the Catch and stops the
            ' timer.
            If RadioButton17.Checked = True Then
                GLOIP = IPAddress.Parse("255.255.255.255")
            Else
                GLOIP = IPAddress.Parse(txtIP.Text)
            End If

            GLOINTPORT = 49002

            ' Connect fixes udpClient's default remote endpoint so that Send needs no address. It
            ' runs again on every tick, so a changed address or mode takes effect on the next
            ' tick.
            udpClient.Connect(GLOIP, GLOINTPORT)
            ' The message is comma-separated ASCII: "XGPSiStation", longitude, latitude,
            ' alti.Value, heading, then speed. Coordinates use the invariant culture, so their
            ' decimal separator is always a dot and never a comma. Heading and speed are formatted
            ' with no decimals.
            bytCommand = System.Text.Encoding.ASCII.GetBytes("XGPSiStation," & coord.Longitude.DecimalDegrees.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & coord.Latitude.DecimalDegrees.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & alti.Value & "," & TMP.ToString("f0") & "," & gndspeedkts.ToString("f0"))
            udpClient.Send(bytCommand, bytCommand.Length)

        Catch ex As Exception
            ' Any failure disables Timer8 so the error box does not reappear every tick. The feed
            ' restarts only when Timer8 is enabled again, for example by unchecking and rechecking
            ' CheckBox128.
            Timer8.Enabled = False
            MessageBox.Show("Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' While checked, CheckBox128 enables Timer8, shows the ON indicator and shows the address
    ''' choices used by Timer8_Tick. Unchecking it stops the feed and hides them.
    ''' </summary>
    Private Sub CheckBox128_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox128.CheckedChanged
        Label292.Text = IIf(CheckBox128.Checked = True, "ON", "")
        Label292.BackColor = IIf(CheckBox128.Checked = True, Color.LightGray, Color.Black)
        Label118.Visible = IIf(CheckBox128.Checked = True, True, False)
        Timer8.Enabled = CheckBox128.Checked
        RadioButton17.Visible = CheckBox128.Checked
        RadioButton18.Visible = CheckBox128.Checked
        txtIP.Visible = CheckBox128.Checked
    End Sub

    ''' <summary>
    ''' Each tick runs the step named by groundpos and advances it, so the sequence takes six timer
    ''' intervals while the label counts down from 5 to 1. Steps 0 and 5 write the same key1 code,
    ''' step 1 unpauses, step 2 is an idle tick, step 3 writes another code and step 4 pauses again.
    ''' </summary>
    Private Sub Timer9_Tick(sender As System.Object, e As System.EventArgs) Handles Timer9.Tick
        Select Case groundpos
            Case 0
                key1.Value = 65557
                groundpos = 1
                Label290.Text = "PLEASE WAIT. . . 5"
            Case 1
                pause.Value = 0
                groundpos = 2
                Label290.Text = "PLEASE WAIT. . . 4"
            Case 2
                groundpos = 3
                Label290.Text = "PLEASE WAIT. . . 3"
            Case 3
                key1.Value = 65624
                groundpos = 4
                Label290.Text = "PLEASE WAIT. . . 2"
            Case 4
                pause.Value = 1
                groundpos = 5
                Label290.Text = "PLEASE WAIT. . . 1"
            ' groundpos stays at 5 after the last step. It must be set back to 0 before Timer9 is
            ' enabled again, or the next run goes straight to this final step.
            Case 5
                key1.Value = 65557
                Label290.Visible = False
                Label290.Text = "PLEASE WAIT. . ."
                Timer9.Enabled = False

        End Select
    End Sub

End Class
