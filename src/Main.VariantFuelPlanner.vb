Imports System.Data.OleDb
Imports System.Math
Imports System.IO.Ports
Imports InTheHand.Net.Sockets
Imports InTheHand.Net
Imports InTheHand.Net.Bluetooth
Imports FSUIPC
Imports System.Threading.Thread
Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the whole fuel plan and the weight checks from the current entries, so every click
    ''' starts from the inputs rather than from earlier results. Each step runs only when its fields
    ''' are non-empty. Any non-empty field must hold a number, because every comparison and sum
    ''' converts the text implicitly, and non-numeric text raises InvalidCastException. The order is
    ''' fixed: still-air trip fuel, then the wind step, then trip fuel again for the corrected
    ''' distance, then alternate, holding, taxi and extra fuel, then weights and limit flags.
    ''' </summary>
    Private Sub Button91_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button91.Click
        ' Both totals are cleared once per click, not at the start of each variant block below.
        ' Everything after this point adds onto totalfuel, so a step whose fields are empty
        ' contributes nothing instead of keeping an old figure.
        totalfuel = 0
        ' totalmiles starts each click at 0, and the still-air pass replaces it with the entered
        ' distance. When the distance is empty or zero, no pass assigns it, so the first wind step
        ' works from 0 and not from an earlier click's corrected distance.
        totalmiles = 0
        ' The rd600 block. The rd700, rd800 and rd900 blocks below repeat the same steps with
        ' their own curve coefficients. Each is a separate If rather than an ElseIf, so every
        ' checked variant block runs in turn.
        If (rd600.Checked = True) Then
            ' Trip fuel needs both the distance and the level. If either is empty, txtBASEFuel and
            ' TextBox32 keep whatever they showed before, and totalfuel stays at the 0 set above.
            If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                ' A zero distance is special-cased because the curve's constant term would
                ' otherwise report fuel for no distance. For example, 431.748313 would show as 432
                ' in the lowest band.
                If TextBox62.Text = 0 Then
                    ' Only the displayed trip figure is zeroed here. totalfuel is not assigned on
                    ' this path, so the trip adds nothing unless the second pass below runs
                    ' because TextBox34 holds text.
                    txtBASEFuel.Text = 0
                    ' A zero TextBox32 makes the wind product 0, so a given headwind or tailwind
                    ' leaves totalmiles unchanged and writes "0" into TextBox34.
                    TextBox32.Text = 0
                Else
                    ' totalmiles holds the still-air distance here so the wind step can add to it
                    ' or subtract from it.
                    totalmiles = TextBox62.Text

                    ' The level bands are <290, 290–310, 310–330, 330–350, 350–370 and >=370. Each
                    ' lower bound is inclusive and each upper bound exclusive, so exactly one band
                    ' fires for any numeric level. Each band also sets TextBox32, which the wind
                    ' step uses.
                    If TextBox61.Text < 290 Then
                        ' Trip fuel is a quadratic in distance, a·d² + b·d + c. For d = 500:
                        ' 0.0001365·250000 = 34.125, plus 4.9137·500 = 2456.85, plus 431.748313,
                        ' gives 2922.7, shown as "2,923". totalfuel keeps the unrounded value.
                        totalfuel = 0.0001365 * (TextBox62.Text ^ 2) + (4.9137 * TextBox62.Text) + 431.748313
                        ' The "n0" format takes its group and decimal separators from the current
                        ' culture. The same total can therefore read "2,923" on one machine and
                        ' "2.923" on another.
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' TextBox32 is a linear function of distance that the wind step multiplies
                        ' by TextBox53. For d = 500: 0.0023574·500 + 0.3081667 ≈ 1.4869.
                        TextBox32.Text = (0.0023574 * TextBox62.Text) + 0.3081667
                    End If

                    ' The top band is open-ended, so any level of 370 or above uses these
                    ' coefficients.
                    If TextBox61.Text >= 370 Then
                        ' For d = 500 in the top band: 0.0001841·250000 = 46.025, plus
                        ' 4.1552592·500 ≈ 2077.63, plus 652.79, gives about 2776.4, shown as
                        ' "2,776".
                        totalfuel = 0.0001841 * (TextBox62.Text ^ 2) + (4.1552592 * TextBox62.Text) + 652.7895652
                        ' txtBASEFuel is only written in this method and never read back, so its
                        ' rounding does not feed any later figure.
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002231·500 + 0.2008333 ≈ 1.3163. This is smaller than the
                        ' 1.4869 of the lowest band, so the same wind moves the distance less at
                        ' this level.
                        TextBox32.Text = (0.002231 * TextBox62.Text) + 0.2008333
                    End If

                    ' This band uses the same coefficients as the <290 band. If one is changed,
                    ' both must change, along with the matching lines in the wind pass and the
                    ' alternate step.
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        ' For d = 300 in this band: 0.0001365·90000 ≈ 12.29, plus 4.9137·300 ≈
                        ' 1474.11, plus 431.75, gives about 1918.1, shown as "1,918".
                        totalfuel = 0.0001365 * (TextBox62.Text ^ 2) + (4.9137 * TextBox62.Text) + 431.748313
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 300: 0.0023574·300 + 0.3081667 ≈ 1.0154, so a wind of 30 moves
                        ' the distance by about 30.5.
                        TextBox32.Text = (0.0023574 * TextBox62.Text) + 0.3081667
                    End If
                    ' The coefficients for each band appear three times in this block: the
                    ' still-air pass, the wind pass and the alternate step. Editing one copy alone
                    ' makes those three figures disagree.
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For d = 500: 0.0001387·250000 ≈ 34.68, plus 4.7267075·500 ≈ 2363.35,
                        ' plus 502.27, gives about 2900.3, shown as "2,900".
                        totalfuel = 0.0001387 * (TextBox62.Text ^ 2) + (4.7267075 * TextBox62.Text) + 502.2732522
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.0023076·500 + 0.289 ≈ 1.4428.
                        TextBox32.Text = (0.0023076 * TextBox62.Text) + 0.289
                    End If
                    ' A level of exactly 330 fails the previous band's "< 330" test and lands
                    ' here, while 329.9 stays in the 310–330 band.
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For d = 500: 0.0001289·250000 ≈ 32.23, plus 4.6100627·500 ≈ 2305.03,
                        ' plus 503.69, gives about 2841.0, shown as "2,841".
                        totalfuel = 0.0001289 * (TextBox62.Text ^ 2) + (4.6100627 * TextBox62.Text) + 503.6932174
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.0022702·500 + 0.2548333 ≈ 1.3899.
                        TextBox32.Text = (0.0022702 * TextBox62.Text) + 0.2548333
                    End If
                    ' A level of 350 enters this band and 369.9 stays in it. A level of 370 fails
                    ' "< 370" and is taken by the open-ended top band instead.
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For d = 500: 0.0001436·250000 ≈ 35.9, plus 4.3962647·500 ≈ 2198.13, plus
                        ' 581.75, gives about 2815.8, shown as "2,816".
                        totalfuel = 0.0001436 * (TextBox62.Text ^ 2) + (4.3962647 * TextBox62.Text) + 581.7518609
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002248·500 + 0.223 = 1.347.
                        TextBox32.Text = (0.002248 * TextBox62.Text) + 0.223
                    End If

                End If
            End If


            ' The wind step needs TextBox32 from the still-air pass above. If that pass was
            ' skipped, the product uses whatever TextBox32 already held.
            If (TextBox53.Text <> "") And (ComboBox3.Text <> "") Then
                ' "H" lengthens the distance by TextBox32 × TextBox53. For example, 1.4869 × 30 ≈
                ' 44.6, which turns 500 into 544.6.
                If (ComboBox3.Text = "H") Then
                    ' The * converts both texts to numbers, so the product is numeric even though
                    ' both operands are strings. If ComboBox3 holds anything other than "H" or
                    ' "T", neither branch runs: totalmiles keeps the still-air distance and
                    ' TextBox34 keeps its earlier text.
                    totalmiles = totalmiles + (TextBox32.Text * TextBox53.Text)
                    ' TextBox34 shows the correction rounded, 44.6 as "45", while totalmiles keeps
                    ' 544.6, so the second pass works on the unrounded distance. Writing TextBox34
                    ' here is also what makes the second pass below run.
                    TextBox34.Text = (TextBox32.Text * TextBox53.Text).ToString("n0")
                End If
                ' "T" shortens the distance by the same product, and TextBox34 shows it as a
                ' negative figure.
                If (ComboBox3.Text = "T") Then
                    ' With the same 1.4869 × 30, a distance of 500 becomes 455.4. Nothing bounds
                    ' the result, so a product larger than the distance leaves totalmiles below 0
                    ' for the second pass.
                    totalmiles = totalmiles - (TextBox32.Text * TextBox53.Text)
                    ' Unary minus applied to the formatted string converts it back to a number.
                    ' The value shown is the negated product rounded to a whole number.
                    TextBox34.Text = -((TextBox32.Text * TextBox53.Text).ToString("n0"))
                End If
            End If

            ' A non-empty TextBox34 triggers a second trip-fuel pass on the corrected distance.
            ' TextBox34 is never cleared here, so a value left from an earlier click still
            ' triggers it. With no wind step this time, totalmiles is the plain distance and the
            ' pass gives the same figure.
            If (TextBox34.Text <> "") Then
                ' Cleared so the still-air trip fuel is replaced, not added to.
                totalfuel = 0
                ' Only the emptiness of the distance is tested here, not zero. A zero distance
                ' whose wind step ran therefore still gets the constant term.
                If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                    ' The band is still chosen from the level alone. The corrected distance never
                    ' moves a flight into another band; only the distance fed to the same curve
                    ' changes.
                    If TextBox61.Text < 290 Then
                        ' The same curve as the first pass, applied to the corrected distance. For
                        ' 544.6: 0.0001365·296589 ≈ 40.5, plus 4.9137·544.6 ≈ 2676.0, plus 431.75,
                        ' gives about 3148.
                        totalfuel = 0.0001365 * (totalmiles ^ 2) + 4.9137 * totalmiles + 431.748313
                        ' txtBASEFuel now shows the wind-corrected trip fuel in place of the
                        ' still-air figure from the first pass, so only one trip figure is ever on
                        ' screen.
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' TextBox32 is overwritten with the value for the corrected distance. The
                        ' next click's first pass sets it back from the still-air distance before
                        ' the wind step reads it.
                        TextBox32.Text = (0.0023574 * totalmiles) + 0.3081667
                    End If

                    ' With a 30 headwind at d = 500 in this band, 1.3163 × 30 ≈ 39.49 gives
                    ' 539.49. Then 0.0001841·291049 ≈ 53.58, plus 4.1552592·539.49 ≈ 2241.72, plus
                    ' 652.79, gives about 2948.1.
                    If TextBox61.Text >= 370 Then
                        totalfuel = 0.0001841 * (totalmiles ^ 2) + 4.1552592 * totalmiles + 652.7895652
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.002231 * totalmiles) + 0.2008333
                    End If
                    ' The d = 300 example from the first pass, with a 30 headwind, becomes 330.46.
                    ' That gives 14.91 + 1623.78 + 431.75 ≈ 2070.4, shown as "2,070".
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001365 * (totalmiles ^ 2) + 4.9137 * totalmiles + 431.748313
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.0023574 * totalmiles) + 0.3081667
                    End If
                    ' With a 30 headwind at d = 500, 1.4428 × 30 ≈ 43.28 gives 543.28. Then
                    ' 0.0001387·295153 ≈ 40.94, plus 4.7267075·543.28 ≈ 2567.93, plus 502.27,
                    ' gives about 3111.1.
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        totalfuel = 0.0001387 * (totalmiles ^ 2) + 4.7267075 * totalmiles + 502.2732522
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.0023076 * totalmiles) + 0.289
                    End If
                    ' With a 30 tailwind at d = 500, 1.3899 × 30 ≈ 41.70 gives 458.30. Then 27.07
                    ' + 2112.79 + 503.69 ≈ 2643.6, shown as "2,644", below the still-air 2,841.
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        totalfuel = 0.0001289 * (totalmiles ^ 2) + 4.6100627 * totalmiles + 503.6932174
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.0022702 * totalmiles) + 0.2548333
                    End If
                    ' With a 10 headwind at d = 500, 1.347 × 10 = 13.47 gives 513.47. Then 37.86 +
                    ' 2257.35 + 581.75 ≈ 2877.0, shown as "2,877".
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        totalfuel = 0.0001436 * (totalmiles ^ 2) + 4.3962647 * totalmiles + 581.7518609
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.002248 * totalmiles) + 0.223
                    End If

                End If

            End If
            ' Alternate fuel uses the same curve and the same level as the trip, applied to the
            ' alternate distance in TextBox57.
            If (TextBox57.Text <> "") And (TextBox61.Text <> "") Then
                ' A zero alternate distance shows 0 and adds nothing; without this check the
                ' curve's constant term would be added.
                If TextBox57.Text = 0 Then
                    ' The landing-weight sums read TextBox48 back, so this path still writes a
                    ' number. totalfuel is left as it was.
                    TextBox48.Text = 0
                Else
                    ' The alternate band comes from the trip level in TextBox61. There is no
                    ' separate alternate level, so changing the level also changes the alternate
                    ' figure.
                    If TextBox61.Text < 290 Then
                        ' The alternate figure is added to the running total and shown separately.
                        ' For 100 in the lowest band: 1.365 + 491.37 + 431.75 ≈ 924.5, shown as
                        ' "924".
                        totalfuel = totalfuel + 0.0001365 * (TextBox57.Text ^ 2) + 4.9137 * TextBox57.Text + 431.748313
                        ' The landing-weight sum reads this rounded text back. For 100, totalfuel
                        ' gains about 924.48 while landing weight gains 924.
                        TextBox48.Text = (0.0001365 * (TextBox57.Text ^ 2) + 4.9137 * TextBox57.Text + 431.748313).ToString("n0")
                    End If

                    ' For an alternate of 100 in the top band: 1.841 + 415.53 + 652.79 ≈ 1070.2,
                    ' shown as "1,070".
                    If TextBox61.Text >= 370 Then
                        totalfuel = totalfuel + 0.0001841 * (TextBox57.Text ^ 2) + 4.1552592 * TextBox57.Text + 652.7895652
                        TextBox48.Text = (0.0001841 * (TextBox57.Text ^ 2) + 4.1552592 * TextBox57.Text + 652.7895652).ToString("n0")
                    End If
                    ' This band shares the lowest band's curve, so an alternate of 100 gives the
                    ' same 924 here.
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = totalfuel + 0.0001365 * (TextBox57.Text ^ 2) + 4.9137 * TextBox57.Text + 431.748313
                        TextBox48.Text = (0.0001365 * (TextBox57.Text ^ 2) + 4.9137 * TextBox57.Text + 431.748313).ToString("n0")
                    End If
                    ' For an alternate of 100: 1.387 + 472.67 + 502.27 ≈ 976.3, shown as "976".
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        totalfuel = totalfuel + 0.0001387 * (TextBox57.Text ^ 2) + 4.7267075 * TextBox57.Text + 502.2732522
                        TextBox48.Text = (0.0001387 * (TextBox57.Text ^ 2) + 4.7267075 * TextBox57.Text + 502.2732522).ToString("n0")
                    End If
                    ' For an alternate of 100: 1.289 + 461.01 + 503.69 ≈ 966.0, shown as "966".
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        totalfuel = totalfuel + 0.0001289 * (TextBox57.Text ^ 2) + 4.6100627 * TextBox57.Text + 503.6932174
                        TextBox48.Text = (0.0001289 * (TextBox57.Text ^ 2) + 4.6100627 * TextBox57.Text + 503.6932174).ToString("n0")
                    End If
                    ' For an alternate of 100: 1.436 + 439.63 + 581.75 ≈ 1022.8, shown as "1,023".
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        totalfuel = totalfuel + 0.0001436 * (TextBox57.Text ^ 2) + 4.3962647 * TextBox57.Text + 581.7518609
                        ' Each band writes its polynomial twice, once for the total and once for
                        ' the display. The two copies must stay identical, or TextBox48 and the
                        ' amount added to totalfuel disagree.
                        TextBox48.Text = (0.0001436 * (TextBox57.Text ^ 2) + 4.3962647 * TextBox57.Text + 581.7518609).ToString("n0")
                    End If
                End If
            Else
                ' This path covers an empty level as well as an empty alternate distance. Either
                ' way the alternate shows 0 and adds nothing to totalfuel.
                TextBox48.Text = 0
            End If
            ' Holding fuel is TextBox56 divided by 60, times 5000 per hour, times 0.4536 (lb to
            ' kg). For example, 30 gives 0.5·5000·0.4536 = 1134.
            If (TextBox56.Text <> "") Then
                ' TextBox41 keeps the rounded text, and the landing-weight sum below reads it back
                ' from that text.
                totalfuel = totalfuel + ((TextBox56.Text / 60) * 5000 * 0.4536)
                ' For 7 minutes, 7/60 · 5000 · 0.4536 = 264.6, shown as "265". totalfuel gains
                ' 264.6 while landing weight later adds 265.
                TextBox41.Text = (((TextBox56.Text / 60) * 5000 * 0.4536)).ToString("n0")
            Else
                ' Writing 0 keeps the landing-weight sum numeric when no holding time is entered.
                ' totalfuel gains nothing.
                TextBox41.Text = 0
            End If
            ' Taxi fuel is TextBox59 × 90 × 0.4536 (lb to kg). For example, 10 gives 408.24, shown
            ' as "408".
            If (TextBox59.Text <> "") Then
                ' TextBox37 is read back by the take-off weight below, so that weight loses the
                ' fraction dropped by "n0".
                totalfuel = totalfuel + (TextBox59.Text * 90 * 0.4536)
                ' For 15, 15 · 90 · 0.4536 = 612.36, shown as "612". That 612, not 612.36, is what
                ' take-off weight subtracts.
                TextBox37.Text = (((TextBox59.Text * 90 * 0.4536))).ToString("n0")
            Else
                ' With 0 here, take-off weight equals taxi weight because nothing is subtracted.
                TextBox37.Text = 0
            End If
            ' Extra fuel is added without the 0.4536 factor, so it must already be in the same
            ' unit as totalfuel. The sum is numeric rather than a concatenation because totalfuel
            ' is numeric.
            If (TextBox54.Text <> "") Then
                ' The text is converted as it stands, so an entry of "500" adds 500 and a negative
                ' entry lowers the total.
                totalfuel = totalfuel + (TextBox54.Text)
            End If

            ' Label186 shows the full total and Label88 shows it in thousands with one decimal.
            ' For example, 12,345 shows as "12.3".
            Label186.Text = totalfuel.ToString("n0")
            Label88.Text = (totalfuel / 1000).ToString("f1")

            ' "--,---" is the unset marker for zero-fuel weight. While it shows, no weights are
            ' computed, and the TAXIW, TOW and LW flags keep their earlier state.
            If lblZFW.Text <> "--,---" Then
                ' With RadioButton14 checked, zero-fuel weight is taken to be in the fuel unit and
                ' the fuel is added directly.
                If RadioButton14.Checked = True Then
                    ' For example, a total of 6,000 and a zero-fuel weight of "40,000" give
                    ' "46,000". The numeric left operand makes the + add rather than join the
                    ' texts.
                    lblTaxiW.Text = (totalfuel + lblZFW.Text).ToString("n0")
                End If
                ' With RadioButton15 or RadioButton16 checked, fuel is divided by 0.4536 before it
                ' is added. For example, 10,000 becomes about 22,046. If none of the three is
                ' checked, the weight labels keep their old text.
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' For example, 6,000 / 0.4536 ≈ 13,227.5, plus a zero-fuel weight of 90,000,
                    ' gives "103,228".
                    lblTaxiW.Text = ((totalfuel / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                ' The RadioButton14 test is repeated rather than shared. If RadioButton14 and one
                ' of RadioButton15 or RadioButton16 were all true, the later assignment would
                ' overwrite lblTOW.
                If RadioButton14.Checked = True Then
                    ' Take-off weight is taxi weight minus taxi fuel. TextBox37 holds 0 when no taxi
                    ' time is given.
                    lblTOW.Text = (totalfuel - TextBox37.Text + lblZFW.Text).ToString("n0")
                End If
                ' With a total of 6,000, taxi text "408" and a zero-fuel weight of 90,000:
                ' 13,227.5 − 899.5 + 90,000 ≈ 102,328, shown as "102,328".
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' The same take-off sum in the converted unit. Taxi fuel is divided by 0.4536
                    ' like the total.
                    lblTOW.Text = ((totalfuel / 0.4536) - (TextBox37.Text / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                ' With a zero-fuel weight of 40,000, extra 500, holding 1,134 and alternate 924,
                ' landing weight is "42,558". Trip and taxi fuel are left out.
                If RadioButton14.Checked = True Then
                    ' The leading 0 makes the first + numeric. Without it, the text of lblZFW and
                    ' TextBox54 would be concatenated rather than added. Landing weight is
                    ' zero-fuel weight plus extra, holding and alternate fuel; an empty extra-fuel
                    ' box counts as 0, and the other two hold 0 when their inputs are empty.
                    lblLW.Text = (0 + lblZFW.Text + If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) + TextBox41.Text + TextBox48.Text).ToString("n0")
                End If
                ' With the same parts: (500 + 1,134 + 924) / 0.4536 ≈ 5,639.3, plus a zero-fuel
                ' weight of 90,000, gives "95,639".
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' Each fuel part is divided by 0.4536 separately before it is added to
                    ' zero-fuel weight.
                    lblLW.Text = (0 + lblZFW.Text + (If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) / 0.4536) + (TextBox41.Text / 0.4536) + (TextBox48.Text / 0.4536)).ToString("n0")
                End If

                ' Subtracting one string from another converts both to numbers. The fuel check
                ' passes while lblTaxiW is within 200 of Label178 either way, in whichever unit
                ' lblTaxiW uses. For example, a difference of 150 passes and a difference of 250
                ' is flagged.
                If lblTaxiW.Text - Label178.Text > 200 Or lblTaxiW.Text - Label178.Text < -200 Then
                    ' The flag is recoloured as well as retitled on every run. A flag that showed
                    ' red after an earlier click therefore turns black once the figures agree.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL NOT LOADED !!"
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else
                    ' A gap of exactly 200 either way still counts as loaded, because both tests
                    ' are strict.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse
                End If

                ' The limit set is chosen by the first checked of rd600, rd700, rd800 and rd900,
                ' in that order, whichever variant block is running.
                If rd600.Checked = True Then
                    ' The Else below covers every case where RadioButton14 is unchecked. That
                    ' includes one where neither RadioButton15 nor RadioButton16 is checked, and
                    ' then lblTOW still holds its earlier text.
                    If RadioButton14.Checked = True Then
                        ' The kg limit. lblTOW.Text is compared as a number after "n0" rounding.
                        ' Each variant's lb limit below equals its kg limit ÷ 0.4536, so the two
                        ' must be changed together.
                        If lblTOW.Text > 57607 Then
                            ' Visible is set on both branches, so the TOW flag appears on the
                            ' first run that has a zero-fuel weight. This method never hides it
                            ' again.
                            TOW.Visible = True
                            TOW.Text = "TOW TOO HIGH !!!"
                            TOW.BackColor = Color.Red
                            TOW.ForeColor = Color.Yellow
                        Else
                            ' A take-off weight of exactly "57,607" lands here, because the test
                            ' is strictly greater.
                            TOW.Visible = True
                            TOW.Text = "CHECKED - OK"
                            TOW.BackColor = Color.Black
                            TOW.ForeColor = Color.Chartreuse
                        End If
                    Else
                        ' The lb limit is used whenever RadioButton14 is not checked. 57607 ÷
                        ' 0.4536 ≈ 126999.559.
                        If lblTOW.Text > 126999.55908289242 Then
                            ' A take-off weight shown as "127,000" exceeds 126,999.56 and is
                            ' flagged, while "126,999" passes.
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
                Else
                    ' The rd700 limits apply here only when rd600 is unchecked, following the
                    ' variant order.
                    If rd700.Checked = True Then
                        ' As with rd600, the kg figure is used only when RadioButton14 is checked,
                        ' and the lb figure otherwise.
                        If RadioButton14.Checked = True Then
                            ' This kg limit pairs with the lb figure below, since 60329 ÷ 0.4536 ≈
                            ' 133000.441.
                            If lblTOW.Text > 60329 Then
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
                            ' A take-off weight of "133,000" passes and "133,001" is flagged.
                            If lblTOW.Text > 133000.4409171076 Then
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

                    Else
                        ' The rd800 limits sit after the rd600 and rd700 tests, so they apply only
                        ' when both of those are unchecked.
                        If rd800.Checked = True Then
                            ' The kg-or-lb choice again rests on RadioButton14 alone.
                            If RadioButton14.Checked = True Then

                                ' This kg limit pairs with the lb figure below, since 70535 ÷
                                ' 0.4536 ≈ 155500.441.
                                If lblTOW.Text > 70535 Then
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

                                ' A take-off weight of "155,500" passes and "155,501" is flagged.
                                If lblTOW.Text > 155500.4409171076 Then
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
                        Else
                            ' The rd900 limits come last in the order. If none of the four
                            ' variants were checked, TOW would keep its earlier state.
                            If rd900.Checked = True Then
                                ' The same RadioButton14 rule picks between the rd900 kg and lb
                                ' limits.
                                If RadioButton14.Checked = True Then


                                    ' This kg limit pairs with the lb figure below, since 79017 ÷
                                    ' 0.4536 ≈ 174199.735.
                                    If lblTOW.Text > 79017 Then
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


                                    ' A take-off weight of "174,199" passes and "174,200" is
                                    ' flagged.
                                    If lblTOW.Text > 174199.73544973545 Then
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
                        End If
                    End If
                End If

                ' The landing-weight limits follow the same variant order and the same kg-or-lb
                ' rule as the take-off limits above.
                If rd600.Checked = True Then

                    ' The landing limits use the same RadioButton14 test as the take-off limits,
                    ' so both checks always use the same unit.
                    If RadioButton14.Checked = True Then

                        ' The kg landing limit pairs with the lb figure below, since 54659 ÷
                        ' 0.4536 ≈ 120500.441.
                        If lblLW.Text > 54659 Then
                            ' LW is recoloured on every run, so an earlier red state clears once
                            ' the landing weight falls back within the limit.
                            LW.Visible = True
                            LW.Text = "LW TOO HIGH !!!"
                            LW.BackColor = Color.Red
                            LW.ForeColor = Color.Yellow
                        Else
                            ' The landing weight of 42,558 from the earlier example is below
                            ' 54,659 and shows "CHECKED - OK".
                            LW.Visible = True
                            LW.Text = "CHECKED - OK"
                            LW.BackColor = Color.Black
                            LW.ForeColor = Color.Chartreuse
                        End If

                    Else

                        ' The lb landing weight of 95,639 from the earlier example is below
                        ' 120,500.44 and passes.
                        If lblLW.Text > 120500.44091710758 Then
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

                Else
                    ' The rd700 landing limits apply only when rd600 is unchecked, the same order
                    ' as for take-off.
                    If rd700.Checked = True Then

                        If RadioButton14.Checked = True Then

                            ' The kg landing limit pairs with the lb figure below, since 58061 ÷
                            ' 0.4536 ≈ 128000.441.
                            If lblLW.Text > 58061 Then
                                ' A landing weight of "58,062" or more reaches this branch.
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

                            ' A landing weight of "128,000" passes and "128,001" is flagged.
                            If lblLW.Text > 128000.44091710758 Then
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
                    Else

                        ' The rd800 landing limits follow after the rd600 and rd700 tests.
                        If rd800.Checked = True Then

                            If RadioButton14.Checked = True Then

                                ' The kg landing limit pairs with the lb figure below, since 65319
                                ' ÷ 0.4536 ≈ 144001.323.
                                If lblLW.Text > 65319 Then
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

                                ' A landing weight of "144,001" passes and "144,002" is flagged.
                                If lblLW.Text > 144001.32275132276 Then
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
                        Else

                            ' The rd900 landing limits are last in the order. With none of the
                            ' four checked, LW keeps its earlier state.
                            If rd900.Checked = True Then

                                If RadioButton14.Checked = True Then

                                    ' The kg landing limit pairs with the lb figure below, since
                                    ' 66362 ÷ 0.4536 ≈ 146300.705.
                                    If lblLW.Text > 66362 Then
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

                                    ' A landing weight of "146,300" passes and "146,301" is
                                    ' flagged.
                                    If lblLW.Text > 146300.70546737214 Then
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
                        End If
                    End If
                End If
            End If
        End If


        ' The rd700 block has the same steps and rules as the rd600 block, with its own curve
        ' coefficients. The limit checks inside it still pick their set by the variant order, not
        ' by this block.
        If rd700.Checked = True Then


            ' Both fields must be non-empty here as well. The level then picks one of the six
            ' rd700 bands below.
            If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                ' The zero-distance case keeps the rd700 constant term (494.8184348) out of the
                ' trip figure.
                If TextBox62.Text = 0 Then
                    ' Any text that converts to zero, such as "0.0", takes this path, because the
                    ' comparison is numeric.
                    txtBASEFuel.Text = 0
                    ' A zero TextBox32 makes the rd700 wind product 0, so a given wind leaves
                    ' totalmiles unchanged.
                    TextBox32.Text = 0
                Else
                    ' The text is converted to a number when it is stored, so the wind step below
                    ' adds to or subtracts from a number.
                    totalmiles = TextBox62.Text

                    ' For d = 500 in this band: 0.0001406·250000 = 35.15, plus 4.9862153·500 ≈
                    ' 2493.11, plus 494.82, gives about 3023.
                    If TextBox61.Text < 290 Then
                        totalfuel = 0.0001406 * (TextBox62.Text ^ 2) + 4.9862153 * TextBox62.Text + 494.8184348
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.0023659·500 + 0.3106667 ≈ 1.4936.
                        TextBox32.Text = 0.0023659 * TextBox62.Text + 0.3106667
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For d = 500: 0.0001519·250000 ≈ 37.98, plus 4.4034059·500 ≈ 2201.70,
                        ' plus 603.92, gives about 2843.6, shown as "2,844".
                        totalfuel = 0.0001519 * (TextBox62.Text ^ 2) + 4.4034059 * TextBox62.Text + 603.9190957
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002243·500 + 0.210833 ≈ 1.3323.
                        TextBox32.Text = 0.002243 * TextBox62.Text + 0.210833
                    End If
                    ' The same coefficients as the <290 band. Any change must be mirrored there
                    ' and in the wind and alternate copies below.
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001406 * (TextBox62.Text ^ 2) + 4.9862153 * TextBox62.Text + 494.8184348
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023659 * TextBox62.Text + 0.3106667
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For d = 500: 0.0001407·250000 ≈ 35.18, plus 4.8115346·500 ≈ 2405.77,
                        ' plus 547.63, gives about 2988.6, shown as "2,989".
                        totalfuel = 0.0001407 * (TextBox62.Text ^ 2) + 4.8115346 * TextBox62.Text + 547.6332522
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002321·500 + 0.2835 = 1.444.
                        TextBox32.Text = 0.002321 * TextBox62.Text + 0.2835
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For d = 500: 0.000142·250000 = 35.5, plus 4.6474422·500 ≈ 2323.72, plus
                        ' 581.52, gives about 2940.7, shown as "2,941".
                        totalfuel = 0.000142 * (TextBox62.Text ^ 2) + 4.6474422 * TextBox62.Text + 581.5152
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002287·500 + 0.25 = 1.3935.
                        TextBox32.Text = 0.002287 * TextBox62.Text + 0.25
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For d = 500: 0.0001623·250000 ≈ 40.58, plus 4.4268958·500 ≈ 2213.45,
                        ' plus 652.79, gives about 2906.8, shown as "2,907".
                        totalfuel = 0.0001623 * (TextBox62.Text ^ 2) + 4.4268958 * TextBox62.Text + 652.7895652
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002238·500 + 0.315167 ≈ 1.4342.
                        TextBox32.Text = 0.002238 * TextBox62.Text + 0.315167
                    End If

                End If
            End If

            ' The wind step reads TextBox32 as set by the rd700 still-air pass just above.
            If (TextBox53.Text <> "") And (ComboBox3.Text <> "") Then
                ' The "H" and "T" tests are separate Ifs, but the two strings cannot both match,
                ' so at most one branch runs.
                If (ComboBox3.Text = "H") Then
                    ' For d = 500 in the lowest band with a 20 headwind: 1.4936 × 20 ≈ 29.87, so
                    ' totalmiles becomes 529.87.
                    totalmiles = totalmiles + (TextBox32.Text * TextBox53.Text)
                    ' That 29.87 is shown as "30", and the non-empty text makes the rd700 second
                    ' pass run.
                    TextBox34.Text = (TextBox32.Text * TextBox53.Text).ToString("n0")
                End If
                If (ComboBox3.Text = "T") Then
                    ' With a 20 tailwind the same 29.87 is subtracted, so 500 becomes 470.13.
                    totalmiles = totalmiles - (TextBox32.Text * TextBox53.Text)
                    ' The rounded product "30" is negated and stored as "-30".
                    TextBox34.Text = -((TextBox32.Text * TextBox53.Text).ToString("n0"))
                End If
            End If

            ' Second pass on the corrected distance. The coefficients must match the first pass
            ' for each band.
            If (TextBox34.Text <> "") Then
                ' Cleared so the still-air trip fuel is replaced, not added to.
                totalfuel = 0
                ' The distance field is tested but not read. The curve below uses totalmiles,
                ' which already holds the wind-corrected distance.
                If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                    If TextBox61.Text < 290 Then
                        ' For 529.87: 0.0001406·280762 ≈ 39.48, plus 4.9862153·529.87 ≈ 2642.05,
                        ' plus 494.82, gives about 3176.3, shown as "3,176".
                        totalfuel = 0.0001406 * (totalmiles ^ 2) + 4.9862153 * totalmiles + 494.8184348
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For 529.87 this gives about 1.5643. The next click's first pass replaces
                        ' it before any wind step reads it.
                        TextBox32.Text = 0.0023659 * totalmiles + 0.3106667
                    End If

                    If TextBox61.Text >= 370 Then
                        ' With a 20 headwind at d = 500, 1.3323 × 20 ≈ 26.65 gives 526.65. Then
                        ' 42.13 + 2319.05 + 603.92 ≈ 2965.1, shown as "2,965".
                        totalfuel = 0.0001519 * (totalmiles ^ 2) + 4.4034059 * totalmiles + 603.9190957
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002243 * totalmiles + 0.210833
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001406 * (totalmiles ^ 2) + 4.9862153 * totalmiles + 494.8184348
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023659 * totalmiles + 0.3106667
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' With a 20 headwind at d = 500, 1.444 × 20 = 28.88 gives 528.88. Then
                        ' 39.36 + 2544.72 + 547.63 ≈ 3131.7, shown as "3,132".
                        totalfuel = 0.0001407 * (totalmiles ^ 2) + 4.8115346 * totalmiles + 547.6332522
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002321 * totalmiles + 0.2835
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' This is the same rd700 330–350 curve as the first pass, now evaluated at
                        ' totalmiles.
                        totalfuel = 0.000142 * (totalmiles ^ 2) + 4.6474422 * totalmiles + 581.5152
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002287 * totalmiles + 0.25
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' This is the same rd700 350–370 curve as the first pass. Its constant
                        ' matches the rd600 top band's, which is not shared code, so editing one
                        ' leaves the other unchanged.
                        totalfuel = 0.0001623 * (totalmiles ^ 2) + 4.4268958 * totalmiles + 652.7895652
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002238 * totalmiles + 0.315167
                    End If

                End If

            End If

            ' The rd700 alternate step uses the trip curves and the level in TextBox61.
            If (TextBox57.Text <> "") And (TextBox61.Text <> "") Then
                ' The alternate zero test is numeric too, so "0.0" also shows 0 and adds nothing.
                If TextBox57.Text = 0 Then
                    ' A written 0 keeps the rd700 landing-weight sums numeric.
                    TextBox48.Text = 0
                Else
                    If TextBox61.Text < 290 Then
                        ' For an alternate of 100: 1.406 + 498.62 + 494.82 ≈ 994.8, shown as
                        ' "995".
                        totalfuel = totalfuel + 0.0001406 * (TextBox57.Text ^ 2) + 4.9862153 * TextBox57.Text + 494.8184348
                        TextBox48.Text = (0.0001406 * (TextBox57.Text ^ 2) + 4.9862153 * TextBox57.Text + 494.8184348).ToString("n0")
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For an alternate of 100: 1.519 + 440.34 + 603.92 ≈ 1045.8, shown as
                        ' "1,046".
                        totalfuel = totalfuel + 0.0001519 * (TextBox57.Text ^ 2) + 4.4034059 * TextBox57.Text + 603.9190957
                        TextBox48.Text = (0.0001519 * (TextBox57.Text ^ 2) + 4.4034059 * TextBox57.Text + 603.9190957).ToString("n0")
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = totalfuel + 0.0001406 * (TextBox57.Text ^ 2) + 4.9862153 * TextBox57.Text + 494.8184348
                        TextBox48.Text = (0.0001406 * (TextBox57.Text ^ 2) + 4.9862153 * TextBox57.Text + 494.8184348).ToString("n0")
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For an alternate of 100: 1.407 + 481.15 + 547.63 ≈ 1030.2, shown as
                        ' "1,030".
                        totalfuel = totalfuel + 0.0001407 * (TextBox57.Text ^ 2) + 4.8115346 * TextBox57.Text + 547.6332522
                        TextBox48.Text = (0.0001407 * (TextBox57.Text ^ 2) + 4.8115346 * TextBox57.Text + 547.6332522).ToString("n0")
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For an alternate of 100: 1.42 + 464.74 + 581.52 ≈ 1047.7, shown as
                        ' "1,048".
                        totalfuel = totalfuel + 0.000142 * (TextBox57.Text ^ 2) + 4.6474422 * TextBox57.Text + 581.5152
                        TextBox48.Text = (0.000142 * (TextBox57.Text ^ 2) + 4.6474422 * TextBox57.Text + 581.5152).ToString("n0")
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For an alternate of 100: 1.623 + 442.69 + 652.79 ≈ 1097.1, shown as
                        ' "1,097".
                        totalfuel = totalfuel + 0.0001623 * (TextBox57.Text ^ 2) + 4.4268958 * TextBox57.Text + 652.7895652
                        TextBox48.Text = (0.0001623 * (TextBox57.Text ^ 2) + 4.4268958 * TextBox57.Text + 652.7895652).ToString("n0")
                    End If
                End If
            Else
                ' An empty alternate distance or level leaves totalfuel unchanged and shows 0.
                TextBox48.Text = 0
            End If
            ' Holding, taxi and extra fuel use the same rates and conversions as in the other
            ' variant blocks.
            If (TextBox56.Text <> "") Then
                ' For 45 minutes: 0.75 · 5000 · 0.4536 = 1701, shown as "1,701".
                totalfuel = totalfuel + ((TextBox56.Text / 60) * 5000 * 0.4536)
                TextBox41.Text = (((TextBox56.Text / 60) * 5000 * 0.4536)).ToString("n0")
            Else
                ' The 0 keeps the landing-weight sum numeric when no holding time is given.
                TextBox41.Text = 0
            End If
            If (TextBox59.Text <> "") Then
                ' For 15: 15 · 90 · 0.4536 = 612.36, shown as "612". Take-off weight subtracts the
                ' rounded 612.
                totalfuel = totalfuel + (TextBox59.Text * 90 * 0.4536)
                TextBox37.Text = (((TextBox59.Text * 90 * 0.4536))).ToString("n0")
            Else
                ' With 0 here, take-off weight equals taxi weight.
                TextBox37.Text = 0
            End If
            If (TextBox54.Text <> "") Then
                ' Extra fuel is added last, after holding and taxi, so it also lands in the total
                ' and, through TextBox54, in landing weight.
                totalfuel = totalfuel + (TextBox54.Text)
            End If

            Label186.Text = totalfuel.ToString("n0")
            ' A total of 8,000 shows as "8.0".
            Label88.Text = (totalfuel / 1000).ToString("f1")

            ' The weight and limit logic is a copy of the rd600 block's. The limit figures must
            ' stay identical across all four copies.
            If lblZFW.Text <> "--,---" Then
                If RadioButton14.Checked = True Then
                    ' With a total of 8,000 and a zero-fuel weight of 45,000, taxi weight is
                    ' "53,000".
                    lblTaxiW.Text = (totalfuel + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 8,000 / 0.4536 ≈ 17,636.7, plus a zero-fuel weight of 100,000, gives
                    ' "117,637".
                    lblTaxiW.Text = ((totalfuel / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' 8,000 − 612 + 45,000 gives "52,388".
                    lblTOW.Text = (totalfuel - TextBox37.Text + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 17,636.7 − 1,349.2 + 100,000 ≈ 116,287.5, shown as "116,287".
                    lblTOW.Text = ((totalfuel / 0.4536) - (TextBox37.Text / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' With extra 500, holding 1,701 and alternate 995: 45,000 + 500 + 1,701 + 995
                    ' gives "48,196".
                    lblLW.Text = (0 + lblZFW.Text + If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) + TextBox41.Text + TextBox48.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' (500 + 1,701 + 995) / 0.4536 ≈ 7,045.9, plus 100,000, gives "107,046".
                    lblLW.Text = (0 + lblZFW.Text + (If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) / 0.4536) + (TextBox41.Text / 0.4536) + (TextBox48.Text / 0.4536)).ToString("n0")
                End If

                ' The same ±200 window between lblTaxiW and Label178 as in the other blocks.
                If lblTaxiW.Text - Label178.Text > 200 Or lblTaxiW.Text - Label178.Text < -200 Then
                    ' The mismatch flag uses red on yellow, the same colours as the weight-limit
                    ' flags.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL NOT LOADED !!"
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else
                    ' A taxi weight of "53,000" against a Label178 of 52,850 differs by 150 and
                    ' lands here.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse
                End If
                ' Limits are again chosen by the first checked variant in the order rd600, rd700,
                ' rd800, rd900.
                If rd600.Checked = True Then
                    If RadioButton14.Checked = True Then
                        ' Inside the rd700 block this branch runs only if rd600 is also checked.
                        ' With rd700 alone the test falls through to the rd700 limits.
                        If lblTOW.Text > 57607 Then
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
                        If lblTOW.Text > 126999.55908289242 Then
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
                Else
                    If rd700.Checked = True Then
                        If RadioButton14.Checked = True Then
                            ' The kg take-off weight of 52,388 from the rd700 example is below
                            ' 60,329 and passes.
                            If lblTOW.Text > 60329 Then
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
                            ' The lb take-off weight of 116,287 from the rd700 example is below
                            ' 133,000.44 and passes.
                            If lblTOW.Text > 133000.4409171076 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                If lblTOW.Text > 70535 Then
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
                                If lblTOW.Text > 155500.4409171076 Then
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
                        Else
                            If rd900.Checked = True Then
                                If RadioButton14.Checked = True Then
                                    If lblTOW.Text > 79017 Then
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
                                    If lblTOW.Text > 174199.73544973545 Then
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
                        End If
                    End If
                End If

                ' Landing-weight limits, paired kg and lb as in the other blocks.
                If rd600.Checked = True Then
                    If RadioButton14.Checked = True Then
                        ' Landing-weight limits follow the same variant order here, so rd600's
                        ' 54,659 applies whenever rd600 is checked.
                        If lblLW.Text > 54659 Then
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
                        If lblLW.Text > 120500.44091710758 Then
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

                Else
                    If rd700.Checked = True Then

                        If RadioButton14.Checked = True Then
                            ' The kg landing weight of 48,196 from the rd700 example is below
                            ' 58,061 and passes.
                            If lblLW.Text > 58061 Then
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
                            ' The lb landing weight of 107,046 from the rd700 example is below
                            ' 128,000.44 and passes.
                            If lblLW.Text > 128000.44091710758 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                If lblLW.Text > 65319 Then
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
                                If lblLW.Text > 144001.32275132276 Then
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
                        Else
                            If rd900.Checked = True Then
                                If RadioButton14.Checked = True Then
                                    If lblLW.Text > 66362 Then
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
                                    If lblLW.Text > 146300.70546737214 Then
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
                        End If
                    End If
                End If
            End If
        End If

        ' The rd800 block has the same steps and rules as the rd600 block, with its own curve
        ' coefficients.
        If rd800.Checked = True Then

            ' Both fields must be non-empty. The level then picks one of the six rd800 bands
            ' below.
            If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                ' The zero-distance case keeps the rd800 constant term (459.7630435) out of the
                ' trip figure.
                If TextBox62.Text = 0 Then
                    ' Text such as "0.0" also takes this path, since the comparison with 0 is
                    ' numeric.
                    txtBASEFuel.Text = 0
                    TextBox32.Text = 0
                Else
                    ' The converted distance becomes the base that the rd800 wind step adjusts.
                    totalmiles = TextBox62.Text

                    ' For d = 500 in this band: 0.0001493·250000 ≈ 37.33, plus 5.0731102·500 ≈
                    ' 2536.56, plus 459.76, gives about 3034.
                    If TextBox61.Text < 290 Then
                        totalfuel = 0.0001493 * (TextBox62.Text ^ 2) + 5.0731102 * TextBox62.Text + 459.7630435
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.0023985·500 + 0.3085749 ≈ 1.5078.
                        TextBox32.Text = 0.0023985 * TextBox62.Text + 0.3085749
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For d = 500: 0.0001767·250000 ≈ 44.18, plus 4.3893241·500 ≈ 2194.66,
                        ' plus 638.90, gives about 2877.7, shown as "2,878".
                        totalfuel = 0.0001767 * (TextBox62.Text ^ 2) + 4.3893241 * TextBox62.Text + 638.8995789
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002232895·500 + 0.188421053 ≈ 1.3049.
                        TextBox32.Text = (0.002232895) * TextBox62.Text + 0.188421053
                    End If
                    ' The same coefficients as the <290 band. Any change must be mirrored there
                    ' and in the wind and alternate copies below.
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001493 * (TextBox62.Text ^ 2) + 5.0731102 * TextBox62.Text + 459.7630435
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023985 * TextBox62.Text + 0.3085749
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For d = 500: 0.0001546·250000 = 38.65, plus 4.8786245·500 ≈ 2439.31,
                        ' plus 508.24, gives about 2986.2, shown as "2,986".
                        totalfuel = 0.0001546 * (TextBox62.Text ^ 2) + 4.8786245 * TextBox62.Text + 508.2381818
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.0023318·500 + 0.3176932 ≈ 1.4836.
                        TextBox32.Text = 0.0023318 * TextBox62.Text + 0.3176932
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For d = 500: 0.0001379·250000 ≈ 34.48, plus 4.7768755·500 ≈ 2388.44,
                        ' plus 517.11, gives about 2940.0, shown as "2,940".
                        totalfuel = 0.0001379 * (TextBox62.Text ^ 2) + 4.7768755 * TextBox62.Text + 517.1129644
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00229464·500 + 0.24673913 ≈ 1.3941.
                        TextBox32.Text = (0.00229464 * TextBox62.Text + 0.24673913)
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For d = 500: 0.0001517·250000 ≈ 37.93, plus 4.5720049·500 ≈ 2286.00,
                        ' plus 578.14, gives about 2902.1, shown as "2,902".
                        totalfuel = 0.0001517 * (TextBox62.Text ^ 2) + 4.5720049 * TextBox62.Text + 578.1383004
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00224793·500 + 0.22669082 ≈ 1.3507.
                        TextBox32.Text = 0.00224793 * TextBox62.Text + 0.22669082
                    End If

                End If
            End If

            ' The wind step reads TextBox32 as set by the rd800 still-air pass just above.
            If (TextBox53.Text <> "") And (ComboBox3.Text <> "") Then
                If (ComboBox3.Text = "H") Then
                    ' For d = 500 in the lowest band with a 40 headwind: 1.5078 × 40 ≈ 60.31, so
                    ' totalmiles becomes 560.31.
                    totalmiles = totalmiles + (TextBox32.Text * TextBox53.Text)
                    ' That 60.31 is shown as "60", which starts the rd800 second pass.
                    TextBox34.Text = (TextBox32.Text * TextBox53.Text).ToString("n0")
                End If
                If (ComboBox3.Text = "T") Then
                    totalmiles = totalmiles - (TextBox32.Text * TextBox53.Text)
                    TextBox34.Text = -((TextBox32.Text * TextBox53.Text).ToString("n0"))
                End If
            End If

            ' Second pass on the corrected distance. The coefficients must match the first pass
            ' for each band.
            If (TextBox34.Text <> "") Then
                ' Cleared so the still-air trip fuel is replaced, not added to.
                totalfuel = 0
                ' The distance field gates the pass, but the curve reads totalmiles, which now
                ' carries the wind correction.
                If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                    If TextBox61.Text < 290 Then
                        ' For 560.31: 0.0001493·313947 ≈ 46.87, plus 5.0731102·560.31 ≈ 2842.51,
                        ' plus 459.76, gives about 3349.2, shown as "3,349".
                        totalfuel = 0.0001493 * (totalmiles ^ 2) + 5.0731102 * totalmiles + 459.7630435
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023985 * totalmiles + 0.3085749
                    End If

                    If TextBox61.Text >= 370 Then
                        ' With a 40 headwind at d = 500, 1.3049 × 40 ≈ 52.19 gives 552.19. Then
                        ' 53.88 + 2423.74 + 638.90 ≈ 3116.5, shown as "3,117".
                        totalfuel = 0.0001767 * (totalmiles ^ 2) + 4.3893241 * totalmiles + 638.8995789
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002232895 * totalmiles + 0.188421053
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001493 * (totalmiles ^ 2) + 5.0731102 * totalmiles + 459.7630435
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023985 * totalmiles + 0.3085749
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' This is the same rd800 310–330 curve as the first pass, evaluated at the
                        ' corrected distance.
                        totalfuel = 0.0001546 * (totalmiles ^ 2) + 4.8786245 * totalmiles + 508.2381818
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.0023318 * totalmiles + 0.3176932
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        totalfuel = 0.0001379 * (totalmiles ^ 2) + 4.7768755 * totalmiles + 517.1129644
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00229464 * totalmiles + 0.24673913
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        totalfuel = 0.0001517 * (totalmiles ^ 2) + 4.5720049 * totalmiles + 578.1383004
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00224793 * totalmiles + 0.22669082
                    End If

                End If

            End If

            ' The rd800 alternate step uses the trip curves and the level in TextBox61.
            If (TextBox57.Text <> "") And (TextBox61.Text <> "") Then
                If TextBox57.Text = 0 Then
                    TextBox48.Text = 0
                Else
                    If TextBox61.Text < 290 Then
                        ' For an alternate of 100: 1.493 + 507.31 + 459.76 ≈ 968.6, shown as
                        ' "969".
                        totalfuel = totalfuel + 0.0001493 * (TextBox57.Text ^ 2) + 5.0731102 * TextBox57.Text + 459.7630435
                        TextBox48.Text = (0.0001493 * (TextBox57.Text ^ 2) + 5.0731102 * TextBox57.Text + 459.7630435).ToString("n0")
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For an alternate of 100: 1.767 + 438.93 + 638.90 ≈ 1079.6, shown as
                        ' "1,080".
                        totalfuel = totalfuel + 0.0001767 * (TextBox57.Text ^ 2) + 4.3893241 * TextBox57.Text + 638.8995789
                        TextBox48.Text = (0.0001767 * (TextBox57.Text ^ 2) + 4.3893241 * TextBox57.Text + 638.8995789).ToString("n0")
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = totalfuel + 0.0001493 * (TextBox57.Text ^ 2) + 5.0731102 * TextBox57.Text + 459.7630435
                        TextBox48.Text = (0.0001493 * (TextBox57.Text ^ 2) + 5.0731102 * TextBox57.Text + 459.7630435).ToString("n0")
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For an alternate of 100: 1.546 + 487.86 + 508.24 ≈ 997.6, shown as
                        ' "998".
                        totalfuel = totalfuel + 0.0001546 * (TextBox57.Text ^ 2) + 4.8786245 * TextBox57.Text + 508.2381818
                        TextBox48.Text = (0.0001546 * (TextBox57.Text ^ 2) + 4.8786245 * TextBox57.Text + 508.2381818).ToString("n0")
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For an alternate of 100: 1.379 + 477.69 + 517.11 ≈ 996.2, shown as
                        ' "996".
                        totalfuel = totalfuel + 0.0001379 * (TextBox57.Text ^ 2) + 4.7768755 * TextBox57.Text + 517.1129644
                        TextBox48.Text = (0.0001379 * (TextBox57.Text ^ 2) + 4.7768755 * TextBox57.Text + 517.1129644).ToString("n0")
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For an alternate of 100: 1.517 + 457.20 + 578.14 ≈ 1036.9, shown as
                        ' "1,037".
                        totalfuel = totalfuel + 0.0001517 * (TextBox57.Text ^ 2) + 4.5720049 * TextBox57.Text + 578.1383004
                        TextBox48.Text = (0.0001517 * (TextBox57.Text ^ 2) + 4.5720049 * TextBox57.Text + 578.1383004).ToString("n0")
                    End If
                End If
            Else
                ' Empty alternate or level inputs show 0 and leave totalfuel unchanged.
                TextBox48.Text = 0
            End If
            ' Holding, taxi and extra fuel use the same rates and conversions as in the other
            ' variant blocks.
            If (TextBox56.Text <> "") Then
                totalfuel = totalfuel + ((TextBox56.Text / 60) * 5000 * 0.4536)
                ' For 40 minutes: 40/60 · 5000 · 0.4536 = 1512, shown as "1,512".
                TextBox41.Text = (((TextBox56.Text / 60) * 5000 * 0.4536)).ToString("n0")
            Else
                TextBox41.Text = 0
            End If
            If (TextBox59.Text <> "") Then
                totalfuel = totalfuel + (TextBox59.Text * 90 * 0.4536)
                ' For 12: 12 · 90 · 0.4536 ≈ 489.89, shown as "490".
                TextBox37.Text = (((TextBox59.Text * 90 * 0.4536))).ToString("n0")
            Else
                TextBox37.Text = 0
            End If
            If (TextBox54.Text <> "") Then
                ' An empty box adds nothing here, and the landing sum treats it as 0 through the
                ' If expression.
                totalfuel = totalfuel + (TextBox54.Text)
            End If

            Label186.Text = totalfuel.ToString("n0")
            ' A total of 9,000 shows as "9.0".
            Label88.Text = (totalfuel / 1000).ToString("f1")

            ' The weight and limit logic is a copy of the rd600 block's. The limit figures must
            ' stay identical across all four copies.
            If lblZFW.Text <> "--,---" Then
                If RadioButton14.Checked = True Then
                    ' With a total of 9,000 and a zero-fuel weight of 50,000, taxi weight is
                    ' "59,000".
                    lblTaxiW.Text = (totalfuel + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 9,000 / 0.4536 ≈ 19,841.3, plus a zero-fuel weight of 110,000, gives
                    ' "129,841".
                    lblTaxiW.Text = ((totalfuel / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' With taxi text "490": 9,000 − 490 + 50,000 gives "58,510".
                    lblTOW.Text = (totalfuel - TextBox37.Text + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 19,841.3 − 1,080.2 + 110,000 ≈ 128,761.0, shown as "128,761".
                    lblTOW.Text = ((totalfuel / 0.4536) - (TextBox37.Text / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' With no extra, holding 1,134 and alternate 969: 50,000 + 0 + 1,134 + 969
                    ' gives "52,103".
                    lblLW.Text = (0 + lblZFW.Text + If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) + TextBox41.Text + TextBox48.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' (0 + 1,134 + 969) / 0.4536 ≈ 4,636.2, plus 110,000, gives "114,636".
                    lblLW.Text = (0 + lblZFW.Text + (If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) / 0.4536) + (TextBox41.Text / 0.4536) + (TextBox48.Text / 0.4536)).ToString("n0")
                End If

                ' The same ±200 window between lblTaxiW and Label178 as in the other blocks.
                If lblTaxiW.Text - Label178.Text > 200 Or lblTaxiW.Text - Label178.Text < -200 Then
                    ' A taxi weight of "59,000" against a Label178 of 58,750 differs by 250 and
                    ' lands here.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL NOT LOADED !!"
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else
                    ' A taxi weight of "59,000" against a Label178 of 59,200 differs by exactly
                    ' 200 and still passes.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse
                End If
                ' Limits are again chosen by the first checked variant in the order rd600, rd700,
                ' rd800, rd900.
                If rd600.Checked = True Then
                    If RadioButton14.Checked = True Then

                        ' Inside the rd800 block the rd600 limits still win whenever rd600 is
                        ' checked.
                        If lblTOW.Text > 57607 Then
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

                        If lblTOW.Text > 126999.55908289242 Then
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

                Else
                    If rd700.Checked = True Then
                        If RadioButton14.Checked = True Then
                            If lblTOW.Text > 60329 Then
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
                            If lblTOW.Text > 133000.4409171076 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                ' The kg take-off weight of 58,510 from the rd800 example is below
                                ' 70,535 and passes.
                                If lblTOW.Text > 70535 Then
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
                                ' The lb take-off weight of 128,761 from the rd800 example is
                                ' below 155,500.44 and passes.
                                If lblTOW.Text > 155500.4409171076 Then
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
                        Else
                            If rd900.Checked = True Then
                                If RadioButton14.Checked = True Then
                                    If lblTOW.Text > 79017 Then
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
                                    If lblTOW.Text > 174199.73544973545 Then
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
                        End If
                    End If
                End If

                ' Landing-weight limits, paired kg and lb as in the other blocks.
                If rd600.Checked = True Then
                    If RadioButton14.Checked = True Then
                        ' The rd600 landing limit applies here first if rd600 is checked,
                        ' whichever block is running.
                        If lblLW.Text > 54659 Then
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
                        If lblLW.Text > 120500.44091710758 Then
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

                Else
                    If rd700.Checked = True Then
                        If RadioButton14.Checked = True Then
                            If lblLW.Text > 58061 Then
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
                            If lblLW.Text > 128000.44091710758 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                ' The kg landing weight of 52,103 from the rd800 example is below
                                ' 65,319 and passes.
                                If lblLW.Text > 65319 Then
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
                                ' The lb landing weight of 114,636 from the rd800 example is below
                                ' 144,001.32 and passes.
                                If lblLW.Text > 144001.32275132276 Then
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
                        Else
                            If rd900.Checked = True Then

                                If RadioButton14.Checked = True Then
                                    If lblLW.Text > 66362 Then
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
                                    If lblLW.Text > 146300.70546737214 Then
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
                        End If
                    End If
                End If
            End If
        End If


        ' The rd900 block has the same steps and rules as the rd600 block, with its own curve
        ' coefficients.
        If rd900.Checked = True Then

            ' Both fields must be non-empty. The level then picks one of the six rd900 bands
            ' below.
            If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                ' The zero-distance case keeps the rd900 constant term (580.608) out of the trip
                ' figure.
                If TextBox62.Text = 0 Then
                    ' Text such as "0.0" also takes this path, because the comparison with 0 is
                    ' numeric.
                    txtBASEFuel.Text = 0
                    TextBox32.Text = 0
                Else
                    ' The converted distance becomes the base that the rd900 wind step adjusts.
                    totalmiles = TextBox62.Text

                    If TextBox61.Text < 290 Then
                        ' For d = 500 in this band: 0.0001769·250000 ≈ 44.23, plus 5.6240778·500 ≈
                        ' 2812.04, plus 580.61, gives about 3437.
                        totalfuel = 0.0001769 * (TextBox62.Text ^ 2) + 5.6240778 * TextBox62.Text + 580.608
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00223891·500 + 0.2835 ≈ 1.4030.
                        TextBox32.Text = (0.00223891 * TextBox62.Text + 0.2835)
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For d = 500: 0.0001589·250000 ≈ 39.73, plus 5.2351282·500 ≈ 2617.56,
                        ' plus 623.7, gives about 3281.0, shown as "3,281".
                        totalfuel = 0.0001589 * (TextBox62.Text ^ 2) + 5.2351282 * TextBox62.Text + 623.7
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00220354·500 + 0.19111111 ≈ 1.2929.
                        TextBox32.Text = (0.00220354 * TextBox62.Text + 0.19111111)
                    End If
                    ' The same coefficients as the <290 band. Any change must be mirrored there
                    ' and in the wind and alternate copies below.
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001769 * (TextBox62.Text ^ 2) + 5.6240778 * TextBox62.Text + 580.608
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = (0.00223891 * TextBox62.Text + 0.2835)
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For d = 500: 0.0001798·250000 = 44.95, plus 5.4607304·500 ≈ 2730.37,
                        ' plus 592.95, gives about 3368.3, shown as "3,368".
                        totalfuel = 0.0001798 * (TextBox62.Text ^ 2) + 5.4607304 * TextBox62.Text + 592.9538087
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00221545·500 + 0.25783333 ≈ 1.3656.
                        TextBox32.Text = 0.00221545 * TextBox62.Text + 0.25783333
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For d = 500: 0.0001866·250000 = 46.65, plus 5.279301·500 ≈ 2639.65, plus
                        ' 658.79, gives about 3345.1, shown as "3,345".
                        totalfuel = 0.0001866 * (TextBox62.Text ^ 2) + 5.279301 * TextBox62.Text + 658.7943158
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.00221184·500 + 0.21929825 ≈ 1.3252.
                        TextBox32.Text = (0.00221184 * TextBox62.Text + 0.21929825)
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For d = 500: 0.0001882·250000 = 47.05, plus 5.1746612·500 ≈ 2587.33,
                        ' plus 666.14, gives about 3300.5, shown as "3,301".
                        totalfuel = 0.0001882 * (TextBox62.Text ^ 2) + 5.1746612 * TextBox62.Text + 666.144
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        ' For d = 500: 0.002212202·500 + 0.194920635 ≈ 1.3010.
                        TextBox32.Text = (0.002212202 * TextBox62.Text + 0.194920635)
                    End If

                End If
            End If

            ' The wind step reads TextBox32 as set by the rd900 still-air pass just above.
            If (TextBox53.Text <> "") And (ComboBox3.Text <> "") Then
                If (ComboBox3.Text = "H") Then
                    totalmiles = totalmiles + (TextBox32.Text * TextBox53.Text)
                    TextBox34.Text = (TextBox32.Text * TextBox53.Text).ToString("n0")
                End If
                If (ComboBox3.Text = "T") Then
                    ' For d = 500 in the lowest band with a 25 tailwind: 1.4030 × 25 ≈ 35.08, so
                    ' totalmiles becomes 464.92.
                    totalmiles = totalmiles - (TextBox32.Text * TextBox53.Text)
                    ' That 35.08 rounds to "35" and is stored as "-35", which starts the rd900
                    ' second pass.
                    TextBox34.Text = -((TextBox32.Text * TextBox53.Text).ToString("n0"))
                End If
            End If

            ' Second pass on the corrected distance. The coefficients must match the first pass
            ' for each band.
            If (TextBox34.Text <> "") Then
                ' Cleared so the still-air trip fuel is replaced, not added to.
                totalfuel = 0
                ' The distance field only gates this pass. The curve below reads the corrected
                ' totalmiles.
                If (TextBox62.Text <> "") And (TextBox61.Text <> "") Then
                    If TextBox61.Text < 290 Then
                        ' For 464.92: 0.0001769·216155 ≈ 38.24, plus 5.6240778·464.92 ≈ 2614.77,
                        ' plus 580.61, gives about 3233.6, shown as "3,234", down from the
                        ' still-air 3,437.
                        totalfuel = 0.0001769 * (totalmiles ^ 2) + 5.6240778 * totalmiles + 580.608
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00223891 * totalmiles + 0.2835
                    End If

                    If TextBox61.Text >= 370 Then
                        ' With a 25 tailwind at d = 500, 1.2929 × 25 ≈ 32.32 gives 467.68. Then
                        ' 34.76 + 2448.36 + 623.7 ≈ 3106.8, shown as "3,107".
                        totalfuel = 0.0001589 * (totalmiles ^ 2) + 5.2351282 * totalmiles + 623.7
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00220354 * totalmiles + 0.19111111
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = 0.0001769 * (totalmiles ^ 2) + 5.6240778 * totalmiles + 580.608
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00223891 * totalmiles + 0.2835
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        totalfuel = 0.0001798 * (totalmiles ^ 2) + 5.4607304 * totalmiles + 592.9538087
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00221545 * totalmiles + 0.25783333
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        totalfuel = 0.0001866 * (totalmiles ^ 2) + 5.279301 * totalmiles + 658.7943158
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.00221184 * totalmiles + 0.21929825
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        totalfuel = 0.0001882 * (totalmiles ^ 2) + 5.1746612 * totalmiles + 666.144
                        txtBASEFuel.Text = totalfuel.ToString("n0")
                        TextBox32.Text = 0.002212202 * totalmiles + 0.194920635
                    End If

                End If

            End If

            ' The rd900 alternate step uses the trip curves and the level in TextBox61.
            If (TextBox57.Text <> "") And (TextBox61.Text <> "") Then
                If TextBox57.Text = 0 Then
                    TextBox48.Text = 0
                Else
                    If TextBox61.Text < 290 Then
                        ' For an alternate of 100: 1.769 + 562.41 + 580.61 ≈ 1144.8, shown as
                        ' "1,145".
                        totalfuel = totalfuel + 0.0001769 * (TextBox57.Text ^ 2) + 5.6240778 * TextBox57.Text + 580.608
                        TextBox48.Text = (0.0001769 * (TextBox57.Text ^ 2) + 5.6240778 * TextBox57.Text + 580.608).ToString("n0")
                    End If

                    If TextBox61.Text >= 370 Then
                        ' For an alternate of 100: 1.589 + 523.51 + 623.7 ≈ 1148.8, shown as
                        ' "1,149".
                        totalfuel = totalfuel + 0.0001589 * (TextBox57.Text ^ 2) + 5.2351282 * TextBox57.Text + 623.7
                        TextBox48.Text = (0.0001589 * (TextBox57.Text ^ 2) + 5.2351282 * TextBox57.Text + 623.7).ToString("n0")
                    End If
                    If TextBox61.Text >= 290 And TextBox61.Text < 310 Then
                        totalfuel = totalfuel + 0.0001769 * (TextBox57.Text ^ 2) + 5.6240778 * TextBox57.Text + 580.608
                        TextBox48.Text = (0.0001769 * (TextBox57.Text ^ 2) + 5.6240778 * TextBox57.Text + 580.608).ToString("n0")
                    End If
                    If TextBox61.Text >= 310 And TextBox61.Text < 330 Then
                        ' For an alternate of 100: 1.798 + 546.07 + 592.95 ≈ 1140.8, shown as
                        ' "1,141".
                        totalfuel = totalfuel + 0.0001798 * (TextBox57.Text ^ 2) + 5.4607304 * TextBox57.Text + 592.9538087
                        TextBox48.Text = (0.0001798 * (TextBox57.Text ^ 2) + 5.4607304 * TextBox57.Text + 592.9538087).ToString("n0")
                    End If
                    If TextBox61.Text >= 330 And TextBox61.Text < 350 Then
                        ' For an alternate of 100: 1.866 + 527.93 + 658.79 ≈ 1188.6, shown as
                        ' "1,189".
                        totalfuel = totalfuel + 0.0001866 * (TextBox57.Text ^ 2) + 5.279301 * TextBox57.Text + 658.7943158
                        TextBox48.Text = (0.0001866 * (TextBox57.Text ^ 2) + 5.279301 * TextBox57.Text + 658.7943158).ToString("n0")
                    End If
                    If TextBox61.Text >= 350 And TextBox61.Text < 370 Then
                        ' For an alternate of 100: 1.882 + 517.47 + 666.14 ≈ 1185.5, shown as
                        ' "1,185".
                        totalfuel = totalfuel + 0.0001882 * (TextBox57.Text ^ 2) + 5.1746612 * TextBox57.Text + 666.144
                        TextBox48.Text = (0.0001882 * (TextBox57.Text ^ 2) + 5.1746612 * TextBox57.Text + 666.144).ToString("n0")
                    End If
                End If
            Else
                TextBox48.Text = 0
            End If
            ' Holding, taxi and extra fuel use the same rates and conversions as in the other
            ' variant blocks.
            If (TextBox56.Text <> "") Then
                totalfuel = totalfuel + ((TextBox56.Text / 60) * 5000 * 0.4536)
                ' For 90 minutes: 1.5 · 5000 · 0.4536 = 3402, shown as "3,402".
                TextBox41.Text = (((TextBox56.Text / 60) * 5000 * 0.4536)).ToString("n0")
            Else
                TextBox41.Text = 0
            End If
            If (TextBox59.Text <> "") Then
                totalfuel = totalfuel + (TextBox59.Text * 90 * 0.4536)
                ' For 20: 20 · 90 · 0.4536 = 816.48, shown as "816".
                TextBox37.Text = (((TextBox59.Text * 90 * 0.4536))).ToString("n0")
            Else
                TextBox37.Text = 0
            End If
            If (TextBox54.Text <> "") Then
                ' The extra amount goes into the total here and into landing weight through
                ' TextBox54 below, so it counts in both.
                totalfuel = totalfuel + (TextBox54.Text)
            End If

            Label186.Text = totalfuel.ToString("n0")
            ' A total of 10,000 shows as "10.0".
            Label88.Text = (totalfuel / 1000).ToString("f1")

            ' The weight and limit logic is a copy of the rd600 block's. The limit figures must
            ' stay identical across all four copies.
            If lblZFW.Text <> "--,---" Then
                If RadioButton14.Checked = True Then
                    ' With a total of 10,000 and a zero-fuel weight of 70,000, taxi weight is
                    ' "80,000".
                    lblTaxiW.Text = (totalfuel + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 10,000 / 0.4536 ≈ 22,045.9, plus a zero-fuel weight of 155,000, gives
                    ' "177,046".
                    lblTaxiW.Text = ((totalfuel / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' With taxi text "816": 10,000 − 816 + 70,000 gives "79,184".
                    lblTOW.Text = (totalfuel - TextBox37.Text + lblZFW.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' 22,045.9 − 1,798.9 + 155,000 ≈ 175,246.9, shown as "175,247".
                    lblTOW.Text = ((totalfuel / 0.4536) - (TextBox37.Text / 0.4536) + lblZFW.Text).ToString("n0")
                End If
                If RadioButton14.Checked = True Then
                    ' With extra 1,000, holding 1,134 and alternate 1,145: 70,000 + 1,000 + 1,134
                    ' + 1,145 gives "73,279".
                    lblLW.Text = (0 + lblZFW.Text + If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) + TextBox41.Text + TextBox48.Text).ToString("n0")
                End If
                If RadioButton15.Checked = True Or RadioButton16.Checked = True Then
                    ' (1,000 + 1,134 + 1,145) / 0.4536 ≈ 7,228.8, plus 155,000, gives "162,229".
                    lblLW.Text = (0 + lblZFW.Text + (If(TextBox54.Text = "", 0, CDbl(TextBox54.Text)) / 0.4536) + (TextBox41.Text / 0.4536) + (TextBox48.Text / 0.4536)).ToString("n0")
                End If

                ' The same ±200 window between lblTaxiW and Label178 as in the other blocks.
                If lblTaxiW.Text - Label178.Text > 200 Or lblTaxiW.Text - Label178.Text < -200 Then
                    ' The TAXIW flag is set on every run with a zero-fuel weight, independent of
                    ' the TOW and LW results below.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL NOT LOADED !!"
                    TAXIW.BackColor = Color.Red
                    TAXIW.ForeColor = Color.Yellow
                Else
                    ' The taxi-weight check does not depend on the variant; only the limits below
                    ' do.
                    TAXIW.Visible = True
                    TAXIW.Text = "FUEL ON-BOARD: CHECKED - OK"
                    TAXIW.BackColor = Color.Black
                    TAXIW.ForeColor = Color.Chartreuse
                End If
                ' Limits are again chosen by the first checked variant in the order rd600, rd700,
                ' rd800, rd900.
                If rd600.Checked = True Then
                    ' Inside the rd900 block the rd600 limits still apply first whenever rd600 is
                    ' checked.
                    If RadioButton14.Checked = True Then
                        If lblTOW.Text > 57607 Then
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
                        If lblTOW.Text > 126999.55908289242 Then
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
                Else
                    If rd700.Checked = True Then
                        If RadioButton14.Checked = True Then
                            If lblTOW.Text > 60329 Then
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
                            If lblTOW.Text > 133000.4409171076 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                If lblTOW.Text > 70535 Then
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
                                If lblTOW.Text > 155500.4409171076 Then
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
                        Else
                            If rd900.Checked = True Then
                                If RadioButton14.Checked = True Then
                                    ' The kg take-off weight of 79,184 from the rd900 example
                                    ' exceeds 79,017, so TOW turns red.
                                    If lblTOW.Text > 79017 Then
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
                                    ' The lb take-off weight of 175,247 from the rd900 example
                                    ' exceeds 174,199.74, so TOW turns red.
                                    If lblTOW.Text > 174199.73544973545 Then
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
                        End If
                    End If
                End If

                ' Landing-weight limits, paired kg and lb as in the other blocks.
                If rd600.Checked = True Then
                    If RadioButton14.Checked = True Then
                        ' The rd600 landing limit is tested first here too, following the fixed
                        ' variant order.
                        If lblLW.Text > 54659 Then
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
                        If lblLW.Text > 120500.44091710758 Then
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

                Else
                    If rd700.Checked = True Then
                        If RadioButton14.Checked = True Then
                            If lblLW.Text > 58061 Then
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
                            If lblLW.Text > 128000.44091710758 Then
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
                    Else
                        If rd800.Checked = True Then
                            If RadioButton14.Checked = True Then
                                If lblLW.Text > 65319 Then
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
                                If lblLW.Text > 144001.32275132276 Then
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
                        Else
                            If rd900.Checked = True Then
                                If RadioButton14.Checked = True Then
                                    ' The kg landing weight of 73,279 from the rd900 example
                                    ' exceeds 66,362, so LW turns red.
                                    If lblLW.Text > 66362 Then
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
                                    ' The lb landing weight of 162,229 from the rd900 example
                                    ' exceeds 146,300.71, so LW turns red.
                                    If lblLW.Text > 146300.70546737214 Then
                                        LW.Visible = True
                                        LW.Text = "LW TOO HIGH !!!"
                                        LW.BackColor = Color.Red
                                        LW.ForeColor = Color.Yellow
                                    Else
                                        ' A landing weight of "146,300" or below reaches this
                                        ' branch and clears any earlier red state.
                                        LW.Visible = True
                                        LW.Text = "CHECKED - OK"
                                        LW.BackColor = Color.Black
                                        LW.ForeColor = Color.Chartreuse
                                    End If

                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

End Class
