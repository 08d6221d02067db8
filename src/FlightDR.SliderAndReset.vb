' Turns the playback slider position into an elapsed offset and a time of day, and resets the form
' to its empty state. On scroll, the slider value becomes whole elapsed seconds, split into hours,
' minutes and seconds. That offset is added to the stored start time and shown, and the media
' player seeks to the same second. Button1 stops playback, restores placeholder labels, blanks the
' shared log table and hides the form.
Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start time of day that the slider offset is added to.
    ''' </summary>
    Dim hours, minutes, seconds As Integer
    Dim tothours, totminutes, totseconds As Integer
    Dim addseconds, addminutes, addhours As Integer

    Private Sub playbackSlide_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles playbackSlide.Scroll
        ' Dividing and then multiplying by loginterval cancels out, so the elapsed second count
        ' below is Fix of the slider value.
        p = playbackSlide.Value * 1000 / Main.loginterval
        If Fix(p * Main.loginterval / 1000) < 60 Then
            playbackTime.Text = Fix(p * Main.loginterval / 1000) & " seconds"
            tothours = 0
            totminutes = 0
            totseconds = Fix(p * Main.loginterval / 1000)
        ElseIf Fix(p * Main.loginterval / 1000) < 3600 Then
            playbackTime.Text = Fix(p * Main.loginterval / 1000 / 60) & " min " & (Fix(p * Main.loginterval / 1000) - Fix(p * Main.loginterval / 1000 / 60) * 60) & " sec"
            tothours = 0
            totminutes = Fix(p * Main.loginterval / 1000 / 60)
            totseconds = (Fix(p * Main.loginterval / 1000) - Fix(p * Main.loginterval / 1000 / 60) * 60)
        Else
            ' Example: slider 3725 gives 3725 seconds, which is 62 minutes, so the display reads
            ' "1 hr 2 min 5 sec".
            playbackTime.Text = Fix(p * Main.loginterval / 1000 / 3600) & " hr " & (Fix(p * Main.loginterval / 1000 / 60) - Fix(p * Main.loginterval / 1000 / 3600) * 60) & " min " & (Fix(p * Main.loginterval / 1000) - Fix(p * Main.loginterval / 1000 / 60) * 60) & " sec"
            tothours = Fix(p * Main.loginterval / 1000 / 3600)
            totminutes = (Fix(p * Main.loginterval / 1000 / 60) - Fix(p * Main.loginterval / 1000 / 3600) * 60)
            totseconds = (Fix(p * Main.loginterval / 1000) - Fix(p * Main.loginterval / 1000 / 60) * 60)
        End If

        'gives start time: (with starttime added)
        addseconds = totseconds + seconds
        addminutes = totminutes + minutes
        addhours = tothours + hours

        'checks the conditions
        If addseconds > 59 Then
            addseconds = addseconds - 60
            addminutes = addminutes + 1
        End If
        If addminutes > 59 Then
            addminutes = addminutes - 60
            addhours = addhours + 1
        End If
        If addhours > 23 Then
            addhours = addhours - 24
        End If

        'Displays the updated time
        Label18.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")

        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = Fix(p * Main.loginterval / 1000)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = False
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Label14.Visible = True
        txtDATANAME.Text = ""
        txtDATE.Text = ""
        lbWARNINGS.Items.Clear()
        Label6.Text = "--- NM"
        lbllogtime.Text = "--- seconds"
        lblAUDIO.Text = "No AUDIO available"
        lblAUDIO.BackColor = Color.DarkSalmon
        lblAUDIO.ForeColor = Color.Black
        lblSTATUS.Text = "No data available."
        lblSTATUS.BackColor = Color.DarkSalmon
        lblSTATUS.ForeColor = Color.Black
        playbackSlide.Value = 0
        playbackTime.Text = "0 seconds"
        Label2.Text = "HH:mm:ss"
        Label3.Text = "HH:mm:ss"
        Label18.Text = "HH:mm:ss"

        ' Both bounds are inclusive, clearing every row 0..dltime across columns 0..dlvars+12.
        For i = 0 To dltime
            For j = 0 To dlvars + 12
                fdrdatalog(i, j) = ""
            Next
        Next

        ' Hide keeps the form instance and its fields alive for reuse.
        Me.Hide()
    End Sub

End Class
