' Drives the main form's menu items, a simulator control panel and a navaid lookup panel. Most
' menu items forward to existing button handlers or start an external process. The connect item
' calls OpenFSUIPC first; then, only while Timer4 is off, it checks a key file beside the
' application and closes the form if the file is missing or the key does not match. The control
' buttons write runway condition and freeze codes through the Value of TSRrwycond and fltfreeze,
' and reset the second set of weather inputs to defaults. The navaid panel refills the ID list
' from the shared comnavaids or fixes arrays, filtered by the type code in column 1, and shows
' only the detail labels that suit the chosen kind.
#Region "Imports"

Imports System.Math
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports FSUIPC
Imports System.Media
Imports System.Windows.Forms
Imports System.Windows.Forms.Screen
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Speech.Synthesis
Imports AxWMPLib
Imports Microsoft.Win32
Imports System.Net.Dns
Imports System.Net.Sockets
Imports InTheHand.Net
Imports InTheHand.Net.Bluetooth
Imports InTheHand.Net.Sockets

#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 when CheckBox124 is armed; unchecking the box does not set it back, so it stays 1
    ''' once armed.
    ''' </summary>
    Dim spdaltfail As Integer

    ''' <summary>
    ''' Toggle flag for Button125, kept in step with fltfreeze: 1 pairs with 255 and 0 pairs with 0.
    ''' </summary>
    Public freeze As Integer

#Region "Timers"

#Region "Timer1"

    Private Sub CheckBox124_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox124.CheckedChanged
        ' IIf evaluates both branches and returns Object, so each line picks one of two fixed
        ' values: yellow, black text and "ARMED" when checked, dim grey, cyan text and "SET" when
        ' not.
        CheckBox124.BackColor = IIf(CheckBox124.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox124.ForeColor = IIf(CheckBox124.Checked = True, Color.Black, Color.Cyan)
        CheckBox124.Text = IIf(CheckBox124.Checked = True, "ARMED", "SET")
        ' Only the checked state writes spdaltfail; the empty Else leaves the flag unchanged on
        ' uncheck.
        If CheckBox124.Checked = True Then
            spdaltfail = 1
        Else
        End If
    End Sub

#End Region

#End Region

#Region "Menu Strip"

    'menu strip

#Region "INSTRUCTOR"

    ''' <summary>
    ''' The menu items reuse the button handlers and pass on their own sender, so any use of sender
    ''' inside Button61_Click, Button60_Click or Button1_Click sees the menu item, not the button.
    ''' </summary>
    Private Sub SaveSettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem1.Click
        Button61_Click(sender, e)
    End Sub

    Private Sub LoadSettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem1.Click
        Button60_Click(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Button1_Click(sender, e)
    End Sub

#End Region

#Region "CONNECT"

    Private Sub ConnectToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ConnectToolStripMenuItem1.Click
        ' The FSUIPC link is opened before the key check and regardless of Timer4.
        OpenFSUIPC()

        ' Timer4 being enabled is taken as already connected, so the key file is read and checked
        ' only when it is off.
        If Timer4.Enabled = False Then
            Dim strsrv As String
            Dim appSRV = appPath & "\key.cfg"

            strsrv = appSRV
            ' A missing key file disables the form before the message box, so no input reaches it,
            ' then closes the form and leaves the handler.
            If File.Exists(strsrv) = False Then
                Me.Enabled = False
                MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://www.sim-author.example/instructorstation. For support: support@sim-author.example", _
                                "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                Me.Close()
                Exit Sub
            End If

            Dim rd As System.IO.StreamReader
            rd = System.IO.File.OpenText(strsrv)
            ' The first line is read only to skip it; the key comes from the second line.
            Dim line1 = rd.ReadLine()
            keycfg = rd.ReadLine()
            rd.Close()

            allkey = keycfg
            ' The compared key drops the first two characters, characters 8 and 9, and the last
            ' four. For a 20-character line, Substring(2, 6) gives indices 2 to 7 and
            ' Substring(10, 20 - 14 = 6) gives indices 10 to 15, for 12 characters in all. A line
            ' shorter than 14 characters gives a negative length, and Substring throws
            ' ArgumentOutOfRangeException.
            keycfg = allkey.Substring(2, 6) & allkey.Substring(10, allkey.Length - 4 - 10)
            ' A mismatch with keycalculation() disables and closes the form in the same way as a
            ' missing file.
            If keycfg <> keycalculation() Then
                Me.Enabled = False
                MessageBox.Show("The key is incorrect. Please check your key. For support: support@sim-author.example", _
                                "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disconnect reuses the button handler, as the other menu items do.
    ''' </summary>
    Private Sub DisconnectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem1.Click
        Disconnect_Click(sender, e)
    End Sub

