' Event handlers on the main form drive a 737 panel in the simulator through FSUIPC offset values,
' switching the form between aircraft layouts and setting startup switches to 1 or 0. An approach
' button works out a magnetic heading and writes speed, heading, altitude and mode values. Groups
' of highlight checkboxes are each paired with a button that clears them. Several handlers share
' form fields such as headingforapp, autostart and fuelleaktime.
Imports System
Imports System.IO.Ports
Imports FSUIPC
Imports ZedGraph
Imports System.Windows
Imports System.IO
Imports System.Net.Sockets
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Drawing
Imports System.Management
Imports iFACE.CommPort
Imports iFACE
Imports iFACE.GlobalCP
Imports System.ComponentModel.Design
Imports System.Speech.Synthesis
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when a FileInfo cannot be built from the text, which is when the path is null,
    ''' empty or badly formed, and True otherwise. It does not check that the file exists, because
    ''' the FileInfo constructor does not touch the disk.
    ''' </summary>
    Public Function FilenameIsOK(ByVal fn As String) As Boolean
        Try
            Dim tmpFileInfo As New FileInfo(fn)
        Catch ex As Exception
            FilenameIsOK = False
            Exit Function
        End Try

        FilenameIsOK = True
    End Function

    ''' <summary>
    ''' Runs on both check and uncheck. It first reads the "AircraftInfo" offset group to show the
    ''' aircraft type. Then it shows the 737 controls and hides the general and A320 ones when
    ''' checked, and reverses that when unchecked.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        Try
            ' Needs an open FSUIPC connection. Any failure here only turns the status label red,
            ' and the visibility changes below still run.
            FSUIPCConnection.Process("AircraftInfo")
            txtAircraftType.Text = aircraftType.Value
        Catch ex As Exception
            Label13.Text = "FSUIPC Status: Not connected !!"
            Label13.ForeColor = Color.Red
        End Try

        pbGENERAL.Visible = IIf(RadioButton2.Checked, False, True)
        pbA320.Visible = IIf(RadioButton2.Checked, False, True)
        pbB737.Visible = IIf(RadioButton2.Checked, True, False)
        Label207.Visible = IIf(RadioButton2.Checked, True, False)
        Label208.Visible = IIf(RadioButton2.Checked, True, False)
        Label209.Visible = IIf(RadioButton2.Checked, False, True)
        Label210.Visible = IIf(RadioButton2.Checked, False, True)
        Label211.Visible = IIf(RadioButton2.Checked, False, True)

        start737.Visible = IIf(RadioButton2.Checked, True, False)
        startAST.Visible = IIf(RadioButton2.Checked, False, True)

        gbxMCP.Visible = IIf(RadioButton2.Checked, True, False)
        gbxFCUast.Visible = IIf(RadioButton2.Checked, False, True)
        GroupBox6.Visible = IIf(RadioButton2.Checked, False, True)

        My.Settings.acfttype = "B737"
    End Sub

    Private Sub chkBat737_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBat737.CheckedChanged
        ' Element 0 of batts is 1 while the box is checked and 0 when it is cleared.
        batts.Value(0) = IIf(chkBat737.Checked, 1, 0)
    End Sub

    Private Sub ChkAPU737_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkAPU737.CheckedChanged
        ' The APU start value uses 2 for on rather than the 1 used by the other switches.
        apustart.Value = IIf(ChkAPU737.Checked, 2, 0)
    End Sub

    ''' <summary>
    ''' Sets a whole cold-to-ready 737 configuration in one step, writing 1 to each listed switch
    ''' when checked and 0 when cleared.
    ''' </summary>
    Private Sub ChkSU737_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkSU737.CheckedChanged
        'ENG
        apugen.Value = IIf(ChkSU737.Checked, 2, 0)
        apugen2.Value = IIf(ChkSU737.Checked, 2, 0)
        yawspoil737.Value(4) = IIf(ChkSU737.Checked, 1, 0)
        'FUEL
        fuelpumps.Value(0) = IIf(ChkSU737.Checked, 1, 0)
        fuelpumps.Value(1) = IIf(ChkSU737.Checked, 1, 0)
        fuelpumps.Value(2) = IIf(ChkSU737.Checked, 1, 0)
        fuelpumps.Value(3) = IIf(ChkSU737.Checked, 1, 0)
        fuelpumps.Value(4) = IIf(ChkSU737.Checked, 1, 0)
        fuelpumps.Value(5) = IIf(ChkSU737.Checked, 1, 0)
        'SEATBELTS
        nosmoke.Value = IIf(ChkSU737.Checked, 1, 0)
        seatbelts.Value = IIf(ChkSU737.Checked, 1, 0)
        'hydraulics
        hydpumps.Value(4) = IIf(ChkSU737.Checked, 1, 0) 'yellow
        hydpumps.Value(5) = IIf(ChkSU737.Checked, 1, 0)
        hydpumps.Value(0) = IIf(ChkSU737.Checked, 1, 0) 'blue
        hydpumps.Value(1) = IIf(ChkSU737.Checked, 1, 0)
        'pneumatics
        hotair.Value = IIf(ChkSU737.Checked, 1, 0)
        recirc737.Value(0) = IIf(ChkSU737.Checked, 1, 0)
        recirc737.Value(1) = IIf(ChkSU737.Checked, 1, 0)
        bleed.Value(4) = IIf(ChkSU737.Checked, 1, 0)
        bleed.Value(4) = IIf(ChkSU737.Checked, 1, 0)
        xbleed.Value = IIf(ChkSU737.Checked, 1, 0)
        bleed.Value(0) = IIf(ChkSU737.Checked, 1, 0)
        bleed.Value(1) = IIf(ChkSU737.Checked, 1, 0)
        pack1.Value = IIf(ChkSU737.Checked, 1, 0)
        pack2.Value = IIf(ChkSU737.Checked, 1, 0)
        ' Both branches give 1, so the manual start values end at 1 whatever the box state.
        manengstart1.Value = IIf(ChkSU737.Checked, 1, 1)
        manengstart2.Value = IIf(ChkSU737.Checked, 1, 1)
    End Sub

    Private Sub ChkENG737_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkENG737.CheckedChanged
        ' engstartsel is 1 and both engstart elements are 0 in every case.
        engstartsel.Value = IIf(ChkENG737.Checked, 1, 1)
        engstart.Value(0) = IIf(ChkSU737.Checked, 0, 0)
        engstart.Value(1) = IIf(ChkSU737.Checked, 0, 0)

        ' These overwrite the values ChkSU737 set: 0 while ChkSU737 is checked, 1 when it is not.
        manengstart1.Value = IIf(ChkSU737.Checked, 0, 1)
        manengstart2.Value = IIf(ChkSU737.Checked, 0, 1)
    End Sub


    Private Sub Button53_Click_1(sender As System.Object, e As System.EventArgs) Handles Button53.Click
        ' Only sets the shared flag to 1. Nothing in these handlers sets it back.
        autostart = 1
    End Sub

    ''' <summary>
    ''' Builds an approach setup: it turns headingforapp into a magnetic heading, then writes the
    ''' speed, heading and altitude and presses the matching buttons. It ends by selecting heading
    ''' mode and the FD.
    ''' </summary>
    Private Sub Button81_Click(sender As System.Object, e As System.EventArgs) Handles Button81.Click

        Dim head As Double
        Dim magv As Short

        ' The raw variation is scaled as 360/65536 of a turn and rounded into a Short. For
        ' example, a raw 1820 gives 655200 / 65536 = 9.998, stored as 10.
        magv = (((magvar.Value * 360) / (256 * 256))) 'magvar in degrees

        ' The six named patterns fly headingforapp itself. Every other choice adds 180 to fly the
        ' reciprocal course, and then wraps the result back into range.
        If Not (cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind") Then
            ' With headingforapp 350 and magv 5, the test gives 525, which is over 360, so head =
            ' 350 - 5 + 180 - 360 = 165.
            If (headingforapp - magv + 180) > 360 Then
                head = headingforapp - magv + 180 - 360
            ElseIf (headingforapp - magv + 180) < 0 Then
                head = headingforapp - magv + 180 + 360
            Else
                head = headingforapp - magv + 180
            End If
        Else
            ' With headingforapp 90 and magv 10, the test gives 80, so head = 90 - 10 = 80.
            If (headingforapp - magv) > 360 Then
                head = 0 + (headingforapp - magv - 360)
            ElseIf (headingforapp - magv) < 0 Then
                ' With headingforapp 10 and magv 20, the difference is -10, so head = -10 + 360 =
                ' 350.
                head = headingforapp - magv + 360
            Else
                head = (headingforapp - magv)
            End If
        End If


        If (txtIASIN.Text <> "") AndAlso IsNumeric(txtIASIN.Text) Then
            ' The text is converted implicitly. A non-numeric entry skips the speed and the SPEED
            ' button, and the later steps still run.
            fcuspeed.Value = txtIASIN.Text
            ' Value 19 is also what CheckBox70 writes when checked.
            fcuinterface.Value = 19
            ' The button element is set, and when it then reads as 1 it is set back to 0 in the
            ' same call. It is left at 0 after the call rather than held at 1.
            fcubuttons2.Value(22) = True
            If fcubuttons2.Value(22) = 1 Then
                fcubuttons2.Value(22) = 0 'SPEED button
            End If
        End If

        ' An empty text box only skips the write. The value sent is head from above, not the typed
        ' text.
        If (txtHDGin.Text <> "") Then fcuhdg.Value = head
        ' The HEADING button element is set and reset even when no heading was written.
        fcubuttons2.Value(25) = True
        If fcubuttons2.Value(25) = 1 Then
            fcubuttons2.Value(25) = 0 'HEADING button
        End If

        ' The altitude goes out in hundreds, truncated. For example, 12350 gives 123. Non-numeric
        ' text is skipped, and the later steps still run.
        If (txtALTIN.Text <> "") AndAlso IsNumeric(txtALTIN.Text) Then fcualt.Value = Fix(txtALTIN.Text / 100)
        ' The ALTITUDE button element is set and reset whether or not an altitude was written.
        fcubuttons2.Value(30) = True
        If fcubuttons2.Value(30) = 1 Then
            fcubuttons2.Value(30) = 0 'ALTITUDE button
        End If
        ' Heading mode is written last, after the three values, and uses the same 37 that
        ' CheckBox68 writes when checked.
        fcuinterface.Value = 37 'HEADING mode
        fcubuttons.Value(0) = True
        If fcubuttons.Value(0) = 1 Then
            fcubuttons.Value(0) = 0 'FD
        End If


    End Sub

    Private Sub CheckBox68_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox68.CheckedChanged
        ' Writes 37 when checked and 38 when cleared to the same interface value.
        If CheckBox68.Checked = True Then
            fcuinterface.Value = 37
        Else
            fcuinterface.Value = 38
        End If
    End Sub


    Private Sub CheckBox69_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox69.CheckedChanged

        ' A check writes 1 to the FD element, and the reset below then returns it to 0 in the same
        ' call. A clear writes 0 directly.
        fcubuttons.Value(0) = IIf(CheckBox69.Checked, 1, 0) 'FD

        If fcubuttons.Value(0) = 1 Then
            fcubuttons.Value(0) = 0 'FD
        End If

    End Sub

    Private Sub CheckBox70_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox70.CheckedChanged
        ' Writes 19 when checked and 20 when cleared to the same interface value.
        If CheckBox70.Checked = True Then
            fcuinterface.Value = 19
        Else
            fcuinterface.Value = 20
        End If
    End Sub

    Private Sub CheckBox116_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox116.CheckedChanged
        ' Checked boxes show yellow with black text, and cleared ones go back to dim gray with
        ' cyan text. The same pair of colours is used by every highlight checkbox below.
        CheckBox116.BackColor = IIf(CheckBox116.Checked, Color.Yellow, Color.DimGray)
        CheckBox116.ForeColor = IIf(CheckBox116.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox115_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox115.CheckedChanged
        CheckBox115.BackColor = IIf(CheckBox115.Checked, Color.Yellow, Color.DimGray)
        CheckBox115.ForeColor = IIf(CheckBox115.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox112_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox112.CheckedChanged
        CheckBox112.BackColor = IIf(CheckBox112.Checked, Color.Yellow, Color.DimGray)
        CheckBox112.ForeColor = IIf(CheckBox112.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox114_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox114.CheckedChanged
        CheckBox114.BackColor = IIf(CheckBox114.Checked, Color.Yellow, Color.DimGray)
        CheckBox114.ForeColor = IIf(CheckBox114.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub Button89_Click(sender As System.Object, e As System.EventArgs) Handles Button89.Click
        ' Setting Checked to False raises CheckedChanged only for boxes that were checked, so
        ' their colours go back to dim gray through their own handlers.
        CheckBox116.Checked = False
        CheckBox115.Checked = False
        CheckBox112.Checked = False
        CheckBox114.Checked = False
    End Sub

    Private Sub CheckBox97_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox97.CheckedChanged
        CheckBox97.BackColor = IIf(CheckBox97.Checked, Color.Yellow, Color.DimGray)
        CheckBox97.ForeColor = IIf(CheckBox97.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox99_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox99.CheckedChanged
        CheckBox99.BackColor = IIf(CheckBox99.Checked, Color.Yellow, Color.DimGray)
        CheckBox99.ForeColor = IIf(CheckBox99.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox101_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox101.CheckedChanged
        CheckBox101.BackColor = IIf(CheckBox101.Checked, Color.Yellow, Color.DimGray)
        CheckBox101.ForeColor = IIf(CheckBox101.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox102_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox102.CheckedChanged
        CheckBox102.BackColor = IIf(CheckBox102.Checked, Color.Yellow, Color.DimGray)
        CheckBox102.ForeColor = IIf(CheckBox102.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox103_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox103.CheckedChanged
        CheckBox103.BackColor = IIf(CheckBox103.Checked, Color.Yellow, Color.DimGray)
        CheckBox103.ForeColor = IIf(CheckBox103.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox104_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox104.CheckedChanged
        CheckBox104.BackColor = IIf(CheckBox104.Checked, Color.Yellow, Color.DimGray)
        CheckBox104.ForeColor = IIf(CheckBox104.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox100_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox100.CheckedChanged
        CheckBox100.BackColor = IIf(CheckBox100.Checked, Color.Yellow, Color.DimGray)
        CheckBox100.ForeColor = IIf(CheckBox100.Checked, Color.Black, Color.Cyan)
        ' Both checking and clearing reset fuelleaktime to 300, so every toggle restarts that
        ' value.
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox96_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox96.CheckedChanged
        CheckBox96.BackColor = IIf(CheckBox96.Checked, Color.Yellow, Color.DimGray)
        CheckBox96.ForeColor = IIf(CheckBox96.Checked, Color.Black, Color.Cyan)
        ' Same 300 reset as CheckBox100, on both check and clear.
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox98_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox98.CheckedChanged
        CheckBox98.BackColor = IIf(CheckBox98.Checked, Color.Yellow, Color.DimGray)
        CheckBox98.ForeColor = IIf(CheckBox98.Checked, Color.Black, Color.Cyan)
        ' Same 300 reset as CheckBox100, on both check and clear.
        fuelleaktime = 300
    End Sub

    Private Sub Button87_Click(sender As System.Object, e As System.EventArgs) Handles Button87.Click
        ' Clears the nine boxes of this group. Any of CheckBox100, CheckBox96 or CheckBox98 that
        ' was checked sets fuelleaktime to 300 again as it clears.
        CheckBox97.Checked = False
        CheckBox99.Checked = False
        CheckBox101.Checked = False
        CheckBox102.Checked = False
        CheckBox103.Checked = False
        CheckBox104.Checked = False
        CheckBox100.Checked = False
        CheckBox96.Checked = False
        CheckBox98.Checked = False
    End Sub

    Private Sub CheckBox95_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox95.CheckedChanged
        CheckBox95.BackColor = IIf(CheckBox95.Checked, Color.Yellow, Color.DimGray)
        CheckBox95.ForeColor = IIf(CheckBox95.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox94_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox94.CheckedChanged
        CheckBox94.BackColor = IIf(CheckBox94.Checked, Color.Yellow, Color.DimGray)
        CheckBox94.ForeColor = IIf(CheckBox94.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub Button86_Click(sender As System.Object, e As System.EventArgs) Handles Button86.Click
        ' Clears this pair, which restores their colours through their CheckedChanged handlers.
        CheckBox95.Checked = False
        CheckBox94.Checked = False
    End Sub

    Private Sub CheckBox108_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox108.CheckedChanged
        CheckBox108.BackColor = IIf(CheckBox108.Checked, Color.Yellow, Color.DimGray)
        CheckBox108.ForeColor = IIf(CheckBox108.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox106_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox106.CheckedChanged
        CheckBox106.BackColor = IIf(CheckBox106.Checked, Color.Yellow, Color.DimGray)
        CheckBox106.ForeColor = IIf(CheckBox106.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox105_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox105.CheckedChanged
        CheckBox105.BackColor = IIf(CheckBox105.Checked, Color.Yellow, Color.DimGray)
        CheckBox105.ForeColor = IIf(CheckBox105.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub Button88_Click(sender As System.Object, e As System.EventArgs) Handles Button88.Click
        ' Clears this group of three. Boxes that were already cleared raise no event.
        CheckBox108.Checked = False
        CheckBox106.Checked = False
        CheckBox105.Checked = False
    End Sub

End Class
