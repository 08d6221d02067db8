' Builds a fuel total from form inputs when Button41 is clicked, then derives block fuel and taxi,
' takeoff and landing weights and flags them against limits. The fuel steps add to or subtract
' from totalfuel, a form-level field reset at the start, and most show their own amount in an "a"
' box beside the input. Order matters: txtSAT is set before the Mach table reads it, txtFUEL11
' before its band, and the weights only once the total is final, since the checks read those
' labels back. The radFUEL319/320/321 choice sets fixed amounts and limits, and RadioButton14
' versus 15 or 16 decides whether fuel is divided by 0.4536.
Imports [IS]
Imports FSUIPC
Imports GlassCockpit.Send_Message

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole calculation in one pass with no early exit. Inputs are read with CDbl, so any
    ''' box that is read must hold a number. Most inputs are skipped when empty, but txtFUEL1
    ''' (inside the txtFUEL2 step), txtFUEL10 and the "a" boxes used for the weights are read
    ''' without that check. A band that no input falls into adds nothing and leaves its "a" box
    ''' showing the value from an earlier click.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click

        ' Reset so that repeated clicks recompute from scratch instead of accumulating; every
        ' later fuel step builds on this field.
        totalfuel = 0


        ' Fixed addition chosen by type: nothing for radFUEL319, 80 for radFUEL320 and 160 for
        ' radFUEL321. Nothing is added if no type radio is checked.
        If radFUEL319.Checked = True Then

            totalfuel = totalfuel + 0

        End If


        If radFUEL320.Checked = True Then

            totalfuel = totalfuel + 80

        End If

        If radFUEL321.Checked = True Then

            totalfuel = totalfuel + 160

        End If


        ' Ten units are counted per unit entered, so 25 adds 250 and shows "250". The product is
        ' computed twice, once for the total and once for display.
        If txtFUEL1.Text <> "" Then

            totalfuel = totalfuel + ((CDbl(txtFUEL1.Text)) * 10)
            txtFUEL1a.Text = ((CDbl(txtFUEL1.Text)) * 10).ToString("n0")

        End If

        ' Subtracts a fraction of the txtFUEL1 amount, with the fraction chosen by the txtFUEL2
        ' band: 0 up to 140, then 0.17, 0.27, 0.37 and 0.41 up to 410. For txtFUEL1 = 20 and
        ' txtFUEL2 = 300, the 250–310 band applies, 0.27 × 20 × 10 = 54 is subtracted, and
        ' txtFUEL2a shows "-54". Above 410 or below 0 nothing changes. txtFUEL1 must hold a number
        ' whenever txtFUEL2 does.
        If txtFUEL2.Text <> "" Then

            If CDbl(txtFUEL2.Text) >= 0 And CDbl(txtFUEL2.Text) <= 140 Then
                ' The first band multiplies by 0, so it subtracts nothing and shows "0", but it
                ' still needs txtFUEL1 to be numeric.
                totalfuel = totalfuel - (0 * (CDbl(txtFUEL1.Text)) * 10)
                txtFUEL2a.Text = ((0 * (CDbl(txtFUEL1.Text)) * 10).ToString("n0"))

            End If


            If CDbl(txtFUEL2.Text) > 140 And CDbl(txtFUEL2.Text) <= 250 Then
                totalfuel = totalfuel - (0.17 * (CDbl(txtFUEL1.Text)) * 10)
                ' The displayed amount carries a minus sign because it is subtracted from the
                ' total; the same pattern repeats in each band below.
                txtFUEL2a.Text = ((-0.17 * (CDbl(txtFUEL1.Text)) * 10).ToString("n0"))
            End If


            If CDbl(txtFUEL2.Text) > 250 And CDbl(txtFUEL2.Text) <= 310 Then
                totalfuel = totalfuel - (0.27 * (CDbl(txtFUEL1.Text)) * 10)
                txtFUEL2a.Text = ((-0.27 * (CDbl(txtFUEL1.Text)) * 10).ToString("n0"))
            End If


            If CDbl(txtFUEL2.Text) > 310 And CDbl(txtFUEL2.Text) <= 340 Then
                totalfuel = totalfuel - (0.37 * (CDbl(txtFUEL1.Text)) * 10)
                txtFUEL2a.Text = ((-0.37 * (CDbl(txtFUEL1.Text)) * 10).ToString("n0"))
            End If


            If CDbl(txtFUEL2.Text) > 340 And CDbl(txtFUEL2.Text) <= 410 Then
                totalfuel = totalfuel - (0.41 * (CDbl(txtFUEL1.Text)) * 10)
                txtFUEL2a.Text = ((-0.41 * (CDbl(txtFUEL1.Text)) * 10).ToString("n0"))
            End If

        End If


        ' Fixed amount by zero fuel weight. zerofuelwt.Value is divided by 256, multiplied by
        ' 0.4536 and divided by 1000: for example, 28,000,000 gives 109,375, then 49,612.5, then
        ' 49.61. With radFUEL319 this falls in the band above 44.9 up to 49.9 and adds 1,000.
        ' Results below the first band or above 80 add nothing and leave txtFUEL3a unchanged.
        If radFUEL319.Checked = True Then

            ' The conversion is recomputed in every comparison. The radFUEL319 bands are 41 to
            ' 44.9 (900), above 44.9 to 49.9 (1,000) and above 49.9 to 80 (1,100).
            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 >= 41 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 44.9 Then
                totalfuel = totalfuel + 900
                txtFUEL3a.Text = 900
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 44.9 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 49.9 Then
                totalfuel = totalfuel + 1000
                txtFUEL3a.Text = 1000
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 49.9 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 80 Then
                totalfuel = totalfuel + 1100
                txtFUEL3a.Text = 1100
            End If

            'For A320
        ElseIf radFUEL320.Checked = True Then

            ' Bands for radFUEL320: 42 to 46.9 adds 900, then 1,000 up to 49, 1,100 up to 58.2 and
            ' 1,200 up to 80. The 49.61 from the example above lands in the 49–58.2 band and adds
            ' 1,100.
            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 >= 42 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 46.9 Then
                totalfuel = totalfuel + 900
                txtFUEL3a.Text = 900
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 46.9 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 49 Then
                totalfuel = totalfuel + 1000
                txtFUEL3a.Text = (1000).ToString("n0")
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 49 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 58.2 Then
                totalfuel = totalfuel + 1100
                txtFUEL3a.Text = (1100).ToString("n0")
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 58.2 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 80 Then
                totalfuel = totalfuel + 1200
                txtFUEL3a.Text = (1200).ToString("n0")
            End If

        Else

            ' Reached whenever neither radFUEL319 nor radFUEL320 is checked, including when no
            ' type radio is checked at all. The lowest band starts at 49, so 49.61 adds 1,000
            ' here.
            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 >= 49 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 58.2 Then
                totalfuel = totalfuel + 1000
                txtFUEL3a.Text = (1000).ToString("n0")
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 58.2 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 62.7 Then
                totalfuel = totalfuel + 1100
                txtFUEL3a.Text = (1100).ToString("n0")
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 62.7 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 67.3 Then
                totalfuel = totalfuel + 1200
                txtFUEL3a.Text = (1200).ToString("n0")
            End If

            If ((zerofuelwt.Value / 256) * 0.4536) / 1000 > 67.3 And ((zerofuelwt.Value / 256) * 0.4536) / 1000 <= 80 Then
                totalfuel = totalfuel + 1300
                txtFUEL3a.Text = (1300).ToString("n0")
            End If

        End If


        ' Factor 13.5 per unit, so 10 gives 135. txtFUEL4a is the one amount later taken off the
        ' taxi weight to get the takeoff weight.
        If txtFUEL4.Text <> "" Then

            totalfuel = totalfuel + (CDbl(txtFUEL4.Text) * 13.5)
            txtFUEL4a.Text = (CDbl(txtFUEL4.Text) * 13.5).ToString("n0")

        End If

        ' Factor 130 per unit; this amount is counted in the landing weight below.
        If txtFUEL5.Text <> "" Then

            totalfuel = totalfuel + (CDbl(txtFUEL5.Text) * 130) 'CONVERTED FROM KGS/MIN
            txtFUEL5a.Text = (CDbl(txtFUEL5.Text) * 130).ToString("n0")

        End If

        ' txtFUEL5a to txtFUEL8a are read back with CDbl when the landing weight is built. Each
        ' must hold a number by then, either from this click or from an earlier one.
        If txtFUEL6.Text <> "" Then

            totalfuel = totalfuel + (CDbl(txtFUEL6.Text) * 10)
            txtFUEL6a.Text = (CDbl(txtFUEL6.Text) * 10).ToString("n0")

        End If

        ' Factor 48.3 per unit, so 4 gives 193.2, shown as "193".
        If txtFUEL7.Text <> "" Then

            totalfuel = totalfuel + (CDbl(txtFUEL7.Text) * 48.3)
            txtFUEL7a.Text = (CDbl(txtFUEL7.Text) * 48.3).ToString("n0")

        End If

        If txtFUEL8.Text <> "" Then

            totalfuel = totalfuel + (CDbl(txtFUEL8.Text) * 15)
            txtFUEL8a.Text = (CDbl(txtFUEL8.Text) * 15).ToString("n0")

        End If

        ' Added as entered, with no factor and no "a" box; the landing weight reads txtFUEL9
        ' directly.
        If txtFUEL9.Text <> "" Then

            totalfuel = totalfuel + CDbl(txtFUEL9.Text)

        End If


        ' Correction driven by txtFUEL10, skipped when cbxFUEL is empty. Exactly "H" adds and any
        ' other text subtracts, in steps of 50 per band, and txtFUEL10 must then hold a number.
        ' The result shows in txtFUEL9a, not txtFUEL10a.
        If cbxFUEL.Text <> "" Then

            ' After the first band (0–4), bands are 8 wide; with 25 the 21–29 band adds 150.
            ' Values above 101 or below 0 change nothing and leave txtFUEL9a as it was.
            If cbxFUEL.Text = "H" Then

                If CDbl(txtFUEL10.Text) >= 0 And CDbl(txtFUEL10.Text) <= 4 Then

                    totalfuel = totalfuel + 0
                    txtFUEL9a.Text = 0
                End If

                If CDbl(txtFUEL10.Text) > 4 And CDbl(txtFUEL10.Text) <= 13 Then

                    totalfuel = totalfuel + 50
                    txtFUEL9a.Text = 50
                End If

                If CDbl(txtFUEL10.Text) > 13 And CDbl(txtFUEL10.Text) <= 21 Then

                    totalfuel = totalfuel + 100
                    txtFUEL9a.Text = 100
                End If

                If CDbl(txtFUEL10.Text) > 21 And CDbl(txtFUEL10.Text) <= 29 Then

                    totalfuel = totalfuel + 150
                    txtFUEL9a.Text = 150
                End If

                If CDbl(txtFUEL10.Text) > 29 And CDbl(txtFUEL10.Text) <= 37 Then

                    totalfuel = totalfuel + 200
                    txtFUEL9a.Text = 200
                End If

                If CDbl(txtFUEL10.Text) > 37 And CDbl(txtFUEL10.Text) <= 45 Then

                    totalfuel = totalfuel + 250
                    txtFUEL9a.Text = 250
                End If

                If CDbl(txtFUEL10.Text) > 45 And CDbl(txtFUEL10.Text) <= 53 Then

                    totalfuel = totalfuel + 300
                    txtFUEL9a.Text = 300
                End If

                If CDbl(txtFUEL10.Text) > 53 And CDbl(txtFUEL10.Text) <= 61 Then

                    totalfuel = totalfuel + 350
                    txtFUEL9a.Text = 350
                End If

                If CDbl(txtFUEL10.Text) > 61 And CDbl(txtFUEL10.Text) <= 69 Then

                    totalfuel = totalfuel + 400
                    txtFUEL9a.Text = 400
                End If

                If CDbl(txtFUEL10.Text) > 69 And CDbl(txtFUEL10.Text) <= 77 Then

                    totalfuel = totalfuel + 450
                    txtFUEL9a.Text = 450
                End If

                If CDbl(txtFUEL10.Text) > 77 And CDbl(txtFUEL10.Text) <= 85 Then

                    totalfuel = totalfuel + 500
                    txtFUEL9a.Text = 500
                End If

                If CDbl(txtFUEL10.Text) > 85 And CDbl(txtFUEL10.Text) <= 93 Then

                    totalfuel = totalfuel + 550
                    txtFUEL9a.Text = 550
                End If

                If CDbl(txtFUEL10.Text) > 93 And CDbl(txtFUEL10.Text) <= 101 Then

                    totalfuel = totalfuel + 600
                    txtFUEL9a.Text = 600
                End If


            Else

                ' Here the bands are uneven (the 10–12 band is 2 wide) and run only to 99. With 25
                ' the 19–27 band subtracts 200 and shows "-200".
                If CDbl(txtFUEL10.Text) >= 0 And CDbl(txtFUEL10.Text) <= 3 Then

                    totalfuel = totalfuel - 0
                    txtFUEL9a.Text = 0
                End If

                If CDbl(txtFUEL10.Text) > 3 And CDbl(txtFUEL10.Text) <= 10 Then

                    totalfuel = totalfuel - 50
                    txtFUEL9a.Text = -50
                End If

                If CDbl(txtFUEL10.Text) > 10 And CDbl(txtFUEL10.Text) <= 12 Then

                    totalfuel = totalfuel - 100
                    txtFUEL9a.Text = -100
                End If

                If CDbl(txtFUEL10.Text) > 12 And CDbl(txtFUEL10.Text) <= 19 Then

                    totalfuel = totalfuel - 150
                    txtFUEL9a.Text = -150
                End If

                If CDbl(txtFUEL10.Text) > 19 And CDbl(txtFUEL10.Text) <= 27 Then

                    totalfuel = totalfuel - 200
                    txtFUEL9a.Text = -200
                End If

                If CDbl(txtFUEL10.Text) > 27 And CDbl(txtFUEL10.Text) <= 35 Then

                    totalfuel = totalfuel - 250
                    txtFUEL9a.Text = -250
                End If

                If CDbl(txtFUEL10.Text) > 35 And CDbl(txtFUEL10.Text) <= 43 Then

                    totalfuel = totalfuel - 300
                    txtFUEL9a.Text = -300
                End If

                If CDbl(txtFUEL10.Text) > 43 And CDbl(txtFUEL10.Text) <= 51 Then

                    totalfuel = totalfuel - 350
                    txtFUEL9a.Text = -350
                End If

                If CDbl(txtFUEL10.Text) > 51 And CDbl(txtFUEL10.Text) <= 60 Then

                    totalfuel = totalfuel - 400
                    txtFUEL9a.Text = -400
                End If

                If CDbl(txtFUEL10.Text) > 60 And CDbl(txtFUEL10.Text) <= 67 Then

                    totalfuel = totalfuel - 450
                    txtFUEL9a.Text = -450
                End If

                If CDbl(txtFUEL10.Text) > 67 And CDbl(txtFUEL10.Text) <= 75 Then

                    totalfuel = totalfuel - 500
                    txtFUEL9a.Text = -500
                End If

                If CDbl(txtFUEL10.Text) > 75 And CDbl(txtFUEL10.Text) <= 83 Then

                    totalfuel = totalfuel - 550
                    txtFUEL9a.Text = -550
                End If

                If CDbl(txtFUEL10.Text) > 83 And CDbl(txtFUEL10.Text) <= 91 Then

                    totalfuel = totalfuel - 600
                    txtFUEL9a.Text = -600
                End If

                If CDbl(txtFUEL10.Text) > 91 And CDbl(txtFUEL10.Text) <= 99 Then

                    totalfuel = totalfuel - 650
                    txtFUEL9a.Text = -650
                End If

            End If

        End If


        ' The same empty-text check as above; an empty altitude leaves txtSAT as it was.
        ' From 360 to 560 the temperature is held at -56; elsewhere it falls linearly, so 300
        ' gives -44.3, shown as "-44". At 359 the formula gives -55.96, so the held value
        ' continues the line without a jump.
        If txtFUEL2.Text <> "" Then
            If CDbl(txtFUEL2.Text) >= 360 And CDbl(txtFUEL2.Text) <= 560 Then
                txtSAT.Text = -56
            Else
                txtSAT.Text = ((-1.967994 * CDbl(txtFUEL2.Text)) / 10 + 14.694168).ToString("f0")
            End If
        End If


        ' Derives txtFUEL11 from txtSAT with a straight line whose slope and offset depend on the
        ' chosen cbxFUELMACH entry. txtSAT must already hold a number, which the step above
        ' supplies only when txtFUEL2 is filled.
        If cbxFUELMACH.Text <> "" Then


            ' The combo text is compared with Double cases, so it is converted to a number first,
            ' and text matching none of the ten values leaves txtFUEL11 unchanged. For 0.78 with
            ' txtSAT "-44": 1.118771717 × -44 + 32.855694093 = -16.37, shown as "-16.4".
            Select Case cbxFUELMACH.Text

                Case 0.4

                    txtFUEL11.Text = ((1.04233771906 * CDbl(txtSAT.Text)) + 8.73068733963).ToString("f1")
                Case 0.5

                    txtFUEL11.Text = ((1.052518056 * CDbl(txtSAT.Text)) + 13.475181253).ToString("f1")
                Case 0.6

                    txtFUEL11.Text = ((1.0784571554 * CDbl(txtSAT.Text)) + 19.5384615385).ToString("f1")
                Case 0.7

                    txtFUEL11.Text = ((1.0939966623066 * CDbl(txtSAT.Text)) + 26.3357539127689).ToString("f1")
                Case 0.72

                    txtFUEL11.Text = ((1.100876925888 * CDbl(txtSAT.Text)) + 27.885329760672).ToString("f1")
                Case 0.74

                    txtFUEL11.Text = ((1.10900832702498 * CDbl(txtSAT.Text)) + 29.6517789553369).ToString("f1")
                Case 0.76

                    txtFUEL11.Text = ((1.123730964467 * CDbl(txtSAT.Text)) + 31.509517766498).ToString("f1")
                Case 0.78

                    txtFUEL11.Text = ((1.118771717 * CDbl(txtSAT.Text)) + 32.855694093).ToString("f1")
                Case 0.8

                    txtFUEL11.Text = ((1.130991596 * CDbl(txtSAT.Text)) + 34.750614626).ToString("f1")
                Case 0.82

                    ' Uses the same slope as 0.8 with a larger offset.
                    txtFUEL11.Text = ((1.130991596 * CDbl(txtSAT.Text)) + 36.204746678).ToString("f1")

            End Select


        End If

        ' Correction from txtFUEL11 in 5-wide bands worth 49 each: negative values add and
        ' positive values subtract. The -16.4 from the example lies in the -20 to -15 band and
        ' adds 196. Values below -50 or at 50 and above change nothing and leave txtFUEL10a
        ' unchanged. txtFUEL11 may also hold typed text when cbxFUELMACH is empty.
        If txtFUEL11.Text <> "" Then


            ' Exactly 0 is handled here because the bands on either side stop short of it, ending
            ' just below 0 and starting just above it.
            If CDbl(txtFUEL11.Text) = 0 Then

                totalfuel = totalfuel + 0
                txtFUEL10a.Text = 0
            Else

                If CDbl(txtFUEL11.Text) >= -50 And CDbl(txtFUEL11.Text) < -45 Then

                    totalfuel = totalfuel + 490
                    txtFUEL10a.Text = 490
                End If

                If CDbl(txtFUEL11.Text) >= -45 And CDbl(txtFUEL11.Text) < -40 Then

                    totalfuel = totalfuel + 441
                    txtFUEL10a.Text = 441
                End If

                If CDbl(txtFUEL11.Text) >= -40 And CDbl(txtFUEL11.Text) < -35 Then

                    totalfuel = totalfuel + 392
                    txtFUEL10a.Text = 392
                End If

                If CDbl(txtFUEL11.Text) >= -35 And CDbl(txtFUEL11.Text) < -30 Then

                    totalfuel = totalfuel + 343
                    txtFUEL10a.Text = 343
                End If

                If CDbl(txtFUEL11.Text) >= -30 And CDbl(txtFUEL11.Text) < -25 Then

                    totalfuel = totalfuel + 294
                    txtFUEL10a.Text = 294
                End If

                If CDbl(txtFUEL11.Text) >= -25 And CDbl(txtFUEL11.Text) < -20 Then

                    totalfuel = totalfuel + 245
                    txtFUEL10a.Text = 245
                End If

                If CDbl(txtFUEL11.Text) >= -20 And CDbl(txtFUEL11.Text) < -15 Then

                    totalfuel = totalfuel + 196
                    txtFUEL10a.Text = 196
                End If

                If CDbl(txtFUEL11.Text) >= -15 And CDbl(txtFUEL11.Text) < -10 Then

                    totalfuel = totalfuel + 147
                    txtFUEL10a.Text = 147
                End If

                If CDbl(txtFUEL11.Text) >= -10 And CDbl(txtFUEL11.Text) < -5 Then

                    totalfuel = totalfuel + 98
                    txtFUEL10a.Text = 98
                End If

                If CDbl(txtFUEL11.Text) >= -5 And CDbl(txtFUEL11.Text) < 0 Then

                    totalfuel = totalfuel + 49
                    txtFUEL10a.Text = 49
                End If

                ' From zero upward, each band subtracts the same amount that its mirror band below
                ' zero adds.
                If CDbl(txtFUEL11.Text) > 0 And CDbl(txtFUEL11.Text) < 5 Then

                    totalfuel = totalfuel - 49
                    txtFUEL10a.Text = -49
                End If

                If CDbl(txtFUEL11.Text) >= 5 And CDbl(txtFUEL11.Text) < 10 Then

                    totalfuel = totalfuel - 98
                    txtFUEL10a.Text = -98
                End If

                If CDbl(txtFUEL11.Text) >= 10 And CDbl(txtFUEL11.Text) < 15 Then

                    totalfuel = totalfuel - 147
                    txtFUEL10a.Text = -147
                End If

                If CDbl(txtFUEL11.Text) >= 15 And CDbl(txtFUEL11.Text) < 20 Then

                    totalfuel = totalfuel - 196
                    txtFUEL10a.Text = -196
                End If

                If CDbl(txtFUEL11.Text) >= 20 And CDbl(txtFUEL11.Text) < 25 Then

                    totalfuel = totalfuel - 245
                    txtFUEL10a.Text = -245
                End If

                If CDbl(txtFUEL11.Text) >= 25 And CDbl(txtFUEL11.Text) < 30 Then

                    totalfuel = totalfuel - 294
                    txtFUEL10a.Text = -294
                End If

                If CDbl(txtFUEL11.Text) >= 30 And CDbl(txtFUEL11.Text) < 35 Then

                    totalfuel = totalfuel - 343
                    txtFUEL10a.Text = -343
                End If

                If CDbl(txtFUEL11.Text) >= 35 And CDbl(txtFUEL11.Text) < 40 Then

                    totalfuel = totalfuel - 392
                    txtFUEL10a.Text = -392
                End If

                If CDbl(txtFUEL11.Text) >= 40 And CDbl(txtFUEL11.Text) < 45 Then

                    totalfuel = totalfuel - 441
                    txtFUEL10a.Text = -441
                End If

                If CDbl(txtFUEL11.Text) >= 45 And CDbl(txtFUEL11.Text) < 50 Then

                    totalfuel = totalfuel - 490
                    txtFUEL10a.Text = -490
                End If

            End If


        End If

        ' The total is final here; the weights below use totalfuel itself rather than these
        ' formatted boxes.
        txtTOTALFUEL.Text = totalfuel.ToString("n0")

        ' Shown in thousands with one decimal, so 12,345 becomes "12.3".
        txtBLOCKFUEL.Text = ((totalfuel / 1000)).ToString("f1")


        ' Weights and checks run only once lblZFW no longer shows the "--,---" placeholder. lblZFW
        ' is then read as a number, so it must hold one.
        If lblZFW.Text <> "--,---" Then


            ' Under RadioButton14, totalfuel is added to lblZFW as it stands. Under RadioButton15
            ' or 16 it is divided by 0.4536 first, so 10,000 becomes about 22,046 before lblZFW is
            ' added. With neither checked, the weight labels are not updated.
            If RadioButton14.Checked = True Then '' POUNDS

                lblTaxiW.Text = (totalfuel + (CDbl(lblZFW.Text))).ToString("n0")
            End If
            ' RadioButton15 and RadioButton16 share this path. They differ only in the later
            ' checks, where RadioButton16 falls into the Else branches wrapped in Try.
            If RadioButton15.Checked = True Or RadioButton16.Checked = True Then 'KGS

                lblTaxiW.Text = (((totalfuel / 0.4536)) + (CDbl(lblZFW.Text))).ToString("n0")

            End If


            If RadioButton14.Checked = True Then


                ' Takeoff weight is the taxi weight less txtFUEL4a, so txtFUEL4a must hold a
                ' number even when txtFUEL4 was left empty.
                lblTOW.Text = (totalfuel - (CDbl(txtFUEL4a.Text)) + (CDbl(lblZFW.Text))).ToString("n0")

            End If

            If RadioButton15.Checked = True Or RadioButton16.Checked = True Then


                ' Same sum, with totalfuel and txtFUEL4a each divided by 0.4536 and lblZFW added
                ' as it stands.
                lblTOW.Text = (((totalfuel / 0.4536)) - (CDbl(txtFUEL4a.Text) / 0.4536) + (CDbl(lblZFW.Text))).ToString("n0")

            End If


            If RadioButton14.Checked = True Then

                ' Landing weight is the zero-fuel weight plus txtFUEL5a–8a and txtFUEL9, the items
                ' counted as still on board at landing. These boxes are read as text and must all
                ' hold numbers, but an empty txtFUEL9 counts as 0.
                lblLW.Text = ((0 + CDbl(lblZFW.Text) + CDbl(txtFUEL5a.Text) + CDbl(txtFUEL6a.Text) + CDbl(txtFUEL7a.Text) + CDbl(txtFUEL8a.Text) + If(txtFUEL9.Text = "", 0, CDbl(txtFUEL9.Text)))).ToString("n0")
            End If


            If RadioButton15.Checked = True Or RadioButton16.Checked = True Then

                ' Every fuel item is divided by 0.4536 but lblZFW is not, matching the taxi and
                ' takeoff weights.
                lblLW.Text = ((0 + CDbl(lblZFW.Text) + CDbl(txtFUEL5a.Text) / 0.4536 + CDbl(txtFUEL6a.Text) / 0.4536 + CDbl(txtFUEL7a.Text) / 0.4536 + CDbl(txtFUEL8a.Text) / 0.4536 + If(txtFUEL9.Text = "", 0, CDbl(txtFUEL9.Text)) / 0.4536)).ToString("n0")
            End If


            ''CHECK TOTAL FUEL LOADED


            If RadioButton14.Checked = True Then

                ' Compares the computed taxi weight with Label178 within ±200. For example, 60,000
                ' against 59,850 differs by 150 and shows the OK banner, while 60,300 would show
                ' the warning. Both labels must hold numbers.
                If (CDbl(lblTaxiW.Text) - CDbl(Label178.Text)) > 200 Or (CDbl(lblTaxiW.Text) - CDbl(Label178.Text)) < -200 Then


                    ' The banner is made visible in both outcomes; only its text and colours
                    ' change.
                    TAXIW.Visible = True
                    TAXIW.Text = ("FUEL NOT LOADED !!")
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else 'LOADED
                    TAXIW.Visible = True
                    TAXIW.Text = ("FUEL ON-BOARD: CHECKED - OK")
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse

                End If
            Else

                ' Used in any state other than RadioButton14. The tolerance is 200 / 0.4536, about
                ' 440.9, matching the divided weights.
                If (CDbl(lblTaxiW.Text) - CDbl(Label178.Text)) > ((200 / 0.4536)) Or (CDbl(lblTaxiW.Text) - CDbl(Label178.Text)) < (-1 * (200 / 0.4536)) Then

                    TAXIW.Visible = True
                    TAXIW.Text = ("FUEL NOT LOADED !!")
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else 'LOADED
                    TAXIW.Visible = True
                    TAXIW.Text = ("FUEL ON-BOARD: CHECKED - OK")
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse

                End If

            End If

            ''''''''CHECK TOW ''
            If RadioButton14.Checked = True Then

                ' Limits under RadioButton14 are 64,000, 73,500 and 83,000 by type. With no type
                ' radio checked, the TOW banner is left as it was.
                If radFUEL319.Checked = True Then

                    If CDbl(lblTOW.Text) > 64000 Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL320.Checked = True Then

                    If CDbl(lblTOW.Text) > 73500 Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If


                ElseIf radFUEL321.Checked = True Then

                    If CDbl(lblTOW.Text) > 83000 Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If
                End If


            ElseIf RadioButton15.Checked = True Then

                If radFUEL319.Checked = True Then

                    ' These limits are the RadioButton14 ones divided by 0.4536: 64,000 / 0.4536 =
                    ' 141,093.47, and likewise 162,037.04 for 73,500 and 182,980.60 for 83,000.
                    If CDbl(lblTOW.Text) > (141093.47442680775) Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL320.Checked = True Then

                    If CDbl(lblTOW.Text) > (162037.03703703702) Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If


                ElseIf radFUEL321.Checked = True Then

                    If CDbl(lblTOW.Text) > (182980.59964726632) Then

                        TOW.Visible = True
                        TOW.Text = ("TOW TOO HIGH !!!")
                        TOW.BackColor = Color.Red
                        TOW.ForeColor = Color.Yellow
                    Else
                        TOW.Visible = True
                        TOW.Text = ("CHECKED - OK")
                        TOW.BackColor = Color.Black
                        TOW.ForeColor = Color.Chartreuse
                    End If
                End If

                '' KILOS
            Else
                ' Reached for RadioButton16, or when neither other unit radio is checked, and uses
                ' the same limits as the branch above. Any exception here, such as lblTOW not
                ' holding a number, is caught and ignored, leaving the TOW banner as it was.
                Try
                    If radFUEL319.Checked = True Then

                        If CDbl(lblTOW.Text) > (141093.47442680775) Then

                            TOW.Visible = True
                            TOW.Text = ("TOW TOO HIGH !!!")
                            TOW.BackColor = Color.Red
                            TOW.ForeColor = Color.Yellow
                        Else
                            TOW.Visible = True
                            TOW.Text = ("CHECKED - OK")
                            TOW.BackColor = Color.Black
                            TOW.ForeColor = Color.Chartreuse
                        End If

                    ElseIf radFUEL320.Checked = True Then

                        If CDbl(lblTOW.Text) > (162037.03703703702) Then

                            TOW.Visible = True
                            TOW.Text = ("TOW TOO HIGH !!!")
                            TOW.BackColor = Color.Red
                            TOW.ForeColor = Color.Yellow
                        Else
                            TOW.Visible = True
                            TOW.Text = ("CHECKED - OK")
                            TOW.BackColor = Color.Black
                            TOW.ForeColor = Color.Chartreuse
                        End If


                    ElseIf radFUEL321.Checked = True Then

                        If CDbl(lblTOW.Text) > (182980.59964726632) Then

                            TOW.Visible = True
                            TOW.Text = ("TOW TOO HIGH !!!")
                            TOW.BackColor = Color.Red
                            TOW.ForeColor = Color.Yellow
                        Else
                            TOW.Visible = True
                            TOW.Text = ("CHECKED - OK")
                            TOW.BackColor = Color.Black
                            TOW.ForeColor = Color.Chartreuse
                        End If
                    End If


                Catch ex As Exception

                End Try
            End If


            ''''''''CHECK LW
            If RadioButton14.Checked = True Then

                ' Landing weight limits under RadioButton14 are 61,000, 64,500 and 71,500 by type.
                If radFUEL319.Checked = True Then

                    If CDbl(lblLW.Text) > (61000) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL320.Checked = True Then

                    If CDbl(lblLW.Text) > (64500) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL321.Checked = True Then

                    If CDbl(lblLW.Text) > (71500) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If
                End If

                ' Kilos
            ElseIf RadioButton15.Checked = True Then

                If radFUEL319.Checked = True Then

                    ' Again the RadioButton14 limits divided by 0.4536: 61,000 gives 134,479.72,
                    ' 64,500 gives 142,195.77 and 71,500 gives 157,627.87.
                    If CDbl(lblLW.Text) > (134479.71781305113) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL320.Checked = True Then

                    If CDbl(lblLW.Text) > (142195.7671957672) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If

                ElseIf radFUEL321.Checked = True Then

                    If CDbl(lblLW.Text) > (157627.8659611993) Then

                        LW.Visible = True
                        LW.Text = ("LW TOO HIGH !!!")
                        LW.BackColor = Color.Red
                        LW.ForeColor = Color.Yellow
                    Else
                        LW.Visible = True
                        LW.Text = ("CHECKED - OK")
                        LW.BackColor = Color.Black
                        LW.ForeColor = Color.Chartreuse
                    End If
                End If

                '' METRIC
            Else

                ' Same limits as the RadioButton15 branch. Exceptions are swallowed, so a
                ' non-numeric lblLW leaves the LW banner unchanged.
                Try
                    If radFUEL319.Checked = True Then

                        If CDbl(lblLW.Text) > (134479.71781305113) Then

                            LW.Visible = True
                            LW.Text = ("LW TOO HIGH !!!")
                            LW.BackColor = Color.Red
                            LW.ForeColor = Color.Yellow
                        Else
                            LW.Visible = True
                            LW.Text = ("CHECKED - OK")
                            LW.BackColor = Color.Black
                            LW.ForeColor = Color.Chartreuse
                        End If

                    ElseIf radFUEL320.Checked = True Then

                        If CDbl(lblLW.Text) > (142195.7671957672) Then

                            LW.Visible = True
                            LW.Text = ("LW TOO HIGH !!!")
                            LW.BackColor = Color.Red
                            LW.ForeColor = Color.Yellow
                        Else
                            LW.Visible = True
                            LW.Text = ("CHECKED - OK")
                            LW.BackColor = Color.Black
                            LW.ForeColor = Color.Chartreuse
                        End If

                    ElseIf radFUEL321.Checked = True Then

                        If CDbl(lblLW.Text) > (157627.8659611993) Then

                            LW.Visible = True
                            LW.Text = ("LW TOO HIGH !!!")
                            LW.BackColor = Color.Red
                            LW.ForeColor = Color.Yellow
                        Else
                            LW.Visible = True
                            LW.Text = ("CHECKED - OK")
                            LW.BackColor = Color.Black
                            LW.ForeColor = Color.Chartreuse
                        End If
                    End If

                Catch ex As Exception

                End Try
            End If

        End If


    End Sub


End Class
