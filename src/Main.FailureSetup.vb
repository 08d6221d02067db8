' Handles the setup side of the form: disconnecting from FSUIPC, exiting, a countdown for a timed
' failure, colour feedback on failure checkboxes and buttons that clear groups of them. Each
' failure checkbox repaints itself from its CheckedChanged handler, so the reset buttons only
' clear Checked and the repaint follows from the event. The countdown shares the fields failnow,
' timermin, timersec and startfail with the rest of the class. The radio buttons pick timed or
' untimed mode, the combo sets the seconds and an mm:ss preview, and the start and stop buttons
' set startfail. Disconnect stops Timer1 before closing the connection, then disables the panels
' that use it.
Imports FSUIPC

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Disconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disconnect.Click
        Dim ua As Color

        ' Button2 (No) is the default, so pressing Enter on the prompt leaves the connection open;
        ' nothing changes unless Yes is chosen.
        If MessageBox.Show("Are you sure you wan't to disconnect from FSUIPC ??", "Disconnect from FSUIPC", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' Timer1 is stopped before FSUIPCConnection.Close so no further tick runs against a
            ' connection that is being shut.
            Timer1.Enabled = False

            ' The start button is enabled again so a new connection can be opened after this one
            ' is closed.
            btnStart.Enabled = True
            FSUIPCConnection.Close()
            Label13.Text = "FSUIPC Status: Connection has been shut."
            Label13.ForeColor = Color.Red
            ' Every panel and button that needs a live connection is disabled so the controls
            ' can't be used while disconnected.
            GroupBox14.Enabled = False
            gbxGENERALSU.Enabled = False
            gbxPMSYSTEMSa320.Enabled = False
            GroupBox1.Enabled = False
            gbxAP.Enabled = False
            GroupBox6.Enabled = False
            GroupBox11.Enabled = False
            ' Each of these boxes is unchecked before it is disabled, so its CheckedChanged
            ' handler, if it has one, runs while the box is still enabled and ends in the off
            ' state.
            CheckBox18.Checked = False
            CheckBox18.Enabled = False
            chkFAIL.Checked = False
            chkFAIL.Enabled = False
            GroupBox19.Enabled = False
            GroupBox10.Enabled = False
            GroupBox30.Enabled = False
            Button26.Enabled = False
            Button25.Enabled = False

        End If


    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About.Click
        ' Show is modeless, so the about box opens beside the main form and doesn't block it.
        AboutBox1.Show()

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Process.Start with a URL opens it in the shell's default browser.
        System.Diagnostics.Process.Start("http://simtools.example/instructorstation")

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' The confirmation defaults to No, as in Disconnect, so an accidental Enter doesn't close
        ' the application.
        If MessageBox.Show("Are you sure you want to EXIT ?", "EXIT", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Each secondary form is closed first and this form is closed last, so the others are
            ' shut before the main form goes.
            Form1.Close()
            RefSpeeds.Close()
            Form3.Close()
            windrose.Close()
            Form5.Close()
            Form6.Close()
            Tracker.Close()
            IVAO.Close()
            sitsave.Close()
            loadsit.Close()
            rwygate.Close()
            kmlexport.Close()
            AboutBox1.Close()
            ATC.Close()
            Bluetooth.Close()
            FlightDR.Close()
            Me.Close()
        End If
    End Sub

    Private Sub CheckBox27_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged
        ' IIf evaluates both colours and returns Object, which is converted back to Color on
        ' assignment. Checked shows DarkOrange with black text; unchecked shows DimGray with lime
        ' text.
        Me.CheckBox27.BackColor = IIf(CheckBox27.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox27.ForeColor = IIf(CheckBox27.Checked, Color.Black, Color.Lime)

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it is cleared, and the
    ''' handler doesn't test Checked, so it runs on both transitions.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        ' Timed mode starts from a default of 60 seconds and shows the countdown controls (combo,
        ' preview, start and stop buttons, label).
        cbxTIMER.Text = "60"
        cbxTIMER.Visible = True
        txtTIMER.Visible = True
        btnSTARTTIMER.Visible = True
        Button46.Visible = True
        Label180.Visible = True


        ' failnow takes the default 60 from the combo text, converted implicitly from the string.
        failnow = cbxTIMER.Text
        ' The alternative trigger inputs (TextBox33, its units label and two checkboxes) are
        ' hidden while the timed option is shown.
        TextBox33.Visible = False
        lblunits.Visible = False
        CheckBox113.Visible = False
        CheckBox124.Visible = False

    End Sub

    Private Sub cbxTIMER_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxTIMER.SelectedIndexChanged
        ' CDbl throws InvalidCastException if the combo holds text that isn't a number.
        If CDbl(cbxTIMER.Text) >= 60 Then
            ' Minutes are the whole part of seconds/60; for 150 seconds, Fix(2.5) gives 2.
            timermin = Fix(CDbl(cbxTIMER.Text) / 60)
            ' Seconds are what remains after the whole minutes; for 150, 150 - 2*60 gives 30, so
            ' the preview reads "02:30".
            timersec = CDbl(cbxTIMER.Text) - Fix(CDbl(cbxTIMER.Text) / 60) * 60
            ' The "d2" format pads each part to two digits, so 65 seconds shows as "01:05".
            txtTIMER.Text = timermin.ToString("d2") & ":" & timersec.ToString("d2")
        Else : txtTIMER.Text = "00:" & cbxTIMER.Text
        End If

    End Sub

    ''' <summary>
    ''' Untimed mode hides every countdown control and sets failnow to 0. Like RadioButton9, this
    ''' handler also runs when the button is cleared.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        cbxTIMER.Visible = False
        txtTIMER.Visible = False
        btnSTARTTIMER.Visible = False
        Button46.Visible = False
        Label180.Visible = False

        failnow = 0
        TextBox33.Visible = False
        lblunits.Visible = False
        CheckBox113.Visible = False
        CheckBox124.Visible = False

    End Sub


    Private Sub btnSTARTTIMER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTARTTIMER.Click
        ' The current combo value, in seconds, is copied into failnow when Start is pressed. CSng
        ' throws if the text isn't numeric.
        failnow = CSng(cbxTIMER.Text)

        ' startfail = 1 arms the countdown; Button46 sets it back to 0.
        startfail = 1

    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        ' Clearing startfail stops the countdown but leaves failnow at its last value.
        startfail = 0

    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        ' The three flight-control trackbars go back to 5.
        tbELEV.Value = 5
        tbALIERONS.Value = 5
        tbRUDDER.Value = 5
        ' Unchecking raises each box's CheckedChanged. Boxes with a colour handler in this file
        ' (45, 23, 21, 46, 24, 20) return to DimGray.
        CheckBox22.Checked = False
        CheckBox25.Checked = False
        CheckBox26.Checked = False
        CheckBox19.Checked = False
        CheckBox20.Checked = False
        CheckBox21.Checked = False
        CheckBox23.Checked = False
        CheckBox24.Checked = False
        CheckBox45.Checked = False
        CheckBox46.Checked = False
        CheckBox117.Checked = False
        CheckBox118.Checked = False
        CheckBox119.Checked = False
        CheckBox120.Checked = False
        CheckBox121.Checked = False
        CheckBox122.Checked = False
        CheckBox123.Checked = False

    End Sub

    ''' <summary>
    ''' Clears eleven failure checkboxes. CheckBox4 to CheckBox6 have colour handlers below in the
    ''' DarkOrange and Magenta scheme.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox12.Checked = False
        CheckBox11.Checked = False
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False

    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ' Every box cleared here has a colour handler in this file, so each one repaints to
        ' DimGray as it is unchecked.
        CheckBox41.Checked = False
        CheckBox42.Checked = False
        CheckBox43.Checked = False
        CheckBox27.Checked = False
        CheckBox29.Checked = False
        CheckBox28.Checked = False
        CheckBox30.Checked = False
        CheckBox31.Checked = False

    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        ' CheckBox32 to CheckBox37 repaint through their handlers below; 47, 48 and 49 are cleared
        ' the same way.
        CheckBox32.Checked = False
        CheckBox33.Checked = False
        CheckBox35.Checked = False
        CheckBox34.Checked = False
        CheckBox36.Checked = False
        CheckBox37.Checked = False
        CheckBox47.Checked = False
        CheckBox48.Checked = False
        CheckBox49.Checked = False

    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        ' All four boxes have Yellow/Cyan or Yellow/Orange handlers below, so clearing them also
        ' resets their colours.
        CheckBox39.Checked = False
        CheckBox40.Checked = False
        CheckBox44.Checked = False
        CheckBox38.Checked = False

    End Sub

    Private Sub CheckBox45_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox45.CheckedChanged
        ' Boxes in this style show Yellow with black text when checked and DimGray with cyan text
        ' when unchecked.
        Me.CheckBox45.BackColor = IIf(CheckBox45.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox45.ForeColor = IIf(CheckBox45.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        Me.CheckBox23.BackColor = IIf(CheckBox23.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox23.ForeColor = IIf(CheckBox23.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        Me.CheckBox21.BackColor = IIf(CheckBox21.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox21.ForeColor = IIf(CheckBox21.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox46_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox46.CheckedChanged
        Me.CheckBox46.BackColor = IIf(CheckBox46.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox46.ForeColor = IIf(CheckBox46.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox24_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        Me.CheckBox24.BackColor = IIf(CheckBox24.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox24.ForeColor = IIf(CheckBox24.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Me.CheckBox20.BackColor = IIf(CheckBox20.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox20.ForeColor = IIf(CheckBox20.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox29_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged
        Me.CheckBox29.BackColor = IIf(CheckBox29.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox29.ForeColor = IIf(CheckBox29.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        ' Clicking the picture runs Button28's click handler, with the picture box passed on as
        ' sender.
        Button28_Click(sender, e)

    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        ' Clicking the picture runs Button29's click handler, with the picture box passed on as
        ' sender.
        Button29_Click(sender, e)

    End Sub

    Private Sub CheckBox28_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        ' DarkOrange marks these checked boxes. Unchecked, they show yellow text on DimGray.
        Me.CheckBox28.BackColor = IIf(CheckBox28.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox28.ForeColor = IIf(CheckBox28.Checked, Color.Black, Color.Yellow)

    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        Me.CheckBox31.BackColor = IIf(CheckBox31.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox31.ForeColor = IIf(CheckBox31.Checked, Color.Black, Color.Yellow)

    End Sub

    Private Sub CheckBox41_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox41.CheckedChanged
        Me.CheckBox41.BackColor = IIf(CheckBox41.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox41.ForeColor = IIf(CheckBox41.Checked, Color.Black, Color.Lime)

    End Sub

    Private Sub CheckBox42_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox42.CheckedChanged
        Me.CheckBox42.BackColor = IIf(CheckBox42.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox42.ForeColor = IIf(CheckBox42.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox43_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox43.CheckedChanged
        Me.CheckBox43.BackColor = IIf(CheckBox43.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox43.ForeColor = IIf(CheckBox43.Checked, Color.Black, Color.Yellow)

    End Sub

    Private Sub CheckBox30_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        Me.CheckBox30.BackColor = IIf(CheckBox30.Checked, Color.DarkOrange, Color.DimGray)
        ' This box uses magenta for its unchecked text, unlike the yellow, lime or cyan of its
        ' group.
        Me.CheckBox30.ForeColor = IIf(CheckBox30.Checked, Color.Black, Color.Magenta)

    End Sub

    Private Sub CheckBox32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        Me.CheckBox32.BackColor = IIf(CheckBox32.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox32.ForeColor = IIf(CheckBox32.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        Me.CheckBox33.BackColor = IIf(CheckBox33.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox33.ForeColor = IIf(CheckBox33.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox35_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox35.CheckedChanged
        Me.CheckBox35.BackColor = IIf(CheckBox35.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox35.ForeColor = IIf(CheckBox35.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox34_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox34.CheckedChanged
        Me.CheckBox34.BackColor = IIf(CheckBox34.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox34.ForeColor = IIf(CheckBox34.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox36_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox36.CheckedChanged
        Me.CheckBox36.BackColor = IIf(CheckBox36.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox36.ForeColor = IIf(CheckBox36.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox37_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox37.CheckedChanged
        Me.CheckBox37.BackColor = IIf(CheckBox37.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox37.ForeColor = IIf(CheckBox37.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox39_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox39.CheckedChanged
        Me.CheckBox39.BackColor = IIf(CheckBox39.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox39.ForeColor = IIf(CheckBox39.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox40_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox40.CheckedChanged
        Me.CheckBox40.BackColor = IIf(CheckBox40.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox40.ForeColor = IIf(CheckBox40.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox44_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox44.CheckedChanged
        Me.CheckBox44.BackColor = IIf(CheckBox44.Checked, Color.Yellow, Color.DimGray)
        ' CheckBox44 is the only Yellow-group box with orange text when unchecked; the others in
        ' its reset group use cyan.
        Me.CheckBox44.ForeColor = IIf(CheckBox44.Checked, Color.Black, Color.Orange)

    End Sub

    Private Sub CheckBox38_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox38.CheckedChanged
        Me.CheckBox38.BackColor = IIf(CheckBox38.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox38.ForeColor = IIf(CheckBox38.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same DarkOrange and Magenta scheme as CheckBox30; CheckBox5 and CheckBox6 below follow
        ' it exactly.
        Me.CheckBox4.BackColor = IIf(CheckBox4.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox4.ForeColor = IIf(CheckBox4.Checked, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.CheckBox5.BackColor = IIf(CheckBox5.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox5.ForeColor = IIf(CheckBox5.Checked, Color.Black, Color.Magenta)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.CheckBox6.BackColor = IIf(CheckBox6.Checked, Color.DarkOrange, Color.DimGray)
        Me.CheckBox6.ForeColor = IIf(CheckBox6.Checked, Color.Black, Color.Magenta)
    End Sub

End Class