#End Region

#Region "WEBSITES"

    Private Sub InstructorStationWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstructorStationWebsiteToolStripMenuItem.Click
        ' Process.Start with a web address hands it to the shell, which opens it in the default
        ' browser.
        Process.Start("http://www.sim-author.example/instructorstation")
    End Sub

    Private Sub PurchaseLicenseToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseLicenseToolStripMenuItem2.Click
        Process.Start("http://www.sim-author.example/instructorstation3")
    End Sub

    Private Sub AboutToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem2.Click
        ' Shows the default instance of AboutBox1 without blocking the main form.
        AboutBox1.Show()
    End Sub

    Private Sub FSUIPCWebsiteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSUIPCWebsiteToolStripMenuItem1.Click
        Process.Start("http://www.schiratti.com/dowson.html")
    End Sub


    Private Sub GoogleEarthToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleEarthToolStripMenuItem1.Click
        Process.Start("http://earth.google.com/")
    End Sub

    Private Sub NavigationDataToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavigationDataToolStripMenuItem1.Click
        Process.Start("http://data.x-plane.com/get_data.html")
    End Sub

#End Region

#Region "VIRTUAL KEYBOARD"

    Private Sub WindowsOSKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsOSKToolStripMenuItem.Click
        ' Both keyboard entries start by file name, so the shell must find "osk" and FreeVK.exe
        ' from the current directory or the search path.
        Process.Start("osk")
    End Sub

    Private Sub FreeVirtualKeyboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeVirtualKeyboardToolStripMenuItem.Click
        Process.Start("FreeVK.exe")
    End Sub

    Private Sub FreeVirtualKeyboardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeVirtualKeyboardToolStripMenuItem1.Click
        Process.Start("http://www.freevirtualkeyboard.com/")
    End Sub

#End Region

#End Region

