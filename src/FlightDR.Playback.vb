' Plays back a flight data recording against a video. A timer advances the shared sample counter x
' once per log interval, moves the slider and shows elapsed time, and plays, pauses and stops the
' media player alongside it. Reset, start-mark and end-mark buttons add the elapsed time split
' into tothours, totminutes and totseconds to the base clock fields hours, minutes and seconds,
' and show the result as HH:MM:SS. Other handlers toggle chart markers, wrap the Win32 short and
' long path conversions, and clear and reload the Earth plugin.
Imports System.Data.OleDb
Imports AxWMPLib
Imports System.Text
Imports System.Runtime.InteropServices
Imports FC.GEPluginCtrls

Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The value 256 is used both as the StringBuilder capacity and as the buffer size passed to
    ''' the path API calls.
    ''' </summary>
    Public Enum DirectoryPathLength
        WindowsXP = 256
    End Enum

    ''' <summary>
    ''' Auto lets the runtime pick the ANSI or Unicode entry point for the platform; the return
    ''' value is the length written, or the size needed if the buffer is too small.
    ''' </summary>
    Private Declare Auto Function GetShortPathName Lib "kernel32.dll" Alias "GetShortPathName" ( _
        ByVal strLongPath As String, _
        ByVal objStringBuilder As StringBuilder, _
        ByVal intBufferSize As Integer) As Integer

    Private Declare Auto Function GetLongPathName Lib "kernel32.dll" Alias "GetLongPathName" ( _
        ByVal strShortPath As String, _
        ByVal objStringBuilder As StringBuilder, _
        ByVal intBufferSize As Integer) As Integer

