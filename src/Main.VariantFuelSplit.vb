' Handles the main form's tank-fill, runway, key, disconnect and plot buttons, all working on the
' form's own controls and fields. The tank-fill handler tests totalfuel against the tank
' capacities in kilograms and writes one entry per tank, carrying what is left from stage to stage
' in remainfuel. It then calls Button40_Click. The runway handler copies ICAO codes from the
' runways array into rwygate's list before showing that form, and most of the small handlers only
' assign a fixed number to key1.Value. The disconnect handler asks first, then stops Timer1,
' closes the FSUIPC connection and disables the panels. The plot handlers show Form5 or Form6,
' setting distanceplot to 0 or 1 before Form6.
Imports FSUIPC
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'GLOBAL VARIABLES DECLARATION
    Dim totalfuel As Single
    ''' <summary>
    ''' Holds the kilograms still to be placed after the inner stage and then after the outer stage.
    ''' Button92_Click sets it before each read, so no value carries over from an earlier click.
    ''' </summary>
    Dim remainfuel As Single

    ''' <summary>
    ''' Its text is compared with the placeholder "--,---". While it shows that placeholder, the
    ''' tank fill does nothing.
    ''' </summary>
    Friend WithEvents Label186 As System.Windows.Forms.Label

    ''' <summary>
    ''' Spreads totalfuel over the inner pair, then the outer pair, then the centre tank, filling
    ''' each stage before the next. totalfuel and every capacity test are in kilograms. Only the
    ''' values written are converted to the unit picked by RadioButton14 (kg), RadioButton15 (lb) or
    ''' neither (volume). Button40_Click runs last in each path so it reads the entries just
    ''' written. Example in kg: total 10000, inner caps 3000 each and outer caps 1000 each give
    ''' inner 2999, outer 999 and centre 2004.
    ''' </summary>
    Private Sub Button92_Click(sender As Object, e As EventArgs) Handles Button92.Click
        'TANK MAX FILL BUTTON EVENT
        If Label186.Text <> "--,---" And totalfuel <> 0 Then
            ' RadioButton14 is tested first, so if both unit buttons were checked the kilogram
            ' path would win.
            If RadioButton14.Checked = True Then
                ' The right side is the combined inner capacity in kilograms. For example,
                ' capleftfuel.Value * fuelweight.Value / 256 = 5000 gives 5000 * 0.4536 = 2268 kg
                ' per side, so the limit is 4536.
                If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                    'MAIN INNER
                    txtINLinput.Text = totalfuel / 2 - 1
                    txtINRinput.Text = totalfuel / 2 - 1
                    'MAIN OUTER
                    If txtOUTLcap.Text <> "0" Then
                        ' Any capacity text other than exactly "0" counts as a tank that exists,
                        ' so "0.0" or "" still gets a 0 entry. A tank whose capacity text is "0"
                        ' gets an empty entry instead.
                        txtOUTLinput.Text = 0
                    Else
                        txtOUTLinput.Text = ""
                    End If
                    If txtOUTRcap.Text <> "0" Then
                        txtOUTRinput.Text = 0
                    Else
                        txtOUTRinput.Text = ""
                    End If
                    'MAIN CTR
                    If txtCTRcap.Text <> "0" Then
                        txtCTRinput.Text = 0
                    Else
                        txtCTRinput.Text = ""
                    End If
                    'UPDATE
                    Call Button40_Click(sender, e)
                    'END
                Else
                    'MAIN INNER
                    If txtINLcap.Text <> "0" Then
                        ' A full inner tank is written as its capacity minus 1. CDbl turns the
                        ' product into a Double before it is assigned to Text.
                        txtINLinput.Text = CDbl((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1)
                    Else
                        txtINLinput.Text = ""
                    End If
                    If txtINRcap.Text <> "0" Then
                        txtINRinput.Text = CDbl((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1)
                    Else
                        txtINRinput.Text = ""
                    End If
                    ' The remainder is the load the inner tanks did not take, plus 4. The outer
                    ' stage adds 1 in the same way. Both stay in kilograms.
                    remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                    ' The +4 balances the 1 taken off each of the four inner and outer entries,
                    ' and the +1 at the next stage balances the centre's 1. So whenever the fill
                    ' gets past the inner stage, the kilogram entries add up exactly to totalfuel.
                    ' For example, a total of 7000 with inner caps of 3000 gives 2999 + 2999 + 501
                    ' + 501 = 7000.
                    If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                        'MAIN OUTER
                        txtOUTLinput.Text = remainfuel / 2 - 1
                        txtOUTRinput.Text = remainfuel / 2 - 1
                        'MAIN CTR
                        If txtCTRcap.Text <> "0" Then
                            txtCTRinput.Text = 0
                        Else
                            txtCTRinput.Text = ""
                        End If
                        'UPDATE
                        Call Button40_Click(sender, e)
                        'END
                    Else
                        'MAIN OUTER
                        If txtOUTLcap.Text <> "0" Then
                            txtOUTLinput.Text = CDbl((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1)
                        Else
                            txtOUTLinput.Text = ""
                        End If
                        If txtOUTRcap.Text <> "0" Then
                            txtOUTRinput.Text = CDbl((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1)
                        Else
                            txtOUTRinput.Text = ""
                        End If
                        remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                        ' The centre test uses capctrfuel alone, in kilograms, like the earlier
                        ' stage tests.
                        If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 * 0.4536 Then
                            'MAIN CTR
                            txtCTRinput.Text = remainfuel - 1
                            'UPDATE
                            Call Button40_Click(sender, e)
                            'END
                        Else
                            'MAIN CTR
                            txtCTRinput.Text = remainfuel - 1
                            'UPDATE
                            Call Button40_Click(sender, e)
                            'END
                        End If
                    End If
                End If
            Else
                If RadioButton15.Checked = True Then
                    ' In pound mode the capacity test still works in kilograms, because totalfuel
                    ' is in kilograms. Only the written values change unit.
                    If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                        'MAIN INNER
                        txtINLinput.Text = CDbl(totalfuel / 0.4536 / 2 - 1)
                        txtINRinput.Text = CDbl(totalfuel / 0.4536 / 2 - 1)
                        'MAIN OUTER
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
                        'MAIN CTR
                        If txtCTRcap.Text <> "0" Then
                            txtCTRinput.Text = 0
                        Else
                            txtCTRinput.Text = ""
                        End If
                        'UPDATE
                        Call Button40_Click(sender, e)
                        'END
                    Else
                        'MAIN INNER
                        If txtINLcap.Text <> "0" Then
                            ' Leaving out the 0.4536 writes the capacity directly in pounds, minus
                            ' 1. The -1 is applied in pounds here, not kilograms.
                            txtINLinput.Text = CDbl((capleftfuel.Value * fuelweight.Value) / 256 - 1)
                        Else
                            txtINLinput.Text = ""
                        End If
                        If txtINRcap.Text <> "0" Then
                            txtINRinput.Text = CDbl((caprightfuel.Value * fuelweight.Value) / 256 - 1)
                        Else
                            txtINRinput.Text = ""
                        End If
                        ' The remainder is worked out in kilograms exactly as in the kilogram
                        ' path. Each write below converts it with / 0.4536 before subtracting 1.
                        remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                        If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                            'MAIN OUTER
                            txtOUTLinput.Text = CDbl(remainfuel / 0.4536 / 2 - 1)
                            txtOUTRinput.Text = CDbl(remainfuel / 0.4536 / 2 - 1)
                            'MAIN CTR
                            If txtCTRcap.Text <> "0" Then
                                txtCTRinput.Text = 0
                            Else
                                txtCTRinput.Text = ""
                            End If
                            'UPDATE
                            Call Button40_Click(sender, e)
                            'END
                        Else
                            'MAIN OUTER
                            If txtOUTLcap.Text <> "0" Then
                                txtOUTLinput.Text = CDbl((capleftoutfuel.Value * fuelweight.Value) / 256 - 1)
                            Else
                                txtOUTLinput.Text = ""
                            End If
                            If txtOUTRcap.Text <> "0" Then
                                txtOUTRinput.Text = CDbl((caprightoutfuel.Value * fuelweight.Value) / 256 - 1)
                            Else
                                txtOUTRinput.Text = ""
                            End If
                            remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                            If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 * 0.4536 Then
                                'MAIN CTR
                                txtCTRinput.Text = remainfuel / 0.4536 - 1
                                'UPDATE
                                Call Button40_Click(sender, e)
                                'END
                            Else
                                'MAIN CTR
                                txtCTRinput.Text = remainfuel / 0.4536 - 1
                                'UPDATE
                                Call Button40_Click(sender, e)
                                'END
                            End If
                        End If
                    End If
                Else
                    ' Volume mode. TextBox55 holds pounds per unit of volume, since pound amounts
                    ' are divided by it. Its text is converted at each use. If it is empty or not
                    ' numeric, the conversion throws and the Catch ends the fill with an error
                    ' message, leaving any entries already written.
                    Try
                        ' As in the other modes, the test stays in kilograms. Only the entries are
                        ' divided by TextBox55.
                        If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                            'MAIN INNER
                            txtINLinput.Text = totalfuel / 0.4536 / TextBox55.Text / 2 - 1
                            txtINRinput.Text = totalfuel / 0.4536 / TextBox55.Text / 2 - 1
                            'MAIN OUTER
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
                            'MAIN CTR
                            If txtCTRcap.Text <> "0" Then
                                txtCTRinput.Text = 0
                            Else
                                txtCTRinput.Text = ""
                            End If
                            'UPDATE
                            Call Button40_Click(sender, e)
                            'END
                        Else
                            'MAIN INNER
                            If txtINLcap.Text <> "0" Then
                                ' Capacity is turned from pounds into volume by dividing by
                                ' TextBox55, then 1 is taken off in volume units.
                                txtINLinput.Text = CDbl((capleftfuel.Value * fuelweight.Value) / 256 / TextBox55.Text - 1)
                            Else
                                txtINLinput.Text = ""
                            End If
                            If txtINRcap.Text <> "0" Then
                                txtINRinput.Text = CDbl((caprightfuel.Value * fuelweight.Value) / 256 / TextBox55.Text - 1)
                            Else
                                txtINRinput.Text = ""
                            End If
                            ' The remainder is again kept in kilograms. It is converted to volume
                            ' only where it is written.
                            remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                            If remainfuel <= (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                                'MAIN OUTER
                                txtOUTLinput.Text = remainfuel / 0.4536 / TextBox55.Text / 2 - 1
                                txtOUTRinput.Text = remainfuel / 0.4536 / TextBox55.Text / 2 - 1
                                'MAIN CTR
                                If txtCTRcap.Text <> "0" Then
                                    txtCTRinput.Text = 0
                                Else
                                    txtCTRinput.Text = ""
                                End If
                                'UPDATE
                                Call Button40_Click(sender, e)
                                'END
                            Else
                                'MAIN OUTER
                                If txtOUTLcap.Text <> "0" Then
                                    ' The outer capacities go through the same pound-to-volume
                                    ' division as the inner ones.
                                    txtOUTLinput.Text = CDbl((capleftoutfuel.Value * fuelweight.Value) / 256 / TextBox55.Text - 1)
                                Else
                                    txtOUTLinput.Text = ""
                                End If
                                If txtOUTRcap.Text <> "0" Then
                                    txtOUTRinput.Text = CDbl((caprightoutfuel.Value * fuelweight.Value) / 256 / TextBox55.Text - 1)
                                Else
                                    txtOUTRinput.Text = ""
                                End If
                                remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                                If remainfuel <= (capctrfuel.Value * fuelweight.Value) / 256 * 0.4536 Then
                                    'MAIN CTR
                                    txtCTRinput.Text = remainfuel / 0.4536 / TextBox55.Text - 1
                                    'UPDATE
                                    Call Button40_Click(sender, e)
                                    'END
                                Else
                                    'MAIN CTR
                                    txtCTRinput.Text = remainfuel / 0.4536 / TextBox55.Text - 1
                                    'UPDATE
                                    Call Button40_Click(sender, e)
                                    'END
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        ' Only the message is shown. totalfuel, remainfuel and any entries already
                        ' written are kept, and Button40_Click is not called.
                        MessageBox.Show("Invalid fuel density value.", "Invalid DATA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists each ICAO code from column 1 of runways in rwygate.ICAO, then shows rwygate.
    ''' </summary>
    Private Sub Button93_Click(sender As Object, e As EventArgs) Handles Button93.Click
        'TAKEOFF RUNWAYS BUTTON EVENT
        Dim i As Integer
        ' The loop reads rows 0 to irunways - 1. With irunways at 0 nothing is added, but the form
        ' is still shown.
        For i = 0 To irunways - 1
            If i = 0 Then
                rwygate.ICAO.Items.Add(runways(i, 1))
            Else
                ' A code is skipped only when it matches the row just before it, so duplicates are
                ' removed only between neighbouring rows. Rows A, A, B, A add A, B, A.
                If runways(i - 1, 1) <> runways(i, 1) Then
                    rwygate.ICAO.Items.Add(runways(i, 1))
                End If
            End If
        Next i
        ' Items are added before Show, so the list is already filled when the form appears.
        rwygate.Show()
    End Sub

    ''' <summary>
    ''' Like each key handler below, this only writes a fixed number to key1.Value and does nothing
    ''' else here.
    ''' </summary>
    Private Sub Button102_Click(sender As Object, e As EventArgs) Handles Button102.Click
        'JDS BUTTON EVETN
        key1.Value = 65557
    End Sub

    Private Sub Button97_Click(sender As Object, e As EventArgs) Handles Button97.Click
        'BRAKES BUTTON EVENT
        key1.Value = 65739
    End Sub

    Private Sub Button98_Click(sender As Object, e As EventArgs) Handles Button98.Click
        'F/CTL BUTTON EVENT
        key1.Value = 65745
    End Sub

    Private Sub Button95_Click(sender As Object, e As EventArgs) Handles Button95.Click
        'L/G BUTTON EVENT
        key1.Value = 65741
    End Sub

    Private Sub Button96_Click(sender As Object, e As EventArgs) Handles Button96.Click
        'ENG 1 BUTTON EVENT
        key1.Value = 65743
    End Sub

    Private Sub Button94_Click(sender As Object, e As EventArgs) Handles Button94.Click
        'ENG 2 BUTTON EVENT
        key1.Value = 65744
    End Sub

    Private Sub Button99_Click(sender As Object, e As EventArgs) Handles Button99.Click
        'BLEED BUTTON EVENT
        key1.Value = 65746
    End Sub

    ''' <summary>
    ''' PictureBox32 and PictureBox33 assign the same value, so clicking either one has the same
    ''' effect.
    ''' </summary>
    Private Sub PictureBox32_Click(sender As Object, e As EventArgs) Handles PictureBox32.Click
        'FUEL BUTTON EVENT
        key1.Value = 65742
    End Sub

    Private Sub PictureBox33_Click(sender As Object, e As EventArgs) Handles PictureBox33.Click
        'FUEL BUTTON EVENT
        key1.Value = 65742
    End Sub

    Private Sub Button104_Click(sender As Object, e As EventArgs) Handles Button104.Click
        'TURN RIGHT BUTTON EVENT
        key1.Value = 65623
    End Sub

    Private Sub Button108_Click(sender As Object, e As EventArgs) Handles Button108.Click
        'TURN LEFT BUTTON EVENT
        key1.Value = 65624
    End Sub

    Private Sub Button103_Click(sender As Object, e As EventArgs) Handles Button103.Click
        'HIGHER FL BUTTON EVENT
        key1.Value = 65621
    End Sub

    Private Sub Button107_Click(sender As Object, e As EventArgs) Handles Button107.Click
        'LOWER FL BUTTON EVENT
        key1.Value = 65620
    End Sub

    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        'F/D BUTTON EVENT
        key1.Value = 65738
    End Sub

    Private Sub Button105_Click(sender As Object, e As EventArgs) Handles Button105.Click
        'BACK-UP SYS BUTTON EVENT
        key1.Value = 65740
    End Sub

    Private Sub Button100_Click(sender As Object, e As EventArgs) Handles Button100.Click
        'YAW DAMPER 1 BUTTON EVENT
        key1.Value = 65632
    End Sub

    Private Sub Button101_Click(sender As Object, e As EventArgs) Handles Button101.Click
        'YAW DAMPER 2 BUTTON EVENT
        key1.Value = 65633
    End Sub

    Private Sub Button109_Click(sender As Object, e As EventArgs) Handles Button109.Click
        'HEADING - HOLD BUTTON EVENT
        key1.Value = 65796
    End Sub

    ''' <summary>
    ''' Button116_Click assigns this same value.
    ''' </summary>
    Private Sub Button110_Click(sender As Object, e As EventArgs) Handles Button110.Click
        'V/S-F.P.A BUTTON EVENT
        key1.Value = 65752
    End Sub

    Private Sub Button111_Click(sender As Object, e As EventArgs) Handles Button111.Click
        'ALTITUDE SEL-HOLD BUTTON EVENT
        key1.Value = 65570
    End Sub

    ''' <summary>
    ''' The default button is No, so pressing Enter leaves the connection and controls as they are.
    ''' Nothing in this handler runs unless Yes is chosen.
    ''' </summary>
    Private Sub Button112_Click(sender As Object, e As EventArgs) Handles Button112.Click
        'DISCONNECT BUTTON EVENT AND DIALOG BOX
        If MessageBox.Show("Are you sure you wan't to disconnect from FSUIPC ??", "Disconnect from FSUIPC", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Timer1 is disabled before FSUIPCConnection.Close is called. btnStart is enabled
            ' again.
            Timer1.Enabled = False
            btnStart.Enabled = True
            FSUIPCConnection.Close()
            Label13.Text = "FSUIPC Status: Connection has been shut."
            Label13.ForeColor = Color.Red
            GroupBox14.Enabled = False
            gbxGENERALSU.Enabled = False
            gbxPMSYSTEMSa320.Enabled = False
            GroupBox1.Enabled = False
            gbxAP.Enabled = False
            GroupBox6.Enabled = False
            GroupBox11.Enabled = False
            ' Setting Checked to False raises CheckedChanged on a box that was checked, before the
            ' box is disabled.
            CheckBox18.Checked = False
            CheckBox18.Enabled = False
            chkFAIL.Checked = False
            chkFAIL.Enabled = False
            GroupBox19.Enabled = False
            GroupBox10.Enabled = False
            GroupBox30.Enabled = False
            Button26.Enabled = False
            Button25.Enabled = False
            Button119.Enabled = False
            Panel1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any exception thrown while Form5 is being shown is caught here and reported as invalid data.
    ''' </summary>
    Private Sub Button113_Click(sender As Object, e As EventArgs) Handles Button113.Click
        'REEL PLOT BUTTON EVENT
        Try
            Form5.Show()
        Catch ex As Exception
            MessageBox.Show("Invalid or corrupt DATA.", "Invalid DATA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' distanceplot is set before Show, so any code that runs while Form6 is shown already sees 0.
    ''' </summary>
    Private Sub Button114_Click(sender As Object, e As EventArgs) Handles Button114.Click
        'ALTITUDE MULTI BUTTON EVENT
        distanceplot = 0
        Try
            Form6.Show()
        Catch ex As Exception
            MessageBox.Show("Invalid or corrupt DATA.", "Invalid DATA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' This matches Button114_Click except that distanceplot is 1 and the error message text
    ''' differs.
    ''' </summary>
    Private Sub Button115_Click(sender As Object, e As EventArgs) Handles Button115.Click
        'MULTI DISTANCE BUTTON EVENT
        distanceplot = 1
        Try
            Form6.Show()
        Catch ex As Exception
            MessageBox.Show("Invalid DATA file or corrupt data. Please select a valid .DAT file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' This writes the same key1 value as Button110_Click.
    ''' </summary>
    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click
        'GEAR AUTO BUTTON EVENT
        key1.Value = 65752
    End Sub
End Class
