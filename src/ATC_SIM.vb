' Builds air traffic control clearance messages from the form's fields when a button is clicked,
' each in two forms: a display text in txtVoiceText and a speech text in txtVoiceText2, where
' every character is expanded through the alphabet, number and runway lookups. Each of the six
' button handlers runs the same order of steps: reset both boxes, expand the text of TextBox1,
' append a fixed phrase with its parameter box, optionally append a route segment, then publish.
' Publishing copies at most 126 characters of the display text into Main.msg when CheckBox2 is
' ticked, speaks the speech text through p_objSynth when CheckBox1 is ticked, and adds a timed
' line to Main.lbWARNINGS while Main.Timer2 is enabled. Every click rebuilds both messages from
' scratch, overwriting the previous ones.
Partial Public Class ATC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runway text read only by Button10_Click for the taxi clearance.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Runway text read only by Button11_Click for the hold short instruction.
    ''' </summary>
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Runway text read only by Button13_Click for the take-off clearance.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Runway text read only by Button14_Click for the landing clearance.
    ''' </summary>
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Text read only by Button15_Click, spoken through the number lookup alone.
    ''' </summary>
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Composes a taxi clearance from TextBox1, the runway in TextBox5 and, when CheckBox5 is
    ''' ticked, the route in TextBox6, then displays, speaks and logs it.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        ' txtVoiceText2 must start empty because every later step only appends to it.
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        ' In this mode both lookups are appended for every character, each after a space, so "AB1"
        ' adds six entries to the speech text.
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            ' In the other mode a character is written as typed unless alphabet returns a single
            ' space for it; only then is the number lookup appended, after a space.
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next

        End If


        txtVoiceText.Text = txtVoiceText.Text & ", Taxi to runway "
        txtVoiceText2.Text = txtVoiceText2.Text & ", Taxi to runway, "
        txtVoiceText.Text = txtVoiceText.Text & (TextBox5.Text)
        myChar = TextBox5.Text.ToCharArray
        ' Each runway character adds both its runway and its number lookup, so a runway of "27"
        ' adds four entries.
        For i = 0 To myChar.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text & " " & runway(myChar(i))
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        ' The route is appended only when CheckBox5 is ticked; an empty TextBox6 still adds ", via
        ' " to both texts.
        If CheckBox5.Checked = True Then
            txtVoiceText.Text = txtVoiceText.Text & ", via "
            txtVoiceText2.Text = txtVoiceText2.Text & ", via "
            txtVoiceText.Text = txtVoiceText.Text & (TextBox6.Text)
            myChar = TextBox6.Text.ToCharArray
            For i = 0 To myChar.Length - 1
                ' Route lookups are joined with ", " rather than a space, unlike the runway
                ' lookups.
                txtVoiceText2.Text = txtVoiceText2.Text & ", " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & ", " & number(myChar(i))
            Next
        End If
        ' The length check counts the finished display text, so it must run after every segment
        ' has been appended.
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            ' A text of exactly 126 characters is sent whole; a 150-character text is cut to its
            ' first 126, indices 0 to 125.
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                ' Main.dispmsg is set to -25 together with every message pushed to Main.msg, on
                ' both branches.
                Main.dispmsg.Value = -25
            Else
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        ' Any exception from selecting the voice named in cmbInstalled or from starting speech is
        ' discarded, so the message is still displayed and logged.
        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                ' SpeakAsync returns without waiting for speech to finish, so the handler goes on
                ' to log at once.
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        ' The log entry is added only while Main.Timer2 is enabled and uses the full display text,
        ' not the 126-character cut.
        If Main.Timer2.Enabled = True Then
            ' With p at 250 and Main.loginterval at 100 this gives 25.0, and the entry reads "25.0
            ' s: " followed by the message.
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds a hold short instruction for the runway in TextBox7, with the same callsign
    ''' expansion, publishing and logging steps as Button10_Click but no route segment.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next
        End If

        txtVoiceText.Text = txtVoiceText.Text & ", Hold short runway "
        ' The spoken phrase adds commas between "Hold short" and "runway" that the display text
        ' does not have.
        txtVoiceText2.Text = txtVoiceText2.Text & ", Hold short, runway, "
        txtVoiceText.Text = txtVoiceText.Text & (TextBox7.Text)
        myChar = TextBox7.Text.ToCharArray
        For i = 0 To myChar.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text & " " & runway(myChar(i))
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            ' Same 126-character limit as the taxi clearance; longer texts lose their tail.
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            ' The time is computed the same way as in every other handler, so all log lines share
            ' one time base.
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds a take-off clearance for the runway in TextBox9, following the same steps as
    ''' Button11_Click with a different phrase.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next
        End If

        txtVoiceText.Text = txtVoiceText.Text & ", Cleared for take-off runway "
        ' The spoken phrase spells "takeoff" without the hyphen used in the display text.
        txtVoiceText2.Text = txtVoiceText2.Text & ", cleared for takeoff, runway "
        txtVoiceText.Text = txtVoiceText.Text & (TextBox9.Text)
        myChar = TextBox9.Text.ToCharArray
        For i = 0 To myChar.Length - 1
            ' Runway characters again add both the runway and the number lookup.
            txtVoiceText2.Text = txtVoiceText2.Text & " " & runway(myChar(i))
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                ' Only the display text is truncated; the spoken text is never shortened.
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If

    End Sub

    ''' <summary>
    ''' Builds a landing clearance for the runway in TextBox10 and, when CheckBox6 is ticked,
    ''' appends the exit given in TextBox13.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next
        End If

        txtVoiceText.Text = txtVoiceText.Text & ", Cleared to land runway "
        txtVoiceText2.Text = txtVoiceText2.Text & ", cleared to land, runway "
        txtVoiceText.Text = txtVoiceText.Text & (TextBox10.Text)
        myChar = TextBox10.Text.ToCharArray
        For i = 0 To myChar.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text & " " & runway(myChar(i))
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        ' TextBox13 is read only while CheckBox6 is ticked; its content is kept while hidden and
        ' used again once the box is ticked.
        If CheckBox6.Checked = True Then
            txtVoiceText.Text = txtVoiceText.Text & ", Exit via "
            txtVoiceText2.Text = txtVoiceText2.Text & ", Exit via "
            txtVoiceText.Text = txtVoiceText.Text & (TextBox13.Text)
            myChar = TextBox13.Text.ToCharArray
            For i = 0 To myChar.Length - 1
                ' Exit lookups are joined with ", " like the taxi route, one alphabet and one
                ' number entry per character.
                txtVoiceText2.Text = txtVoiceText2.Text & ", " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & ", " & number(myChar(i))
            Next
        End If
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                ' Exit text counts toward the 126-character limit, so a long exit can be cut from
                ' the displayed message.
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds a "contact ground" message with the text of TextBox11; unlike the runway handlers,
    ''' its characters pass only through the number lookup.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next
        End If

        txtVoiceText.Text = txtVoiceText.Text & ", contact ground on "
        txtVoiceText2.Text = txtVoiceText2.Text & ", contact ground on "
        ' A space is added before TextBox11's text although the phrase already ends with one, so
        ' the display text holds two spaces there.
        txtVoiceText.Text = txtVoiceText.Text & " " & (TextBox11.Text)
        myChar = TextBox11.Text.ToCharArray
        ' Each character adds a single number entry; characters the number lookup does not cover
        ' add only what it returns for them.
        For i = 0 To myChar.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                ' The truncation copies characters one by one into datastring, which starts empty
                ' on every click.
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Builds a "contact departure" message with the text of TextBox12, using the same steps as
    ''' Button15_Click.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim i As Integer
        Dim datastring As String
        Dim myChar() As Char
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text
        myChar = TextBox1.Text.ToCharArray
        If RadioButton1.Checked = True Then
            For i = 0 To myChar.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text & " " & alphabet(myChar(i))
                txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
            Next
        Else
            For i = 0 To myChar.Length - 1
                If (alphabet(myChar(i)) <> " ") Then
                    txtVoiceText2.Text = txtVoiceText2.Text & myChar(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
                End If
            Next
        End If

        txtVoiceText.Text = txtVoiceText.Text & ", contact departure on "
        txtVoiceText2.Text = txtVoiceText2.Text & ", contact departure on "
        ' The same double space appears here between the phrase and TextBox12's text.
        txtVoiceText.Text = txtVoiceText.Text & " " & (TextBox12.Text)
        myChar = TextBox12.Text.ToCharArray
        For i = 0 To myChar.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text & " " & number(myChar(i))
        Next
        myChar = txtVoiceText.Text.ToCharArray
        datastring = ""
        If CheckBox2.Checked = True Then
            If (myChar.Length <= 126) Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For i = 0 To 125
                    datastring = datastring & myChar(i)
                Next
                Main.msg.Value = datastring
                Main.dispmsg.Value = -25
            End If
        End If

        Try
            If CheckBox1.Checked Then
                ' Speech uses the voice named in cmbInstalled at click time, so changing the
                ' selection affects the next message only.
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            ' Logged at the same time base as the other handlers.
            Dim rl_tcurr As Double = p * Main.loginterval / 1000
            Main.lbWARNINGS.Items.Add(rl_tcurr.ToString("f1") & " s: " & txtVoiceText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Keeps TextBox13 visible only while CheckBox6 is ticked, so the exit field shows only when
    ''' Button14_Click will use it.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        TextBox13.Visible = CheckBox6.Checked
    End Sub

End Class
