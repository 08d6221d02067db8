' Event handlers of the main form for the general aircraft layout, the whole-tank fuel actions,
' the fuel split, the failure and control-surface panels, and the connect-and-key check. The
' layout handler refreshes the aircraft type through the FSUIPC "AircraftInfo" group, then swaps
' which panels are visible. The fuel split reads totalfuel, the tank capacity values and
' fuelweight, and fills the inner pair first, then the outer pair, then the center. It writes a
' figure for each tank into the input boxes in the chosen unit and then calls Button40_Click.
' Connect opens FSUIPC and, while Timer4 is off, checks the key file before the form stays usable.
Imports FSUIPC
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    'operacion finaluzie general

    Private Sub RadioButton7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ' If Process throws, the aircraft type text keeps its old value and only the status label
        ' turns red. The layout switch below runs either way.
        Try
            FSUIPCConnection.Process("AircraftInfo")
            Me.txtAircraftType.Text = aircraftType.Value
        Catch ex As Exception
            Me.Label13.Text = "FSUIPC Status: Not connected !!"
            Me.Label13.ForeColor = Color.Red
        End Try
        '-----------------------------------------------------------------------------------------------------
        pbGENERAL.Visible = IIf(RadioButton7.Checked = True, True, False)
        ' CheckedChanged fires on both check and uncheck. Each IIf pair therefore mirrors the
        ' other: checked shows pbGENERAL, gbxGENERALSU and gbxAP and hides the A320, B737, MCP,
        ' FCU and start panels, and unchecking reverses every one.
        pbA320.Visible = IIf(RadioButton7.Checked = True, False, True)
        pbB737.Visible = IIf(RadioButton7.Checked = True, False, True)
        '--------------------------------------------------------------------------------------------------
        Label207.Visible = IIf(RadioButton7.Checked = True, False, True)
        Label208.Visible = IIf(RadioButton7.Checked = True, False, True)
        Label209.Visible = IIf(RadioButton7.Checked = True, False, True)
        Label210.Visible = IIf(RadioButton7.Checked = True, False, True)
        Label211.Visible = IIf(RadioButton7.Checked = True, False, True)
        '--------------------------------------------------------------------------------------------------
        gbxGENERALSU.Visible = IIf(RadioButton7.Checked = True, True, False)
        start737.Visible = IIf(RadioButton7.Checked = True, False, True)
        startAST.Visible = IIf(RadioButton7.Checked = True, False, True)
        '--------------------------------------------------------------------------------------------------
        gbxAP.Visible = IIf(RadioButton7.Checked = True, True, False)
        gbxMCP.Visible = IIf(RadioButton7.Checked = True, False, True)
        gbxFCUast.Visible = IIf(RadioButton7.Checked = True, False, True)
        '--------------------------------------------------------------------------------------------------
        GroupBox6.Visible = IIf(RadioButton7.Checked = True, False, True)
        '--------------------------------------------------------------------------------------------------
        My.Settings.acfttype = "General"
    End Sub

    ''' <summary>
    ''' Cancel is the default button, so pressing Enter does nothing. Only OK writes the one fixed
    ''' value 8388608 to all five tank values.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Dim res As DialogResult
        res = MessageBox.Show("You are about to FULLY LOAD UP the Fuel Tanks of the Aircraft. Please confirm.", _
                              "Confirm FULL FUEL LOAD operation", _
                              MessageBoxButtons.OKCancel, _
                              MessageBoxIcon.Warning, _
                              MessageBoxDefaultButton.Button2)
        If res = DialogResult.OK Then
            leftoutfuel.Value = 8388608
            leftfuel.Value = 8388608
            ctrfuel.Value = 8388608
            rightfuel.Value = 8388608
            rightoutfuel.Value = 8388608
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as Button43_Click: Enter cancels, and only OK writes zero to all
    ''' five tanks.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Dim res As DialogResult
        res = MessageBox.Show("You are about to EMPTY the Fuel Tanks of the Aircraft completely. Please confirm.", _
                              "Confirm TOTAL EMPTY operation", _
                              MessageBoxButtons.OKCancel, _
                              MessageBoxIcon.Warning, _
                              MessageBoxDefaultButton.Button2)
        If res = DialogResult.OK Then
            leftoutfuel.Value = 0
            leftfuel.Value = 0
            ctrfuel.Value = 0
            rightfuel.Value = 0
            rightoutfuel.Value = 0
        Else
            Exit Sub
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------

    Private Sub CheckBox19_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        ' Yellow on black marks the checked state, and dim gray with cyan marks the unchecked
        ' state.
        Me.CheckBox19.BackColor = IIf(CheckBox19.Checked = True, Color.Yellow, Color.DimGray)
        Me.CheckBox19.ForeColor = IIf(CheckBox19.Checked = True, Color.Black, Color.Cyan)
    End Sub

    ''' <summary>
    ''' Splits totalfuel across the tanks, filling the inner pair, then the outer pair, then the
    ''' center. Every comparison is in kilograms: each capacity is multiplied by fuelweight.Value /
    ''' 256 and then by 0.4536, the pounds-to-kilograms factor. Only the figures written to the
    ''' input boxes change with the selected unit. Every path ends by calling Button40_Click with
    ''' the same sender and arguments.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ' Nothing is split while the total box still shows its placeholder or totalfuel is zero,
        ' so Button40_Click is not reached.
        If txtTOTALFUEL.Text = "--,---" Or totalfuel = 0 Then
            Exit Sub
        End If
        ' RadioButton14 writes kilograms, RadioButton15 writes pounds, and any other choice writes
        ' pounds divided by the number in TextBox55.
        If RadioButton14.Checked = True Then
            If totalfuel <= capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                ' Each inner tank gets half minus 1. For example, a total of 5000 with room in the
                ' inner pair gives 2499 in each. A tank whose capacity box reads "0" gets an empty
                ' string instead of zero.
                txtINLinput.Text = totalfuel / 2 - 1
                txtINRinput.Text = totalfuel / 2 - 1
                If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = 0 Else txtOUTLinput.Text = ""
                If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = 0 Else txtOUTRinput.Text = ""
                If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                Button40_Click(sender, e)
            Else
                ' Here the total exceeds the inner pair. Each inner tank that has capacity gets
                ' its full capacity minus 1.
                If txtINLcap.Text <> "0" Then txtINLinput.Text = capleftfuel.Value * fuelweight.Value / 256 * 0.4536 - 1 Else txtINLinput.Text = ""
                If txtINRcap.Text <> "0" Then txtINRinput.Text = caprightfuel.Value * fuelweight.Value / 256 * 0.4536 - 1 Else txtINRinput.Text = ""
                ' Adding 4 restores the 1s taken from the inner and outer tanks. Example: total
                ' 10000 with inner capacities of 3000 each gives inner inputs of 2999 and a
                ' remainder of 4004. If the outer tanks hold 1000 each, they get 999, the
                ' remainder becomes 4004 + 1 - 2000 = 2005, and the center gets 2004. The inputs
                ' sum to exactly 10000.
                remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                If remainfuel <= capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                    ' The remainder fits in the outer pair, so it is halved with 1 taken off each
                    ' side, and the center is set to zero.
                    txtOUTLinput.Text = remainfuel / 2 - 1
                    txtOUTRinput.Text = remainfuel / 2 - 1
                    If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                    Button40_Click(sender, e)
                Else
                    If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 - 1 Else txtOUTLinput.Text = ""
                    If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536 - 1 Else txtOUTRinput.Text = ""
                    ' The outer capacities come off the remainder here, with 1 added back first.
                    remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                    ' The center input is the remainder minus 1.
                    If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                        txtCTRinput.Text = remainfuel - 1
                        Button40_Click(sender, e)
                    Else
                        txtCTRinput.Text = remainfuel - 1
                        Button40_Click(sender, e)
                    End If
                End If
            End If
        ElseIf RadioButton15.Checked = True Then
            ' The capacity comparison stays in kilograms. Only the written values are divided by
            ' 0.4536 to give pounds.
            If totalfuel <= capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                txtINLinput.Text = totalfuel / 0.4536 / 2 - 1
                txtINRinput.Text = totalfuel / 0.4536 / 2 - 1
                If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = 0 Else txtOUTLinput.Text = ""
                If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = 0 Else txtOUTRinput.Text = ""
                If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                Button40_Click(sender, e)
            Else
                ' In pounds, the inner capacity is capacity times fuelweight.Value / 256, minus 1,
                ' without the 0.4536 factor.
                If txtINLcap.Text <> "0" Then txtINLinput.Text = capleftfuel.Value * fuelweight.Value / 256 - 1 Else txtINLinput.Text = ""
                If txtINRcap.Text <> "0" Then txtINRinput.Text = caprightfuel.Value * fuelweight.Value / 256 - 1 Else txtINRinput.Text = ""
                remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                If remainfuel <= capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                    ' The remainder is still in kilograms, so it is converted to pounds before
                    ' being halved.
                    txtOUTLinput.Text = remainfuel / 0.4536 / 2 - 1
                    txtOUTRinput.Text = remainfuel / 0.4536 / 2 - 1
                    If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                    Button40_Click(sender, e)
                Else
                    If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = capleftoutfuel.Value * fuelweight.Value / 256 - 1 Else txtOUTLinput.Text = ""
                    If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = caprightoutfuel.Value * fuelweight.Value / 256 - 1 Else txtOUTRinput.Text = ""
                    remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                    If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                        ' The kilogram remainder is converted to pounds, and 1 is taken off for
                        ' the center tank.
                        txtCTRinput.Text = remainfuel / 0.4536 - 1
                        Button40_Click(sender, e)
                    Else
                        txtCTRinput.Text = remainfuel / 0.4536 - 1
                        Button40_Click(sender, e)
                    End If
                End If
            End If
        Else
            ' Inputs here are pounds divided by the number in TextBox55. Text that CDbl cannot
            ' read throws, and the Catch shows a message and keeps whatever inputs were already
            ' written. A zero in TextBox55 gives Infinity rather than an exception.
            Try
                ' Same kilogram comparisons as the other two branches. Each pound figure is then
                ' divided by CDbl(TextBox55.Text).
                If totalfuel <= capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                    txtINLinput.Text = totalfuel / 0.4536 / CDbl(TextBox55.Text) / 2 - 1
                    txtINRinput.Text = totalfuel / 0.4536 / CDbl(TextBox55.Text) / 2 - 1
                    If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = 0 Else txtOUTLinput.Text = ""
                    If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = 0 Else txtOUTRinput.Text = ""
                    If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                    Button40_Click(sender, e)
                Else
                    ' Here 1 is subtracted before the division by TextBox55, while the total-split
                    ' lines above subtract it after dividing.
                    If txtINLcap.Text <> "0" Then txtINLinput.Text = (capleftfuel.Value * fuelweight.Value / 256 - 1) / CDbl(TextBox55.Text) Else txtINLinput.Text = ""
                    If txtINRcap.Text <> "0" Then txtINRinput.Text = (caprightfuel.Value * fuelweight.Value / 256 - 1) / CDbl(TextBox55.Text) Else txtINRinput.Text = ""
                    remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                    If remainfuel <= capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                        txtOUTLinput.Text = remainfuel / 0.4536 / CDbl(TextBox55.Text) / 2 - 1
                        txtOUTRinput.Text = remainfuel / 0.4536 / CDbl(TextBox55.Text) / 2 - 1
                        If txtCTRcap.Text <> "0" Then txtCTRinput.Text = 0 Else txtCTRinput.Text = ""
                        Button40_Click(sender, e)
                    Else
                        If txtOUTLcap.Text <> "0" Then txtOUTLinput.Text = capleftoutfuel.Value * fuelweight.Value / 256 / CDbl(TextBox55.Text) - 1 Else txtOUTLinput.Text = ""
                        If txtOUTRcap.Text <> "0" Then txtOUTRinput.Text = caprightoutfuel.Value * fuelweight.Value / 256 / CDbl(TextBox55.Text) - 1 Else txtOUTRinput.Text = ""
                        ' The outer capacities come off the remainder in kilograms, after adding
                        ' back the 1, as in the kilogram branch.
                        remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                        If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                            txtCTRinput.Text = remainfuel / 0.4536 / CDbl(TextBox55.Text) - 1
                            Button40_Click(sender, e)
                        Else
                            txtCTRinput.Text = remainfuel / 0.4536 / CDbl(TextBox55.Text) - 1
                            Button40_Click(sender, e)
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("The value in the unit box is not a valid number.", _
                                "Invalid Value", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------

    Private Sub chkFAIL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFAIL.CheckedChanged
        ' chkFAIL gates every failure group box together. Checking it shows a yellow "ON" label
        ' and enables them, and unchecking disables them all again.
        Me.Label293.Text = IIf(chkFAIL.Checked = True, "ON", "")
        Me.Label293.BackColor = IIf(chkFAIL.Checked = True, Color.Yellow, Color.Black)
        gbxCTRL.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxPMELEC.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxHYD.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxELEC.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxCONTROL.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxFUEL.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxAIRCOND.Enabled = IIf(chkFAIL.Checked = True, True, False)
        gbxPANELFAIL.Enabled = IIf(chkFAIL.Checked = True, True, False)
        GroupBox28.Enabled = IIf(chkFAIL.Checked = True, True, False)
        GroupBox26.Enabled = IIf(chkFAIL.Checked = True, True, False)
        GroupBox25.Enabled = IIf(chkFAIL.Checked = True, True, False)
        GroupBox27.Enabled = IIf(chkFAIL.Checked = True, True, False)
    End Sub

    '------------------------------------------------------------------------------------------------------

    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        ' The elevator trackbar accepts input only while this box is checked. The yellow highlight
        ' marks that state.
        tbELEV.Enabled = IIf(CheckBox25.Checked = True, True, False)
        Me.CheckBox25.BackColor = IIf(CheckBox25.Checked = True, Color.Yellow, Color.LightSteelBlue)
        Me.CheckBox25.ForeColor = IIf(CheckBox25.Checked = True, Color.Black, Color.DarkBlue)
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        ' Same pattern as CheckBox25_CheckedChanged, for the aileron trackbar.
        tbALIERONS.Enabled = IIf(CheckBox22.Checked = True, True, False)
        Me.CheckBox22.BackColor = IIf(CheckBox22.Checked = True, Color.Yellow, Color.LightSteelBlue)
        Me.CheckBox22.ForeColor = IIf(CheckBox22.Checked = True, Color.Black, Color.DarkBlue)
    End Sub

    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        ' Same pattern again, for the rudder trackbar.
        tbRUDDER.Enabled = IIf(CheckBox26.Checked = True, True, False)
        Me.CheckBox26.BackColor = IIf(CheckBox26.Checked = True, Color.Yellow, Color.LightSteelBlue)
        Me.CheckBox26.ForeColor = IIf(CheckBox26.Checked = True, Color.Black, Color.DarkBlue)
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        ' All three surface trackbars reset to 5 together, whether or not they are enabled.
        tbELEV.Value = 5
        tbALIERONS.Value = 5
        tbRUDDER.Value = 5
    End Sub

    Private Sub Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Connect.Click

        ' The FSUIPC link is opened before the key check, so the key is checked only after a
        ' connect attempt.
        OpenFSUIPC()

        ' The key check is skipped while Timer4 is running.
        If Timer4.Enabled = False Then
            Dim path As String = appPath + "\key.cfg"
            If Not File.Exists(path) Then
                ' The form is disabled before the message box appears, so nothing can be clicked
                ' until it closes.
                Me.Enabled = False
                MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://www.flightsimtools.example/instructorstation. For support: support@flightsimtools.example", _
                                "Please Register", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Stop, _
                                MessageBoxDefaultButton.Button1)
                Me.Close()
            Else
                Dim aFileReader As IO.StreamReader
                ' Only the first two lines are read. The first is discarded, and the second holds
                ' the key.
                aFileReader = File.OpenText(path)
                Dim test As String
                test = aFileReader.ReadLine
                keycfg = aFileReader.ReadLine
                aFileReader.Close()
                'KEY OPERATION-----------------------------------------------------------------------------------
                allkey = keycfg
                ' The compared key is characters 2 to 7 plus everything from index 10 up to the
                ' last four characters. For a 20-character key that is indices 2–7 and 10–15. A
                ' key under 14 characters makes Substring throw, and so does a file with no second
                ' line, because allkey is then Nothing.
                keycfg = allkey.Substring(2, 6) + allkey.Substring(10, allkey.Length - 4 - 10)
                ' Any mismatch with keycalculation() disables and closes the form, in the same way
                ' as a missing key file.
                If keycfg <> keycalculation() Then
                    Me.Enabled = False
                    MessageBox.Show("The key is incorrect. Please check your key. For support: support@flightsimtools.example", _
                                "Invalid Key", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Stop, _
                                MessageBoxDefaultButton.Button1)
                    Me.Close()
                End If
            End If
        End If
    End Sub
End Class
