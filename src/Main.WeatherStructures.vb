' Declares shared simulator offsets for wind, visibility, cloud, temperature and pressure blocks
' as FSUIPC Offset fields inside the partial Main form. Each field is bound to one fixed address.
' The variants numbered 0 and 2 share a layout, with every address 0x800 apart. The same form part
' also restores every stored setting to its default and refreshes the controls from them. Small
' handlers copy control values into My.Settings as they change, and a group of buttons writes
' fixed numbers into key1.Value. A Panel subclass at the end turns on double-buffered user
' painting.
Imports FSUIPC
Imports System.Runtime.InteropServices.Marshal
Imports ZedGraph

Imports System.Net.Sockets
Imports INSTRUCTOR_STATION.Main


Partial Public Class Main
    Inherits System.Windows.Forms.Form


#Region "Struct & Definitions"
    ''' <summary>
    ''' Every offset is Shared, so one Offset object per field exists for the whole program, however
    ''' many Wind0 values are made. The generic type fixes the width: Short and UShort move two
    ''' bytes and Byte moves one. So Turbulence at C104 and Shear at C105 are adjacent single bytes,
    ''' and Variance starts at C106.
    ''' </summary>
    Public Structure Wind0
        ''' <summary>
        ''' UpperAlt is signed here but unsigned in the visibility and cloud blocks, so a raw value
        ''' above 32767 reads back negative only in the wind blocks.
        ''' </summary>
        Shared UpperAlt As Offset(Of Short) = New Offset(Of Short)(&HC0FC)
        Shared Speed As Offset(Of UShort) = New Offset(Of UShort)(&HC0FE)
        Shared Gust As Offset(Of UShort) = New Offset(Of UShort)(&HC100)
        Shared Direction As Offset(Of UShort) = New Offset(Of UShort)(&HC102)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HC104)
        Shared Shear As Offset(Of Byte) = New Offset(Of Byte)(&HC105)
        Shared Variance As Offset(Of UShort) = New Offset(Of UShort)(&HC106)
        Shared SpeedFract As Offset(Of UShort) = New Offset(Of UShort)(&HC108)

        ''' <summary>
        ''' This is the only instance field. Because every offset above is Shared, a Wind0 value
        ''' holds nothing but this unused UShort.
        ''' </summary>
        Private Spare As UShort
    End Structure
    ''' <summary>
    ''' Mirrors Wind0 field for field with each address 0x800 higher: C0FC becomes C8FC and
    ''' SpeedFract moves from C108 to C908. Vis, Cloud, Temp and Press pairs keep the same 0x800
    ''' gap.
    ''' </summary>
    Public Structure Wind2

        Shared UpperAlt As Offset(Of Short) = New Offset(Of Short)(&HC8FC)
        Shared Speed As Offset(Of UShort) = New Offset(Of UShort)(&HC8FE)
        Shared Gust As Offset(Of UShort) = New Offset(Of UShort)(&HC900)
        Shared Direction As Offset(Of UShort) = New Offset(Of UShort)(&HC902)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HC904)
        Shared Shear As Offset(Of Byte) = New Offset(Of Byte)(&HC905)
        Shared Variance As Offset(Of UShort) = New Offset(Of UShort)(&HC906)
        Shared SpeedFract As Offset(Of UShort) = New Offset(Of UShort)(&HC908)

        Private Spare As UShort
    End Structure
    ''' <summary>
    ''' Three two-byte fields cover C02C through C031. LowerAlt is the one signed field, so it can
    ''' hold values below zero while UpperAlt and Range cannot.
    ''' </summary>
    Public Structure Vis0

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HC02C)
        Shared LowerAlt As Offset(Of Short) = New Offset(Of Short)(&HC02E)
        Shared Range As Offset(Of UShort) = New Offset(Of UShort)(&HC030)

        Private Spare As UShort
    End Structure
    Public Structure Vis2

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HC82C)
        Shared LowerAlt As Offset(Of Short) = New Offset(Of Short)(&HC82E)
        Shared Range As Offset(Of UShort) = New Offset(Of UShort)(&HC830)

        Private Spare As UShort
    End Structure
    ''' <summary>
    ''' The offsets cover a 15-byte layer record from C280 to C28E. The altitudes and Deviation take
    ''' two bytes each, and the coverage, type, icing, precipitation and top-shape codes take one
    ''' byte each. PrecipBase is the only signed field.
    ''' </summary>
    Public Structure Cloud0

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HC280)
        Shared LowerAlt As Offset(Of UShort) = New Offset(Of UShort)(&HC282)
        Shared Deviation As Offset(Of UShort) = New Offset(Of UShort)(&HC284)
        Shared Coverage As Offset(Of Byte) = New Offset(Of Byte)(&HC286)
        Shared Type As Offset(Of Byte) = New Offset(Of Byte)(&HC287)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HC288)
        Shared Icing As Offset(Of Byte) = New Offset(Of Byte)(&HC289)
        Shared PrecipBase As Offset(Of Short) = New Offset(Of Short)(&HC28A)
        Shared PrecipType As Offset(Of Byte) = New Offset(Of Byte)(&HC28C)
        Shared PrecipRate As Offset(Of Byte) = New Offset(Of Byte)(&HC28D)
        Shared TopShape As Offset(Of Byte) = New Offset(Of Byte)(&HC28E)

        ''' <summary>
        ''' The only instance member, as in the wind and visibility blocks. The offsets above do not
        ''' touch it.
        ''' </summary>
        Private Spare As Char
    End Structure
    ''' <summary>
    ''' Same layout as Cloud0, moved 0x800 higher so that UpperAlt sits at CA80 instead of C280.
    ''' </summary>
    Public Structure Cloud2

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCA80)
        Shared LowerAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCA82)
        Shared Deviation As Offset(Of UShort) = New Offset(Of UShort)(&HCA84)
        Shared Coverage As Offset(Of Byte) = New Offset(Of Byte)(&HCA86)
        Shared Type As Offset(Of Byte) = New Offset(Of Byte)(&HCA87)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HCA88)
        Shared Icing As Offset(Of Byte) = New Offset(Of Byte)(&HCA89)
        Shared PrecipBase As Offset(Of Short) = New Offset(Of Short)(&HCA8A)
        Shared PrecipType As Offset(Of Byte) = New Offset(Of Byte)(&HCA8C)
        Shared PrecipRate As Offset(Of Byte) = New Offset(Of Byte)(&HCA8D)
        Shared TopShape As Offset(Of Byte) = New Offset(Of Byte)(&HCA8E)

        Private Spare As Char
    End Structure
    ''' <summary>
    ''' Cloud2_1 and Cloud2_2 repeat the Cloud2 layout at a 0x10 stride: UpperAlt at CA80, CA90 and
    ''' CAA0. The sixteenth byte of each slot, such as CA8F, is not mapped by any field.
    ''' </summary>
    Public Structure Cloud2_1

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCA90)
        Shared LowerAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCA92)
        Shared Deviation As Offset(Of UShort) = New Offset(Of UShort)(&HCA94)
        Shared Coverage As Offset(Of Byte) = New Offset(Of Byte)(&HCA96)
        Shared Type As Offset(Of Byte) = New Offset(Of Byte)(&HCA97)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HCA98)
        Shared Icing As Offset(Of Byte) = New Offset(Of Byte)(&HCA99)
        Shared PrecipBase As Offset(Of Short) = New Offset(Of Short)(&HCA9A)
        Shared PrecipType As Offset(Of Byte) = New Offset(Of Byte)(&HCA9C)
        Shared PrecipRate As Offset(Of Byte) = New Offset(Of Byte)(&HCA9D)
        Shared TopShape As Offset(Of Byte) = New Offset(Of Byte)(&HCA9E)

        Private Spare As Char
    End Structure
    Public Structure Cloud2_2

        Shared UpperAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCAA0)
        Shared LowerAlt As Offset(Of UShort) = New Offset(Of UShort)(&HCAA2)
        Shared Deviation As Offset(Of UShort) = New Offset(Of UShort)(&HCAA4)
        Shared Coverage As Offset(Of Byte) = New Offset(Of Byte)(&HCAA6)
        Shared Type As Offset(Of Byte) = New Offset(Of Byte)(&HCAA7)
        Shared Turbulence As Offset(Of Byte) = New Offset(Of Byte)(&HCAA8)
        Shared Icing As Offset(Of Byte) = New Offset(Of Byte)(&HCAA9)
        Shared PrecipBase As Offset(Of Short) = New Offset(Of Short)(&HCAAA)
        Shared PrecipType As Offset(Of Byte) = New Offset(Of Byte)(&HCAAC)
        Shared PrecipRate As Offset(Of Byte) = New Offset(Of Byte)(&HCAAD)
        Shared TopShape As Offset(Of Byte) = New Offset(Of Byte)(&HCAAE)

        Private Spare As Char
    End Structure
    ''' <summary>
    ''' Four signed two-byte values fill C038 through C03F. The Integer i is the single instance
    ''' member and plays the same role as Spare elsewhere.
    ''' </summary>
    Public Structure Temp0

        Shared Alt As Offset(Of Short) = New Offset(Of Short)(&HC038)
        Shared Day As Offset(Of Short) = New Offset(Of Short)(&HC03A)
        Shared DayNightVar As Offset(Of Short) = New Offset(Of Short)(&HC03C)
        Shared DewPoint As Offset(Of Short) = New Offset(Of Short)(&HC03E)

        Private i As Integer
    End Structure
    Public Structure Temp2

        Shared Alt As Offset(Of Short) = New Offset(Of Short)(&HC838)
        Shared Day As Offset(Of Short) = New Offset(Of Short)(&HC83A)
        Shared DayNightVar As Offset(Of Short) = New Offset(Of Short)(&HC83C)
        Shared DewPoint As Offset(Of Short) = New Offset(Of Short)(&HC83E)

        Private i As Integer
    End Structure
    ''' <summary>
    ''' Pressure and Drift are adjacent signed two-byte fields at C028 and C02A. The pair in Press2
    ''' is the same, moved 0x800 higher.
    ''' </summary>
    Public Structure Press0

        Shared Pressure As Offset(Of Short) = New Offset(Of Short)(&HC028)
        Shared Drift As Offset(Of Short) = New Offset(Of Short)(&HC02A)

        Private i As Integer
    End Structure
    Public Structure Press2

        Shared Pressure As Offset(Of Short) = New Offset(Of Short)(&HC828)
        Shared Drift As Offset(Of Short) = New Offset(Of Short)(&HC82A)

        Private i As Integer
    End Structure

    ''' <summary>
    ''' No member has an explicit value, so they are numbered from zero in order: Navigation is 0
    ''' and Cabin is 9. Inserting or reordering members changes every number stored or compared
    ''' against.
    ''' </summary>
    Private Enum LightType As Integer
        Navigation
        Beacon
        Landing
        Taxi
        Strobes
        Instruments
        Recognition
        Wing
        Logo
        Cabin
    End Enum
    ''' <summary>
    ''' dcShiftUp is an alias of LeftShift, so both are -1 and cannot be told apart at run time.
    ''' RightShift is 0.
    ''' </summary>
    Public Enum dcShiftDirection As Integer
        LeftShift = -1
        RightShift = 0
        dcShiftUp = LeftShift
    End Enum
    ''' <summary>
    ''' Every member is Shared, so these fields form one process-wide set reached through the type
    ''' name, not separate copies per value. Latitude and longitude are 64-bit Long integers and
    ''' altitude is a Double.
    ''' </summary>
    Public Structure initPos
        Public Shared airspeed As Integer
        Public Shared onground As Integer
        Public Shared latitude As Long
        Public Shared longitude As Long
        Public Shared altitude As Double
        Public Shared pitch As Integer
        Public Shared bank As Integer
        Public Shared heading As Integer
    End Structure
#End Region

    ''' <summary>
    ''' Asks for confirmation, then resets My.Settings and copies each restored value back into its
    ''' control by hand, so the form shows the defaults without a restart. Controls not listed here
    ''' keep whatever they currently display.
    ''' </summary>
    Private Sub Button209_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button209.Click
        ' Button2 (No) is the default, so pressing Enter or closing the box leaves choice False
        ' and nothing is reset.
        Dim choice As Boolean = MessageBox.Show("Are you sure you want to reset all settings to default ?  This will return all settings and stored values to their original values.", "PLEASE CONFIRM", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
        If choice = True Then
            My.Settings.Reset()
            wxron.Checked = My.Settings.wxron
            navon.Checked = My.Settings.navon
            trafficon.Checked = My.Settings.trafficon
            failureon.Checked = My.Settings.failureon
            foreflighton.Checked = My.Settings.foreflighton

            CheckBox127.Checked = My.Settings.galook

            chkFOqnh.Checked = My.Settings.foqnh

            CheckBox16.Checked = My.Settings.airbusflaps
            CheckBox17.Checked = My.Settings.trimtozero
            CheckBox15.Checked = My.Settings.autolog

            ' Only a radio button whose name matches the restored text is checked. An unrecognised
            ' acfttype value leaves all five radio buttons as they were.
            If My.Settings.acfttype = "General" Then RadioButton7.Checked = True
            If My.Settings.acfttype = "A320" Then RadioButton1.Checked = True
            If My.Settings.acfttype = "B737" Then RadioButton2.Checked = True
            If My.Settings.acfttype = "AST" Then RadioButton3.Checked = True
            If My.Settings.acfttype = "A340" Then RadioButton4.Checked = True

            txtIP.Text = My.Settings.ffip
            TextBox88.Text = My.Settings.metars
            ' The two radio buttons are set as a complementary pair, so exactly one of them ends
            ' up checked whatever ffbroadcast holds.
            RadioButton17.Checked = My.Settings.ffbroadcast
            RadioButton18.Checked = Not My.Settings.ffbroadcast


            TextBox75.Text = My.Settings.maxtax
            TextBox76.Text = My.Settings.mtow
            TextBox77.Text = My.Settings.mlw

            Dim fuelunits As String = My.Settings.fuelunits

            ' As with aircraft type, a fuelunits value other than KG, LBS or GAL checks none of
            ' the three buttons.
            If fuelunits = "KG" Then
                RadioButton14.Checked = True
            ElseIf fuelunits = "LBS" Then
                RadioButton15.Checked = True
            ElseIf fuelunits = "GAL" Then
                RadioButton16.Checked = True
            End If

            lblSTNwtSET1.Text = My.Settings.weight1
            lblSTNwtSET2.Text = My.Settings.weight2
            lblSTNwtSET3.Text = My.Settings.weight3
            lblSTNwtSET4.Text = My.Settings.weight4
            lblSTNwtSET5.Text = My.Settings.weight5
            lblSTNwtSET6.Text = My.Settings.weight6
            lblSTNwtSET7.Text = My.Settings.weight7
            lblSTNwtSET8.Text = My.Settings.weight8
            lblSTNwtSET9.Text = My.Settings.weight9
            lblSTNwtSET10.Text = My.Settings.weight10
            lblSTNwtSET11.Text = My.Settings.weight11
            lblSTNwtSET12.Text = My.Settings.weight12
            lblSTNwtSET13.Text = My.Settings.weight13
            lblSTNwtSET14.Text = My.Settings.weight14
            lblSTNwtSET15.Text = My.Settings.weight15
            lblSTNwtSET16.Text = My.Settings.weight16
            lblSTNwtSET17.Text = My.Settings.weight17
            lblSTNwtSET18.Text = My.Settings.weight18

            arm1.Text = My.Settings.arm1
            arm2.Text = My.Settings.arm2
            arm3.Text = My.Settings.arm3
            arm4.Text = My.Settings.arm4
            arm5.Text = My.Settings.arm5
            arm6.Text = My.Settings.arm6
            arm7.Text = My.Settings.arm7
            arm8.Text = My.Settings.arm8
            arm9.Text = My.Settings.arm9
            arm10.Text = My.Settings.arm10
            arm11.Text = My.Settings.arm11
            arm12.Text = My.Settings.arm12
            arm13.Text = My.Settings.arm13
            arm14.Text = My.Settings.arm14
            arm15.Text = My.Settings.arm15
            arm16.Text = My.Settings.arm16
            arm17.Text = My.Settings.arm17
            arm18.Text = My.Settings.arm18


            armEmpty.Text = My.Settings.armEmpty
            armFuel.Text = My.Settings.armFuel


            TextBox93.Text = My.Settings.taxiSPD
            TextBox95.Text = My.Settings.climbALT
            TextBox97.Text = My.Settings.climbSPD
            TextBox100.Text = My.Settings.timeAtALT

            TextBox90.Text = My.Settings.AWOSfreq

            CheckBox130.Checked = My.Settings.txtToFS
            CheckBox131.Checked = My.Settings.voiceATIS

            ' Assigning Value from code does not raise the Scroll events below, so these lines do
            ' not write back to settings. The settings already hold the same values anyway.
            btnVolume.Value = My.Settings.btnVolume
            btnRate.Value = My.Settings.btnRate

            ' The IIf yields the setting's own Boolean value through Object, so the check box
            ' simply mirrors the stored flag.
            chkShowAirborneAI.Checked = IIf(My.Settings.chkAirAI = True, True, False)
            chkShowGroundAI.Checked = IIf(My.Settings.chkGndAI = True, True, False)

            cbxRadarRange.Text = My.Settings.AIRange

            TextBox78.Text = My.Settings.txt78
            TextBox79.Text = My.Settings.txt79
            TextBox80.Text = My.Settings.txt80
            TextBox81.Text = My.Settings.txt81
            TextBox82.Text = My.Settings.txt82
            TextBox83.Text = My.Settings.txt83
            TextBox84.Text = My.Settings.txt84

            ' Changing Checked here raises CheckedChanged, which runs the handlers below and
            ' stores the same value straight back into My.Settings.
            CheckBox145.Checked = IIf(My.Settings.autoRecord = True, True, False)
            CheckBox146.Checked = IIf(My.Settings.noAskRecord = True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo box's displayed text on every selection change. The reset handler above
    ''' does not restore this control.
    ''' </summary>
    Private Sub cmbInstalled_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInstalled.SelectedIndexChanged
        My.Settings.AWOSvoice = cmbInstalled.Text
    End Sub

    ''' <summary>
    ''' Scroll is raised only when the user moves the slider, so the setting tracks drags and key
    ''' presses as they happen.
    ''' </summary>
    Private Sub btnVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.Scroll
        My.Settings.btnVolume = btnVolume.Value
    End Sub

    Private Sub btnRate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRate.Scroll
        My.Settings.btnRate = btnRate.Value
    End Sub

    ''' <summary>
    ''' Copies the check state directly into the setting. The IIf returns the same Boolean it tests.
    ''' </summary>
    Private Sub CheckBox145_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox145.CheckedChanged
        My.Settings.autoRecord = IIf(CheckBox145.Checked = True, True, False)
    End Sub

    Private Sub CheckBox146_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox146.CheckedChanged
        My.Settings.noAskRecord = IIf(CheckBox146.Checked = True, True, False)
    End Sub

    ''' <summary>
    ''' Button210 through Button221 each assign one fixed number to key1.Value and do nothing else;
    ''' they differ only in that constant. For example, Button210 writes 65792 and Button211 writes
    ''' 65791.
    ''' </summary>
    Private Sub Button210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button210.Click
        key1.Value = 65792
    End Sub

    Private Sub Button211_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button211.Click
        key1.Value = 65791
    End Sub

    Private Sub Button212_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button212.Click
        key1.Value = 65879
    End Sub

    Private Sub Button213_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button213.Click
        key1.Value = 65880
    End Sub

    Private Sub Button215_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button215.Click
        key1.Value = 65663
    End Sub

    Private Sub Button214_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button214.Click
        key1.Value = 65662
    End Sub

    Private Sub Button216_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button216.Click
        key1.Value = 65725
    End Sub

    Private Sub Button217_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button217.Click
        key1.Value = 65729
    End Sub

    Private Sub Button218_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button218.Click
        key1.Value = 65726
    End Sub

    Private Sub Button220_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button220.Click
        key1.Value = 65892
    End Sub

    Private Sub Button219_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button219.Click
        key1.Value = 65893
    End Sub

    Private Sub Button222_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button222.Click
        key1.Value = 65895
    End Sub

    Private Sub Button223_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button223.Click
        key1.Value = 65894
    End Sub

    Private Sub Button221_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button221.Click
        key1.Value = 66099
    End Sub

End Class

''' <summary>
''' Disables a FormClosing problem in DoubleBuffered Panels
''' </summary>
Public Class DoubleBufferPanel
    Inherits Panel

    ''' <summary>
    ''' Sets the painting styles once at construction, so every instance draws through the double
    ''' buffer from its first paint.
    ''' </summary>
    Public Sub New()
        ' UserPaint makes the control paint itself, and AllPaintingInWmPaint skips the separate
        ' background erase. DoubleBuffer draws each frame off-screen before showing it, which
        ' together cut flicker on repaint.
        Me.SetStyle(ControlStyles.UserPaint Or _
         ControlStyles.AllPaintingInWmPaint Or _
         ControlStyles.DoubleBuffer, True)

        'We must do an update style call, 
        'otherwise the change will bot be made
        Me.UpdateStyles()
    End Sub

End Class
