' Drives the fuel-planning tab, a small AI-traffic radar and a generated TCAS target, all as event
' handlers on the main form that share its controls and a few fields. The three unit radio buttons
' relabel the weight boxes and convert the tank capacities to kg, lbs or gallons. The planning
' button uses those unit choices to work out trip fuel, taxi, takeoff and landing weights and then
' flags each against its limit. The radar checkbox starts a timer whose ticks refresh the AI lists
' and repaint the panel. The generate-traffic checkbox sets TCASstart so the next Timer7 tick
' places the target, and later ticks move it.
Imports FSUIPC
Imports System.Net.Mail
Imports System.Web.Mail
Imports System.Math
Imports System.Security.Cryptography
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Media
Imports System.Runtime.InteropServices


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the tab to kilograms. Capacity times fuelweight divided by 256 gives the figure
    ''' that pounds mode shows, and 0.4536 converts it to kg; for example a capacity of 1000 with
    ''' fuelweight 1664 gives 1000 × 6.5 = 6500, then 2,948 after conversion. TextBox55 is hidden
    ''' because only gallons mode divides by it.
    ''' </summary>
    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        TextBox43.Text = "KG"
        TextBox44.Text = "KG"
        TextBox45.Text = "KG"
        TextBox46.Text = "KG"
        TextBox47.Text = "KG"

        Label84.Text = "Max.Capacity (kg)"
        Label92.Text = "Current Content (%,kg)"
        Label100.Text = "TOTAL FUEL ON BOARD (KG):"
        Label148.Text = "Fuel Input (kg)"
        Label259.Visible = False
        TextBox55.Visible = False

        txtOUTLcap.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
        txtINLcap.Text = ((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
        txtCTRcap.Text = ((capctrfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
        txtINRcap.Text = ((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")
        txtOUTRcap.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536).ToString("n0")

        Label150.Text = "Zero Fuel Weight (kgs)"
        Label151.Text = "Empty Weight (kgs)"
        Label152.Text = "Payload (kgs)"
        Label153.Text = "Fuel Weight (kgs)"
        Label154.Text = "Total Weight (kgs)"
        Label191.Text = "Planned Taxi W (kgs)"
        Label187.Text = "Planned TOW (kgs)"
        Label194.Text = "Planned LW (kgs)"
        Label185.Text = "Max. Gross Weight (kgs)"
        Label305.Text = "MOMENT (kg-cm/1000)"

        loadunits.Text = "KG"
    End Sub

    ''' <summary>
    ''' Same relabelling for pounds, using the capacity times fuelweight / 256 figure unconverted,
    ''' so capacity 1000 with fuelweight 1664 shows 6,500.
    ''' </summary>
    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        TextBox43.Text = "LBS"
        TextBox44.Text = "LBS"
        TextBox45.Text = "LBS"
        TextBox46.Text = "LBS"
        TextBox47.Text = "LBS"

        Label84.Text = "Max.Capacity (lbs)"
        Label92.Text = "Current Content (%,lbs)"
        Label100.Text = "TOTAL FUEL ON BOARD (LBS):"
        Label148.Text = "Fuel Input (lbs)"
        Label259.Visible = False
        TextBox55.Visible = False

        txtOUTLcap.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256).ToString("n0")
        txtINLcap.Text = ((capleftfuel.Value * fuelweight.Value) / 256).ToString("n0")
        txtCTRcap.Text = ((capctrfuel.Value * fuelweight.Value) / 256).ToString("n0")
        txtINRcap.Text = ((caprightfuel.Value * fuelweight.Value) / 256).ToString("n0")
        txtOUTRcap.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256).ToString("n0")
        Label150.Text = "Zero Fuel Weight (lbs)"
        Label151.Text = "Empty Weight (lbs)"
        Label152.Text = "Payload (lbs)"
        Label153.Text = "Fuel Weight (lbs)"
        Label154.Text = "Total Weight (lbs)"
        Label191.Text = "Planned Taxi W (lbs)"
        Label187.Text = "Planned TOW (lbs)"
        Label194.Text = "Planned LW (lbs)"
        Label185.Text = "Max. Gross Weight (lbs)"
        Label305.Text = "MOMENT (lb-inch/1000)"

        loadunits.Text = "LBS"
    End Sub

    ''' <summary>
    ''' Gallons mode shows TextBox55 so the user can enter the weight of one gallon. The weight
    ''' labels stay in pounds and loadunits is set to LBS, because the weight checks in
    ''' Button147_Click treat this mode like pounds mode.
    ''' </summary>
    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        TextBox43.Text = "GAL"
        TextBox44.Text = "GAL"
        TextBox45.Text = "GAL"
        TextBox46.Text = "GAL"
        TextBox47.Text = "GAL"

        Label84.Text = "Max.Capacity (gal)"
        Label92.Text = "Current Content (%,gal)"
        Label100.Text = "TOTAL FUEL ON BOARD (GAL):"
        Label148.Text = "Fuel Input (gal)"
        Label259.Visible = True
        TextBox55.Visible = True
        Try
            ' Pounds divided by TextBox55 give gallons. A blank or non-numeric TextBox55 throws on
            ' the first line, and all capacity boxes are cleared. Zero gives
            ' infinity, not an exception.
            txtOUTLcap.Text = ((capleftoutfuel.Value * fuelweight.Value) / 256 / CType(TextBox55.Text, Double)).ToString("n0")
            txtINLcap.Text = ((capleftfuel.Value * fuelweight.Value) / 256 / CType(TextBox55.Text, Double)).ToString("n0")
            txtCTRcap.Text = ((capctrfuel.Value * fuelweight.Value) / 256 / CType(TextBox55.Text, Double)).ToString("n0")
            txtINRcap.Text = ((caprightfuel.Value * fuelweight.Value) / 256 / CType(TextBox55.Text, Double)).ToString("n0")
            txtOUTRcap.Text = ((caprightoutfuel.Value * fuelweight.Value) / 256 / CType(TextBox55.Text, Double)).ToString("n0")
        Catch ex As Exception
            txtOUTLcap.Text = ""
            txtINLcap.Text = ""
            txtCTRcap.Text = ""
            txtINRcap.Text = ""
            txtOUTRcap.Text = ""
        End Try

        Label150.Text = "Zero Fuel Weight (lbs)"
        Label151.Text = "Empty Weight (lbs)"
        Label152.Text = "Payload (lbs)"
        Label153.Text = "Fuel Weight (lbs)"
        Label154.Text = "Total Weight (lbs)"
        Label191.Text = "Planned Taxi W (lbs)"
        Label187.Text = "Planned TOW (lbs)"
        Label194.Text = "Planned LW (lbs)"
        Label185.Text = "Max. Gross Weight (lbs)"
        Label305.Text = "MOMENT (lb-inch/1000)"

        loadunits.Text = "LBS"
    End Sub

    ''' <summary>
    ''' Runs the fuel plan in three independent Try blocks, so a failure in one still lets the
    ''' others run. Each catch is empty, so bad input just leaves the affected boxes unchanged. The
    ''' third block uses totalfuel as the second block left it; if that block failed early,
    ''' totalfuel is zero or partial.
    ''' </summary>
    Private Sub Button147_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button147.Click
        totalfuel = 0
        Try
            ' ComboBox10 times TextBox71 times 0.65 / 12; for example 5 and 20 give 5 × 20 × 0.65
            ' / 12 = 5.42.
            TextBox70.Text = (ComboBox10.Text * (TextBox71.Text) * 0.65 / 12).ToString("n2")

        Catch ex As Exception

        End Try
        Try
            ' TextBox74 is filled from the computed value only when it is empty, so a value the
            ' user typed there is kept across runs.
            If TextBox74.Text = "" Then
                TextBox74.Text = TextBox70.Text
            End If
            ' TextBox72 is TextBox69 reduced by TextBox64 for "H", increased by it for "T", or
            ' unchanged otherwise. For example 450 and 30 give 420 for "H" and 480 for "T".
            If ComboBox9.Text = "H" Then
                TextBox72.Text = TextBox69.Text - TextBox64.Text
            ElseIf ComboBox9.Text = "T" Then
                totalfuel = TextBox69.Text
                totalfuel = totalfuel + TextBox64.Text
                TextBox72.Text = totalfuel
                totalfuel = 0
            Else
                TextBox72.Text = TextBox69.Text
            End If
            ' The first two legs use TextBox68 and TextBox67 divided by TextBox72, while the last
            ' two divide TextBox66 and TextBox65 by 60. All four are scaled by TextBox74. For
            ' example 840 / 420 × 5.42 = 10.8.
            TextBox63.Text = ((TextBox68.Text / TextBox72.Text) * TextBox74.Text).ToString("n1")
            TextBox60.Text = ((TextBox67.Text / TextBox72.Text) * TextBox74.Text).ToString("n1")
            TextBox58.Text = ((TextBox66.Text / 60) * TextBox74.Text).ToString("n1")
            TextBox73.Text = ((TextBox65.Text / 60) * TextBox74.Text).ToString("n1")

            ' Reparses the four rounded display strings, so Label262 is the sum of the one-decimal
            ' figures shown.
            totalfuel = 0
            totalfuel = TextBox63.Text
            totalfuel = totalfuel + TextBox60.Text
            totalfuel = totalfuel + TextBox58.Text
            totalfuel = totalfuel + TextBox73.Text
            Label262.Text = totalfuel

        Catch ex As Exception

        End Try
        Try
            ' The comparisons only run once lblZFW holds a real value rather than its "--,---"
            ' placeholder.
            If lblZFW.Text <> "--,---" Then
                If RadioButton14.Checked = True Then
                    ' Fuel amount times TextBox55 gives pounds, which kg mode converts with 0.4536
                    ' before adding the zero-fuel weight.
                    lblTaxiW.Text = ((totalfuel * CDbl(TextBox55.Text) * 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    lblTaxiW.Text = ((totalfuel * CDbl(TextBox55.Text)) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' Takeoff weight is taxi weight less 8 lbs, or 3.6288 kg (8 × 0.4536) in kg
                    ' mode.
                    lblTOW.Text = ((totalfuel * CDbl(TextBox55.Text) * 0.4536) - 3.6288 + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    lblTOW.Text = ((totalfuel * CDbl(TextBox55.Text)) - 8 + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' Landing weight adds only the TextBox58, TextBox60 and TextBox73 amounts to
                    ' the zero-fuel weight, leaving out the TextBox63 amount. The leading 0 +
                    ' makes the string lblZFW.Text be read as a number rather than joined as text.
                    lblLW.Text = (0 + lblZFW.Text + (TextBox58.Text * CDbl(TextBox55.Text) * 0.4536) + (TextBox60.Text * CDbl(TextBox55.Text) * 0.4536) + (TextBox73.Text * CDbl(TextBox55.Text) * 0.4536)).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    lblLW.Text = (0 + lblZFW.Text + (TextBox58.Text * CDbl(TextBox55.Text)) + (TextBox60.Text * CDbl(TextBox55.Text)) + (TextBox73.Text * CDbl(TextBox55.Text))).ToString("n0")
                End If
                ' ###########################
                If RadioButton14.Checked = True Then
                    ' Taxi weight must lie within 20 kg of Label178 to pass. For example 5,000
                    ' against 5,030 differs by -30 and shows FUEL NOT LOADED.
                    If CType(lblTaxiW.Text, Double) - Label178.Text > 20 Or CType(lblTaxiW.Text, Double) - Label178.Text < -20 Then
                        TAXIW.Visible = True
                        TAXIW.Text = "FUEL NOT LOADED !!"
                        TAXIW.BackColor = Color.Red
                        TAXIW.ForeColor = Color.Yellow
                    Else
                        TAXIW.Visible = True
                        TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                        TAXIW.BackColor = Color.Black
                        TAXIW.ForeColor = Color.Chartreuse


                    End If
                Else
                    ' Pounds and gallons modes use the same 20 kg tolerance expressed in pounds,
                    ' 20 / 0.4536 ≈ 44.1 lbs.
                    If CType(lblTaxiW.Text, Double) - Label178.Text > (20 / 0.4536) Or CType(lblTaxiW.Text, Double) - Label178.Text < -(20 / 0.4536) Then
                        TAXIW.Visible = True
                        TAXIW.Text = "FUEL NOT LOADED !!"
                        TAXIW.BackColor = Color.Red
                        TAXIW.ForeColor = Color.Yellow

                    Else
                        TAXIW.Visible = True
                        TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                        TAXIW.BackColor = Color.Black
                        TAXIW.ForeColor = Color.Chartreuse
                    End If
                End If
                ' #############################
                If RadioButton14.Checked = True Then
                    ' TextBox76 holds the takeoff limit in pounds; kg mode converts it before
                    ' comparing. A blank or non-numeric limit is reported as TOW TOO HIGH rather
                    ' than passing.
                    If Not IsNumeric(TextBox76.Text) OrElse CType(lblTOW.Text, Double) > CType(TextBox76.Text, Double) * 0.4536 Then

                        TOW.Visible = True
                        TOW.Text = "TOW TOO HIGH !!!"
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else

                        TOW.Visible = True
                        TOW.Text = "CHECKED - OK"
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If
                Else
                    If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                        If Not IsNumeric(TextBox76.Text) OrElse CType(lblTOW.Text, Double) > CType(TextBox76.Text, Double) Then

                            TOW.Visible = True
                            TOW.Text = "TOW TOO HIGH !!!"
                            TOW.BackColor = Color.Red
                            TOW.ForeColor = Color.Yellow
                        Else
                            TOW.Visible = True
                            TOW.Text = "CHECKED - OK"
                            TOW.BackColor = Color.Black
                            TOW.ForeColor = Color.Chartreuse
                        End If
                    End If
                End If
                ' ##############################
                If RadioButton14.Checked = True Then
                    ' Same check for landing weight against TextBox77, again entered in pounds,
                    ' with a non-numeric limit reported as too high.
                    If Not IsNumeric(TextBox77.Text) OrElse CType(lblLW.Text, Double) > CType(TextBox77.Text, Double) * 0.4536 Then

                        LW.Visible = True
                        LW.Text = "LW TOO HIGH !!!"
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else

                        LW.Visible = True
                        LW.Text = "CHECKED - OK"
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If
                Else
                    If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                        If Not IsNumeric(TextBox77.Text) OrElse CType(lblLW.Text, Double) > CType(TextBox77.Text, Double) Then

                            LW.Visible = True
                            LW.Text = "LW TOO HIGH !!!"
                            LW.BackColor = Color.Red
                            LW.ForeColor = Color.Yellow
                        Else
                            LW.Visible = True
                            LW.Text = "CHECKED - OK"
                            LW.BackColor = Color.Black
                            LW.ForeColor = Color.Chartreuse
                        End If
                    End If
                End If
                ' ####################################
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turning the radar on defaults an empty range to 20 and starts AIRadarTimer. The panel is
    ''' invalidated at once, so it is repainted black or white without waiting for a tick.
    ''' </summary>
    Private Sub chkEnableAIRadar_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnableAIRadar.CheckedChanged
        Label295.Text = IIf(chkEnableAIRadar.Checked, "ON", "")
        Label394.Visible = IIf(chkEnableAIRadar.Checked, True, False)
        Label295.BackColor = IIf(chkEnableAIRadar.Checked, Color.LightGray, Color.Black)
        If cbxRadarRange.Text = "" Then cbxRadarRange.Text = 20
        AIRadarTimer.Enabled = chkEnableAIRadar.Checked
        Label289.Visible = Not chkEnableAIRadar.Checked
        pnlAIRadar.Invalidate()
        Label297.Visible = IIf(chkEnableAIRadar.Checked, True, False)

        GroupBox39.Enabled = IIf(chkEnableAIRadar.Checked, True, False)

        Panel9.Enabled = IIf(chkEnableAIRadar.Checked, True, False)
        TabControl8.Enabled = IIf(chkEnableAIRadar.Checked, True, False)

    End Sub

    ''' <summary>
    ''' Each tick reloads ground and airborne traffic as the checkboxes select. It then filters the
    ''' traffic to the chosen range and invalidates the panel, so pnlAIRadar_Paint draws the fresh
    ''' lists.
    ''' </summary>
    Private Sub AIRadarTimer_Tick(sender As Object, e As EventArgs) Handles AIRadarTimer.Tick
        AI.RefreshAITrafficInformation(chkShowGroundAI.Checked, chkShowAirborneAI.Checked)

        AI.ApplyFilter(True, True, Nothing, Nothing, Nothing, Nothing, Double.Parse(cbxRadarRange.Text))

        pnlAIRadar.Invalidate()
    End Sub

    ''' <summary>
    ''' Gives focus to cbxRadarRange when the wheel turns over the radar, so that further wheel
    ''' input goes to the range box.
    ''' </summary>
    Private Sub pnlAIRadar_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlAIRadar.MouseWheel
        cbxRadarRange.Select()
    End Sub

    ''' <summary>
    ''' Own aircraft sits at the panel centre, marked with a small cross.
    ''' </summary>
    Private Sub pnlAIRadar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlAIRadar.Paint
        If chkEnableAIRadar.Checked Then
            e.Graphics.Clear(Color.Black)
            ' draw player aircraft at centre of panel
            Dim centre As Point = New Point(pnlAIRadar.ClientSize.Width / 2, pnlAIRadar.ClientSize.Height / 2)
            ' draw axis markers
            e.Graphics.DrawLine(Pens.White, centre.X - 4, centre.Y, centre.X + 4, centre.Y)
            e.Graphics.DrawLine(Pens.White, centre.X, centre.Y - 4, centre.X, centre.Y + 4)
            ' do scaling
            Dim range As Double = Double.Parse(cbxRadarRange.Text)
            ' Scale is nautical miles per pixel, chosen so the selected range reaches half the
            ' shorter panel side. For example range 20 on a 400×300 panel gives 20 / 300 × 2 ≈
            ' 0.133 NM per pixel, putting a 20 NM target 150 pixels from centre.
            Dim scale As Double = (range / IIf(pnlAIRadar.ClientSize.Width < pnlAIRadar.ClientSize.Height, pnlAIRadar.ClientSize.Width, pnlAIRadar.ClientSize.Height)) * 2D
            If chkShowGroundAI.Checked Then
                For Each Plane As AIPlaneInfo In AI.GroundTraffic
                    drawTarget(e.Graphics, scale, centre, Plane)
                Next
            End If
            If chkShowAirborneAI.Checked Then
                For Each Plane As AIPlaneInfo In AI.AirbourneTraffic
                    drawTarget(e.Graphics, scale, centre, Plane)
                Next
            End If
        Else
            e.Graphics.Clear(Color.White)
        End If
    End Sub

    ''' <summary>
    ''' Places a target by its distance and bearing relative to own heading, then draws a heading
    ''' stub and a three-line label beside it.
    ''' </summary>
    Private Sub drawTarget(graphics As System.Drawing.Graphics, scale As Double, centre As System.Drawing.Point, plane As AIPlaneInfo)
        Dim distpix As Double = plane.DistanceNM / scale
        ' Subtracting own heading makes the display heading-up, and the extra -90 turns screen
        ' angle 0 (pointing right) into straight up. For example bearing equal to heading gives
        ' -90°, so cos 0 and sin -1 put the target directly above centre. A bearing 90° to the
        ' right gives angle 0, on the right.
        Dim AIDivX As Double = Cos(degreeToRadian(plane.BearingTo - CDbl(txtHDG.Text) - 90)) * (distpix)
        Dim AIDivY As Double = Sin(degreeToRadian(plane.BearingTo - CDbl(txtHDG.Text) - 90)) * (distpix)
        Dim PointX As PointF = New PointF(CSng(centre.X + AIDivX), CSng(centre.Y + AIDivY))
        graphics.DrawEllipse(Pens.LightGreen, PointX.X - 4, PointX.Y - 4, 8, 8)


        ' 180 + heading - 270 reduces to heading - own heading - 90. The 12-pixel stub therefore
        ' points along the target's track in the same heading-up frame.
        Dim Heading As Double = 180 + plane.HeadingDegrees
        Dim AIDivX1 As Double = Cos(degreeToRadian(Heading - CDbl(txtHDG.Text) - 270)) * 12
        Dim AIDivY1 As Double = Sin(degreeToRadian(Heading - CDbl(txtHDG.Text) - 270)) * 12
        Dim PointNorth As PointF = New PointF(CSng(PointX.X + AIDivX1), CSng(PointX.Y + AIDivY1))
        Using stubBrush As New LinearGradientBrush(PointX, PointNorth, Color.LightGreen, Color.DarkGreen), stubPen As New Drawing.Pen(stubBrush)
            graphics.DrawLine(stubPen, PointX, PointNorth)
        End Using

        ' draw callsign
        Dim labelPosition As PointF = New PointF(PointX.X + 20, PointX.Y - 20)
        graphics.DrawLine(Pens.LightGreen, New PointF(PointX.X + 5, PointX.Y - 5), New PointF(labelPosition.X - 5, labelPosition.Y + 7))
        graphics.DrawString(plane.ATCIdentifier, pnlAIRadar.Font, Brushes.LightGreen, labelPosition)
        ' Altitude in hundreds of feet, rounded and padded to three digits; for example 12,340 ft
        ' shows as 123. A +, - or = suffix follows the sign of the vertical speed.
        Dim altitudehundsmin As Integer = CInt(plane.AltitudeFeet / 100)
        Dim altitudehunds As String = altitudehundsmin.ToString("d3")
        If plane.VirticalSpeedFeet < 0 Then
            altitudehunds = altitudehunds & "-"
        ElseIf plane.VirticalSpeedFeet > 0 Then
            altitudehunds = altitudehunds & "+"
        Else
            altitudehunds = altitudehunds & "="
        End If
        graphics.DrawString(altitudehunds, pnlAIRadar.Font, Brushes.LightGreen, New PointF(labelPosition.X, labelPosition.Y + 12))
        graphics.DrawString(plane.DepartureICAO & "->" & plane.DestinationICAO & " " & plane.RunwayAssigned.ToString, pnlAIRadar.Font, Brushes.LightGreen, New PointF(labelPosition.X, labelPosition.Y + 24))
    End Sub

    Private Function degreeToRadian(ByVal angle As Double) As Double
        Return Math.PI * angle / 180.0
    End Function

    ''' <summary>
    ''' Checking sets TCASstart to 1 so that the first Timer7 tick creates the target at its offset
    ''' position; unchecking stops the timer.
    ''' </summary>
    Private Sub CheckBox126_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox126.CheckedChanged
        Timer7.Enabled = CheckBox126.Checked
        TCASstart = IIf(CheckBox126.Checked = True, 1, 0)
        CheckBox126.Text = IIf(CheckBox126.Checked = True, "CANCEL", "GENERATE TRAFFIC")
        CheckBox126.ForeColor = IIf(CheckBox126.Checked = True, Color.Black, Color.Red)
        Label296.Visible = IIf(CheckBox126.Checked = True, True, False)
    End Sub

    ''' <summary>
    ''' Any parse or send failure is swallowed, so a bad field skips that tick while the timer keeps
    ''' running.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick

        Try
            Dim plon As New FsLongitude(longitude.Value)
            Dim plat As New FsLatitude(latitude.Value)
            Dim pos As FsLatLonPoint = New FsLatLonPoint(plat, plon)


            If TCASstart = 1 Then
                ' Places the target at the TextBox84/TextBox83 offset from own position. The
                ' result is kept in actualposition as the base point for later moves, and tcasalt
                ' is reset to count ticks from here.
                pos = pos.OffsetByNauticalMiles(CType(TextBox84.Text, Double), CType(TextBox83.Text, Double))
                AI.AddTCASTarget(1, TextBox82.Text, AITrafficStatus.Refresh, pos.Latitude, pos.Longitude, CType(TextBox80.Text, Double), CType(TextBox78.Text, Double), CType(TextBox79.Text, Int16), CType(CType(TextBox81.Text, Double) / 60, Int16), 0)
                AI.SendTCASTargets()
                actualposition = pos.OffsetByNauticalMiles(0, 0)
                TCASstart = 0
                tcasalt = 0
            Else
                ' tcasalt counts ticks since the start; it drives the altitude change, while the
                ' position steps from the previous one.
                tcasalt = tcasalt + 1
                ' TextBox79 is treated as nautical miles per hour. Dividing by 3600 and
                ' multiplying by the interval in seconds gives the distance for one tick; for
                ' example 360 with a 1000 ms interval moves 0.1 NM per tick in the direction from
                ' TextBox78.
                actualposition = actualposition.OffsetByNauticalMiles(CType(TextBox78.Text, Double), CType(TextBox79.Text, Double) / 3600 * Timer7.Interval / 1000)
                ' TextBox81 / 60 is the change per second, multiplied by the tick length and the
                ' tick count and added to TextBox80. For example 1200 with a 1000 ms interval adds
                ' 100 after five ticks.
                AI.AddTCASTarget(1, TextBox82.Text, AITrafficStatus.Refresh, actualposition.Latitude, actualposition.Longitude, CType(TextBox80.Text, Double) + (CType(TextBox81.Text, Double) / 60 * Timer7.Interval / 1000 * tcasalt), CType(TextBox78.Text, Double), CType(TextBox79.Text, Int16), CType(CType(TextBox81.Text, Double) / 60, Int16), 0)
                AI.SendTCASTargets()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