#Region "FDR Playback"

    ''' <summary>
    ''' Sample index shared by the tick, reset and mark handlers; elapsed seconds are x *
    ''' Main.loginterval / 1000, with loginterval in milliseconds because it also becomes
    ''' Timer1.Interval.
    ''' </summary>
    Dim x As Integer

    ''' <summary>
    ''' Resets playback: stops the timer and video, zeroes x and the slider, then recomputes
    ''' Label18, which ends up showing just the base clock time because x is 0.
    ''' </summary>
    Private Sub Button146_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button146.Click

        ' Restores the status text that playbtn_Click accepts, unless there is no data, so play
        ' stays inert until data is loaded.
        If lblSTATUS.Text <> "No data available." Then lblSTATUS.Text = "Data available." : lblSTATUS.BackColor = Color.LightGreen : lblSTATUS.ForeColor = Color.Blue
        x = 0
        pausebtn.Visible = False
        playbtn.Visible = True
        Timer1.Enabled = False
        playbackSlide.Value = 0
        playbackTime.Text = "000 seconds"
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Button29.Enabled = True


        ' Converts slider seconds back to a sample count; the Double result is rounded into the
        ' Integer, e.g. slider 90 with loginterval 500 gives 180.
        x = (playbackSlide.Value * 1000) / Main.loginterval
        ' Splits elapsed seconds into h/m/s, e.g. 3725 s gives 1 h, 62 - 60 = 2 min, 3725 - 62*60
        ' = 5 s.
        If Fix((x * Main.loginterval) / 1000) < 60 Then
            tothours = 0
            totminutes = 0
            totseconds = Fix((x * Main.loginterval) / 1000)
        ElseIf Fix((x * Main.loginterval) / 1000) < 3600 Then
            tothours = 0
            totminutes = Fix((x * Main.loginterval) / 1000 / 60)
            totseconds = Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60)

        Else
            tothours = Fix((x * Main.loginterval) / 1000 / 3600)
            totminutes = Fix((x * Main.loginterval) / 1000 / 60) - (Fix((x * Main.loginterval) / 1000 / 3600) * 60)
            totseconds = Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60)

        End If

        ' One carry per field is enough because each sum is at most 118, e.g. 23:59:50 plus 15 s
        ' gives 65 s, then 60 min, then 24 h, so 00:00:05.
        addseconds = totseconds + seconds : addminutes = totminutes + minutes : addhours = tothours + hours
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
        Label18.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")

    End Sub

    Private Sub pausebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pausebtn.Click
        ' This exact text is what lets playbtn_Click resume; x keeps its value, so playback
        ' continues from the same sample.
        lblSTATUS.Text = "Playback PAUSED"
        pausebtn.Visible = False
        playbtn.Visible = True
        Timer1.Enabled = False
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
    End Sub

    Private Sub playbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playbtn.Click
        playbtn.Visible = False
        pausebtn.Visible = True
        ' These texts must match exactly the ones set on reset and pause. Any other status, such
        ' as "No data available.", leaves the timer and video stopped, even though the buttons have
        ' already been swapped.
        If lblSTATUS.Text = "Data available." Or lblSTATUS.Text = "Playback PAUSED" Then
            lblSTATUS.Text = "Playback..." : lblSTATUS.BackColor = Color.White : lblSTATUS.ForeColor = Color.Red

            ' Kept disabled while playing and re-enabled only by the reset button.
            Button29.Enabled = False
            ' One tick per logged sample, so x advances in step with the recording.
            Timer1.Interval = Main.loginterval
            Timer1.Enabled = True
            AxWindowsMediaPlayer1.Ctlcontrols.play()


        End If
    End Sub

    ''' <summary>
    ''' Shows the time for the current x before incrementing it, so the first tick after reset shows
    ''' 0 seconds; the tot fields it sets are read later by the mark buttons.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Fix((x * Main.loginterval) / 1000) < 60 Then
            playbackTime.Text = Fix((x * Main.loginterval) / 1000) & " seconds"
            tothours = 0
            totminutes = 0
            totseconds = Fix((x * Main.loginterval) / 1000)

        ElseIf Fix((x * Main.loginterval) / 1000) < 3600 Then
            playbackTime.Text = Fix((x * Main.loginterval) / 1000 / 60) & " min " & Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60) & " sec"
            tothours = 0
            totminutes = Fix((x * Main.loginterval) / 1000 / 60)
            totseconds = Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60)

        Else
            playbackTime.Text = Fix(((x * Main.loginterval) / 1000) / 3600) & " hr " & Fix((x * Main.loginterval) / 1000 / 60) - (Fix((x * Main.loginterval) / 1000 / 3600) * 60) & " min " & Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60) & " sec"
            tothours = Fix((x * Main.loginterval) / 1000 / 3600)
            totminutes = Fix((x * Main.loginterval) / 1000 / 60) - (Fix((x * Main.loginterval) / 1000 / 3600) * 60)
            totseconds = Fix((x * Main.loginterval) / 1000) - (Fix((x * Main.loginterval) / 1000 / 60) * 60)
        End If

        ' The slider works in whole seconds, not samples.
        playbackSlide.Value = Fix((x * Main.loginterval) / 1000)
        ' Wraps at the sample count matching the slider Maximum, e.g. Maximum 100 with loginterval
        ' 500 wraps at 200; x then becomes 1.
        If x >= ((playbackSlide.Maximum * 1000) / Main.loginterval) Then x = 0
        x = x + 1

    End Sub

    ''' <summary>
    ''' Marks the start point; x has already been advanced past the sample shown at the last tick,
    ''' while the tot fields still describe that shown sample.
    ''' </summary>
    Private Sub Button144_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button144.Click
        pstart = x

        addseconds = totseconds + seconds : addminutes = totminutes + minutes : addhours = tothours + hours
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
        Label2.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")
    End Sub

    Private Sub Button143_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button143.Click
        ' Same as the start mark, but stores the end sample and writes Label3.
        pend = x

        addseconds = totseconds + seconds : addminutes = totminutes + minutes : addhours = tothours + hours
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
        Label3.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' IIf returns an Object that is converted back to Boolean, so the marker and its label
        ' always show or hide together.
        cleanStall.Visible = IIf(CheckBox1.Checked = True, True, False)
        Label9.Visible = IIf(CheckBox1.Checked = True, True, False)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        dirtyStall.Visible = IIf(CheckBox3.Checked = True, True, False)
        Label10.Visible = IIf(CheckBox3.Checked = True, True, False)

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        depElev.Visible = IIf(CheckBox4.Checked = True, True, False)
        Label12.Visible = IIf(CheckBox4.Checked = True, True, False)
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        depElev2.Visible = IIf(CheckBox5.Checked = True, True, False)
        Label13.Visible = IIf(CheckBox5.Checked = True, True, False)

    End Sub

    ''' <summary>
    ''' Overloads the Declare by signature; the result code is ignored, so a failed call returns
    ''' whatever the 256-character builder holds.
    ''' </summary>
    Public Function GetShortPathName( _
ByVal strPath As String, _
Optional ByVal enumDirectoryPathLength As DirectoryPathLength _
= DirectoryPathLength.WindowsXP) As String

        Dim intResult As Integer
        ' The enum converts to its value, 256, as the initial capacity.
        Dim objStringBuilder As New StringBuilder(enumDirectoryPathLength)

        intResult = GetShortPathName(strPath, _
            objStringBuilder, _
            enumDirectoryPathLength)

        Return objStringBuilder.ToString

    End Function

    ''' <summary>
    ''' Mirrors GetShortPathName, expanding a short path into its long form.
    ''' </summary>
    Public Function GetLongPathName( _
    ByVal strPath As String, _
    Optional ByVal enumDirectoryPathLength As DirectoryPathLength _
    = DirectoryPathLength.WindowsXP) As String

        Dim intResult As Integer
        Dim objStringBuilder As New StringBuilder(enumDirectoryPathLength)

        intResult = GetLongPathName(strPath, _
            objStringBuilder, _
            enumDirectoryPathLength)

        Return objStringBuilder.ToString

    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Removes all features from the plugin instance before the embedded plugin is loaded
        ' again.
        GEHelpers.RemoveAllFeatures(_ge)
        GeWebBrowser1.LoadEmbeddedPlugin()
    End Sub

#End Region

End Class
