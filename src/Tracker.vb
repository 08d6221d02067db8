' Mirrors instrument readings from the Main form onto this form. On each tick, Timer1 reads Main's
' labels, text boxes and value holders and scales them into label text, bar values, colours and
' the visibility of picture boxes and panels. Heading and wind are stored in mySec and myWind
' before plClock.Refresh, and the Paint handler draws a needle and an arrow from those two values.
' The tick also writes a converted altitude back into Main.txtALT, which the next tick reads
' again. Two Integer fields carry blink state from tick to tick.
Imports System.Math
Partial Public Class Tracker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blink phase for the stall (visib) and overspeed (visibb) panels, kept between ticks; both
    ''' start at 0, so the first tick with a warning set hides its panel and the second shows it.
    ''' </summary>
    Private visib, visibb As Integer

    Private Sub plClock_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles plClock.Paint
        ' mySec (heading) and myWind (wind direction) are degrees ÷ 6, so 6 * each turns its needle
        ' clockwise from the top: the heading needle points out, the wind arrow points in.
        Dim g As Graphics = e.Graphics
        ' One pen serves both needles; the arrowhead sits at the end cap, so it is drawn at the
        ' second point passed to DrawLine.
        Dim myPen As New Pen(Brushes.Yellow, 5)
        myPen.EndCap = Drawing2D.LineCap.ArrowAnchor
        ' Subtracting from 90 turns a clockwise-from-top angle into a counterclockwise-from-right
        ' one for Cos and Sin; e.g. mySec 15 (90°) gives 0 rad and the needle points right.
        myxAngel = ((90) - 6 * mySec) * PI / 180
        ' Width and height scale separately, so on a non-square panel the tip traces an ellipse
        ' rather than a circle.
        myxLength = Cos(myxAngel) * plClock.ClientSize.Width * 0.4
        myyLength = Sin(myxAngel) * plClock.ClientSize.Height * 0.4
        ' Y is subtracted from the centre because screen y grows downward.
        g.DrawLine(myPen, CInt(plClock.ClientSize.Width / 2), CInt(plClock.ClientSize.Height / 2), CInt(plClock.ClientSize.Width / 2 + myxLength), CInt(plClock.ClientSize.Height / 2 - myyLength))

        myPen.Color = Color.Cyan
        myxMinAngel = ((90) - 6 * myWind) * PI / 180
        myxMinLength = Cos(myxMinAngel) * plClock.ClientSize.Width * 0.3
        myyMinLength = Sin(myxMinAngel) * plClock.ClientSize.Height * 0.3
        ' The wind arrow is shorter (30%) and runs from the outer point to the centre, so its
        ' arrowhead lands in the middle.
        g.DrawLine(myPen, CInt(plClock.ClientSize.Width / 2 + myxMinLength), CInt(plClock.ClientSize.Height / 2 - myyMinLength), CInt(plClock.ClientSize.Width / 2), CInt(plClock.ClientSize.Height / 2))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        mySec = (Convert.ToDouble(Main.lblwxrhdg.Text) * 15) / 90
        lblacftmhdg.Text = Main.lblwxrhdg.Text

        myWind = (Convert.ToDouble(Main.lblWINDDIR.Text) * 15) / 90
        lblwindir.Text = Main.lblWINDDIR.Text

        lblwindspeed.Text = Main.lblWINDSPD.Text


        Label68.Text = Main.txtSS.Text & "º"

        ' Called after both mySec and myWind are set, so the repaint uses this tick's values.
        plClock.Refresh()

        ' Cases are tested top to bottom and the first match wins, so each band covers values
        ' above its lower bound not taken by an earlier case; 1..10 and -9..-1 match none and fall
        ' to Case Else, centred like 0. Example: 50 gives x = 136.
        Select Case (Main.slipskid.Value)
            Case Is = 0
                PictureBox14.Location = New Point(123, 21)
            Case Is > 106
                PictureBox14.Location = New Point(150, 21)
            Case Is > 85 And Main.slipskid.Value <= 106
                PictureBox14.Location = New Point(146, 21)
            Case Is > 64 And Main.slipskid.Value <= 85
                PictureBox14.Location = New Point(141, 21)
            Case Is > 42 And Main.slipskid.Value <= 64
                PictureBox14.Location = New Point(136, 21)
            Case Is > 21 And Main.slipskid.Value <= 42
                PictureBox14.Location = New Point(132, 21)
            Case Is > 10 And Main.slipskid.Value <= 21
                PictureBox14.Location = New Point(128, 21)
            Case -20 To -10
                PictureBox14.Location = New Point(118, 21)
            Case -41 To -21
                PictureBox14.Location = New Point(114, 21)
            Case -63 To -42
                PictureBox14.Location = New Point(110, 21)
            Case -84 To -64
                PictureBox14.Location = New Point(105, 21)
            Case -105 To -85
                PictureBox14.Location = New Point(100, 21)
            Case Is <= -106
                PictureBox14.Location = New Point(96, 21)
            Case Else
                PictureBox14.Location = New Point(123, 21)
        End Select

        ' Only the band holding turnrate is shown and |turnrate| ≤ 30 shows none; Label84 appears
        ' for both ±464..560 bands. Example: 300 shows PictureBox17.
        PictureBox19.Visible = IIf(Main.turnrate.Value > 560, True, False)
        PictureBox18.Visible = IIf(Main.turnrate.Value > 464 And Main.turnrate.Value <= 560, True, False)
        Label84.Visible = IIf(Main.turnrate.Value > 464 And Main.turnrate.Value <= 560 Or Main.turnrate.Value < -464 And Main.turnrate.Value >= -560, True, False)
        PictureBox17.Visible = IIf(Main.turnrate.Value > 276 And Main.turnrate.Value <= 464, True, False)
        PictureBox16.Visible = IIf(Main.turnrate.Value > 236 And Main.turnrate.Value <= 276, True, False)
        PictureBox15.Visible = IIf(Main.turnrate.Value > 30 And Main.turnrate.Value <= 236, True, False)
        PictureBox20.Visible = IIf(Main.turnrate.Value < -30 And Main.turnrate.Value >= -236, True, False)
        PictureBox21.Visible = IIf(Main.turnrate.Value < -236 And Main.turnrate.Value >= -276, True, False)
        PictureBox22.Visible = IIf(Main.turnrate.Value < -276 And Main.turnrate.Value >= -464, True, False)
        PictureBox23.Visible = IIf(Main.turnrate.Value < -464 And Main.turnrate.Value >= -560, True, False)
        PictureBox24.Visible = IIf(Main.turnrate.Value < -560, True, False)

        PictureBox1.Refresh()

        Label6.Text = Main.txtBANK.Text
        Label7.Text = Main.txtPITCH.Text
        Label71.Text = Main.txtelevtrim.Text
        Label15.Text = Main.txtIAS.Text
        ' Round breaks ties to even: 1250 gives 12.5, then 12, then 1200, while 1350 gives 1400.
        ' Results are multiples of 100, so any nonzero value shows Label16 again after a zero hid
        ' it.
        Label16.Text = Round(CDbl(Main.txtVS.Text) / 100, 0) * 100
        If Label16.Text = 0 Then
            Label16.Visible = False
        End If
        If CDbl(Label16.Text) > 50 Or CDbl(Label16.Text) < -50 Then
            Label16.Visible = True
        End If
        ' Example: -700 shows only PictureBox7; |VS| ≤ 30 shows no arrow.
        PictureBox2.Visible = IIf(CDbl(Main.txtVS.Text) > 1000, True, False)
        PictureBox6.Visible = IIf(CDbl(Main.txtVS.Text) > 500 And CDbl(Main.txtVS.Text) <= 1000, True, False)
        PictureBox5.Visible = IIf(CDbl(Main.txtVS.Text) > 30 And CDbl(Main.txtVS.Text) <= 500, True, False)
        PictureBox8.Visible = IIf(CDbl(Main.txtVS.Text) < -30 And CDbl(Main.txtVS.Text) >= -500, True, False)
        PictureBox7.Visible = IIf(CDbl(Main.txtVS.Text) < -500 And CDbl(Main.txtVS.Text) >= -1000, True, False)
        PictureBox3.Visible = IIf(CDbl(Main.txtVS.Text) < -1000, True, False)
        Label17.Text = Main.txtMHDG.Text
        ' txtALT is rewritten at the end of this handler, so here and in Label23 it holds the
        ' value formatted on the previous tick.
        Label18.Text = Round(CDbl(Main.txtALT.Text) / 10) * 10

        ' Needle 138..255 maps to 256 - v (200 gives 56), 2..119 to -v (50 gives -50), and 0, 1
        ' and 120..137 to 0.
        If Main.nav1GS.Value < 0 Then
            GSbar.Visible = True
            If Main.nav1GSneedle.Value < 256 And Main.nav1GSneedle.Value >= 138 Then
                GSbar.Value = 256 - Main.nav1GSneedle.Value
            ElseIf Main.nav1GSneedle.Value <= 119 And Main.nav1GSneedle.Value > 1 Then
                GSbar.Value = -Main.nav1GSneedle.Value
            Else
                GSbar.Value = 0
            End If
        Else
            GSbar.Visible = False
        End If

        ' Needle 130..255 maps to v - 256 (200 gives -56) and 1..127 stays as is, the opposite
        ' sign convention from GSbar; 0, 128 and 129 give 0.
        If Main.nav1alive.Value > 0 Then
            LOCbar.Visible = True
            Label78.Visible = True
            Label79.Visible = True
            ' Tenths to one decimal: 123 gives "12.3".
            Label79.Text = (Main.nav1dme.Value / 10).ToString("f1")
            If Main.nav1loc.Value < 256 And Main.nav1loc.Value >= 130 Then
                LOCbar.Value = -256 + Main.nav1loc.Value
            ElseIf Main.nav1loc.Value <= 127 And Main.nav1loc.Value >= 1 Then
                LOCbar.Value = Main.nav1loc.Value
            Else
                LOCbar.Value = 0
            End If

            ' A positive value other than 1 or 2 keeps the previous flag text while the flag stays
            ' visible.
            If Main.nav1alive.Value = 1 Then
                NavFlag.Text = "TO"
            End If
            If Main.nav1alive.Value = 2 Then
                NavFlag.Text = "FROM"
            End If
            NavFlag.Visible = True

            Label83.Visible = True
            Label83.Text = Main.VOR1name.Value.ToString
        Else
            LOCbar.Visible = False
            Label78.Visible = False
            Label79.Visible = False
            NavFlag.Visible = False
            Label83.Visible = False

        End If

        ' "000" pads to three digits: 5 gives "005".
        Label80.Text = Main.nav1obs.Value.ToString("000")

        If Main.enginetype.Value = 1 Then
            ' Clamped at 100; the / 100 * 100 leaves the value unchanged below that.
            pb1N1.Value = IIf(CDbl(Main.txtENG1N1.Text) >= 100, 100, (CDbl(Main.txtENG1N1.Text) / 100) * 100)
            pb1N2.Value = IIf(CDbl(Main.txtENG1N2.Text) >= 100, 100, (CDbl(Main.txtENG1N2.Text) / 100) * 100)
            pb2N1.Value = IIf(CDbl(Main.txtENG2N1.Text) >= 100, 100, (CDbl(Main.txtENG2N1.Text) / 100) * 100)
            pb2N2.Value = IIf(CDbl(Main.txtENG2N2.Text) >= 100, 100, (CDbl(Main.txtENG2N2.Text) / 100) * 100)
            pb3N1.Value = IIf(CDbl(Main.txtENG3N1.Text) >= 100, 100, (CDbl(Main.txtENG3N1.Text) / 100) * 100)
            pb3N2.Value = IIf(CDbl(Main.txtENG3N2.Text) >= 100, 100, (CDbl(Main.txtENG3N2.Text) / 100) * 100)
            pb4N1.Value = IIf(CDbl(Main.txtENG4N1.Text) >= 100, 100, (CDbl(Main.txtENG4N1.Text) / 100) * 100)
            pb4N2.Value = IIf(CDbl(Main.txtENG4N2.Text) >= 100, 100, (CDbl(Main.txtENG4N2.Text) / 100) * 100)

            Label10.Text = Main.txtENG1N1.Text
            Label11.Text = Main.txtENG1N2.Text
            Label13.Text = Main.txtENG2N1.Text
            Label12.Text = Main.txtENG2N2.Text
            Label64.Text = Main.txtENG3N1.Text
            Label62.Text = Main.txtENG3N2.Text
            Label61.Text = Main.txtENG4N1.Text
            Label60.Text = Main.txtENG4N2.Text

            Label91.Text = "Engine #1 N1/N2"
            Label90.Text = "Engine #2 N1/N2"
            Label65.Text = "Engine #3 N1/N2"
            Label66.Text = "Engine #4 N1/N2"
        Else
            ' A negative value is negated before scaling, since the >= 100 test cannot hold for
            ' it; -0.5 gives 50, 0.75 gives 75, 1.2 gives 100. Only N1 bars and labels change in
            ' this branch, so N2 bars and labels keep what they last showed.
            If (Main.engine1max.Value < 0) Then
                pb1N1.Value = IIf(Main.engine1max.Value * 100 >= 100, 100, -Main.engine1max.Value * 100)
            Else
                pb1N1.Value = IIf(Main.engine1max.Value * 100 >= 100, 100, Main.engine1max.Value * 100)
            End If
            Label10.Text = Main.eng1RPM.Text
            If (Main.engine2max.Value < 0) Then
                pb2N1.Value = IIf(Main.engine2max.Value * 100 >= 100, 100, -Main.engine2max.Value * 100)
            Else
                pb2N1.Value = IIf(Main.engine2max.Value * 100 >= 100, 100, Main.engine2max.Value * 100)
            End If
            Label13.Text = Main.eng2RPM.Text
            If (Main.engine3max.Value < 0) Then
                pb3N1.Value = IIf(Main.engine3max.Value * 100 >= 100, 100, -Main.engine3max.Value * 100)
            Else
                pb3N1.Value = IIf(Main.engine3max.Value * 100 >= 100, 100, Main.engine3max.Value * 100)
            End If
            Label64.Text = Main.eng3RPM.Text
            If (Main.engine4max.Value < 0) Then
                pb4N1.Value = IIf(Main.engine4max.Value * 100 >= 100, 100, -Main.engine4max.Value * 100)
            Else
                pb4N1.Value = IIf(Main.engine4max.Value * 100 >= 100, 100, Main.engine4max.Value * 100)
            End If
            Label61.Text = Main.eng4RPM.Text
            Label91.Text = "Engine #1 RPM"
            Label90.Text = "Engine #2 RPM"
            Label65.Text = "Engine #3 RPM"
            Label66.Text = "Engine #4 RPM"
        End If
        Label8.Text = "LAT  " & Main.txtLAT.Text & " " & Main.Label78.Text & " " & Main.txtLAT1.Text
        Label14.Text = "LONG " & Main.txtLONG.Text & " " & Main.Label79.Text & " " & Main.txtLONG1.Text
        Label22.Text = Main.txtAGL.Text
        Label23.Text = Main.txtALT.Text
        Label24.Text = Main.txtTAS.Text
        Label27.Text = Main.txtGS.Text
        ' Example: 16208 / 16 gives "1013"; times 0.0295301, the hectopascal-to-inches-of-mercury
        ' factor, gives "29.91".
        Label52.Text = (Main.qnh.Value / 16).ToString("f0")
        Label53.Text = ((Main.qnh.Value / 16) * 0.0295301).ToString("f2")
        Label55.Text = (Main.qnhcapt.Value / 16).ToString("f0")
        Label57.Text = ((Main.qnhcapt.Value / 16) * 0.0295301).ToString("f2")
        ' Example: 625 gives "1.0", 1250 gives "2.0".
        Label48.Text = (Main.gforce.Value / 625).ToString("f1")
        txtFSUTCDateTime.Text = Main.txtFSUTCDateTime.Text

        txtUTCDateTime.Text = Main.txtUTCDateTime.Text

        ' 16383 shows green, 0 black, and every other value red.
        Panel3.BackColor = IIf(Main.gearright.Value = 16383, Color.ForestGreen, IIf(Main.gearright.Value = 0, Color.Black, Color.Red))
        Panel1.BackColor = IIf(Main.gearleft.Value = 16383, Color.ForestGreen, IIf(Main.gearleft.Value = 0, Color.Black, Color.Red))
        Panel4.BackColor = IIf(Main.gearnose.Value = 16383, Color.ForestGreen, IIf(Main.gearnose.Value = 0, Color.Black, Color.Red))


        ' For either of the two version strings compared here, the gear panels and Label82 keep
        ' their previous visibility.
        If Main.txtMSFS.Text <> "FS2004" And Main.txtMSFS.Text <> "FS2002" Then
            If Main.retractGear.Value = 1 Then
                Panel3.Visible = True
                Panel1.Visible = True
                Panel4.Visible = True
                Label82.Visible = False

            Else
                Panel3.Visible = False
                Panel1.Visible = False
                Panel4.Visible = False
                Label82.Visible = True
            End If
        End If


        Panel2.BackColor = IIf(Main.aog.Value = 1, Color.DarkGoldenrod, Color.Blue)
        Label29.Text = IIf(Main.aog.Value = 1, "ON GROUND", "AIRBORNE")
        ' While stall stays 1, each tick flips visib, so Panel5 alternates on and off; when stall
        ' clears, the panel hides and visib resets to 1, so the next stall shows it at once.
        If Main.stall.Value = 1 And visib = 1 Then
            Panel5.Visible = True
            visib = 0
        Else
            Panel5.Visible = False
            visib = 1
        End If

        ' Same blink scheme as the stall panel, using visibb.
        If Main.ovspd.Value = 1 And visibb = 1 Then
            Panel6.Visible = True
            visibb = 0
        Else
            Panel6.Visible = False
            visibb = 1
        End If


        ' Maps 0..16383 to 0..100 and sets the bar to the inverse; 8192 gives 50.003, so the bar
        ' gets 100 - 50.003 = 49.997, which rounds to 50 on assignment, and the label shows "50%".
        tbFLAPS.Value = 100 - (Main.flapsleft.Value / 16383 * 100)

        Label40.Text = (Main.flapsleft.Value / 16383 * 100).ToString("f0") & "%"

        tbSPOILERS.Value = 100 - (Main.spoilersleft.Value / 16383 * 100)
        Label41.Text = (Main.spoilersleft.Value / 16383 * 100).ToString("f0") & "%"

        ' Both show only at exactly 32767.
        Panel7.Visible = IIf(Main.parkingbrake.Value = 32767, True, False)
        Label45.Visible = IIf(Main.parkingbrake.Value = 32767, True, False)


        ' The 0.001 threshold hides near-zero readings; 0.25 shows "Rev. 25%".
        If Main.eng1rev.Value > 0.001 Then
            Label46.Visible = True
            Label46.Text = "Rev. " & (Main.eng1rev.Value * 100).ToString("f0") & "%"

        Else
            Label46.Visible = False
        End If


        If Main.eng2rev.Value > 0.001 Then
            Label47.Visible = True
            Label47.Text = "Rev. " & (Main.eng2rev.Value * 100).ToString("f0") & "%"

        Else
            Label47.Visible = False
        End If
        If Main.eng3rev.Value > 0.001 Then
            Label59.Visible = True
            Label59.Text = "Rev. " & (Main.eng3rev.Value * 100).ToString("f0") & "%"

        Else
            Label59.Visible = False
        End If
        If Main.eng4rev.Value > 0.001 Then
            Label33.Visible = True
            Label33.Text = "Rev. " & (Main.eng4rev.Value * 100).ToString("f0") & "%"

        Else
            Label33.Visible = False
        End If

        ' Pause tints the whole form instead of only a label.
        If Main.pauseind.Value = 1 Then
            Label67.Visible = True
            Me.BackColor = Color.Firebrick

        Else
            Label67.Visible = False
            Me.BackColor = Color.DimGray

        End If
        If Main.freeze = 1 Then
            Label74.Visible = True


        Else
            Label74.Visible = False

        End If

        ' Dividing by 0.3048 turns metres into feet; the "n0" text goes back into Main.txtALT,
        ' where the next tick's Label18 and Label23 read it.
        Dim altitud As Double = Convert.ToDouble(Main.alti.Value / 0.3048D)
        Main.txtALT.Text = altitud.ToString("n0")

        ' Ground altitude is divided by 256, then converted to feet; AGL shows only within 2500
        ' ft, rounded to 10 with ties to even: 3000 - 1215 = 1785, then 178.5, then 178, giving
        ' 1780.
        Dim groundalt As Double = Main.galti.Value / 256 / 0.3048
        If altitud - groundalt <= 2500 Then
            Dim aglround As Double = Round((altitud - groundalt) / 10) * 10
            Label31.Text = aglround
            Label31.Visible = True
        Else
            Label31.Visible = False
        End If
    End Sub

End Class
