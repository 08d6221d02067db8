' Shows the simulator's current weather on the form and steps through short timed sequences that
' write weather command values. Timer3_Tick does both jobs on each tick: it advances whichever of
' the setwxr, firsttimeWXR and dynamics flags is 1 using the shared counter h, then refreshes the
' weather text boxes only when ulTimeStamp0 differs from the value stored in timecheck. The other
' handlers fill txtW2DIR from the trackbar or from the heading, copy the clock into the simulator
' time offsets, and switch the visible panels between the A320 layout and the 737/general layout.
Imports GodComm
Imports FSUIPC
Imports InTheHand.Net.Sockets
Imports InTheHand.Net
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports fslib.NET
Imports fslib.NET.enumerations
Imports GKELib
Imports System.Management
Imports iStation.MAGIC_SKYSim6
Imports System.Data.OleDb
Imports vatsys_Wrapper
Imports System.Media

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the ulTimeStamp0 value seen on the previous tick, so the readout is rebuilt only when
    ''' that stamp has changed.
    ''' </summary>
    Dim timecheck As Integer
    ''' <summary>
    ''' When 1, Timer3_Tick writes 1 to uCommand2 on the second tick it counts and then clears this
    ''' flag.
    ''' </summary>
    Dim setwxr As Integer
    ''' <summary>
    ''' Tick counter shared by all three timed sequences in Timer3_Tick; each active flag adds one
    ''' per tick, and the sequence that reaches its target resets it to 0.
    ''' </summary>
    Private h As Integer
    ''' <summary>
    ''' When 1, Timer3_Tick writes 0 to uDynamics2 on every tick and writes 4 to uCommand2 on the
    ''' third, then enables Button37 and Button38.
    ''' </summary>
    Dim firsttimeWXR As Integer
    ''' <summary>
    ''' When 1, Timer3_Tick writes 4 to uCommand2 on the third tick and then clears this flag.
    ''' </summary>
    Dim dynamics As Integer


#Region "WEATHER"



#End Region

    Private WithEvents txtT1DEW As TextBox
    Private WithEvents txtT1DAY As TextBox
    Private WithEvents txtP1QNH As TextBox
    Private WithEvents txtW1VARIANCE As TextBox
    Private WithEvents txtW1SHEAR As TextBox
    Private WithEvents txtW1TURB As TextBox
    Private WithEvents txtW1DIR As TextBox
    Private WithEvents txtW1GUST As TextBox
    Private WithEvents txtW1SPD As TextBox
    Private WithEvents txtW1UPALT As TextBox
    Private WithEvents txtC1PBASE As TextBox
    Private WithEvents txtC1PTYPE As TextBox
    Private WithEvents txtC1ICE As TextBox
    Private WithEvents txtC1TURB As TextBox
    Private WithEvents txtC1TYPE As TextBox
    Private WithEvents txtC1COV As TextBox
    Private WithEvents txtV1LOW As TextBox
    Private WithEvents txtC1LOW As TextBox
    Private WithEvents txtV1UP As TextBox
    Private WithEvents txtC1PRATE As TextBox
    Private WithEvents txtV1RANGE As TextBox
    Private WithEvents txtD1DYN As TextBox
    Friend WithEvents Button37 As Button
    Friend WithEvents Button38 As Button
    Friend WithEvents sandclock As PictureBox
    Friend WithEvents pbGENERAL As PictureBox
    Friend WithEvents pbB737 As PictureBox
    Friend WithEvents gbxMCP As GroupBox
    Public WithEvents txtMHDG As TextBox

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick

        ' This local shadows the magvar field, so the field is reached through Me.magvar below.
        Dim magvar As Short
        If setwxr = 1 Then
            h += 1
            ' The sand clock is hidden only when this sequence ends, so it stays visible for one
            ' tick after being shown.
            If h = 2 Then
                uCommand2.Value = 1
                Me.ToolStripStatusLabel2.Text = "WXR Set Successful"
                h = 0
                setwxr = 0
                Me.sandclock.Visible = False
            End If
        End If

        If firsttimeWXR = 1 Then
            Me.sandclock.Visible = True
            h += 1
            ' Rewritten on each tick of the sequence, not only once.
            uDynamics2.Value = 0
            If h = 3 Then
                uCommand2.Value = 4
                Me.ToolStripStatusLabel2.Text = "WXR Engine ON"
                Me.Button37.Enabled = True
                Me.Button38.Enabled = True
                h = 0
                firsttimeWXR = 0
                Me.sandclock.Visible = False
            End If
        End If

        If dynamics = 1 Then
            Me.sandclock.Visible = True
            h += 1

            If h = 3 Then
                uCommand2.Value = 4
                Me.ToolStripStatusLabel2.Text = "Dynamic WXR disabled"
                h = 0
                dynamics = 0
                Me.sandclock.Visible = False
            End If
        End If

        ' The text boxes are left untouched until the weather timestamp changes.
        If timecheck <> ulTimeStamp0.Value Then

            ' These Select blocks have no Case Else, so a value outside the listed cases leaves
            ' the previous text in place.
            Select Case uDynamics0.Value
                Case 0
                    txtD1DYN.Text = "None"
                Case 1
                    txtD1DYN.Text = "Mild"
                Case 2
                    txtD1DYN.Text = "Medium"
                Case 3
                    txtD1DYN.Text = "High"
                Case 4
                    txtD1DYN.Text = "Extreme"
            End Select


            txtT1DAY.Text = Temp0.Day.Value
            txtT1DEW.Text = Temp0.DewPoint.Value
            ' Pressure is read in sixteenths, e.g. 16208 / 16 = 1013.
            txtP1QNH.Text = (Press0.Pressure.Value / 16).ToString("f0")

            ' Multiplying by 0.0295333727 converts the 1013 value above to 29.92 (millibars to
            ' inches of mercury).
            Me.TextBox91.Text = (Press0.Pressure.Value / 16 * 0.0295333727).ToString("f2")
            ' Dividing by 0.3048 converts metres to feet, e.g. 3048 gives 10,000.
            txtW1UPALT.Text = (Wind0.UpperAlt.Value / 0.3048).ToString("n0")
            txtW1SPD.Text = Wind0.Speed.Value
            txtW1GUST.Text = Wind0.Gust.Value

            ' Turns the 16-bit angle into degrees, using Decimal arithmetic and rounding to the
            ' nearest whole number, e.g. -1820 * 360 / 65536 = -9.997, which becomes -10.
            magvar = Convert.ToInt16(New Decimal(Me.magvar.Value) * New Decimal(360) / New Decimal(&H10000))
            ' With Direction 32768 (180°) and magvar -10, the result is 180 - (-10) = 190.
            txtW1DIR.Text = ((Wind0.Direction.Value / 65536 * 360) - magvar).ToString("f0")

            ' The text is converted back to a number for these comparisons; 360 itself is kept,
            ' and only values above 360 or below 0 are wrapped.
            If txtW1DIR.Text > 360 Then
                txtW1DIR.Text = txtW1DIR.Text - 360
            ElseIf txtW1DIR.Text < 0 Then
                txtW1DIR.Text = txtW1DIR.Text + 360
            End If

            Select Case Wind0.Turbulence.Value
                Case 0
                    txtW1TURB.Text = "None"
                Case 1
                    txtW1TURB.Text = "Light"
                Case 2
                    txtW1TURB.Text = "Moderate"
                Case 3
                    txtW1TURB.Text = "Heavy"
                Case 4
                    txtW1TURB.Text = "Severe"
            End Select

            Select Case Wind0.Shear.Value
                Case 0
                    txtW1SHEAR.Text = "Gradual"
                Case 1
                    txtW1SHEAR.Text = "Moderate"
                Case 2
                    txtW1SHEAR.Text = "Steep"
                Case 3
                    txtW1SHEAR.Text = "Sharp"
            End Select

            ' Variance uses the same 65536-per-circle scale as the direction, e.g. 8192 gives 45.
            txtW1VARIANCE.Text = (Wind0.Variance.Value / 65536 * 360).ToString("f0")
            txtC1UP.Text = (Cloud0.UpperAlt.Value / 0.3048).ToString("n0")
            txtC1LOW.Text = (Cloud0.LowerAlt.Value / 0.3048).ToString("n0")

            Select Case Cloud0.Coverage.Value
                Case 0
                    txtC1COV.Text = "None"
                Case 1
                    txtC1COV.Text = "Few(1/8)"
                Case 2
                    txtC1COV.Text = "Few(2/8)"
                Case 3
                    txtC1COV.Text = "Scattered(3/8)"
                Case 4
                    txtC1COV.Text = "Scattered(4/8)"
                Case 5
                    txtC1COV.Text = "Broken(5/8)"
                Case 6
                    txtC1COV.Text = "Broken(6/8)"
                Case 7
                    txtC1COV.Text = "Broken(7/8)"
                Case 8
                    txtC1COV.Text = "Overcast(8/8)"
            End Select

            ' The stored type is one higher than these cases, so raw 1, 8, 9 and 10 give Cirrus,
            ' Stratus, Cumulus and Thunderstorm; every other value shows "-".
            Select Case (Cloud0.Type.Value - 1)
                Case 0
                    txtC1TYPE.Text = "Cirrus"
                Case 8
                    txtC1TYPE.Text = "Cumulus"
                Case 7
                    txtC1TYPE.Text = "Stratus"
                Case 9
                    txtC1TYPE.Text = "Thunderstorm"
                Case Else
                    txtC1TYPE.Text = "-"
            End Select

            Select Case (Cloud0.Turbulence.Value)
                Case 0
                    txtC1TURB.Text = "None"
                Case 1
                    txtC1TURB.Text = "Light"
                Case 2
                    txtC1TURB.Text = "Moderate"
                Case 3
                    txtC1TURB.Text = "Heavy"
                Case 4
                    txtC1TURB.Text = "Severe"
            End Select

            Select Case (Cloud0.Icing.Value)
                Case 0
                    txtC1ICE.Text = "None"
                Case 1
                    txtC1ICE.Text = "Trace"
                Case 2
                    txtC1ICE.Text = "Light"
                Case 3
                    txtC1ICE.Text = "Moderate"
                Case 4
                    txtC1ICE.Text = "Severe"
            End Select

            txtC1PBASE.Text = (Cloud0.PrecipBase.Value / 0.3048).ToString("n0")

            Select Case (Cloud0.PrecipType.Value)
                Case 0
                    txtC1PTYPE.Text = "None"
                Case 1
                    txtC1PTYPE.Text = "Rain"
                Case 2
                    txtC1PTYPE.Text = "Snow"
            End Select

            Select Case (Cloud0.PrecipRate.Value)
                Case 0
                    txtC1PRATE.Text = "None"
                Case 1
                    txtC1PRATE.Text = "Very Light"
                Case 2
                    txtC1PRATE.Text = "Light"
                Case 3
                    txtC1PRATE.Text = "Moderate"
                Case 4
                    txtC1PRATE.Text = "Heavy"
                Case 5
                    txtC1PRATE.Text = "Very Heavy"
            End Select

            txtV1UP.Text = (Vis0.UpperAlt.Value / 0.3048).ToString("n0")
            txtV1LOW.Text = (Vis0.LowerAlt.Value / 0.3048).ToString("n0")
            ' Range is stored in hundredths, e.g. 1000 shows 10.00.
            txtV1RANGE.Text = (Vis0.Range.Value / 100).ToString("f2")
        End If

        ' Updated on every tick, including ticks where nothing was redrawn.
        timecheck = ulTimeStamp0.Value

    End Sub

    ''' <summary>
    ''' Each trackbar step is ten degrees, so position n writes n * 10 (position 7 gives 70);
    ''' positions outside 0 to 35 leave the text as it was.
    ''' </summary>
    Private Sub TrackBar5_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar5.Scroll

        Select Case Me.TrackBar5.Value
            Case 0
                txtW2DIR.Text = 0
            Case 1
                txtW2DIR.Text = 10
            Case 2
                txtW2DIR.Text = 20
            Case 3
                txtW2DIR.Text = 30
            Case 4
                txtW2DIR.Text = 40
            Case 5
                txtW2DIR.Text = 50
            Case 6
                txtW2DIR.Text = 60
            Case 7
                txtW2DIR.Text = 70
            Case 8
                txtW2DIR.Text = 80
            Case 9
                txtW2DIR.Text = 90
            Case 10
                txtW2DIR.Text = 100
            Case 11
                txtW2DIR.Text = 110
            Case 12
                txtW2DIR.Text = 120
            Case 13
                txtW2DIR.Text = 130
            Case 14
                txtW2DIR.Text = 140
            Case 15
                txtW2DIR.Text = 150
            Case 16
                txtW2DIR.Text = 160
            Case 17
                txtW2DIR.Text = 170
            Case 18
                txtW2DIR.Text = 180
            Case 19
                txtW2DIR.Text = 190
            Case 20
                txtW2DIR.Text = 200
            Case 21
                txtW2DIR.Text = 210
            Case 22
                txtW2DIR.Text = 220
            Case 23
                txtW2DIR.Text = 230
            Case 24
                txtW2DIR.Text = 240
            Case 25
                txtW2DIR.Text = 250
            Case 26
                txtW2DIR.Text = 260
            Case 27
                txtW2DIR.Text = 270
            Case 28
                txtW2DIR.Text = 280
            Case 29
                txtW2DIR.Text = 290
            Case 30
                txtW2DIR.Text = 300
            Case 31
                txtW2DIR.Text = 310
            Case 32
                txtW2DIR.Text = 320
            Case 33
                txtW2DIR.Text = 330
            Case 34
                txtW2DIR.Text = 340
            Case 35
                txtW2DIR.Text = 350
        End Select

    End Sub

    ''' <summary>
    ''' Each click alternates the side: with "LEFT" shown it sets the heading plus 90, with "RIGHT"
    ''' shown the heading minus 90, and then flips the label.
    ''' </summary>
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs) Handles Button39.Click
        If Label93.Text = "LEFT" Then
            ' The text is converted to a number before 90 is added; e.g. heading 300 gives 390,
            ' which wraps to 30, while 270 gives 360, which is kept as is.
            If txtMHDG.Text + 90 > 360 Then
                txtW2DIR.Text = txtMHDG.Text + 90 - 360
            Else
                txtW2DIR.Text = txtMHDG.Text + 90
            End If
            Label93.Text = "RIGHT"
        Else
            ' Heading 45 gives -45, which wraps to 315.
            If txtMHDG.Text - 90 < 0 Then
                txtW2DIR.Text = txtMHDG.Text - 90 + 360
            Else
                txtW2DIR.Text = txtMHDG.Text - 90
            End If
            Label93.Text = "LEFT"
        End If

    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        ' The minute and hour come from UTCtime and the second from TimeNow.
        fszuluminute.Value = UTCtime.Minute
        fssecond.Value = TimeNow.Second
        fszuluhour.Value = UTCtime.Hour
    End Sub

    ''' <summary>
    ''' Runs whenever RadioButton1 is checked or unchecked, so the panel choice below follows its
    ''' new state both ways.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try

            ' A failure to process the AircraftInfo group, such as having no connection, skips the
            ' aircraft-type update and turns the status label red; the panel switching below still
            ' runs.
            FSUIPCConnection.Process("AircraftInfo")

            txtAircraftType.Text = aircraftType.Value

        Catch ex As Exception
            Me.Label13.Text = "FSUIPC Status: Not connected !!"
            Me.Label13.ForeColor = Color.Red
        End Try

        ' The A320 items are shown when the button is checked and the 737/general items when it is
        ' not, so the two sets are never visible at the same time.
        Me.pbA320.Visible = IIf(RadioButton1.Checked, True, False)
        Me.pbGENERAL.Visible = IIf(RadioButton1.Checked, False, True)
        Me.pbB737.Visible = IIf(RadioButton1.Checked, False, True)
        Me.Label207.Visible = IIf(RadioButton1.Checked, False, True)
        Me.Label208.Visible = IIf(RadioButton1.Checked, False, True)
        Me.Label209.Visible = IIf(RadioButton1.Checked, True, False)
        Me.Label210.Visible = IIf(RadioButton1.Checked, True, False)
        Me.Label211.Visible = IIf(RadioButton1.Checked, False, True)
        Me.gbxPMSYSTEMSa320.Visible = IIf(RadioButton1.Checked, True, False)
        Me.start737.Visible = IIf(RadioButton1.Checked, False, True)
        Me.startAST.Visible = IIf(RadioButton1.Checked, False, True)
        Me.gbxMCP.Visible = IIf(RadioButton1.Checked, False, True)
        Me.gbxFCUast.Visible = IIf(RadioButton1.Checked, False, True)
        Me.GroupBox6.Visible = IIf(RadioButton1.Checked, True, False)

        ' Written on every change, whether the button ends up checked or unchecked.
        My.Settings.acfttype = "A320"
    End Sub

End Class
