' Starts and stops flight-data recording for the main form. The start handler resets the sample
' counter p, locks the data and playback controls, unlocks the recording-only ones, snapshots
' gear, flaps and spoiler positions, and starts Timer2 at a 400 ms interval. It also writes a
' local and UTC start stamp and stores which variables are checked in row 0 of datalog. The stop
' handler stops Timer2, restores the controls and turns p and the interval into a playback length
' and slider range.
Imports System.IO.Ports
Imports System.Threading
Imports FSUIPC
Imports System.Management
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with 0 on start; when non-zero, the erase confirmation is skipped.
    ''' </summary>
    Dim autolog As Integer
    ''' <summary>
    ''' Gear state captured at log start: 0 or 1, and left unchanged when the gear reading is
    ''' neither exact value.
    ''' </summary>
    Public gearstatus As Integer
    Public flapsstatus As Integer
    Public spoilersstatus As Integer
    Public spoilersarmstatus As Integer

    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Public WithEvents Button113 As System.Windows.Forms.Button
    Public WithEvents Button115 As System.Windows.Forms.Button
    Public WithEvents Button114 As System.Windows.Forms.Button
    Friend WithEvents lblRUNWAY As System.Windows.Forms.Label
    Friend WithEvents lblKXXX As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts logging, with two near-identical branches; only the branch for existing data asks to
    ''' confirm and resets the airport and runway labels.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click

