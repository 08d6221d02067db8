' Converts fuel amounts typed for five tanks (left outer, left inner, center, right inner, right
' outer) into scaled integer fill values and stores them in each tank's Value. When autosituation
' is positive, all five are written straight from the input boxes using the kilogram formula.
' Otherwise the user must confirm, and each tank is then processed in turn in the unit chosen by
' RadioButton14, RadioButton15 or neither. A tank's capacity in the chosen unit is derived from
' its cap control's Value and fuelweight.Value, and is used both to reject overfills and as the
' divisor that turns the amount into a fraction. That fraction is multiplied by 128 × 2^16 = 2^23,
' so a full tank stores 8,388,608.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "BASIC-OPERATIONS"

    ''' <summary>
    ''' Each tank is handled on its own. A rejected or skipped tank keeps its previous Value and
    ''' does not stop the tanks after it, so one click can raise several error boxes.
    ''' </summary>
    Private Sub Button40_Click(sender As System.Object, e As System.EventArgs) Handles Button40.Click
        ' The automatic path shows no dialog and runs no IsNumeric, zero-capacity or overfill
        ' check. Every input box is read with CDbl, so text it cannot convert throws out of this
        ' handler, and the tanks after that point are not written.
        If autosituation > 0 Then
            ' Capacity in kg is cap × fuelweight / 256 × 0.4536. With capleftoutfuel.Value 2560
            ' and fuelweight.Value 256, that gives 2560 lbs × 0.4536 = 1161.216 kg. An input of
            ' 580.608 is a fraction of 0.5, and 0.5 × 128 × 65536 stores 4,194,304.
            leftoutfuel.Value = CType((CDbl(txtOUTLinput.Text) / ((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
            leftfuel.Value = CType((CDbl(txtINLinput.Text) / ((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
            ctrfuel.Value = CType((CDbl(txtCTRinput.Text) / ((capctrfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
            rightfuel.Value = CType((CDbl(txtINRinput.Text) / ((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
            rightoutfuel.Value = CType((CDbl(txtOUTRinput.Text) / ((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
        Else
            ' MessageBoxDefaultButton.Button2 makes Cancel the default, so pressing Enter skips
            ' all loading. Only OK continues into the per-tank blocks.
            If (MessageBox.Show("You are about to Load/Unload the Fuel of the Aircraft. Please confirm.", "Confirm LOAD/UNLOAD operation", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK) Then
                'KG,lbs,Galonia
                'OtherUnits for LeftWingOuter and Input in LeftWingOuter fuel cell
                If IsNumeric(txtOUTLinput.Text) And (txtOUTLcap.Text <> "0") Then
                    ' The unit radio buttons are read again for every tank: RadioButton14 selects
                    ' kilograms, RadioButton15 pounds, and any other state falls through to
                    ' gallons. The enclosing If has already skipped tanks whose amount is not
                    ' numeric or whose cap box reads exactly "0"; a box reading "0.0" is not
                    ' skipped by that string test.
                    If (RadioButton14.Checked = True) Then
                        ' The overfill test uses the computed capacity, while the message quotes
                        ' txtOUTLcap.Text. An amount equal to capacity passes the test and stores
                        ' exactly 8,388,608.
                        If (CDbl(txtOUTLinput.Text) > ((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) Then
                            MessageBox.Show("The maximum capacity of the Left Wing Outer tank is " + txtOUTLcap.Text + " kg. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            ' CType rounds the Double to the nearest Integer, sending halves to
                            ' the even neighbour, so the stored value can differ from the exact
                            ' product by up to 0.5.
                            leftoutfuel.Value = CType((CDbl(txtOUTLinput.Text) / ((capleftoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
                        End If
                    ElseIf (RadioButton15.Checked = True) Then
                        ' Pounds are the base unit: capacity is cap × fuelweight / 256 with no
                        ' conversion factor. For cap 2560 and fuelweight 256, an input of 640 lbs
                        ' gives 640 / 2560 = 0.25, which stores 2,097,152.
                        If (CDbl(txtOUTLinput.Text) > ((capleftoutfuel.Value * fuelweight.Value) / 256)) Then
                            MessageBox.Show("The maximum capacity of the Left Wing Outer tank is " + txtOUTLcap.Text + " lbs. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            leftoutfuel.Value = CType((CDbl(txtOUTLinput.Text) / ((capleftoutfuel.Value * fuelweight.Value) / 256)) * 128 * (2 ^ 16), Integer)
                        End If
                    Else
                        ' Only the gallon branches are inside Try. A non-numeric divisor here
                        ' leaves this tank unchanged without a message, as a non-numeric amount
                        ' does in every unit, and the next tanks are still processed.
                        Try
                            ' Gallon capacity divides the pound capacity by the number in
                            ' TextBox55. With 2560 lbs and TextBox55 reading 6.4, capacity is 400
                            ' gal, so 100 gal is 0.25 of the tank and stores 2,097,152.
                            If (CDbl(txtOUTLinput.Text) > ((capleftoutfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) Then
                                MessageBox.Show("The maximum capacity of the Left Wing Outer tank is " + txtOUTLcap.Text + " gal. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Else
                                leftoutfuel.Value = CType((CDbl(txtOUTLinput.Text) / ((capleftoutfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) * 128 * (2 ^ 16), Integer)
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If


                'KG,lbs,Galonia
                'OtherUnits for LeftWingInner and Input in LeftWingInner fuel cell
                If IsNumeric(txtINLinput.Text) And (txtINLcap.Text <> "0") Then
                    ' Same three-unit scheme as the left outer tank, driven by txtINLinput and
                    ' capleftfuel and written to leftfuel. The kg, lbs and gal capacity formulas
                    ' must stay identical to the other tanks' blocks, or the same fraction would
                    ' store different values per tank.
                    If (RadioButton14.Checked = True) Then
                        If (CDbl(txtINLinput.Text) > ((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536)) Then
                            MessageBox.Show("The maximum capacity of the Left Wing Inner tank is " + txtINLcap.Text + " kg. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            leftfuel.Value = CType((CDbl(txtINLinput.Text) / ((capleftfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
                        End If
                    ElseIf (RadioButton15.Checked = True) Then
                        If (CDbl(txtINLinput.Text) > ((capleftfuel.Value * fuelweight.Value) / 256)) Then
                            MessageBox.Show("The maximum capacity of the Left Wing Inner tank is " + txtINLcap.Text + " lbs. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            leftfuel.Value = CType((CDbl(txtINLinput.Text) / ((capleftfuel.Value * fuelweight.Value) / 256)) * 128 * (2 ^ 16), Integer)
                        End If
                    Else
                        Try
                            If (CDbl(txtINLinput.Text) > ((capleftfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) Then
                                MessageBox.Show("The maximum capacity of the Left Wing Inner tank is " + txtINLcap.Text + " gal. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Else
                                leftfuel.Value = CType((CDbl(txtINLinput.Text) / ((capleftfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) * 128 * (2 ^ 16), Integer)
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If
                'KG,lbs,Galonia
                'OtherUnits for Center and Input in Center fuel cell
                If IsNumeric(txtCTRinput.Text) And (txtCTRcap.Text <> "0") Then
                    ' Center tank block, using txtCTRinput, capctrfuel and ctrfuel. Its overfill
                    ' messages quote txtCTRcap.Text, so that box is what the user sees as the
                    ' limit, even though the comparison uses the computed capacity.
                    If (RadioButton14.Checked = True) Then
                        If (CDbl(txtCTRinput.Text) > ((capctrfuel.Value * fuelweight.Value) / 256 * 0.4536)) Then
                            MessageBox.Show("The maximum capacity of the Center tank is " + txtCTRcap.Text + " kg. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            ctrfuel.Value = CType((CDbl(txtCTRinput.Text) / ((capctrfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
                        End If
                    ElseIf (RadioButton15.Checked = True) Then
                        If (CDbl(txtCTRinput.Text) > ((capctrfuel.Value * fuelweight.Value) / 256)) Then
                            MessageBox.Show("The maximum capacity of the Center tank is " + txtCTRcap.Text + " lbs. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            ctrfuel.Value = CType((CDbl(txtCTRinput.Text) / ((capctrfuel.Value * fuelweight.Value) / 256)) * 128 * (2 ^ 16), Integer)
                        End If
                    Else
                        Try
                            If (CDbl(txtCTRinput.Text) > ((capctrfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) Then
                                MessageBox.Show("The maximum capacity of the Center tank is " + txtCTRcap.Text + " gal. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Else
                                ctrfuel.Value = CType((CDbl(txtCTRinput.Text) / ((capctrfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) * 128 * (2 ^ 16), Integer)
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If
                'Right
                'KG,lbs,Galonia
                'OtherUnits for RightWingInner and Input in RightWingInner fuel cell
                If IsNumeric(txtINRinput.Text) And (txtINRcap.Text <> "0") Then
                    ' Right inner tank block, using txtINRinput, caprightfuel and rightfuel. It
                    ' runs regardless of whether any left or center tank was rejected above.
                    If (RadioButton14.Checked = True) Then
                        If (CDbl(txtINRinput.Text) > ((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536)) Then
                            MessageBox.Show("The maximum capacity of the Right Wing Inner tank is " + txtINRcap.Text + " kg. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            rightfuel.Value = CType((CDbl(txtINRinput.Text) / ((caprightfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
                        End If
                    ElseIf (RadioButton15.Checked = True) Then
                        If (CDbl(txtINRinput.Text) > ((caprightfuel.Value * fuelweight.Value) / 256)) Then
                            MessageBox.Show("The maximum capacity of the Right Wing Inner tank is " + txtINRcap.Text + " lbs. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            rightfuel.Value = CType((CDbl(txtINRinput.Text) / ((caprightfuel.Value * fuelweight.Value) / 256)) * 128 * (2 ^ 16), Integer)
                        End If
                    Else
                        Try
                            If (CDbl(txtINRinput.Text) > ((caprightfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) Then
                                MessageBox.Show("The maximum capacity of the Right Wing Inner tank is " + txtINRcap.Text + " gal. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Else
                                rightfuel.Value = CType((CDbl(txtINRinput.Text) / ((caprightfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) * 128 * (2 ^ 16), Integer)
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If

                'KG,lbs,Galonia
                'OtherUnits for RightWingOuter and Input in RightWingOuter fuel cell
                If IsNumeric(txtOUTRinput.Text) And (txtOUTRcap.Text <> "0") Then
                    ' Right outer tank is the last one handled. After this block the handler
                    ' returns without a summary, so the only feedback is the error boxes raised
                    ' for rejected tanks.
                    If (RadioButton14.Checked = True) Then
                        If (CDbl(txtOUTRinput.Text) > ((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) Then
                            MessageBox.Show("The maximum capacity of the Right Wing Outer tank is " + txtOUTRcap.Text + " kg. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            rightoutfuel.Value = CType((CDbl(txtOUTRinput.Text) / ((caprightoutfuel.Value * fuelweight.Value) / 256 * 0.4536)) * 128 * (2 ^ 16), Integer)
                        End If
                    ElseIf (RadioButton15.Checked = True) Then
                        If (CDbl(txtOUTRinput.Text) > ((caprightoutfuel.Value * fuelweight.Value) / 256)) Then
                            MessageBox.Show("The maximum capacity of the Right Wing Outer tank is " + txtOUTRcap.Text + " lbs. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Else
                            rightoutfuel.Value = CType((CDbl(txtOUTRinput.Text) / ((caprightoutfuel.Value * fuelweight.Value) / 256)) * 128 * (2 ^ 16), Integer)
                        End If
                    Else
                        Try
                            If (CDbl(txtOUTRinput.Text) > ((caprightoutfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) Then
                                MessageBox.Show("The maximum capacity of the Right Wing Outer tank is " + txtOUTRcap.Text + " gal. Please do not overfill.", "Incorrect value", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            Else
                                ' A conversion failure in this last gallon block is caught like
                                ' the others. The click can therefore end with earlier tanks
                                ' updated and this one left unchanged, with no message shown.
                                rightoutfuel.Value = CType((CDbl(txtOUTRinput.Text) / ((caprightoutfuel.Value * fuelweight.Value) / 256 / CDbl(TextBox55.Text))) * 128 * (2 ^ 16), Integer)
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If


            End If
        End If

    End Sub

#End Region
End Class
