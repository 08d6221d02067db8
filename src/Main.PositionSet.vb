' Places the simulator aircraft at a position typed into the form, converting degree, heading,
' speed, trim and altitude fields into the fixed-point units of FSUIPC offsets. The click handler
' reads the sim type from txtMSFS and picks a route. For X-PLANE and FSX, the values are gathered
' in the shared initPos structure, packed into the 44-byte initialPosition offset and sent with
' one Process("init") call. For the other sims, each offset such as latitude or heading is
' assigned directly. A cbxDIST choice can shift the point along the reciprocal of the true heading
' with the great-circle destination formula and then replace the aircraft heading. Empty input
' fields are filled from the live readouts instead of being written, and any conversion error ends
' in one catch that warns the user.
Imports System
Imports System.Net.Sockets
Imports System.Text
Imports FSUIPC
Imports System.Diagnostics
Imports System.IO.Ports
Imports FC.GE.PluginCtrls.GEConst
Imports System.IO.Directory
Imports System.IO.File
Imports System.Environment

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the set-position button. The steps run in a fixed order: unfreeze and pause, speed,
    ''' heading, trim and gear, attitude, offset position, preset heading override, runway reference
    ''' values, altitude and ground state, then the packed send. Every text field is used in
    ''' late-bound arithmetic, so a non-numeric entry throws and jumps to the catch, and writes made
    ''' before that point stay in place.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' lata and longa hold the entered point in signed degrees, and lat2 and long2 hold the
        ' point moved by cbxDIST. All four start at 0.
        Dim lat2 As Double
        Dim long2 As Double
        Dim lata As Double
        Dim longa As Double
        Try
            ' Clears a freeze set by this handler on an earlier X-PLANE run (see the end of the
            ' method), releasing both the flag and the fltfreeze offset before new values are
            ' written.
            If freeze = 1 Then
                freeze = 0
                fltfreeze.Value = 0
            End If
            ' Every sim except X-PLANE gets the pause offset set to 1 before the other values are
            ' written.
            If txtMSFS.Text <> "X-PLANE" Then
                pause.Value = 1
            End If
            parkingbrake.Value = 0
            ' An empty speed field is filled from the live IAS readout and no speed is written. An
            ' empty altitude field also skips every speed write, and the ground checkbox forces
            ' airspeed to 0.
            If txtIASIN.Text = "" Then
                txtIASIN.Text = txtIAS.Text
            ElseIf txtALTIN.Text = "" Then

            ElseIf chkGND.Checked = True Then
                airSpeed.Value = 0
            Else
                ' Sims other than the four named ones take speed as two writes: a fixed value into
                ' setspeed, and a fourth-order polynomial of the typed IAS into setaccel,
                ' evaluated in Double and narrowed to Single.
                If txtMSFS.Text <> "FSX" And txtMSFS.Text <> "ESP" And txtMSFS.Text <> "Prepar3D" And txtMSFS.Text <> "X-PLANE" Then
                    setspeed.Value = 3942658706

                    setaccel.Value = CSng(-0.000000000119236373548 * Math.Pow(txtIASIN.Text, 4) + 0.000000128825628203865 * Math.Pow(txtIASIN.Text, 3) - 0.0000510004753576712 * Math.Pow(txtIASIN.Text, 2) + 0.0103996832617903 * txtIASIN.Text + 2.97490044229155)
                ElseIf txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                    ' X-PLANE and FSX only store the speed in initPos. It goes out later inside
                    ' the packed block.
                    initPos.airspeed = CInt(txtIASIN.Text)
                Else

                    ' ESP and Prepar3D get the typed speed scaled by 128, so 140 becomes 17920.
                    airSpeed.Value = CInt(txtIASIN.Text * 128)
                End If
            End If
            ' With no latitude typed, Button21's handler runs first. If the field is still empty
            ' afterwards, the whole position block below is skipped.
            If txtLATin.Text = "" Then
                Button21_Click(sender, e)
            End If

            Dim magvardeg As Short
            ' magvar holds the variation in units where 65536 is a full circle. For example, 1820
            ' gives 1820*360/65536 = 9.998, which ToInt16 rounds to 10. This is added to the typed
            ' magnetic heading to get the true heading used below.
            magvardeg = System.Convert.ToInt16((magvar.Value * 360) / 65536)


            ' An empty heading field is filled from the current magnetic heading and no heading is
            ' written here. The reciprocal course below still reads the filled-in value.
            If txtHDGin.Text = "" Then
                txtHDGin.Text = txtMHDG.Text
            Else
                ' Heading is written with 360 degrees spanning 2^32, so angles of 180 and up are
                ' shifted by -360 to fit a signed Int32 under CInt. For example, 270 true gives
                ' -90*4294967296/360 = -1073741824.
                If (txtHDGin.Text + magvardeg >= 180 And txtHDGin.Text <= 360) Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((((txtHDGin.Text + magvardeg) - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((((txtHDGin.Text + magvardeg) - 360) * 4294967296.0) / 360)
                    End If
                Else
                    ' Below 180 the scaled value stays positive. For example, 100 true gives
                    ' 100*4294967296/360, which CInt rounds to 1193046471.
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((txtHDGin.Text + magvardeg) * 4294967296.0) / 360)
                    Else
                        heading.Value = CInt(((txtHDGin.Text + magvardeg) * 4294967296.0) / 360)
                    End If
                End If

            End If

            ' An empty trim field is filled from the live trim readout. Otherwise the typed value
            ' is scaled by 1742.87234 into elevtriminp.
            If txtelevtrimIN.Text = "" Then
                txtelevtrimIN.Text = txtelevtrim.Text
            Else
                elevtriminp.Value = txtelevtrimIN.Text * 1742.87234
            End If
            ' With no altitude typed, gear is written as 16383. With an altitude, a checked
            ' chkgear writes 0 and an unchecked one writes 16383.
            If txtALTIN.Text = "" Then
                gear.Value = 16383
            Else
                gear.Value = IIf(chkgear.Checked = True, 0, 16383)
            End If

            ' Pitch and bank are zeroed on every run, either in initPos for the packed send or
            ' directly in the offsets.
            If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                initPos.pitch = 0
                initPos.bank = 0
            Else
                pitch.Value = 0
                bank.Value = 0

            End If
            ' Both latitude and longitude must be present for any position write. headingforapp
            ' starts as the reciprocal of the true heading, kept within 0 to 360. For example, 90
            ' typed plus 10 variation gives 100, so the reciprocal is 280.
            If Not txtLATin.Text = "" And Not txtLONGin.Text = "" Then
                If txtHDGin.Text + magvardeg >= 180 Then
                    headingforapp = txtHDGin.Text + magvardeg - 180
                Else
                    headingforapp = txtHDGin.Text + magvardeg + 180
                End If
                ' Presets rotate the reciprocal bearing. The ILS presets turn it by 15 degrees and
                ' the holds by 90, while the downwind presets flip back to the true heading and
                ' then turn 45. For example, from 280, HOLD R gives 190 and L Downwind gives
                ' 100-45 = 55.
                If cbxDIST.Text = "18 (ILS - R)" Then
                    headingforapp = headingforapp - 15
                    If headingforapp < 0 Then
                        headingforapp = headingforapp + 360
                    End If
                End If
                If cbxDIST.Text = "18 (ILS - L)" Then
                    headingforapp = headingforapp + 15
                    If headingforapp > 360 Then
                        headingforapp = headingforapp - 360
                    End If
                End If
                If cbxDIST.Text = "HOLD L" Then
                    headingforapp = headingforapp + 90
                    If headingforapp < 0 Then
                        headingforapp = headingforapp - 360
                    End If
                End If
                If cbxDIST.Text = "HOLD R" Then
                    headingforapp = headingforapp - 90
                    If headingforapp < 0 Then
                        headingforapp = headingforapp + 360
                    End If
                End If
                If cbxDIST.Text = "R Downwind" Then
                    If headingforapp >= 180 Then
                        headingforapp = headingforapp - 180
                    Else
                        headingforapp = headingforapp + 180
                    End If
                    headingforapp = headingforapp + 45
                    If headingforapp < 0 Then
                        headingforapp = headingforapp - 360
                    End If
                End If
                If cbxDIST.Text = "L Downwind" Then
                    If headingforapp >= 180 Then
                        headingforapp = headingforapp - 180
                    Else
                        headingforapp = headingforapp + 180
                    End If
                    headingforapp = headingforapp - 45
                    If headingforapp < 0 Then
                        headingforapp = headingforapp + 360
                    End If
                End If

                ' With cbxDECIMAL set to No, the point is degrees plus minutes only, and the
                ' minutes may carry decimals. For example, 51 and 30 give 51.5, which is negated
                ' unless ComboBox4 is N.
                If cbxDECIMAL.Text = "No" Then
                    lata = txtLATin.Text + (txtLAT1in.Text / 60)
                    If Not ComboBox4.Text = "N" Then lata = lata * -1.0
                    If cbxDIST.Text = "No" Then
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            ' Latitude is encoded with 90 degrees mapping to 4.2957189152768E+16
                            ' and stored as a 64-bit Long. For example, 45 gives
                            ' 2.1478594576384E+16.
                            initPos.latitude = CLng((lata / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lata) / 90.0) * 4.2957189152768E+16)
                        End If
                    ElseIf cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then
                        ' Presets move the point with the great-circle destination formula lat2 =
                        ' asin(sin lat1 cos d + cos lat1 sin d cos bearing), where the bearing is
                        ' headingforapp. Each preset pair uses its own fixed angular distance d,
                        ' in radians, in place of a typed distance.
                        If cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Then
                            lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.005232466875577752) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.005232466875577752) * Math.Cos(headingforapp * Math.PI / 180)))
                        End If
                        If cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Then lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.0000145346302099382) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.0000145346302099382) * Math.Cos(headingforapp * Math.PI / 180)))
                        If cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.002325540833590112) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.002325540833590112) * Math.Cos(headingforapp * Math.PI / 180)))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.latitude = CLng((lat2 / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lat2) / 90.0) * 4.2957189152768E+16)
                        End If
                    Else

                        ' Any other cbxDIST text is read as a number and divided by 3440.06 to get
                        ' d in radians. For example, 10 gives about 0.002907. Non-numeric text
                        ' throws and ends in the catch.
                        lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(CDbl(cbxDIST.Text) / 3440.06) + Math.Cos(lata * Math.PI / 180) * Math.Sin(CDbl(cbxDIST.Text) / 3440.06) * Math.Cos(headingforapp * Math.PI / 180)))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.latitude = CLng((lat2 / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lat2) / 90.0) * 4.2957189152768E+16)
                        End If

                    End If
                Else
                    ' Seconds are added only on this branch. For example, 51, 30 and 36 give
                    ' 51.51.
                    lata = txtLATin.Text + (txtLAT1in.Text / 60) + (txtLAT2in.Text / 3600)
                    If Not ComboBox4.Text = "N" Then lata = lata * -1.0
                    If cbxDIST.Text = "No" Then
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.latitude = CLng((lata / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lata) / 90.0) * 4.2957189152768E+16)
                        End If
                    ElseIf cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then
                        If cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Then
                            lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.005232466875577752) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.005232466875577752) * Math.Cos(headingforapp * Math.PI / 180)))
                        End If
                        If cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Then lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.0000145346302099382) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.0000145346302099382) * Math.Cos(headingforapp * Math.PI / 180)))
                        If cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(0.002325540833590112) + Math.Cos(lata * Math.PI / 180) * Math.Sin(0.002325540833590112) * Math.Cos(headingforapp * Math.PI / 180)))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.latitude = CLng((lat2 / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lat2) / 90.0) * 4.2957189152768E+16)
                        End If
                    Else
                        lat2 = (180 / Math.PI) * (Math.Asin(Math.Sin(lata * Math.PI / 180) * Math.Cos(CDbl(cbxDIST.Text) / 3440.06) + Math.Cos(lata * Math.PI / 180) * Math.Sin(CDbl(cbxDIST.Text) / 3440.06) * Math.Cos(headingforapp * Math.PI / 180)))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.latitude = CLng((lat2 / 90.0) * 4.2957189152768E+16)
                        Else
                            latitude.Value = CLng(((lat2) / 90.0) * 4.2957189152768E+16)
                        End If


                    End If
                End If


                ' Longitude repeats the latitude steps, using ComboBox5 = E for the sign. The
                ' offset longitude reads lat2, so this block has to stay after the latitude block
                ' and take the same cbxDIST branch.
                If cbxDECIMAL.Text = "No" Then

                    longa = txtLONGin.Text + (txtLONG1in.Text / 60)
                    If Not ComboBox5.Text = "E" Then longa = longa * -1.0
                    If cbxDIST.Text = "No" Then


                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            ' Longitude maps 360 degrees to 2^64 before narrowing to Long. For
                            ' example, -90 gives -4.611686018427388E+18.
                            initPos.longitude = CLng((longa / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((longa) / 360.0) * 1.8446744073709552E+19)
                        End If
                    ElseIf cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then
                        If cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Then
                            ' This is the second half of the destination formula: long2 = long1 +
                            ' atan2(sin bearing sin d cos lat1, cos d - sin lat1 sin lat2), using
                            ' the same d as the latitude step.
                            long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.005232466875577752) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.005232466875577752) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        End If
                        If cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Then long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.0000145346302099382) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.0000145346302099382) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        If cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.002325540833590112) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.002325540833590112) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.longitude = CLng((long2 / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((long2) / 360.0) * 1.8446744073709552E+19)
                        End If
                    Else


                        ' This uses the same typed distance as the latitude step, so a non-numeric
                        ' entry has already thrown there before reaching this line.
                        long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(CDbl(cbxDIST.Text) / 3440.06) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(CDbl(cbxDIST.Text) / 3440.06) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))

                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.longitude = CLng((long2 / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((long2) / 360.0) * 1.8446744073709552E+19)
                        End If

                    End If

                Else
                    ' As with latitude, seconds are added only in this branch.
                    longa = txtLONGin.Text + (txtLONG1in.Text / 60) + (txtLONG2in.Text / 3600)
                    If Not ComboBox5.Text = "E" Then longa = longa * -1.0
                    If cbxDIST.Text = "No" Then
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.longitude = CLng((longa / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((longa) / 360.0) * 1.8446744073709552E+19)
                        End If
                    ElseIf cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then
                        If cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Then
                            long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.005232466875577752) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.005232466875577752) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        End If
                        If cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Then long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.0000145346302099382) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.0000145346302099382) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        If cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind" Then long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(0.002325540833590112) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(0.002325540833590112) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.longitude = CLng((long2 / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((long2) / 360.0) * 1.8446744073709552E+19)
                        End If
                    Else
                        long2 = longa + (180 / Math.PI) * (Math.Atan2((Math.Sin(headingforapp * Math.PI / 180) * Math.Sin(CDbl(cbxDIST.Text) / 3440.06) * Math.Cos(lata * Math.PI / 180)), (Math.Cos(CDbl(cbxDIST.Text) / 3440.06) - (Math.Sin(lata * Math.PI / 180)) * Math.Sin(lat2 * Math.PI / 180))))
                        If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                            initPos.longitude = CLng((long2 / 360.0) * 1.8446744073709552E+19)
                        Else
                            longitude.Value = CLng(((long2) / 360.0) * 1.8446744073709552E+19)
                        End If
                    End If
                End If
            End If

            ' Each preset then replaces the heading written earlier, deriving it from the rotated
            ' bearing in headingforapp and encoding it with the same signed 2^32 scaling. With No
            ' or a plain number in cbxDIST, the earlier heading stands.
            If cbxDIST.Text = "18 (ILS - R)" Then
                ' For example, a bearing of 265 gives 265-15-180 = 70, which takes the positive
                ' branch.
                headingforapp = headingforapp - 15 - 180
                If headingforapp < 0 Then
                    headingforapp = headingforapp + 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If

                End If
            End If
            If cbxDIST.Text = "18 (ILS - L)" Then
                headingforapp = headingforapp + 15 + 180
                If headingforapp > 360 Then
                    headingforapp = headingforapp - 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If
                End If
            End If
            ' For example, a HOLD R bearing of 190 turns to 10 here.
            If cbxDIST.Text = "HOLD R" Then
                headingforapp = headingforapp - 180
                If headingforapp < 0 Then
                    headingforapp = headingforapp + 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If

                End If
            End If
            If cbxDIST.Text = "HOLD L" Then
                headingforapp = headingforapp + 180
                If headingforapp > 360 Then
                    headingforapp = headingforapp - 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If

                End If
            End If
            ' For example, an L Downwind bearing of 55 gives -125, which wraps to 235 and so takes
            ' the -360 branch, giving -125*2^32/360.
            If cbxDIST.Text = "L Downwind" Then
                headingforapp = headingforapp - 180
                If headingforapp < 0 Then
                    headingforapp = headingforapp + 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If

                End If
            End If
            If cbxDIST.Text = "R Downwind" Then
                headingforapp = headingforapp + 180
                If headingforapp > 360 Then
                    headingforapp = headingforapp - 360
                End If
                If headingforapp >= 180 And headingforapp <= 360 Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt(((headingforapp - 360) * 4294967296.0) / 360)
                    End If
                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.heading = CInt((headingforapp * 4294967296.0) / 360)
                    Else

                        heading.Value = CInt((headingforapp * 4294967296.0) / 360)
                    End If

                End If
            End If
            ' The runway reference keeps the entered point, not the offset one, so presets do not
            ' move it. Both values stay 0 when the position block was skipped.
            rwythrlat = lata
            rwythrlong = longa

            ' When galtisit equals 0.01, the live ground altitude galti is used: its value divided
            ' by 256 gives meters, which /0.3048 turns into feet, and a nonzero rwyalt2 overrides
            ' the result. Any other galtisit is converted the same way.
            If galtisit = 0.01 Then
                rwyalt = (galti.Value / 256) / 0.3048
                If Not rwyalt2 = 0 Then rwyalt = rwyalt2
            Else
                rwyalt = (galtisit / 256) / 0.3048
            End If
            ' rwymhdg takes whatever is in the heading field, which is either the typed value or
            ' the one filled in from the live readout.
            rwymhdg = txtHDGin.Text

            ' An empty altitude field is filled from the live readout. On the ground, only sims
            ' outside the four named ones write alti, set 500 feet above the typed value (1000
            ' gives 457.2 meters). Otherwise the typed feet are converted to meters.
            If txtALTIN.Text = "" Then
                txtALTIN.Text = txtALT.Text
            ElseIf chkGND.Checked = True Then
                If txtMSFS.Text <> "FSX" And txtMSFS.Text <> "ESP" And txtMSFS.Text <> "Prepar3D" And txtMSFS.Text <> "X-PLANE" Then
                    alti.Value = (txtALTIN.Text + 500) * 0.3048

                Else
                End If
            Else
                If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                    ' initPos.altitude is floored to an Int32 later, when the block is packed.
                    initPos.altitude = txtALTIN.Text * 0.3048
                    initPos.onground = 0
                Else
                    alti.Value = CInt(txtALTIN.Text * 0.3048)
                End If
            End If

            ' Counts timesituation down by one on each run while it is positive.
            If timesituation > 0 Then
                timesituation = timesituation - 1
            End If
            ' For ground handling, FSX and X-PLANE mark onground in initPos and zero its airspeed,
            ' while ESP and Prepar3D set ongroundset. Other sims show Label290, write 65752 to
            ' key1, reset groundpos and start Timer9.
            If txtMSFS.Text = "FSX" Or txtMSFS.Text = "ESP" Or txtMSFS.Text = "Prepar3D" Or txtMSFS.Text = "X-PLANE" Then
                If chkGND.Checked = True Then
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.onground = 1
                        initPos.airspeed = 0
                    Else
                        ongroundset.Value = 1
                    End If

                Else
                    If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                        initPos.onground = 0
                    End If


                End If
            Else
                If chkGND.Checked = True Then
                    Label290.Visible = True
                    key1.Value = 65752
                    groundpos = 0
                    Timer9.Enabled = True
                End If
            End If

            ' initialPosition is filled byte by byte in BitConverter's machine byte order:
            ' airspeed 0-3, onground 4-7, latitude 8-15, longitude 16-23, a zero Int32 24-27,
            ' floored altitude 28-31, pitch 32-35, bank 36-39 and heading 40-43. Four bytes are
            ' copied from each scalar field and eight from each coordinate.
            If txtMSFS.Text = "X-PLANE" Or txtMSFS.Text = "FSX" Then
                Dim bufgalt() As Byte = BitConverter.GetBytes(initPos.airspeed)
                Dim bufaltalt() As Byte = BitConverter.GetBytes(initPos.onground)
                Dim buflgitude() As Byte = BitConverter.GetBytes(initPos.latitude)
                Dim buflgitude2() As Byte = BitConverter.GetBytes(initPos.longitude)
                Dim buflgitude3() As Byte = BitConverter.GetBytes(Convert.ToInt32(0))
                Dim buflgitude4() As Byte = BitConverter.GetBytes(Convert.ToInt32(Math.Floor(initPos.altitude)))
                Dim buflgitude9() As Byte = BitConverter.GetBytes(initPos.pitch)
                Dim buflgitude6() As Byte = BitConverter.GetBytes(initPos.bank)
                Dim buflgitude7() As Byte = BitConverter.GetBytes(initPos.heading)
                initialPosition.Value(0) = bufgalt(0)
                initialPosition.Value(1) = bufgalt(1)
                initialPosition.Value(2) = bufgalt(2)
                initialPosition.Value(3) = bufgalt(3)
                initialPosition.Value(4) = bufaltalt(0)
                initialPosition.Value(5) = bufaltalt(1)
                initialPosition.Value(6) = bufaltalt(2)
                initialPosition.Value(7) = bufaltalt(3)
                initialPosition.Value(8) = buflgitude(0)
                initialPosition.Value(9) = buflgitude(1)
                initialPosition.Value(10) = buflgitude(2)
                initialPosition.Value(11) = buflgitude(3)
                initialPosition.Value(12) = buflgitude(4)
                initialPosition.Value(13) = buflgitude(5)
                initialPosition.Value(14) = buflgitude(6)
                initialPosition.Value(15) = buflgitude(7)
                initialPosition.Value(16) = buflgitude2(0)
                initialPosition.Value(17) = buflgitude2(1)
                initialPosition.Value(18) = buflgitude2(2)
                initialPosition.Value(19) = buflgitude2(3)
                initialPosition.Value(20) = buflgitude2(4)
                initialPosition.Value(21) = buflgitude2(5)
                initialPosition.Value(22) = buflgitude2(6)
                initialPosition.Value(23) = buflgitude2(7)
                initialPosition.Value(24) = buflgitude3(0)
                initialPosition.Value(25) = buflgitude3(1)
                initialPosition.Value(26) = buflgitude3(2)
                initialPosition.Value(27) = buflgitude3(3)
                initialPosition.Value(28) = buflgitude4(0)
                initialPosition.Value(29) = buflgitude4(1)
                initialPosition.Value(30) = buflgitude4(2)
                initialPosition.Value(31) = buflgitude4(3)
                initialPosition.Value(32) = buflgitude9(0)
                initialPosition.Value(33) = buflgitude9(1)
                initialPosition.Value(34) = buflgitude9(2)
                initialPosition.Value(35) = buflgitude9(3)
                initialPosition.Value(36) = buflgitude6(0)
                initialPosition.Value(37) = buflgitude6(1)
                initialPosition.Value(38) = buflgitude6(2)
                initialPosition.Value(39) = buflgitude6(3)
                initialPosition.Value(40) = buflgitude7(0)
                initialPosition.Value(41) = buflgitude7(1)
                initialPosition.Value(42) = buflgitude7(2)
                initialPosition.Value(43) = buflgitude7(3)
                ' Process with a group name handles only the offsets in the init group, so the
                ' packed block goes out in this one call. Timer12 is started afterwards.
                FSUIPCConnection.Process("init")
                Timer12.Enabled = True
            End If
            ' After the write, X-PLANE is frozen by setting both the freeze flag and fltfreeze to
            ' 255. The next click releases the freeze at the top of this method.
            If txtMSFS.Text = "X-PLANE" Then
                freeze = 1
                fltfreeze.Value = 255
            End If
        Catch ex As Exception
            ' Any exception ends here with a single warning, whether it comes from a bad number in
            ' a field or from a failed FSUIPC call. Nothing written before the failure is undone.
            MessageBox.Show("Position was not set due to errors in input data. Please check values.", "Incorrect input data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub


End Class
