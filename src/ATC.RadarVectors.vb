' Builds controller instructions for the callsign typed in TextBox1: contact ground, turn right or
' left onto a heading, and climb or descend to an altitude. Each instruction handler rebuilds two
' strings from scratch. txtVoiceText keeps the values as typed, for display and logging.
' txtVoiceText2 is the speech form, in which characters pass through the alphabet and number
' helpers. The display string is written to Main.msg when CheckBox2 is ticked, and the speech
' string is spoken when CheckBox1 is ticked. While Main.Timer2 runs, a timestamped copy also goes
' to Main.lbWARNINGS, so no text carries over from one instruction to the next.
Imports FSUIPC
Partial Public Class ATC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox4 supplies the ground frequency, TextBox3 the altitude and TextBox2 the heading read
    ''' by the handlers below; TextBox6 is not read here, only shown or hidden through CheckBox5.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Maps R, L and C in either case to "right", "left" and "center". Any other input, including
    ''' an empty string, yields a single space, so "L" gives "left" and "x" gives " ".
    ''' </summary>
    Function runway(ByVal letra)
        Select Case letra
            Case "r"
                Return "right"
            Case "R"
                Return "right"
            Case "l"
                Return "left"
            Case "L"
                Return "left"
            Case "c"
                Return "center"
            Case "C"
                Return "center"
            Case Else
                Return " "
        End Select
    End Function

    ''' <summary>
    ''' Closes the form; the strings built by the other handlers live only in its text boxes and are
    ''' not kept elsewhere.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Both strings are cleared first so a previous instruction cannot leak into this one; the
        ' display string then starts with the callsign exactly as typed.
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""

        txtVoiceText.Text = TextBox1.Text

        Dim c As Char() = TextBox1.Text.ToCharArray()
        ' RadioButton1 selects how the callsign is spoken. When it is checked, each character adds
        ' both alphabet(c) and number(c), each after a space. Otherwise, a character for which
        ' alphabet returns anything but a single space is appended raw with no separator, and
        ' every other character goes through number after a space.
        If RadioButton1.Checked Then
            For index As Integer = 0 To c.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " & alphabet(c(index))
                txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
            Next
        Else
            For index As Integer = 0 To c.Length - 1
                If alphabet(c(index)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
                End If


            Next
        End If



        txtVoiceText.Text = txtVoiceText.Text + ", contact ground on "
        txtVoiceText2.Text = txtVoiceText2.Text + ", contact ground on "
        ' The display text gets the frequency as typed, while the speech text gets one number()
        ' result per character of TextBox4, so a five-character entry adds five space-separated
        ' pieces.
        txtVoiceText.Text = txtVoiceText.Text + " " + TextBox4.Text

        c = TextBox4.Text.ToCharArray()

        For index As Integer = 0 To c.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))

        Next

        ' Only when CheckBox2 is ticked, Main.msg receives at most 126 characters of the display
        ' string: a 130-character instruction is cut to indices 0 through 125, while one of 126 or
        ' fewer is sent whole. Main.dispmsg is set to -25 in both cases.
        c = txtVoiceText.Text.ToCharArray()
        Dim aux As String
        aux = ""
        If CheckBox2.Checked = True Then
            If c.Length <= 126 Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For index As Integer = 0 To 125
                    aux = aux + c(index)
                Next
                Main.msg.Value = aux
                Main.dispmsg.Value = -25
            End If

        End If
        ' Speech errors, such as a voice name in cmbInstalled that is not installed, are caught
        ' and discarded, so the log step below still runs. SpeakAsync returns without waiting for
        ' the speech to finish.
        Try
            If CheckBox1.Checked = True Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If

        Catch ex As Exception

        End Try
        ' The log time is p * Main.loginterval / 1000 shown to one decimal: with p at 150 and
        ' loginterval at 200 the entry begins "30.0 s: ". The log always records the display text,
        ' never the speech text.
        If Main.Timer2.Enabled = True Then
            Main.lbWARNINGS.Items.Add((p * Main.loginterval / 1000).ToString("f1") + " s: " + txtVoiceText.Text)

        End If
    End Sub

    ''' <summary>
    ''' Turn-right instruction; the callsign, message, speech and log steps match the contact-ground
    ''' handler, and only the middle part differs.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text

        Dim c As Char() = TextBox1.Text.ToCharArray()
        If RadioButton1.Checked Then
            For index As Integer = 0 To c.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " & alphabet(c(index))
                txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
            Next
        Else
            For index As Integer = 0 To c.Length - 1
                If alphabet(c(index)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
                End If


            Next
        End If


        ' Display and speech get the same turn wording; only the heading characters are handled
        ' differently in each.
        txtVoiceText.Text = txtVoiceText.Text + ", Turn Right, "
        txtVoiceText2.Text = txtVoiceText2.Text + ", Turn Right, "
        txtVoiceText.Text = txtVoiceText.Text + " heading " + TextBox2.Text
        ' The speech text gets " heading " alone, then one number() result per heading character,
        ' so "270" becomes three separate number() calls rather than one.
        txtVoiceText2.Text = txtVoiceText2.Text + " heading "
        c = TextBox2.Text.ToCharArray()
        For index As Integer = 0 To c.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))

        Next

        c = txtVoiceText.Text.ToCharArray()
        Dim aux As String
        aux = ""
        If CheckBox2.Checked = True Then
            If c.Length <= 126 Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For index As Integer = 0 To 125
                    aux = aux + c(index)
                Next
                Main.msg.Value = aux
                Main.dispmsg.Value = -25
            End If

        End If
        Try
            If CheckBox1.Checked = True Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If

        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Main.lbWARNINGS.Items.Add((p * Main.loginterval / 1000).ToString("f1") + " s: " + txtVoiceText.Text)

        End If
    End Sub

    ''' <summary>
    ''' Turn-left instruction, identical to the turn-right handler apart from the direction word.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text

        Dim c As Char() = TextBox1.Text.ToCharArray()
        If RadioButton1.Checked Then
            For index As Integer = 0 To c.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " & alphabet(c(index))
                txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
            Next
        Else
            For index As Integer = 0 To c.Length - 1
                If alphabet(c(index)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
                End If


            Next
        End If


        txtVoiceText.Text = txtVoiceText.Text + ", Turn Left, "
        txtVoiceText2.Text = txtVoiceText2.Text + ", Turn Left, "
        txtVoiceText.Text = txtVoiceText.Text + " heading " + TextBox2.Text
        txtVoiceText2.Text = txtVoiceText2.Text + " heading "
        c = TextBox2.Text.ToCharArray()
        For index As Integer = 0 To c.Length - 1
            txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))

        Next

        c = txtVoiceText.Text.ToCharArray()
        Dim aux As String
        aux = ""
        If CheckBox2.Checked = True Then
            If c.Length <= 126 Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For index As Integer = 0 To 125
                    aux = aux + c(index)
                Next
                Main.msg.Value = aux
                Main.dispmsg.Value = -25
            End If

        End If
        Try
            If CheckBox1.Checked = True Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If

        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Main.lbWARNINGS.Items.Add((p * Main.loginterval / 1000).ToString("f1") + " s: " + txtVoiceText.Text)

        End If
    End Sub

    ''' <summary>
    ''' Climb instruction; the callsign and delivery steps match the other handlers, and only the
    ''' altitude wording differs.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text

        Dim c As Char() = TextBox1.Text.ToCharArray()
        If RadioButton1.Checked Then
            For index As Integer = 0 To c.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " & alphabet(c(index))
                txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
            Next
        Else
            For index As Integer = 0 To c.Length - 1
                If alphabet(c(index)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
                End If


            Next
        End If


        txtVoiceText.Text = txtVoiceText.Text + ", Climb and maintain "
        ' The speech form has an extra comma after "maintain" that the display form lacks; the
        ' display text then appends the altitude as typed.
        txtVoiceText2.Text = txtVoiceText2.Text + ", Climb and maintain, "
        txtVoiceText.Text = txtVoiceText.Text + TextBox3.Text


        ' Altitude speech depends on the digit count. Up to three digits are spoken as typed. Four
        ' digits give the first digit plus "000", then the last three unless they are all zero:
        ' "4500" gives " 4000 500" and "3000" gives " 3000 ". Five or more digits read the first
        ' two through number and add " thousand ". The display text always keeps the value as
        ' typed.
        c = TextBox3.Text.ToCharArray()
        ' An empty altitude also takes this branch and adds only a space to the speech text.
        If c.Length <= 3 Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + TextBox3.Text
        ElseIf c.Length = 4 Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + c(0)

            txtVoiceText2.Text = txtVoiceText2.Text + "000 "
            ' The tail after the first digit is appended unchanged unless it is all zeros, so
            ' "4050" gives " 4" then "000 " then "050", i.e. " 4000 050".
            If c(1) + c(2) + c(3) <> "000" Then
                For index As Integer = 1 To c.Length - 1

                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Next
            End If
        Else
            ' For five or more characters only indices 2 to 4 are tested for zeros, and everything
            ' from index 2 on is appended unchanged: "12500" gives the two number() results, "
            ' thousand " and "500", while "12000" ends at " thousand ".
            txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(0)) & " " & number(c(1))
            txtVoiceText2.Text = txtVoiceText2.Text + " thousand "
            If c(2) + c(3) + c(4) <> "000" Then
                For index As Integer = 2 To c.Length - 1
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Next
            End If
        End If


        c = txtVoiceText.Text.ToCharArray()
        Dim aux As String
        aux = ""
        If CheckBox2.Checked = True Then
            If c.Length <= 126 Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For index As Integer = 0 To 125
                    aux = aux + c(index)
                Next
                Main.msg.Value = aux
                Main.dispmsg.Value = -25
            End If

        End If
        Try
            If CheckBox1.Checked = True Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If

        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Main.lbWARNINGS.Items.Add((p * Main.loginterval / 1000).ToString("f1") + " s: " + txtVoiceText.Text)

        End If
    End Sub

    ''' <summary>
    ''' Descend instruction, identical to the climb handler apart from its wording.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text

        Dim c As Char() = TextBox1.Text.ToCharArray()
        If RadioButton1.Checked Then
            For index As Integer = 0 To c.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " & alphabet(c(index))
                txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
            Next
        Else
            For index As Integer = 0 To c.Length - 1
                If alphabet(c(index)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(index))
                End If


            Next
        End If


        txtVoiceText.Text = txtVoiceText.Text + ", Descend and maintain "
        txtVoiceText2.Text = txtVoiceText2.Text + ", Descend and maintain, "
        txtVoiceText.Text = txtVoiceText.Text + TextBox3.Text


        ' The altitude is spoken by the same digit-count rule as in the climb handler, so a change
        ' to one should be mirrored in the other to keep both instructions consistent.
        c = TextBox3.Text.ToCharArray()
        If c.Length <= 3 Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + TextBox3.Text
        ElseIf c.Length = 4 Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + c(0)

            txtVoiceText2.Text = txtVoiceText2.Text + "000 "
            If c(1) + c(2) + c(3) <> "000" Then
                For index As Integer = 1 To c.Length - 1

                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Next
            End If
        Else
            txtVoiceText2.Text = txtVoiceText2.Text + " " & number(c(0)) & " " & number(c(1))
            txtVoiceText2.Text = txtVoiceText2.Text + " thousand "
            If c(2) + c(3) + c(4) <> "000" Then
                For index As Integer = 2 To c.Length - 1
                    txtVoiceText2.Text = txtVoiceText2.Text + c(index)
                Next
            End If
        End If


        ' The same 126-character limit on Main.msg applies here, with Main.dispmsg again set to
        ' -25 after the text.
        c = txtVoiceText.Text.ToCharArray()
        Dim aux As String
        aux = ""
        If CheckBox2.Checked = True Then
            If c.Length <= 126 Then
                Main.msg.Value = txtVoiceText.Text
                Main.dispmsg.Value = -25
            Else
                For index As Integer = 0 To 125
                    aux = aux + c(index)
                Next
                Main.msg.Value = aux
                Main.dispmsg.Value = -25
            End If

        End If
        Try
            If CheckBox1.Checked = True Then
                p_objSynth.SelectVoice(cmbInstalled.Text)
                p_objSynth.SpeakAsync(txtVoiceText2.Text)
            End If

        Catch ex As Exception

        End Try
        If Main.Timer2.Enabled = True Then
            Main.lbWARNINGS.Items.Add((p * Main.loginterval / 1000).ToString("f1") + " s: " + txtVoiceText.Text)

        End If
    End Sub

    ''' <summary>
    ''' Keeps TextBox6 visible exactly while CheckBox5 is ticked, hiding it again when the box is
    ''' cleared.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox6.Visible = CheckBox5.Checked
    End Sub
End Class
