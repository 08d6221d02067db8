' Turns recognized voice phrases into actions on this form and on the rwygate form. The recognizer
' raises SpeechRecognized, and GotSpeech stores the phrase in the shared cmd field and matches it
' against fixed literals. Each match then switches tabs, flips a checkbox, calls an existing
' button or picture-box click handler directly, appends characters to a focused control, or sends
' keystrokes. Many branches then announce the result through synth. After matching, the phrase is
' echoed to voiceBOX, and "exit" stops recognition before handing off to Button1_Click.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Math
Imports System.Management
Imports System.Net.Sockets
Imports System.Windows.Forms.AxHost
Imports FSUIPC
Imports ZedGraph
Imports WMPLib
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Speech.Recognition
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every SpeechRecognized event on recognizer, which must be declared WithEvents for
    ''' the Handles clause to bind. Click handlers are called with the recognizer as sender and the
    ''' SpeechRecognizedEventArgs as e. This compiles because those arguments derive from EventArgs,
    ''' so any handler that reads e must not expect mouse-specific data.
    ''' </summary>
    Private Sub GotSpeech(sender As Object, phrase As SpeechRecognizedEventArgs) Handles recognizer.SpeechRecognized

        'ignore comments until we're done speaking 
        If recognizer.AudioState <> AudioState.Speech Then
            ' cmd is a field, so the last phrase stays visible to other members of Main after this
            ' handler returns.
            cmd = phrase.Result.Text

            'general menu bar commands
            Try

                ' Cases compare the full recognized text with literal strings, so each phrase in
                ' the recognizer's grammar must match one of these literals exactly to have any
                ' effect. A phrase with no case falls through silently and is only echoed to
                ' voiceBOX.
                Select Case cmd

                    Case "general"
                        ' Tab indexes 0 through 9 are hard-coded against the spoken names, so
                        ' reordering TabControl1's pages changes which page each phrase opens.
                        TabControl1.SelectTab(0)
                    Case "sink"
                        ' The action runs first and the confirmation is spoken afterwards;
                        ' SpeechSynthesizer.Speak is synchronous, so this handler does not return
                        ' until the sentence has been spoken.
                        Button19_Click(sender, phrase)
                        synth.Speak("Syncing time.")
                    Case "network"
                        TabControl1.SelectTab(1)
                    Case "fore flight on"
                        ' Toggle phrases only act when the state would change, so saying "fore
                        ' flight on" while already on does nothing and speaks nothing. Assigning
                        ' Checked a new value raises the checkbox's CheckedChanged event, so
                        ' whatever that checkbox normally drives runs here as well.
                        If CheckBox128.Checked = False Then
                            CheckBox128.Checked = True
                            synth.Speak("Foreflight GPS export on.")
                        End If
                    Case "fore flight off"
                        If CheckBox128.Checked = True Then
                            CheckBox128.Checked = False
                            synth.Speak("Foreflight GPS export off.")
                        End If
                    Case "position"
                        TabControl1.SelectTab(2)
                    Case "runway"
                        ' No confirmation is spoken for this phrase, unlike most action phrases.
                        Button93_Click(sender, phrase)
                    Case "set position"
                        Button2_Click(sender, phrase)
                        synth.Speak("Setting aircraft position.")
                    Case "environment"
                        TabControl1.SelectTab(3)
                    Case "weather engine on"
                        ' Same guarded toggle pattern as the export checkbox above, applied to
                        ' CheckBox18.
                        If CheckBox18.Checked = False Then
                            CheckBox18.Checked = True
                            synth.Speak("Weather on.")
                        End If
                    Case "weather engine off"
                        If CheckBox18.Checked = True Then
                            CheckBox18.Checked = False
                            synth.Speak("Weather off.")
                        End If
                    Case "clear weather"
                        Button38_Click(sender, phrase)
                        synth.Speak("Clearing weather.")
                    Case "set weather"
                        ' "set weather" calls the same handler as "vfr" and "marginal vfr" below,
                        ' but it leaves cbxCAT as it is and uses whatever category is currently
                        ' selected.
                        Button37_Click(sender, phrase)
                        synth.Speak("Setting weather.")
                    Case "reset weather"
                        Button126_Click(sender, phrase)
                        synth.Speak("Resetting weather entries.")
                    Case "dawn"
                        ' Each time-of-day phrase writes its value into cbxtod before the shared
                        ' Button54_Click call, so the four cases differ only in that text. The
                        ' value must be assigned first for the call to see the new selection.
                        cbxtod.Text = "DAWN"
                        Button54_Click(sender, phrase)
                        synth.Speak("Setting dawn conditions.")
                    Case "day"
                        cbxtod.Text = "DAY"
                        Button54_Click(sender, phrase)
                        synth.Speak("Setting daytime conditions.")
                    Case "dusk"
                        cbxtod.Text = "DUSK"
                        Button54_Click(sender, phrase)
                        synth.Speak("Setting dusk conditions.")
                    Case "night"
                        cbxtod.Text = "NIGHT"
                        Button54_Click(sender, phrase)
                        synth.Speak("Setting nightime conditions.")
                    Case "cross wind"
                        Button39_Click(sender, phrase)
                        synth.Speak("Setting crosswind conditions.")
                    Case "vfr"
                        ' Sets the category text and then reuses the set-weather handler. "vfr"
                        ' ends with cbxCAT set to VFR and "marginal vfr" ends with MVFR.
                        cbxCAT.Text = "VFR"
                        Button37_Click(sender, phrase)
                        synth.Speak("Setting VFR conditions.")
                    Case "marginal vfr"
                        cbxCAT.Text = "MVFR"
                        Button37_Click(sender, phrase)
                        synth.Speak("Setting Marginal VFR conditions.")
                    Case "fuel and load"
                        TabControl1.SelectTab(4)
                    Case "performance"
                        TabControl1.SelectTab(5)
                    Case "start log"
                        Button26_Click(sender, phrase)
                        synth.Speak("Data log started.")
                    Case "stop log"
                        Button25_Click(sender, phrase)
                        synth.Speak("Data log stopped.")
                    Case "failures"
                        TabControl1.SelectTab(6)
                    Case "sim control"
                        TabControl1.SelectTab(7)
                    Case "navcom"
                        TabControl1.SelectTab(8)
                    Case "data base on"
                        ' Guarded toggle for chkNAV, so a repeated "data base on" or "data base
                        ' off" is silent.
                        If chkNAV.Checked = False Then
                            chkNAV.Checked = True
                            synth.Speak("Navigation database on.")
                        End If
                    Case "data base off"
                        If chkNAV.Checked = True Then
                            chkNAV.Checked = False
                            synth.Speak("Navigation database off.")
                        End If
                    Case "traffic"
                        TabControl1.SelectTab(9)
                    Case "radar on"
                        ' Guarded toggle for chkEnableAIRadar, following the same rule.
                        If chkEnableAIRadar.Checked = False Then
                            chkEnableAIRadar.Checked = True
                            synth.Speak("Traffic radar on.")
                        End If
                    Case "radar off"
                        If chkEnableAIRadar.Checked = True Then
                            chkEnableAIRadar.Checked = False
                            synth.Speak("Traffic radar off.")
                        End If
                    Case "disconnect"
                        ' The "connection dropped" or "established" announcement is spoken right
                        ' after the handler returns, whatever the handler actually did.
                        Button112_Click(sender, phrase)
                        synth.Speak("Simulator connection dropped.")
                    Case "connect"
                        btnStart_Click(sender, phrase)
                        synth.Speak("Simulator connection established.")
                    Case "pause"
                        ' "pause" and "freeze sim" call their handlers without any spoken
                        ' confirmation.
                        Button8_Click(sender, phrase)
                    Case "freeze sim"
                        Button125_Click(sender, phrase)

                    Case "airspeed"
                        ' Moves focus to txtIASIN so that the digit phrases below, which also
                        ' write through ActiveControl, have a field to type into.
                        txtIASIN.Focus()

                    Case "alpha"
                        ' Letter phrases append only to rwygate's active control, not to this
                        ' form's. For example, saying "bravo" then "seven" with a rwygate field
                        ' focused leaves that field ending in "B7".
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "A"
                    Case "bravo"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "B"
                    Case "charlie"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "C"
                    Case "delta"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "D"
                    Case "echo"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "E"
                    Case "foxtrot"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "F"
                    Case "golf"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "G"
                    Case "hotel"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "H"
                    Case "india"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "I"
                    Case "juliet"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "J"
                    Case "keylow"
                        ' The spoken keys "keylow", "pee" and "qeue" are used exactly as written,
                        ' so the grammar must contain these spellings.
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "K"
                    Case "lima"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "L"
                    Case "mike"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "M"
                    Case "november"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "N"
                    Case "oscar"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "O"
                    Case "pee"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "P"
                    Case "qeue"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "Q"
                    Case "romeo"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "R"
                    Case "sierra"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "S"
                    Case "tango"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "T"
                    Case "uniform"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "U"
                    Case "victor"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "V"
                    Case "whiskey"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "W"
                    Case "x-ray"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "X"
                    Case "yankee"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "Y"
                    Case "zulu"
                        rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "Z"
                    Case "one"
                        ' Digits and runway suffixes are appended to rwygate's active control,
                        ' when it has one, and then to this form's active control. Saying two,
                        ' seven, left yields 27L.
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "1"
                        ' The form's own active control receives the digit even after rwygate's
                        ' control was updated. When both are live, each spoken digit is appended
                        ' in two places.
                        ActiveControl.Text = ActiveControl.Text + "1"
                    Case "two"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "2"
                        ActiveControl.Text = ActiveControl.Text + "2"
                    Case "three"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "3"
                        ActiveControl.Text = ActiveControl.Text + "3"
                    Case "four"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "4"
                        ActiveControl.Text = ActiveControl.Text + "4"
                    Case "five"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "5"
                        ActiveControl.Text = ActiveControl.Text + "5"
                    Case "six"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "6"
                        ActiveControl.Text = ActiveControl.Text + "6"
                    Case "seven"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "7"
                        ActiveControl.Text = ActiveControl.Text + "7"
                    Case "eight"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "8"
                        ActiveControl.Text = ActiveControl.Text + "8"
                    Case "nine"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "9"
                        ActiveControl.Text = ActiveControl.Text + "9"
                    Case "zero"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "0"
                        ActiveControl.Text = ActiveControl.Text + "0"
                    Case "left"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "L"
                        ' Runway suffixes follow the same two-target rule as digits: L, R and C go
                        ' to rwygate's control when present, then to this form's.
                        ActiveControl.Text = ActiveControl.Text + "L"
                    Case "right"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "R"
                        ActiveControl.Text = ActiveControl.Text + "R"
                    Case "center"
                        If rwygate.ActiveControl IsNot Nothing Then rwygate.ActiveControl.Text = rwygate.ActiveControl.Text + "C"
                        ActiveControl.Text = ActiveControl.Text + "C"

                    Case "cruise"
                        ' Pattern and final-approach phrases call rwygate's picture-box click
                        ' handlers directly. Those handlers must therefore be accessible from Main
                        ' rather than Private.
                        rwygate.PictureBox10_Click(sender, phrase)
                    Case "hold left"
                        rwygate.PictureBox12_Click(sender, phrase)
                    Case "hold right"
                        rwygate.PictureBox13_Click(sender, phrase)
                    Case "numbers"
                        rwygate.PictureBox11_Click(sender, phrase)

                    Case "left downwind"
                        rwygate.PictureBox8_Click(sender, phrase)
                    Case "right downwind"
                        rwygate.PictureBox7_Click(sender, phrase)

                    Case "left intercept"
                        rwygate.PictureBox6_Click(sender, phrase)
                    Case "right intercept"
                        rwygate.PictureBox9_Click(sender, phrase)

                    Case "15 mile final"
                        ' The final-distance phrases map to picture boxes in a non-sequential
                        ' order (3, 5, 4, 2), so each mapping has to be checked individually when
                        ' editing.
                        rwygate.PictureBox3_Click(sender, phrase)
                    Case "10 mile final"
                        rwygate.PictureBox5_Click(sender, phrase)
                    Case "7 mile final"
                        rwygate.PictureBox4_Click(sender, phrase)
                    Case "4 mile final"
                        rwygate.PictureBox2_Click(sender, phrase)
                    Case "OK"
                        ' Confirms or cancels the rwygate dialog by invoking its button handlers,
                        ' not by clicking the buttons.
                        rwygate.OK_Button_Click(sender, phrase)

                    Case "cancel"
                        rwygate.Cancel_Button_Click(sender, phrase)

                    Case "back"

                        ' SendKeys.Send queues the keystrokes to whichever window has focus;
                        ' "+{TAB}" is Shift+Tab and moves focus backwards. The keys therefore
                        ' reach this application only if it is in the foreground.
                        SendKeys.Send("+{TAB}")

                    Case "next"

                        SendKeys.Send("{TAB}")

                    Case "enter"

                        ' Sends the keys just as a keyboard would, so Enter can trigger a focused
                        ' dialog's default button.
                        SendKeys.Send("{ENTER}")

                    Case "delete"

                        SendKeys.Send("{DELETE}")

                    Case "backspace"

                        SendKeys.Send("{BACKSPACE}")

                    Case "up arrow"

                        SendKeys.Send("{UP}")

                    Case "down arrow"

                        ' Up and down arrows let a focused list or combo box be stepped through by
                        ' voice.
                        SendKeys.Send("{DOWN}")


                End Select

            Catch ex As Exception

            End Try

            ' Runs after the Select block whether or not a case matched or raised an exception.
            ' Any exception thrown inside the Select is caught by the empty Catch, so the phrase
            ' is still echoed here.
            voiceBOX.Text = phrase.Result.Text

            ' "exit" has no case in the Select and is handled only here. Continuous recognition is
            ' stopped before Button1_Click runs, so the recognizer is no longer listening once
            ' that handler starts.
            If cmd = "exit" Then
                recognizer.RecognizeAsyncStop()
                Button1_Click(sender, phrase)
            End If

            If cmd = "exit" Then

            End If

        End If
    End Sub
End Class
