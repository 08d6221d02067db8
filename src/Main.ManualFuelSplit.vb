' Event handlers for the main form that share the form's fields and controls. The fuel-split
' button takes the total typed into txtTOTALinput and fills the inner tanks first, then the outer
' tanks, then the centre tank. It writes each share into that tank's input box and then calls
' Button40_Click to act on those boxes. The remaining handlers switch the panels shown for the
' "AST" aircraft type and write fixed codes to Pipe1 or Pipe2. Most of them also set the shared
' cycle field. The FCU button builds speed, heading and altitude from the text boxes, from
' headingforapp and from the magvar value.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports System.IO.Ports
Imports System.Media
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Threading
Imports FSUIPC
Imports System.Drawing.Imaging
Imports System.Math

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button120 sets this to 1; nothing in these handlers reads it.
    ''' </summary>
    Dim autostart As Integer
    ''' <summary>
    ''' Base heading that Button122 reads to build the FCU heading; these handlers never assign it.
    ''' </summary>
    Public headingforapp As Double

    Public WithEvents txtTOTALinput As System.Windows.Forms.TextBox
    Friend WithEvents chkBATast As System.Windows.Forms.CheckBox
    Friend WithEvents chkENGast As System.Windows.Forms.CheckBox

    Private Sub PictureBox34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox34.Click
        kmlexport.Show()
    End Sub
    Private Sub GoogleEarthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleEarthToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://earth.google.com/")
    End Sub
    Private Sub PurchaseLicenseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseLicenseToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("http://instructorstation.example/instructorstation3")
    End Sub
    Private Sub NavigationDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavigationDataToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://data.x-plane.com/get_data.html")
    End Sub


    Private Sub Button118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button119.Click
        Tracker.Show()
        Tracker.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tank's capacity is its capacity value times fuelweight.Value / 256, with one extra
    ''' scaling per mode. Radio 14 multiplies by 0.4536, radio 15 uses no factor, and any other
    ''' choice divides by TextBox55. Every path that writes the boxes ends with a call to
    ''' Button40_Click.
    ''' </summary>
    Private Sub Button121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button121.Click


        ' An empty total does nothing, so no tank box is changed and Button40_Click is not called.
        If txtTOTALinput.Text = "" Then

        Else

            ' The text is converted implicitly outside any Try, so non-numeric input raises from
            ' the handler in every mode.
            totalfuel = txtTOTALinput.Text
            If RadioButton14.Checked = True Then
                ' A total equal to the combined inner capacity still counts as fitting. Each inner
                ' box gets half the total minus 1, so 2000 gives 999 and 999.
                If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256 * 0.4536) + (caprightfuel.Value * fuelweight.Value / 256 * 0.4536) Then
                    'Insert on inner tank
                    txtINLinput.Text = totalfuel / 2 - 1
                    txtINRinput.Text = totalfuel / 2 - 1

                    ' A capacity label of "0" blanks the box instead of writing 0, so a tank the
                    ' aircraft lacks shows empty. The same test is used for every tank below.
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

                    ' The boxes must all be written before this call, because Button40_Click runs
                    ' with the same sender and event args.
                    Button40_Click(sender, e)
                Else
                    'fuel to be inserted greater than inner tank capacity


                    If txtINLcap.Text <> "0" Then
                        ' An inner tank that overflows is filled to its capacity minus 1. Its
                        ' capacity is subtracted from the remainder below even when the box is
                        ' blanked.
                        txtINLinput.Text = (capleftfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                    Else
                        txtINLinput.Text = ""
                    End If

                    If txtINRcap.Text <> "0" Then
                        txtINRinput.Text = (caprightfuel.Value * fuelweight.Value) / 256 * 0.4536 - 1
                    Else
                        txtINRinput.Text = ""
                    End If

                    ' The +4 offsets the four "minus 1" adjustments used on this path. With inner
                    ' capacities of 1000 each and a total of 2500, the inners get 999 each and
                    ' remainfuel is 2504 - 2000 = 504. The outers then get 504 / 2 - 1 = 251 each,
                    ' and 999 + 999 + 251 + 251 = 2500.
                    remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightfuel.Value * fuelweight.Value / 256 * 0.4536)
                    ' The remainder is compared against the combined outer capacity, which uses
                    ' the same scaling as the inner test.
                    If remainfuel <= ((capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536) + (caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)) Then
                        'insert total fuel in outer tanks
                        'fuel to be inserted within outer tank capacities
                        txtOUTLinput.Text = (remainfuel) / 2 - 1
                        txtOUTRinput.Text = (remainfuel) / 2 - 1

                        If txtCTRcap.Text <> "0" Then
                            txtCTRinput.Text = 0
                        Else
                            txtCTRinput.Text = ""
                        End If

                        Button40_Click(sender, e)

                    Else
                        'fuel to be inserted greater than outer tank capacity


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

                        ' The +1 offsets the final "minus 1" on the centre box. With all four wing
                        ' tanks at 1000 and a total of 5000, remainfuel is 5004 - 2000 = 3004,
                        ' then 3004 + 1 - 2000 = 1005. The centre box gets 1004, and the boxes sum
                        ' to 5000.
                        remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 * 0.4536 + caprightoutfuel.Value * fuelweight.Value / 256 * 0.4536)
                        ' Both branches write the same remainder minus 1, so the centre box
                        ' receives the whole rest whether or not it fits the centre capacity.
                        If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 * 0.4536 Then
                            'fuel to be inserted within mid tank capacities
                            txtCTRinput.Text = remainfuel - 1 'then all fuel will fit on mid tank
                            Button40_Click(sender, e)

                        Else
                            'fuel to be inserted greater than mid tank capacity

                            txtCTRinput.Text = remainfuel - 1 'Insert all fuel on mid tank
                            Button40_Click(sender, e)
                        End If

                    End If

                End If

            ElseIf RadioButton15.Checked = True Then

                ' This is the same cascade as the first mode, but the capacities are not
                ' multiplied by 0.4536.
                If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256) + (caprightfuel.Value * fuelweight.Value / 256) Then
                    'Insert on inner tank
                    txtINLinput.Text = totalfuel / 2 - 1
                    txtINRinput.Text = totalfuel / 2 - 1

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

                    Button40_Click(sender, e)

                Else
                    'fuel to be inserted greater than inner tank capacity


                    If txtINLcap.Text <> "0" Then
                        txtINLinput.Text = (capleftfuel.Value * fuelweight.Value) / 256 - 1
                    Else
                        txtINLinput.Text = ""
                    End If

                    If txtINRcap.Text <> "0" Then
                        txtINRinput.Text = (caprightfuel.Value * fuelweight.Value) / 256 - 1
                    Else
                        txtINRinput.Text = ""
                    End If

                    ' For example, a total of 3000 with inner capacities of 1200 each gives 3004 -
                    ' 2400 = 604 to split between the outer tanks.
                    remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 + caprightfuel.Value * fuelweight.Value / 256)
                    If remainfuel <= ((capleftoutfuel.Value * fuelweight.Value / 256) + (caprightoutfuel.Value * fuelweight.Value / 256)) Then
                        'insert total fuel in outer tanks
                        'fuel to be inserted within outer tank capacities
                        txtOUTLinput.Text = (remainfuel) / 2 - 1
                        txtOUTRinput.Text = (remainfuel) / 2 - 1

                        If txtCTRcap.Text <> "0" Then
                            txtCTRinput.Text = 0
                        Else
                            txtCTRinput.Text = ""
                        End If

                        Button40_Click(sender, e)

                    Else
                        'fuel to be inserted greater than outer tank capacity


                        If txtOUTLcap.Text <> "0" Then
                            txtOUTLinput.Text = (capleftoutfuel.Value * fuelweight.Value) / 256 - 1
                        Else
                            txtOUTLinput.Text = ""
                        End If

                        If txtOUTRcap.Text <> "0" Then
                            txtOUTRinput.Text = (caprightoutfuel.Value * fuelweight.Value) / 256 - 1
                        Else
                            txtOUTRinput.Text = ""
                        End If

                        ' The +1 again balances the centre box's "minus 1", so the written values
                        ' add up to the entered total.
                        remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 + caprightoutfuel.Value * fuelweight.Value / 256)
                        If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 Then
                            'fuel to be inserted within mid tank capacities
                            txtCTRinput.Text = remainfuel - 1 'then all fuel will fit on mid tank
                            Button40_Click(sender, e)

                        Else
                            'fuel to be inserted greater than mid tank capacity

                            txtCTRinput.Text = remainfuel - 1 'Insert all fuel on mid tank
                            Button40_Click(sender, e)
                        End If

                    End If


                End If
            Else : Try

                    ' TextBox55 is converted and used as a divisor on every capacity. If it is
                    ' non-numeric, the Catch below swallows the error, no box after the failing
                    ' point changes and Button40_Click is not called.
                    If totalfuel <= (capleftfuel.Value * fuelweight.Value / 256 / TextBox55.Text) + (caprightfuel.Value * fuelweight.Value / 256 / TextBox55.Text) Then
                        'Insert on inner tank
                        txtINLinput.Text = (totalfuel - 1) / 2
                        ' Here 1 is taken off before halving, so the two inner boxes sum to the
                        ' total minus 1. For example, 1001 gives 500 and 500.
                        txtINRinput.Text = (totalfuel - 1) / 2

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

                        Button40_Click(sender, e)

                    Else

                        'fuel to be inserted greater than inner tank capacity


                        If txtINLcap.Text <> "0" Then
                            ' The 1 is subtracted before dividing by TextBox55 here. In the first
                            ' two modes it is subtracted after scaling.
                            txtINLinput.Text = ((capleftfuel.Value * fuelweight.Value) / 256 - 1) / TextBox55.Text
                        Else
                            txtINLinput.Text = ""
                        End If

                        If txtINRcap.Text <> "0" Then
                            txtINRinput.Text = ((caprightfuel.Value * fuelweight.Value) / 256 - 1) / TextBox55.Text
                        Else
                            txtINRinput.Text = ""
                        End If

                        ' The +4 is added to the total, which is already in the divided units,
                        ' while the inner capacities are each divided by TextBox55.
                        remainfuel = totalfuel + 4 - (capleftfuel.Value * fuelweight.Value / 256 / TextBox55.Text + caprightfuel.Value * fuelweight.Value / 256 / TextBox55.Text)
                        If remainfuel <= ((capleftoutfuel.Value * fuelweight.Value / 256 / TextBox55.Text) + (caprightoutfuel.Value * fuelweight.Value / 256 / TextBox55.Text)) Then
                            'insert total fuel in outer tanks
                            'fuel to be inserted within outer tank capacities
                            txtOUTLinput.Text = (remainfuel - 1) / 2
                            ' The outer split again takes 1 off before halving, so a remainder of
                            ' 501 gives 250 to each outer box.
                            txtOUTRinput.Text = (remainfuel - 1) / 2

                            If txtCTRcap.Text <> "0" Then
                                txtCTRinput.Text = 0
                            Else
                                txtCTRinput.Text = ""
                            End If

                            Button40_Click(sender, e)

                        Else
                            'fuel to be inserted greater than outer tank capacity


                            If txtOUTLcap.Text <> "0" Then
                                txtOUTLinput.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256 - 1) / TextBox55.Text
                            Else
                                txtOUTLinput.Text = ""
                            End If

                            If txtOUTRcap.Text <> "0" Then
                                txtOUTRinput.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256 - 1) / TextBox55.Text
                            Else
                                txtOUTRinput.Text = ""
                            End If

                            ' This uses the same +1 and "minus 1" pairing on the centre box as the
                            ' other two modes.
                            remainfuel = remainfuel + 1 - (capleftoutfuel.Value * fuelweight.Value / 256 / TextBox55.Text + caprightoutfuel.Value * fuelweight.Value / 256 / TextBox55.Text)
                            If remainfuel <= capctrfuel.Value * fuelweight.Value / 256 / TextBox55.Text Then
                                'fuel to be inserted within mid tank capacities
                                txtCTRinput.Text = remainfuel - 1 'then all fuel will fit on mid tank
                                Button40_Click(sender, e)

                            Else
                                'fuel to be inserted greater than mid tank capacity

                                txtCTRinput.Text = remainfuel - 1 'Insert all fuel on mid tank
                                Button40_Click(sender, e)
                            End If

                        End If


                    End If

                Catch ex As Exception
                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs when the radio button is checked and when it is unchecked. The FSUIPC read and the
    ''' status label update happen on both.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Try
            ' If processing the "AircraftInfo" group fails, the aircraft type box keeps its old
            ' text and the status label turns red.
            FSUIPCConnection.Process("AircraftInfo")
            txtAircraftType.Text = aircraftType.Value
        Catch ex As Exception
            Label13.Text = "FSUIPC Status: Not connected !!"
            Label13.ForeColor = Color.Red
        End Try

        'Aircraft images
        pbGENERAL.Visible = IIf(RadioButton3.Checked = True, False, True)
        ' Each panel follows RadioButton3.Checked through IIf. The A320 image, Label211, the AST
        ' start panel and the AST FCU group show only while it is checked; pbGENERAL, the B737
        ' image, the other labels, start737, the MCP group and GroupBox6 hide.
        pbA320.Visible = IIf(RadioButton3.Checked = True, True, False)
        pbB737.Visible = IIf(RadioButton3.Checked = True, False, True)

        'Misc labels
        Label207.Visible = IIf(RadioButton3.Checked = True, False, True)
        Label208.Visible = IIf(RadioButton3.Checked = True, False, True)
        Label209.Visible = IIf(RadioButton3.Checked = True, False, True)
        Label210.Visible = IIf(RadioButton3.Checked = True, False, True)
        Label211.Visible = IIf(RadioButton3.Checked = True, True, False)

        'Electric panels
        start737.Visible = IIf(RadioButton3.Checked = True, False, True)
        startAST.Visible = IIf(RadioButton3.Checked = True, True, False)
        gbxFCUast.Visible = IIf(RadioButton3.Checked = True, True, False)
        gbxMCP.Visible = IIf(RadioButton3.Checked = True, False, True)
        GroupBox6.Visible = IIf(RadioButton3.Checked = True, False, True)

        ' This value is stored on every change of the radio button, not only when it becomes
        ' checked.
        My.Settings.acfttype = "AST"

    End Sub

    Private Sub chkBATast_CheckedChanged(sender As Object, e As EventArgs) Handles chkBATast.CheckedChanged
        ' Checking writes 10 and unchecking writes 11. Either way cycle becomes 1; the other
        ' handlers here set it to 2.5, 72, 75 or 78.
        Pipe1.Value = IIf(chkBATast.Checked = True, 10, 11)
        cycle = 1
    End Sub

    Private Sub chkSUast_CheckedChanged(sender As Object, e As EventArgs) Handles chkSUast.CheckedChanged
        ' Checking writes 191 and unchecking writes 190; cycle becomes 2.5 either way.
        Pipe1.Value = IIf(chkSUast.Checked = True, 191, 190)
        cycle = 2.5
    End Sub

    Private Sub chkAPUast_CheckedChanged(sender As Object, e As EventArgs) Handles chkAPUast.CheckedChanged
        ' Checking writes 37 and unchecking writes 38; cycle becomes 72 either way.
        Pipe1.Value = IIf(chkAPUast.Checked = True, 37, 38)
        cycle = 72
    End Sub

    Private Sub chkENGast_CheckedChanged(sender As Object, e As EventArgs) Handles chkENGast.CheckedChanged
        ' This writes to Pipe2 instead of Pipe1: 20 when checked, 21 when unchecked.
        Pipe2.Value = IIf(chkENGast.Checked = True, 20, 21)
        cycle = 75 'Sequence
    End Sub

    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click
        autostart = 1
    End Sub

    ''' <summary>
    ''' Fills the FCU values from the text boxes and then sets cycle to 78. A speed that fails to
    ''' convert leaves cycle unchanged.
    ''' </summary>
    Private Sub Button122_Click(sender As Object, e As EventArgs) Handles Button122.Click
        Dim magvarz As New Int16
        Dim hdgfix As Double

        ' Here 65536 units make a full 360 degrees. Storing the result in an Int16 rounds it, so
        ' 1820 becomes 9.997 and then 10.
        magvarz = magvar.Value * 360 / 65536
        ' These six approach choices use the heading itself. Every other choice, including an
        ' empty box, uses the reciprocal heading.
        If cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then
            ' Only one wrap is applied: 355 with a magvarz of -10 becomes 365, then 5. A result of
            ' exactly 360 stays 360.
            If headingforapp - magvarz > 360 Then
                hdgfix = headingforapp - magvarz - 360
            ElseIf headingforapp - magvarz < 0 Then
                hdgfix = headingforapp - magvarz + 360
            Else
                hdgfix = headingforapp - magvarz
            End If
        Else
            ' For a reciprocal, a heading of 90 with a magvarz of 10 gives 90 - 10 + 180 = 260.
            If headingforapp - magvarz + 180 > 360 Then
                hdgfix = headingforapp - magvarz + 180 - 360
            ElseIf headingforapp - magvarz + 180 < 0 Then
                hdgfix = headingforapp - magvarz + 180 + 360
            Else
                hdgfix = headingforapp - magvarz + 180
            End If
        End If
        ' Vertical speed is zeroed on every press that gets past the speed check.
        astfcuVS.Value = 0
        'Enter IAS
        If txtIASIN.Text <> "" Then
            ' The text converts implicitly to Int16, so a fraction is rounded. Non-numeric text or
            ' a value above 32767 is reported and the rest of the press is skipped.
            Try
                astfcuspeed.Value = txtIASIN.Text
            Catch ex As Exception
                MessageBox.Show("Speed must be a number up to 32767.")
                Exit Sub
            End Try
        End If

        'Enter HDG 
        If txtHDGin.Text <> "" Then
            ' The heading box only decides whether a heading is written. The value written is
            ' hdgfix, not the text the user typed.
            astfcuhdg.Value = hdgfix
        End If

        'Enter ALT 
        If txtALTIN.Text <> "" Then
            ' The altitude is divided by 100 and truncated with Fix, so 3550 becomes 35.
            astfcualt.Value = Fix(txtALTIN.Text / 100)
        End If


        cycle = 78 'Sequence
    End Sub

    Private Sub CheckBox109_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox109.CheckedChanged
        ' This writes 4122 on both check and uncheck.
        Pipe2.Value = 4122 'Start
    End Sub

    Private Sub CheckBox110_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox110.CheckedChanged
        ' This writes 4300 when checked and 0 when unchecked.
        Pipe2.Value = IIf(CheckBox110.Checked = True, 4300, 0)
    End Sub


End Class