' Set before Timer2.Interval is assigned, and the stop handler uses the same value to turn p into
' seconds.
loginterval = 400
        ' The label text doubles as the flag for a stored recording, so changing its wording
        ' breaks this test and the matching assignment in Button25_Click.
        If lblDATA.Text = "Data available." Then
            ' Confirmation is asked only when autolog is 0 and CheckBox146 is unchecked; answering
            ' No leaves everything untouched.
            If autolog = 0 And CheckBox146.Checked = False Then
                If MessageBox.Show("Are you sure you want to start logging? Stored data will be erased!", "Confirm log start", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            End If
            ' p counts logged samples from zero, so starting over discards the old recording's
            ' length.
            p = 0
            lbWARNINGS.Items.Clear()

            txtDATANAME.Text = ""
            lblDATA.Text = "Logging data..."
            lblDATA.BackColor = Color.White
            lblDATA.ForeColor = Color.Red
            lblKXXX.Text = "AIRPORT"
            lblRUNWAY.Text = "RWY"
            Button28.Enabled = False
            Button29.Enabled = False
            Button26.Enabled = False
            Button6.Enabled = False
            Button30.Enabled = False
            Button31.Enabled = False
            PictureBox9.Enabled = False
            PictureBox10.Enabled = False
            Button27.Enabled = False
            Button113.Enabled = True
            Button114.Enabled = True
            Button115.Enabled = True
            GroupBox32.Enabled = True
            CheckBox111.Enabled = True
            Button123.Enabled = True

            playback.Enabled = False




            ' Only the two exact readings change gearstatus, so an in-transit value keeps the
            ' previous state.
            If gear.Value = 0 Then gearstatus = 0
            If gear.Value = 16383 Then gearstatus = 1
            flapsstatus = flapscontrol.Value
            spoilersstatus = spoilerscontrol.Value
            spoilersarmstatus = spoilersarm.Value
            ' Timer2 is enabled only after the snapshots above, so they exist before its first
            ' tick.
            Timer2.Interval = loginterval
            Timer2.Enabled = True

            txtDATE.Text = Now.Hour.ToString("d2") & ":" & Now.Minute.ToString("d2") & ":" & Now.Second.ToString("d2") & " LCL (GMT"

            Dim d
            ' Hour difference between UTC and local time, wrapped into -12..12 below; e.g. UTC 02
            ' and local 22 gives -20, wrapped to 4, written as "GMT-4".
            d = Date.UtcNow.Hour - Now.Hour
            If d > 12 Or d < -12 Then
                If d > 0 Then
                    d = d - 24
                Else : d = 24 + d
                End If
            End If
            ' A non-positive difference means local time is ahead of UTC, so its negation follows
            ' "+": UTC 10 and local 12 gives d = -2, written as "GMT+2".
            If d <= 0 Then
                txtDATE.Text = txtDATE.Text & "+"
                txtDATE.Text = txtDATE.Text & -d & ") " & Now.Month & "-" & Now.Day & "-" & Now.Year & ", " & Date.UtcNow.Hour & ":" & Date.UtcNow.Minute & " Z " & Date.UtcNow.Month & "-" & Date.UtcNow.Day & "-" & Date.UtcNow.Year
            Else
                txtDATE.Text = txtDATE.Text & "-"
                txtDATE.Text = txtDATE.Text & d & ") " & Now.Month & "-" & Now.Day & "-" & Now.Year & ", " & Date.UtcNow.Hour & ":" & Date.UtcNow.Minute & " Z " & Date.UtcNow.Month & "-" & Date.UtcNow.Day & "-" & Date.UtcNow.Year
            End If
            hours = Now.Hour
            minutes = Now.Minute
            seconds = Now.Second

            Label379.Text = hours & ":" & minutes & ":" & seconds

            ' Row 0 of datalog is a header: column 0 is set to 1 and column i+1 holds 1 or 0 for
            ' whether list item i is checked.
            For i = 0 To clbVARS.Items.Count - 1 Step 1
                datalog(0, 0) = 1
                If clbVARS.GetItemChecked(i) = True Then
                    datalog(0, i + 1) = 1
                Else : datalog(0, i + 1) = 0
                End If
            Next

        Else

            ' Fresh-start path: same reset as above but with no confirmation, and the airport and
            ' runway labels are left as they are.
            p = 0
            lbWARNINGS.Items.Clear()
            txtDATANAME.Text = ""
            lblDATA.Text = "Logging data..."
            lblDATA.BackColor = Color.White
            lblDATA.ForeColor = Color.Red
            Button28.Enabled = False
            Button29.Enabled = False
            Button26.Enabled = False
            Button6.Enabled = False
            Button30.Enabled = False
            Button31.Enabled = False
            PictureBox9.Enabled = False
            PictureBox10.Enabled = False
            Button27.Enabled = False
            Button113.Enabled = True
            Button114.Enabled = True
            Button115.Enabled = True
            GroupBox32.Enabled = True
            CheckBox111.Enabled = True
            Button123.Enabled = True

            playback.Enabled = False


            If gear.Value = 0 Then gearstatus = 0
            If gear.Value = 16383 Then gearstatus = 1
            flapsstatus = flapscontrol.Value
            spoilersstatus = spoilerscontrol.Value
            spoilersarmstatus = spoilersarm.Value
            Timer2.Interval = loginterval
            Timer2.Enabled = True


            txtDATE.Text = Now.Hour.ToString("d2") & ":" & Now.Minute.ToString("d2") & ":" & Now.Second.ToString("d2") & " LCL (GMT"
            Dim s
            ' Same wrap-around offset calculation as the branch above.
            s = Date.UtcNow.Hour - Now.Hour
            If s > 12 Or s < -12 Then
                If s > 0 Then
                    s = s - 24
                Else : s = 24 + s
                End If
            End If
            If s <= 0 Then
                txtDATE.Text = txtDATE.Text & "+"
                txtDATE.Text = txtDATE.Text & -s & ") " & Now.Month & "-" & Now.Day & "-" & Now.Year & ", " & Date.UtcNow.Hour & ":" & Date.UtcNow.Minute & " Z " & Date.UtcNow.Month & "-" & Date.UtcNow.Day & "-" & Date.UtcNow.Year
            Else
                txtDATE.Text = txtDATE.Text & "-"
                txtDATE.Text = txtDATE.Text & s & ") " & Now.Month & "-" & Now.Day & "-" & Now.Year & ", " & Date.UtcNow.Hour & ":" & Date.UtcNow.Minute & " Z " & Date.UtcNow.Month & "-" & Date.UtcNow.Day & "-" & Date.UtcNow.Year
            End If
            hours = Now.Hour
            minutes = Now.Minute
            seconds = Now.Second

            Label379.Text = hours & ":" & minutes & ":" & seconds

            ' Same row-0 header of checked variables as the branch above.
            For i = 0 To clbVARS.Items.Count - 1 Step 1
                datalog(0, 0) = 1
                If clbVARS.GetItemChecked(i) = True Then
                    datalog(0, i + 1) = 1
                Else : datalog(0, i + 1) = 0
                End If
            Next


        End If

    End Sub
    ''' <summary>
    ''' Stops logging and reports the recorded length; LabelREC is hidden even when no log is
    ''' running.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        LabelREC.Visible = False

        ' Everything below runs only while logging, so a second click leaves the controls and
        ' loadedP unchanged.
        If Timer2.Enabled = True Then
            Timer2.Enabled = False
            lblDATA.Text = "Data available."
            lblDATA.BackColor = Color.LightGreen
            lblDATA.ForeColor = Color.Blue
            Button28.Enabled = True
            Button29.Enabled = True
            Button26.Enabled = True
            Button6.Enabled = True
            Button30.Enabled = True
            Button31.Enabled = True
            PictureBox9.Enabled = True
            PictureBox10.Enabled = True
            Button27.Enabled = True
            Button113.Enabled = False
            Button114.Enabled = False
            Button115.Enabled = False
            GroupBox32.Enabled = False
            CheckBox111.Enabled = False
            CheckBox111.Checked = False
            Button123.Enabled = False
            playback.Enabled = True


' Elapsed seconds are p times loginterval over 1000, truncated; e.g. 400 samples at 400 ms give
' 160 s.
If Fix(p * (loginterval) / 1000) < 60 Then
playbackTime.Text = Fix(p * (loginterval) / 1000) & " seconds"
Else
If Fix(p * (loginterval) / 1000) < 3600 Then
' For 160 s: Fix(2.67) = 2 minutes and 160 - 120 = 40 seconds, giving "2 min 40 sec".
playbackTime.Text = Fix(p * (loginterval) / 1000 / 60) & " min " & Fix(p * (loginterval) / 1000) - Fix(p * (loginterval) / 1000 / 60) * 60 & " sec"
Else
' For 4000 s: 1 hour, Fix(66.67) - 60 = 6 minutes, 4000 - 66*60 = 40 seconds, giving "1 hr 6 min
' 40 sec".
playbackTime.Text = Fix(p * (loginterval) / 1000 / 3600) & " hr " & Fix(p * (loginterval) / 1000 / 60) - Fix(p * (loginterval) / 1000 / 3600) * 60 & " min " & Fix(p * (loginterval) / 1000) - Fix(p * (loginterval) / 1000 / 60) * 60 & " sec"
End If
End If
            ' The slider ranges over whole recorded seconds, not samples.
            playbackSlide.Maximum = Fix(p * (loginterval) / 1000)
            ' The sample count is kept in loadedP as the length of the finished recording.
            loadedP = p
        End If
    End Sub
End Class