#Region "TSR"

    ''' <summary>
    ''' Maps the runway condition text to a code from 0 to 6, for example "SLUSH 13mm" gives 4. The
    ''' item is compared late-bound as Object against each string. No selection, or text not in the
    ''' list, matches no branch and leaves TSRrwycond unchanged.
    ''' </summary>
    Private Sub Button124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button124.Click
        Dim state As Object
        state = ComboBox2.SelectedItem
        If state = "DRY" Then
            TSRrwycond.Value = 0
            Exit Sub
        ElseIf state = "WET" Then
            TSRrwycond.Value = 1
            Exit Sub
        ElseIf state = "WET 6mm" Then
            TSRrwycond.Value = 2
            Exit Sub
        ElseIf state = "SLUSH 6mm" Then
            TSRrwycond.Value = 3
            Exit Sub
        ElseIf state = "SLUSH 13mm" Then
            TSRrwycond.Value = 4
            Exit Sub
        ElseIf state = "SNOW 5cm" Then
            TSRrwycond.Value = 5
            Exit Sub
        ElseIf state = "ICE" Then
            TSRrwycond.Value = 6
            Exit Sub
        End If
    End Sub

    Private Sub Button125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button125.Click
        ' The direction of the toggle depends on freeze alone and never on the current value of
        ' fltfreeze. The first press freezes (255) and the next one releases (0).
        If freeze = 0 Then
            freeze = 1
            fltfreeze.Value = 255
        Else
            freeze = 0
            fltfreeze.Value = 0
        End If

    End Sub

    Private Sub Button126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button126.Click
        ' Numbers are assigned to Text through implicit conversion to strings. Temperature, QNH
        ' and wind inputs get neutral defaults before the cloud layers.
        txtT2TEMP.Text = 25
        txtP2QNH.Text = 1013
        TrackBar5.Value = 0
        txtW2DIR.Text = 1
        txtW2SPD.Text = 0
        txtW2GUST.Text = 0
        TrackBar1.Value = 0
        TrackBar2.Value = 0
        txtW2VAR.Text = 0
        txtW2ALT.Text = 10000
        ' All three cloud layers (C2, C2_1 and C2_2) get the same defaults: 3500 to 10000, no
        ' cover, cirrus type, and no turbulence, icing or precipitation.
        txtC2UP.Text = 10000
        txtC2LOW.Text = 3500
        cbxC2COV.Text = "None"
        cbxC2TYP.Text = "Cirrus"
        cbxC2TURB.Text = "None"
        cbxC2ICE.Text = "None"
        txtC2PBASE.Text = 0
        cbxC2PTYPE.Text = "None"
        cbxC2PRATE.Text = "None"
        txtC2_1UP.Text = 10000
        txtC2_1LOW.Text = 3500
        cbxC2_1COV.Text = "None"
        cbxC2_1TYP.Text = "Cirrus"
        cbxC2_1TURB.Text = "None"
        cbxC2_1ICE.Text = "None"
        txtC2_1PBASE.Text = 0
        cbxC2_1PTYPE.Text = "None"
        cbxC2_1PRATE.Text = "None"
        txtC2_2UP.Text = 10000
        txtC2_2LOW.Text = 3500
        cbxC2_2COV.Text = "None"
        cbxC2_2TYP.Text = "Cirrus"
        cbxC2_2TURB.Text = "None"
        cbxC2_2ICE.Text = "None"
        txtC2_2PBASE.Text = 0
        cbxC2_2PTYPE.Text = "None"
        cbxC2_2PRATE.Text = "None"
        txtV2UP.Text = 10000
        txtV2LOW.Text = 0
        TrackBar3.Value = 14
        ' The test is always true right after the assignment, so Label145 always shows "10 SM"
        ' after a reset.
        If TrackBar3.Value = 14 Then
            Label145.Text = "10 SM"
        End If
    End Sub

#End Region

#Region "IVAO"

    Private Sub USSectionalChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USSectionalChartsToolStripMenuItem.Click
        ' Both chart items open their address in the default browser, like the website items.
        Process.Start("http://www.chartbundle.com/charts/kml/chartbundle_aero.kml")
    End Sub

    Private Sub USLowEnrouteChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USLowEnrouteChartsToolStripMenuItem.Click
        Process.Start("http://www.chartbundle.com/v2/chart.cgi?fmt=kmzp&.submit=Refresh")
    End Sub

#End Region

    Private Sub Button118_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button118.Click
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Timer1 on the default instance of IVAO is enabled after Show, so it starts once the form
        ' is up.
        IVAO.Show()
        IVAO.Timer1.Enabled = True
    End Sub

    Private Sub chkGND_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGND.CheckedChanged
        ' Checking chkGND clears chkgear; unchecking chkGND leaves chkgear as it is.
        If chkGND.Checked = True Then
            chkgear.Checked = False
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Clicking the picture flips cbWARNSOUND whatever its current state.
        cbWARNSOUND.Checked = IIf(cbWARNSOUND.Checked = True, False, True)
    End Sub

    Private Sub Button127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button127.Click
        ' Resets the navaid panel: every result label is cleared and the layout matches the NDB
        ' branch below. ComboBox6 shows "select..." and both ID and ComboBox7 lose their items.
        lblName.Text = ""
        lblBEAR.Text = ""
        lblELEV.Text = ""
        lblRANGE.Text = ""
        lblDIST.Text = ""
        lblFREQ.Text = ""
        lblRWY.Text = ""
        lblSLOPE.Text = ""
        Label240.Text = ""
        Label242.Text = ""
        Label244.Text = ""
        Label245.Text = ""
        Label230.Text = "Frequency (kHz)"
        Label233.Visible = False
        ComboBox7.Visible = False
        RadioButton12.Visible = False
        RadioButton13.Visible = False
        Label234.Visible = False
        lblBEAR.Visible = False
        Label236.Visible = False
        lblRWY.Visible = False
        Button128.Text = "SEND TO ADF"
        Label237.Visible = False
        lblSLOPE.Visible = False
        ComboBox6.Text = "select..."
        ComboBox7.Text = ""
        ComboBox7.Items.Clear()
        ID.Text = ""
        ID.Items.Clear()
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' The branches are separate Ifs, but each tests a different item, so at most one runs per
        ' change. Each one clears ID and refills it from column 8 of the rows whose column 1 holds
        ' the chosen type code: 2 for NDB, 3 for VOR, 4 or 5 for LOC, 6 for Glideslope.
        If ComboBox6.SelectedItem = "NDB" Then

            ID.Items.Clear()
            Dim i As Integer = 0
            Dim j As Integer = 0


            ' The loop stops at cominavaids - 2. With cominavaids = 100 it scans rows 0 to 98 and
            ' never lists row 99.
            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 2 Then
                    ID.Items.Add(comnavaids(i, 8))
                End If
            Next

            ' The NDB layout shows the frequency in kHz and hides the runway, bearing, slope and
            ' radio-button controls; Button128 targets the ADF.
            Label230.Text = "Frequency (kHz)"
            Label230.Visible = True
            Label233.Visible = False
            ComboBox7.Visible = False
            RadioButton12.Visible = False
            RadioButton13.Visible = False
            Label234.Visible = False
            lblBEAR.Visible = False
            Label236.Visible = False
            lblRWY.Visible = False
            Button128.Text = "SEND TO ADF"
            Button128.Visible = True
            Label237.Visible = False
            lblSLOPE.Visible = False
            Label227.Visible = True
            Label228.Visible = True
            lblName.Text = ""
            lblBEAR.Text = ""
            lblELEV.Text = ""
            lblRANGE.Text = ""
            lblDIST.Text = ""
            lblFREQ.Text = ""
            lblRWY.Text = ""
            lblSLOPE.Text = ""
            Label240.Text = ""
            Label242.Text = ""
            Label244.Text = ""
            Label245.Text = ""
        End If

        If ComboBox6.SelectedItem = "VOR" Then

            ID.Items.Clear()
            Dim i As Integer = 0
            Dim j As Integer = 0

            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 3 Then
                    ID.Items.Add(comnavaids(i, 8))
                End If
            Next

            ' The VOR layout switches to MHz and shows RadioButton12 and RadioButton13, while the
            ' runway and slope details stay hidden.
            Label230.Text = "Frequency (MHz)"
            Label230.Visible = True
            Label233.Visible = False
            ComboBox7.Visible = False
            RadioButton12.Visible = True
            RadioButton13.Visible = True
            Label234.Visible = False
            lblBEAR.Visible = False
            Label236.Visible = False
            lblRWY.Visible = False
            Button128.Text = "SEND TO NAV"
            Button128.Visible = True
            Label237.Visible = False
            lblSLOPE.Visible = False
            Label227.Visible = True
            Label228.Visible = True
            lblName.Text = ""
            lblBEAR.Text = ""
            lblELEV.Text = ""
            lblRANGE.Text = ""
            lblDIST.Text = ""
            lblFREQ.Text = ""
            lblRWY.Text = ""
            lblSLOPE.Text = ""
            Label240.Text = ""
            Label242.Text = ""
            Label244.Text = ""
            Label245.Text = ""
        End If

        If ComboBox6.SelectedItem = "LOC" Then

            ID.Items.Clear()
            Dim i As Integer = 0
            Dim j As Integer = 0


            ' ComboBox7 gets column 9 for localizer rows, but a value is added only when it
            ' differs from column 9 of row i - 1, whatever that row's type. Only neighbouring
            ' repeats are dropped: rows with "A", "A", "B" add A and B, but "A", "B", "A" adds all
            ' three.
            ComboBox7.Items.Clear()
            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 4 Or comnavaids(i, 1) = 5 Then
                    ID.Items.Add(comnavaids(i, 8))
                End If
            Next

            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 4 Or comnavaids(i, 1) = 5 Then
                    ' Row 0 has no previous row, so it is always added; this also keeps the loop
                    ' from reading index -1.
                    If i = 0 Then
                        ComboBox7.Items.Add(comnavaids(i, 9))
                    ElseIf comnavaids(i - 1, 9) <> comnavaids(i, 9) Then
                        ComboBox7.Items.Add(comnavaids(i, 9))
                    End If
                End If
            Next

            ' The LOC layout also shows ComboBox7 with the bearing and runway labels, but keeps
            ' the slope hidden.
            Label230.Text = "Frequency (MHz)"
            Label230.Visible = True
            Label233.Visible = True
            ComboBox7.Visible = True
            RadioButton12.Visible = True
            RadioButton13.Visible = True
            Label234.Visible = True
            lblBEAR.Visible = True
            Label236.Visible = True
            lblRWY.Visible = True
            Button128.Text = "SEND TO NAV"
            Button128.Visible = True
            Label237.Visible = False
            lblSLOPE.Visible = False
            Label227.Visible = True
            Label228.Visible = True
            lblName.Text = ""
            lblBEAR.Text = ""
            lblELEV.Text = ""
            lblRANGE.Text = ""
            lblDIST.Text = ""
            lblFREQ.Text = ""
            lblRWY.Text = ""
            lblSLOPE.Text = ""
            Label240.Text = ""
            Label242.Text = ""
            Label244.Text = ""
            Label245.Text = ""
        End If

        If ComboBox6.SelectedItem = "Glideslope" Then

            ID.Items.Clear()
            Dim i As Integer = 0
            Dim j As Integer = 0


            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 6 Then
                    ID.Items.Add(comnavaids(i, 8))
                End If
            Next

            ' Glideslope rows fill ComboBox7 by the same neighbour comparison as the LOC branch,
            ' using type code 6.
            ComboBox7.Items.Clear()
            For i = 0 To cominavaids - 2
                If comnavaids(i, 1) = 6 Then
                    If i = 0 Then
                        ComboBox7.Items.Add(comnavaids(i, 9))
                    ElseIf comnavaids(i - 1, 9) <> comnavaids(i, 9) Then
                        ComboBox7.Items.Add(comnavaids(i, 9))
                    End If
                End If
            Next

            Label230.Text = "Frequency (MHz)"
            Label230.Visible = True
            Label233.Visible = True
            ComboBox7.Visible = True
            RadioButton12.Visible = True
            RadioButton13.Visible = True
            Label234.Visible = True
            lblBEAR.Visible = True
            Label236.Visible = True
            lblRWY.Visible = True
            Button128.Text = "SEND TO NAV"
            Button128.Visible = True
            ' Only the Glideslope layout shows Label237 and lblSLOPE.
            Label237.Visible = True
            lblSLOPE.Visible = True
            Label227.Visible = True
            Label228.Visible = True
            lblName.Text = ""
            lblBEAR.Text = ""
            lblELEV.Text = ""
            lblRANGE.Text = ""
            lblDIST.Text = ""
            lblFREQ.Text = ""
            lblRWY.Text = ""
            lblSLOPE.Text = ""
            Label240.Text = ""
            Label242.Text = ""
            Label244.Text = ""
            Label245.Text = ""
        End If

        If ComboBox6.SelectedItem = "INTERSECTION or FIX" Then

            ID.Items.Clear()
            Dim i As Integer = 0
            Dim j As Integer = 0

            ' Fixes come from the separate fixes array: column 3 gives the name and ifixes - 2 is
            ' the last row read, with no type filter.
            For i = 0 To ifixes - 2
                ID.Items.Add(fixes(i, 3))
            Next

            ' The frequency caption is set but hidden. Button128 and Label227 and Label228 are
            ' hidden too, so a fix cannot be sent to a radio.
            Label230.Text = "Frequency (MHz)"
            Label230.Visible = False
            Label233.Visible = False
            ComboBox7.Visible = False
            RadioButton12.Visible = False
            RadioButton13.Visible = False
            Label234.Visible = False
            lblBEAR.Visible = False
            Label236.Visible = False
            lblRWY.Visible = False
            Button128.Text = "SEND TO NAV"
            Button128.Visible = False
            Label237.Visible = False
            lblSLOPE.Visible = False
            Label227.Visible = False
            Label228.Visible = False
            lblName.Text = ""
            lblBEAR.Text = ""
            lblELEV.Text = ""
            lblRANGE.Text = ""
            lblDIST.Text = ""
            lblFREQ.Text = ""
            lblRWY.Text = ""
            lblSLOPE.Text = ""
            Label240.Text = ""
            Label242.Text = ""
            Label244.Text = ""
            Label245.Text = ""
        End If
    End Sub

End Class
