' Two button handlers copy the instructor's weather form into the weather fields held on Main and
' mark that a new set is ready. Button37 first checks every numeric text box, then writes the
' fields in order. Along the way it changes feet to meters, changes degrees to units of 65536 per
' full circle (adding magvar to the wind direction), maps each combo label to a numeric code and
' scales QNH by 16. It sets setwxr to 1 as its last step. Button38 reads nothing from the form and
' writes fixed values into uCommand2 and uDynamics2.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Management
Imports ZedGraph
Imports System.Net.Mail
Imports INSTRUCTOR_STATION.flightdata
Imports AviationFormulas
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This builds the whole weather set from the form: one wind layer, one visibility layer, three
    ''' cloud layers, one temperature layer and pressure. Each text box is converted to a number on
    ''' use. Every numeric text box is checked first; if any is not a number, nothing is written
    ''' and setwxr is not raised.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        ' These are exactly the text boxes read further down. The first one that fails IsNumeric
        ' gets the focus, and the handler returns before the hourglass is shown or any field is
        ' touched. Combo boxes are not checked here.
        For Each tb As System.Windows.Forms.Control In New System.Windows.Forms.Control() {txtW2ALT, txtW2SPD, txtW2GUST, txtW2DIR, txtW2VAR, txtV2UP, txtV2LOW, txtC2UP, txtC2LOW, txtC2PBASE, txtC2_1UP, txtC2_1LOW, txtC2_1PBASE, txtC2_2UP, txtC2_2LOW, txtC2_2PBASE, txtT2TEMP, txtP2QNH}
            If Not IsNumeric(tb.Text) Then
                MsgBox("Please enter a number in every numeric field.")
                tb.Focus()
                Exit Sub
            End If
        Next
        ' The handler shows the hourglass but does not hide it again.
        Me.sandclock.Visible = True
        chICAO2.Value = Me.txtICAO.Text
        ' The counter values match what is written below: one wind layer here, three cloud layers
        ' later and one temperature layer.
        nWindsCtr2.Value = 1
        ' Altitudes are typed in feet and stored in meters, so 3000 ft becomes 914.4.
        Wind2.UpperAlt.Value = txtW2ALT.Text * 0.3048
        Wind2.Speed.Value = txtW2SPD.Text
        Wind2.Gust.Value = txtW2GUST.Text
        ' magvar is held in 65536-per-circle units, and this converts it back to degrees. Storing
        ' the result in an Int16 rounds it to a whole degree, so a magvar of 1820 gives
        ' 1820*360/65536 = 9.997, stored as 10.
        Dim dWIND As Int16 = magvar.Value * 360 / 65536
        ' Adding a string to a number makes VB do numeric addition here. The sum is wrapped into
        ' 0–360 by a single add or subtract of 360, so only one turn past either end is corrected.
        If txtW2DIR.Text + dWIND >= 360 Then
            ' For example, 350 typed with a dWIND of 15 gives 365. That wraps to 5 and is stored
            ' as 5*65536/360 = 910.2.
            Wind2.Direction.Value = ((txtW2DIR.Text + dWIND) - 360) * 65536 / 360
        ElseIf txtW2DIR.Text + dWIND < 0 Then
            ' For example, 5 typed with a dWIND of -10 gives -5. That wraps to 355 and is stored
            ' as about 64625.8.
            Wind2.Direction.Value = ((txtW2DIR.Text + dWIND) + 360) * 65536 / 360
        Else
            Wind2.Direction.Value = (txtW2DIR.Text + dWIND) * 65536 / 360
        End If
        Wind2.Turbulence.Value = TrackBar1.Value
        Wind2.Shear.Value = TrackBar2.Value
        ' Variance is scaled to the same 65536-per-circle units but gets no magnetic correction
        ' and no wrap, so 10° becomes 1820.4.
        Wind2.Variance.Value = txtW2VAR.Text * 65536 / 360
        Vis2.UpperAlt.Value = txtV2UP.Text * 0.3048
        Vis2.LowerAlt.Value = txtV2LOW.Text * 0.3048
        ' Each of the 19 slider positions, 0 to 18, picks a fixed range value that grows with the
        ' position. Any other slider value leaves Vis2.Range as it was.
        Select Case (TrackBar3.Value)
            Case 0
                Vis2.Range.Value = 2
            Case 1
                Vis2.Range.Value = 3
            Case 2
                Vis2.Range.Value = 6
            Case 3
                Vis2.Range.Value = 12
            Case 4
                Vis2.Range.Value = 25
            Case 5
                Vis2.Range.Value = 50
            Case 6
                Vis2.Range.Value = 75
            Case 7
                Vis2.Range.Value = 100
            Case 8
                Vis2.Range.Value = 125
            Case 9
                Vis2.Range.Value = 150
            Case 10
                Vis2.Range.Value = 175
            Case 11
                Vis2.Range.Value = 200
            Case 12
                Vis2.Range.Value = 300
            Case 13
                Vis2.Range.Value = 500
            Case 14
                Vis2.Range.Value = 990
            Case 15
                Vis2.Range.Value = 2000
            Case 16
                Vis2.Range.Value = 3000
            Case 17
                Vis2.Range.Value = 4000
            Case 18
                Vis2.Range.Value = 10000
        End Select
        ' Three cloud layers are announced, and all three, Cloud2, Cloud2_1 and Cloud2_2, are
        ' filled below.
        nCloudsCtr2.Value = 3
        Cloud2.UpperAlt.Value = txtC2UP.Text * 0.3048
        Cloud2.LowerAlt.Value = txtC2LOW.Text * 0.3048

        Cloud2.Deviation.Value = 0

        ' Coverage is stored as eighths, from 0 to 8, taken from the fraction in the label. An
        ' item that matches none of the labels leaves the previous coverage in place. The same
        ' rule holds for every combo-based Select Case in this handler.
        Select Case (cbxC2COV.SelectedItem)
            Case "None"
                Cloud2.Coverage.Value = 0
            Case "Few(1/8)"
                Cloud2.Coverage.Value = 1
            Case "Few(2/8)"
                Cloud2.Coverage.Value = 2
            Case "Scattered(3/8)"
                Cloud2.Coverage.Value = 3
            Case "Scattered(4/8)"
                Cloud2.Coverage.Value = 4
            Case "Broken(5/8)"
                Cloud2.Coverage.Value = 5
            Case "Broken(6/8)"
                Cloud2.Coverage.Value = 6
            Case "Broken(7/8)"
                Cloud2.Coverage.Value = 7
            Case "Overcast(8/8)"
                Cloud2.Coverage.Value = 8
        End Select

        ' Only these four types are mapped. Their codes do not follow list order: Stratus is 8,
        ' Cumulus 9 and Thunderstorm 10.
        Select Case (cbxC2TYP.SelectedItem)
            Case "Cirrus"
                Cloud2.Type.Value = 1
            Case "Cumulus"
                Cloud2.Type.Value = 9
            Case "Stratus"
                Cloud2.Type.Value = 8
            Case "Thunderstorm"
                Cloud2.Type.Value = 10
        End Select

        ' Turbulence and icing each take codes 0–4, following the order of their labels.
        Select Case (cbxC2TURB.SelectedItem)
            Case "None"
                Cloud2.Turbulence.Value = 0
            Case "Light"
                Cloud2.Turbulence.Value = 1
            Case "Moderate"
                Cloud2.Turbulence.Value = 2
            Case "Heavy"
                Cloud2.Turbulence.Value = 3
            Case "Severe"
                Cloud2.Turbulence.Value = 4
        End Select

        Select Case (cbxC2ICE.SelectedItem)
            Case "None"
                Cloud2.Icing.Value = 0
            Case "Trace"
                Cloud2.Icing.Value = 1
            Case "Light"
                Cloud2.Icing.Value = 2
            Case "Moderate"
                Cloud2.Icing.Value = 3
            Case "Severe"
                Cloud2.Icing.Value = 4
        End Select

        ' The precipitation base is also typed in feet and stored in meters.
        Cloud2.PrecipBase.Value = txtC2PBASE.Text * 0.3048
        Select Case (cbxC2PTYPE.SelectedItem)
            Case "None"
                Cloud2.PrecipType.Value = 0
            Case "Rain"
                Cloud2.PrecipType.Value = 1
            Case "Snow"
                Cloud2.PrecipType.Value = 2
        End Select

        ' The precipitation rate takes codes 0–5, from None up to Very Heavy.
        Select Case (cbxC2PRATE.SelectedItem)
            Case "None"
                Cloud2.PrecipRate.Value = 0
            Case "Very Light"
                Cloud2.PrecipRate.Value = 1
            Case "Light"
                Cloud2.PrecipRate.Value = 2
            Case "Moderate"
                Cloud2.PrecipRate.Value = 3
            Case "Heavy"
                Cloud2.PrecipRate.Value = 4
            Case "Very Heavy"
                Cloud2.PrecipRate.Value = 5
        End Select

        ' Deviation and top shape are fixed at 0 for every layer and are not taken from the form.
        Cloud2.TopShape.Value = 0

        ' The second cloud layer uses its own controls but the same conversions and label codes as
        ' the first.
        Cloud2_1.UpperAlt.Value = txtC2_1UP.Text * 0.3048
        Cloud2_1.LowerAlt.Value = txtC2_1LOW.Text * 0.3048

        Cloud2_1.Deviation.Value = 0

        Select Case (cbxC2_1COV.SelectedItem)
            Case "None"
                Cloud2_1.Coverage.Value = 0
            Case "Few(1/8)"
                Cloud2_1.Coverage.Value = 1
            Case "Few(2/8)"
                Cloud2_1.Coverage.Value = 2
            Case "Scattered(3/8)"
                Cloud2_1.Coverage.Value = 3
            Case "Scattered(4/8)"
                Cloud2_1.Coverage.Value = 4
            Case "Broken(5/8)"
                Cloud2_1.Coverage.Value = 5
            Case "Broken(6/8)"
                Cloud2_1.Coverage.Value = 6
            Case "Broken(7/8)"
                Cloud2_1.Coverage.Value = 7
            Case "Overcast(8/8)"
                Cloud2_1.Coverage.Value = 8
        End Select

        Select Case (cbxC2_1TYP.SelectedItem)
            Case "Cirrus"
                Cloud2_1.Type.Value = 1
            Case "Cumulus"
                Cloud2_1.Type.Value = 9
            Case "Stratus"
                Cloud2_1.Type.Value = 8
            Case "Thunderstorm"
                Cloud2_1.Type.Value = 10
        End Select

        Select Case (cbxC2_1TURB.SelectedItem)
            Case "None"
                Cloud2_1.Turbulence.Value = 0
            Case "Light"
                Cloud2_1.Turbulence.Value = 1
            Case "Moderate"
                Cloud2_1.Turbulence.Value = 2
            Case "Heavy"
                Cloud2_1.Turbulence.Value = 3
            Case "Severe"
                Cloud2_1.Turbulence.Value = 4
        End Select

        Select Case (cbxC2_1ICE.SelectedItem)
            Case "None"
                Cloud2_1.Icing.Value = 0
            Case "Trace"
                Cloud2_1.Icing.Value = 1
            Case "Light"
                Cloud2_1.Icing.Value = 2
            Case "Moderate"
                Cloud2_1.Icing.Value = 3
            Case "Severe"
                Cloud2_1.Icing.Value = 4
        End Select

        Cloud2_1.PrecipBase.Value = txtC2_1PBASE.Text * 0.3048
        Select Case (cbxC2_1PTYPE.SelectedItem)
            Case "None"
                Cloud2_1.PrecipType.Value = 0
            Case "Rain"
                Cloud2_1.PrecipType.Value = 1
            Case "Snow"
                Cloud2_1.PrecipType.Value = 2
        End Select

        Select Case (cbxC2_1PRATE.SelectedItem)
            Case "None"
                Cloud2_1.PrecipRate.Value = 0
            Case "Very Light"
                Cloud2_1.PrecipRate.Value = 1
            Case "Light"
                Cloud2_1.PrecipRate.Value = 2
            Case "Moderate"
                Cloud2_1.PrecipRate.Value = 3
            Case "Heavy"
                Cloud2_1.PrecipRate.Value = 4
            Case "Very Heavy"
                Cloud2_1.PrecipRate.Value = 5
        End Select

        Cloud2_1.TopShape.Value = 0
        ' The third cloud layer repeats the same mapping with the C2_2 controls.
        Cloud2_2.UpperAlt.Value = txtC2_2UP.Text * 0.3048
        Cloud2_2.LowerAlt.Value = txtC2_2LOW.Text * 0.3048

        Cloud2_2.Deviation.Value = 0

        Select Case (cbxC2_2COV.SelectedItem)
            Case "None"
                Cloud2_2.Coverage.Value = 0
            Case "Few(1/8)"
                Cloud2_2.Coverage.Value = 1
            Case "Few(2/8)"
                Cloud2_2.Coverage.Value = 2
            Case "Scattered(3/8)"
                Cloud2_2.Coverage.Value = 3
            Case "Scattered(4/8)"
                Cloud2_2.Coverage.Value = 4
            Case "Broken(5/8)"
                Cloud2_2.Coverage.Value = 5
            Case "Broken(6/8)"
                Cloud2_2.Coverage.Value = 6
            Case "Broken(7/8)"
                Cloud2_2.Coverage.Value = 7
            Case "Overcast(8/8)"
                Cloud2_2.Coverage.Value = 8
        End Select

        Select Case (cbxC2_2TYP.SelectedItem)
            Case "Cirrus"
                Cloud2_2.Type.Value = 1
            Case "Cumulus"
                Cloud2_2.Type.Value = 9
            Case "Stratus"
                Cloud2_2.Type.Value = 8
            Case "Thunderstorm"
                Cloud2_2.Type.Value = 10
        End Select

        Select Case (cbxC2_2TURB.SelectedItem)
            Case "None"
                Cloud2_2.Turbulence.Value = 0
            Case "Light"
                Cloud2_2.Turbulence.Value = 1
            Case "Moderate"
                Cloud2_2.Turbulence.Value = 2
            Case "Heavy"
                Cloud2_2.Turbulence.Value = 3
            Case "Severe"
                Cloud2_2.Turbulence.Value = 4
        End Select

        Select Case (cbxC2_2ICE.SelectedItem)
            Case "None"
                Cloud2_2.Icing.Value = 0
            Case "Trace"
                Cloud2_2.Icing.Value = 1
            Case "Light"
                Cloud2_2.Icing.Value = 2
            Case "Moderate"
                Cloud2_2.Icing.Value = 3
            Case "Severe"
                Cloud2_2.Icing.Value = 4
        End Select

        Cloud2_2.PrecipBase.Value = txtC2_2PBASE.Text * 0.3048
        Select Case (cbxC2_2PTYPE.SelectedItem)
            Case "None"
                Cloud2_2.PrecipType.Value = 0
            Case "Rain"
                Cloud2_2.PrecipType.Value = 1
            Case "Snow"
                Cloud2_2.PrecipType.Value = 2
        End Select

        Select Case (cbxC2_2PRATE.SelectedItem)
            Case "None"
                Cloud2_2.PrecipRate.Value = 0
            Case "Very Light"
                Cloud2_2.PrecipRate.Value = 1
            Case "Light"
                Cloud2_2.PrecipRate.Value = 2
            Case "Moderate"
                Cloud2_2.PrecipRate.Value = 3
            Case "Heavy"
                Cloud2_2.PrecipRate.Value = 4
            Case "Very Heavy"
                Cloud2_2.PrecipRate.Value = 5
        End Select

        Cloud2_2.TopShape.Value = 0
        nTempCtr2.Value = 1
        ' Only the day temperature comes from the form. Altitude, day-night variation and dew
        ' point are fixed at 0.
        Temp2.Alt.Value = 0
        Temp2.Day.Value = txtT2TEMP.Text
        Temp2.DayNightVar.Value = 0
        Temp2.DewPoint.Value = 0
        ' QNH is scaled by 16 before it is stored, so 1013 becomes 16208.
        Press2.Pressure.Value = txtP2QNH.Text * 16
        Press2.Drift.Value = 0
        ' This is set only after every field above has been written, so within this handler the
        ' flag is never raised on a half-built set. It is also never raised when validation fails.
        setwxr = 1

    End Sub

    ''' <summary>
    ''' Writes a fixed 3 to uCommand2 and 0 to uDynamics2. It reads no form input and does not look
    ''' at setwxr.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        uCommand2.Value = 3
        uDynamics2.Value = 0
    End Sub

End Class
