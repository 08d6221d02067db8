' Event handlers for the main form, plus three string-based bit helpers. The handlers turn button
' and checkbox actions into writes to the `.Value` of simulator-linked objects such as fcubuttons,
' pcsoff, pause and the panel switch arrays. The start, stop and shutdown handlers first reset
' ProgressBar1 to 0. They then confirm with the user, run STARTSIM.bat or STOPSIM.bat, or call
' wolcmd for rows of the 20-row pclist table. Each action is logged with the time of day in
' lbxNETWORK. Autopilot setup reads the position and approach fields and the headingforapp value,
' and position setup raises the autostart and autoappr flags.
Imports System.Security
Imports System.Security.Permissions
Imports System.IO
Imports System.IO.StringWriter
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports FSUIPC
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Security.Permissions.RegistryPermission
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Speech

Imports System.Net.Mail


Imports AxWMPLib
Imports FC.GEPluginCtrls
Imports Microsoft.Win32
Imports System.Configuration
Imports System.Media
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Drawing2D

Imports ZedGraph

Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports InTheHand.Net.IrDA
Imports InTheHand.Net.Bluetooth

Imports Microsoft.Win32.Registry
Imports Microsoft.Win32.RegistryKey
Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Flips instreplay between 1 and 0. Any value other than 1, not just 0, becomes 1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If instreplay.Value = 1 Then
            instreplay.Value = 0
        Else
            instreplay.Value = 1
        End If
    End Sub
    ''' <summary>
    ''' One checkbox drives a whole panel: checked writes 1 and unchecked writes 0 to every listed
    ''' switch. Only the listed array indices are touched, for example hydpumps 0, 1, 4 and 6, and
    ''' bleed 0, 1 and 4. Other indices keep their values either way.
    ''' </summary>
    Private Sub ChkSU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSU.CheckedChanged
        IRselector1.Value = IIf(chkSU.Checked, 1, 0)
        IRselector2.Value = IIf(chkSU.Checked, 1, 0)
        IRselector3.Value = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(0) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(1) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(2) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(3) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(4) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(5) = IIf(chkSU.Checked, 1, 0)
        FLTCTL.Value(6) = IIf(chkSU.Checked, 1, 0)
        hydpumps.Value(0) = IIf(chkSU.Checked, 1, 0)
        hydpumps.Value(1) = IIf(chkSU.Checked, 1, 0)
        hydpumps.Value(4) = IIf(chkSU.Checked, 1, 0)
        hydpumps.Value(6) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(0) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(1) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(2) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(3) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(4) = IIf(chkSU.Checked, 1, 0)
        fuelpumps.Value(5) = IIf(chkSU.Checked, 1, 0)
        fuelmodesel.Value(1) = IIf(chkSU.Checked, 1, 0)
        galley.Value(1) = IIf(chkSU.Checked, 1, 0)
        gen1.Value = IIf(chkSU.Checked, 1, 0)
        gen2.Value = IIf(chkSU.Checked, 1, 0)
        bustie.Value = IIf(chkSU.Checked, 1, 0)
        apugen.Value = IIf(chkSU.Checked, 1, 0)
        packflow.Value = IIf(chkSU.Checked, 1, 0)
        pack1.Value = IIf(chkSU.Checked, 1, 0)
        pack2.Value = IIf(chkSU.Checked, 1, 0)
        hotair.Value = IIf(chkSU.Checked, 1, 0)
        bleed.Value(0) = IIf(chkSU.Checked, 1, 0)
        bleed.Value(1) = IIf(chkSU.Checked, 1, 0)
        bleed.Value(4) = IIf(chkSU.Checked, 1, 0)
        xbleed.Value = IIf(chkSU.Checked, 1, 0)
        lightspan.Value(2) = IIf(chkSU.Checked, 1, 0)
        lightspan.Value(4) = IIf(chkSU.Checked, 1, 0)
        lightspan.Value(5) = IIf(chkSU.Checked, 1, 0)
        strobe.Value = IIf(chkSU.Checked, 1, 0)
        apumaster.Value(0) = IIf(chkSU.Checked, 1, 0)
    End Sub
    ''' <summary>
    ''' engstartsel gets 2 rather than 1 when checked and 0 when cleared, so it is not a plain
    ''' on/off like apustart.
    ''' </summary>
    Private Sub chkAPU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAPU.CheckedChanged
        apustart.Value = IIf(chkAPU.Checked, 1, 0)
        engstartsel.Value = IIf(chkAPU.Checked, 2, 0)

    End Sub

    Private Sub chkENG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkENG.CheckedChanged
        engstart.Value(0) = IIf(chkENG.Checked, 1, 0)
        engstart.Value(1) = IIf(chkENG.Checked, 1, 0)
    End Sub

    Private Sub chkBAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBAT.CheckedChanged
        batts.Value(0) = IIf(chkBAT.Checked, 1, 0)
        batts.Value(1) = IIf(chkBAT.Checked, 1, 0)
    End Sub


    ''' <summary>
    ''' The toggle reads pauseind but writes pause, so it is decided by the reported pause state
    ''' rather than by the last value this form wrote.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If pauseind.Value = 1 Then
            pause.Value = 0
        Else
            pause.Value = 1
        End If
    End Sub


    ''' <summary>
    ''' The captain QNH is copied to the first officer on both check and uncheck, and the checkbox
    ''' state is stored in My.Settings.foqnh.
    ''' </summary>
    Private Sub chkFOqnh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFOqnh.CheckedChanged
        qnhfo.Value = qnhcapt.Value
        My.Settings.foqnh = IIf(chkFOqnh.Checked, True, False)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        autostart = 1
    End Sub

    ''' <summary>
    ''' The bar is set to 100 even when the user answers No. pcsoff only receives the code on Yes,
    ''' and the default button is No.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ProgressBar1.Value = 0

        'warning for shutdown computer
        If MessageBox.Show("Are you sure you want to Turn the Computers OFF ?",
        "TURN COMPUTERS OFF", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question, _
        MessageBoxDefaultButton.Button2) = vbYes Then
            pcsoff.Value = &HABCD
            lbxNETWORK.Items.Add(TimeOfDay & " Turning OFF all network computers...")
        End If
        ProgressBar1.Value = 100

    End Sub

    ''' <summary>
    ''' Same flow as the shutdown button, but writes the other code to pcsoff.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ProgressBar1.Value = 0

        If MessageBox.Show("Are you sure you want to Restart the WideClient Applications ?",
        "RESTART APPLICATIONS", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question, _
        MessageBoxDefaultButton.Button2) = vbYes Then
            pcsoff.Value = &HDCBA
            lbxNETWORK.Items.Add(TimeOfDay & " Restarting WideClient Applications...")
        End If
        ProgressBar1.Value = 100

    End Sub

    ''' <summary>
    ''' The batch file is looked up relative to the current working directory. A missing file only
    ''' shows an error, and the network loop still runs.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ProgressBar1.Value = 0

        ' Start the simulator
        If File.Exists("STARTSIM.bat") = False Then
            MessageBox.Show("STARTSIM.bat is missing. Please Please create a batch file for more functionality.", "Missing Batch File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            Shell("STARTSIM.bat", AppWinStyle.MinimizedNoFocus)
        End If

        'Start the network computers
        For nR As Integer = 0 To 19 '(when incrementing factor PC units is updated)
            ' Value is an Integer, so Value + 4.54 is rounded on assignment and each pass adds 5
            ' (0 to 5, 5 to 10, and so on). All 20 rows therefore end exactly at 100.
            ProgressBar1.Value += 4.54
            ' Column 0 holds the computer name, and an empty name marks an unused row. Columns 1
            ' to 4 are passed unchanged to wolcmd.
            If pclist(nR, 0) <> "" Then
            wolcmd(pclist(nR, 1), pclist(nR, 2), pclist(nR, 3), pclist(nR, 4))
            lbxNETWORK.Items.Add(TimeOfDay & " Computer " & pclist(nR, 0) & " started...")
            End If
        Next
        ProgressBar1.Value = 100
        lbxNETWORK.Items.Add(TimeOfDay & " Simulator started...")

    End Sub


    ''' <summary>
    ''' Turns the runway heading into a magnetic autopilot heading, then loads speed, heading and
    ''' altitude into the FCU. It ends by pulsing the flight director and AP1 buttons.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        'Autoset heading, IAS and Altitude to Autopilot

        'first convert runway heading to magnetic om the basis of magvar
        Dim magvarb As Short = ((magvar.Value * 360) / 65536)
        ' magvar uses 65536 units per full circle. For example, 1820 gives 1820*360/65536 = 9.997,
        ' which rounds to 10 when stored in the Short.
        Dim headmag As Double

        ' For the listed approach choices the heading is used as it is. Every other choice adds
        ' 180 for the reciprocal. With headingforapp 90 and magvarb 10 that gives 260, or 80 for a
        ' listed choice; 200 with 10 gives 370, which wraps to 10. The test is strictly greater
        ' than 360, so exactly 360 is kept.
        If Not (cbxDIST.Text = "18 (ILS - R)" Or cbxDIST.Text = "18 (ILS - L)" Or cbxDIST.Text = "HOLD R" Or cbxDIST.Text = "HOLD L" Or cbxDIST.Text = "R Downwind" Or cbxDIST.Text = "L Downwind") Then
            If (headingforapp - magvarb + 180) > 360 Then
                headmag = headingforapp - magvarb + 180 - 360
            ElseIf (headingforapp - magvarb + 180) < 0 Then
                headmag = headingforapp - magvarb + 180 + 360
            Else
                headmag = headingforapp - magvarb + 180
            End If
        Else
            If (headingforapp - magvarb) > 360 Then
                headmag = headingforapp - magvarb - 360
            ElseIf (headingforapp - magvarb) < 0 Then
                headmag = headingforapp - magvarb + 360
            Else
                headmag = headingforapp - magvarb
            End If
        End If

        ' Each button is set and then cleared if it reads back as 1, so the button offset is left
        ' released after the press.
        fcubuttons.Value(21) = True 'ALT is active for IAS/MACH change
        If fcubuttons.Value(21) = 1 Then
            fcubuttons.Value(21) = 0
        End If
        If (txtIASIN.Text <> "") AndAlso IsNumeric(txtIASIN.Text) Then
            ' Non-numeric text skips the speed. CInt rounds halves to even.
            fcuspeed.Value = CInt(txtIASIN.Text)
        End If
        fcubuttons.Value(21) = True 'ALT is active for IAS/MACH change
        If fcubuttons.Value(21) = 1 Then
            fcubuttons.Value(21) = 0
        End If

        ' fcuinterface receives a fixed series of codes between the field writes. Keep their order
        ' relative to the speed, heading, altitude and vertical speed writes.
        fcuinterface.Value = 53
        fcuinterface.Value = 55
        ' The text box only decides whether a heading is sent. The value written is the computed
        ' headmag, not the text.
        If txtHDGin.Text <> "" Then
            fcuhdg.Value = headmag
        End If
        fcubuttons.Value(23) = True 'HDG is active
        If fcubuttons.Value(23) = 1 Then
            fcubuttons.Value(23) = 0
        End If
        fcuinterface.Value = 55
        ' The altitude is stored in hundreds of feet and truncated: 35000 becomes 350, and 3550
        ' becomes 35.
        If (txtALTIN.Text <> "") AndAlso IsNumeric(txtALTIN.Text) Then
            fcualt.Value = Fix(CDbl(txtALTIN.Text) / 100)
        End If
        fcuinterface.Value = 57
        fcuinterface.Value = 58
        fcuvs.Value = 0
        fcubuttons.Value(5) = True
        If fcubuttons.Value(5) = 1 Then
            fcubuttons.Value(5) = 0
        End If
        fcubuttons.Value(0) = True
        If fcubuttons.Value(0) = 1 Then
            fcubuttons.Value(0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Checking or unchecking both write and then clear the button, so either action gives the same
    ''' press-and-release.
    ''' </summary>
    Private Sub chkfcuap1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfcuAP1.CheckedChanged
        fcubuttons.Value(0) = IIf(chkfcuAP1.Checked, 1, 0)
        If fcubuttons.Value(0) = 1 Then
            fcubuttons.Value(0) = 0
        End If
    End Sub
    Private Sub chkfcufd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfcufd1.CheckedChanged
        fcubuttons.Value(5) = IIf(chkfcufd1.Checked, 1, 0)
        If fcubuttons.Value(5) = 1 Then
            fcubuttons.Value(5) = 0
        End If
    End Sub

    ''' <summary>
    ''' The four buttons below share one pattern. pbcontrol gets 0, 1, 2 or 3, exactly one of the pb
    ''' images is shown, and Panel2, Panel4 or Panel3 (or none for 3) is the only panel left
    ''' visible.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button17.Click
        pbcontrol.Value = 2
        pboff.Visible = False
        pbstraight.Visible = False
        pbright.Visible = False
        pbleft.Visible = True
        Panel3.Visible = True
        Panel2.Visible = False
        Panel4.Visible = False
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        pbcontrol.Value = 0
        pboff.Visible = False
        pbstraight.Visible = True
        pbright.Visible = False
        pbleft.Visible = False
        Panel3.Visible = False
        Panel2.Visible = True
        Panel4.Visible = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        pbcontrol.Value = 1
        pboff.Visible = False
        pbstraight.Visible = False
        pbright.Visible = True
        pbleft.Visible = False
        Panel3.Visible = False
        Panel2.Visible = False
        Panel4.Visible = True
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        pbcontrol.Value = 3
        pboff.Visible = True
        pbleft.Visible = False
        pbright.Visible = False
        pbstraight.Visible = False
        Panel3.Visible = False
        Panel2.Visible = False
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' Answering No to the first question does nothing. Cancel on the second leaves without
    ''' changing anything. Otherwise a message is sent, the setup buttons are hidden so they cannot
    ''' be pressed again, and autostart, autoappr and firstgeneralSU are set to 1.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If MessageBox.Show("Have you set the ""Position in FS"" parameters?",
       "Position in FS set?", MessageBoxButtons.YesNo,
       MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then
        Else
            If MessageBox.Show("Please configure MCDU or equivalent",
           "Configure Flight Data Computer", MessageBoxButtons.OKCancel,
           MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then Exit Sub
            msg.Value = "IS: " & "Automatic Position Setting Initiated..."
            dispmsg.Value = 5

            Button2.Visible = False
            Button10.Visible = False
            Button14.Visible = False
            Button20.Visible = False
            ButtonGeneralSU.Visible = False
            Label77.Visible = True
            autostart = 1
            autoappr = 1

            firstgeneralSU = 1
            btnCANCEL.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Both branches first copy the reference position through Button21_Click. For "No" the minutes
    ''' boxes are then zeroed, which overwrites the minutes that the copy may just have filled.
    ''' </summary>
    Private Sub cbxDECIMAL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDECIMAL.SelectedIndexChanged
        txtLAT2in.Visible = IIf(cbxDECIMAL.Text = "Yes", True, False)
        txtLONG2in.Visible = IIf(cbxDECIMAL.Text = "Yes", True, False)
        If cbxDECIMAL.Text = "No" Then
            Button21_Click(sender, e)
            txtLAT2in.Text = 0
            txtLONG2in.Text = 0

        Else
            Button21_Click(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Copies the reference position, hemispheres and magnetic heading into the input fields. When
    ''' decimal entry is on, decimal degrees are split into whole degrees and minutes: 51.5 gives 51
    ''' and 30, and -33.25 gives -33 and -15, because Fix truncates toward zero.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        txtLATin.Text = txtLAT.Text
        txtLONGin.Text = txtLONG.Text
        ComboBox4.Text = Label78.Text
        ComboBox5.Text = Label79.Text
        If cbxDECIMAL.Text = "Yes" Then
            txtLAT1in.Text = Fix(txtLAT1.Text)
            txtLAT2in.Text = ((txtLAT1.Text - Fix(txtLAT1.Text)) * 60)
            txtLONG1in.Text = Fix(txtLONG1.Text)
            txtLONG2in.Text = ((txtLONG1.Text - Fix(txtLONG1.Text)) * 60)
        Else
            txtLAT1in.Text = txtLAT1.Text
            txtLONG1in.Text = txtLONG1.Text
        End If
        txtHDGin.Text = txtMHDG.Text
        ' The input fields now hold freshly copied values, and rwyalt2 is reset to 0.
        rwyalt2 = 0
    End Sub

    ''' <summary>
    ''' Only starts the pclist row whose name equals the ListBox selection. The bar still advances
    ''' on every row.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ProgressBar1.Value = 0
        For nR As Integer = 0 To 19 '(when incrementing factor PC units is updated)
            ProgressBar1.Value += 4.54
            If ListBox1.SelectedItem = pclist(nR, 0) And pclist(nR, 0) <> "" Then
                wolcmd(pclist(nR, 1), pclist(nR, 2), pclist(nR, 3), pclist(nR, 4))
                lbxNETWORK.Items.Add(TimeOfDay & " Computer " & pclist(nR, 0) & " started...")
            End If
        Next
        ProgressBar1.Value = 100
    End Sub

    ''' <summary>
    ''' Unlike the other loops, the bar only advances for rows that are filled in. With fewer than
    ''' 20 computers it jumps to 100 at the end.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ProgressBar1.Value = 0
        For nR As Integer = 0 To 19 '(when incrementing factor PC units is updated)
            If pclist(nR, 0) <> "" Then
                ProgressBar1.Value += 4.54
                wolcmd(pclist(nR, 1), pclist(nR, 2), pclist(nR, 3), pclist(nR, 4))
                lbxNETWORK.Items.Add(TimeOfDay & " Computer " & pclist(nR, 0) & " started...")
            End If
        Next
        ProgressBar1.Value = 100
    End Sub


    ''' <summary>
    ''' Only a Yes writes the same pcsoff code as the shutdown button and runs STOPSIM.bat. The bar
    ''' reaches 100 only in that branch, so after No it stays at 0.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ProgressBar1.Value = 0

        'warning for shutdown computer
        If MessageBox.Show("Are you sure you want to fully STOP the Simulator ?",
        "STOP SIMULATOR", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question, _
        MessageBoxDefaultButton.Button2) = vbYes Then

            pcsoff.Value = &HABCD

            If File.Exists("STOPSIM.bat") = False Then
                MessageBox.Show("STOPSIM.bat is missing. Please Please create a batch file for more functionality. For support: support@simdesk.example", "Missing Batch File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                Shell("STOPSIM.bat", AppWinStyle.MinimizedNoFocus)
            End If
            lbxNETWORK.Items.Add(TimeOfDay & " Simulator closing...")
            ProgressBar1.Value = 100
        End If
    End Sub

    ''' <summary>
    ''' Starts only the simulator, with no network computers. Progress and the log entry appear only
    ''' when the batch file exists.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ProgressBar1.Value = 0
        ' Start the simulator
        If File.Exists("STARTSIM.bat") = False Then
            MessageBox.Show("STARTSIM.bat is missing. Please Please create a batch file to enable this feature. For support: support@simdesk.example", "Missing Batch File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            Shell("STARTSIM.bat", AppWinStyle.MinimizedNoFocus)
            ProgressBar1.Value = 100
            lbxNETWORK.Items.Add(TimeOfDay & " Flight Simulator started...")
        End If

    End Sub

    'Binary manipulation Functions

    Private Function InvertBinary(ByVal x As String) As String
        ' Each "1" becomes "0" and every other character becomes "1". An empty input never enters
        ' the loop and returns Nothing.
        Dim newfcu As String
        For Each a As Char In x
            If CStr(a) = "1" Then
                newfcu = newfcu & "0"
            Else
                newfcu = newfcu & "1"
            End If
        Next
        Return newfcu
    End Function


    ''' <summary>
    ''' The arguments are turned into their decimal text, not bits, so they are expected to be
    ''' written with only 0 and 1 digits. For example, 101 and 10 are padded to "00000101" and
    ''' "00000010", giving "00000111". Only the first 8 characters of each are compared.
    ''' </summary>
    Private Function OrIt(ByVal x As Long, ByVal y As Long) As String
        Dim stotal As String
        Dim sx As String = x
        Dim sy As String = y

        While sx.Length < 8
            sx = "0" & sx
        End While

        While sy.Length < 8
            sy = "0" & sy
        End While

        For i As Integer = 0 To 7

            If sx(i) = "1" Or sy(i) = "1" Then
                stotal = stotal & "1"
            Else
                stotal = stotal & "0"
            End If

        Next

        Return stotal

    End Function
    ''' <summary>
    ''' Builds the bits from the lowest one up using Mod 2 and integer division, then pads to 8
    ''' characters. For example, 5 gives "101" and then "00000101", and 0 gives "00000000". Values
    ''' above 255 return more than 8 characters.
    ''' </summary>
    Private Function ToBinary(ByVal x As Long) As String
        Dim sig7 As String = ""
        ' The loop body always runs at least once, which is why an input of 0 still yields a "0"
        ' digit before the padding.
        While 1
            If x Mod 2 Then
                sig7 = "1" & sig7
            Else
                sig7 = "0" & sig7
            End If
            x = x \ 2
            If x < 1 Then Exit While
        End While
        While sig7.Length < 8
            sig7 = "0" & sig7
        End While
        Return sig7
    End Function

End Class
