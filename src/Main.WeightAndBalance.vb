' Computes a loading summary when Button170 is pressed, and lets the form switch lights and start
' or stop voice control. The calculation runs in stages, and each stage reads the text the stage
' before it wrote. It sums the station weights, derives the empty weight from the zero-fuel
' weight, writes each station's moment to a text box, sums those boxes and divides the total
' moment by the weight in Label307. A stage that fails shows a message and stops, so the later
' stages and the saving of the arms are skipped. Five check boxes each set one element of lights,
' and two menu pairs start and stop the speech recognizer, whose audio state is echoed in the
' status bar.
Imports FSUIPC
Imports System.Math
Imports System.Management
Imports System.Speech.Recognition
Imports System.Speech

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moment boxes for the stations. Button170_Click writes them and then parses their text back
    ''' to form the moment total, so whatever they show at that point is what gets summed.
    ''' </summary>
    Public WithEvents mom14 As System.Windows.Forms.TextBox
    Public WithEvents mom13 As System.Windows.Forms.TextBox
    Public WithEvents mom12 As System.Windows.Forms.TextBox
    Public WithEvents mom11 As System.Windows.Forms.TextBox
    Public WithEvents mom10 As System.Windows.Forms.TextBox
    Public WithEvents mom9 As System.Windows.Forms.TextBox
    Public WithEvents mom8 As System.Windows.Forms.TextBox
    Public WithEvents mom7 As System.Windows.Forms.TextBox
    Public WithEvents mom6 As System.Windows.Forms.TextBox
    Public WithEvents mom5 As System.Windows.Forms.TextBox
    Public WithEvents mom4 As System.Windows.Forms.TextBox
    Public WithEvents mom3 As System.Windows.Forms.TextBox
    Public WithEvents mom2 As System.Windows.Forms.TextBox
    Public WithEvents mom1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Label310 shows the station-weight total, Label309 the moment total, Label307 the weight
    ''' divisor copied from Label178, and Label308 the moment total divided by that weight.
    ''' </summary>
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents chkBeacon As System.Windows.Forms.CheckBox
    Friend WithEvents chkLanding As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxi As System.Windows.Forms.CheckBox
    Friend WithEvents chkStrobes As System.Windows.Forms.CheckBox
    Friend WithEvents chkNavigation As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The two menu pairs are enabled and disabled together by the voice handlers. voiceBOX shows
    ''' whether listening is on through its visibility and background color.
    ''' </summary>
    Friend WithEvents ONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoiceControlONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoiceControlOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents voiceBOX As System.Windows.Forms.ToolStripTextBox

    Private Sub Button170_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button170.Click
        ' The fuel weight and the Label307 divisor are copied first, so the fuel moment and the
        ' final division below use the values shown in Label177 and Label178 at the time of the
        ' click.
        FuelWT.Text = Label177.Text
        Label307.Text = Label178.Text
        ' Declared outside the Try so the empty-weight step below can still read the sum after
        ' this block ends.
        Dim calculatedSigma As Double
        Try
            calculatedSigma = 0

            ' Each station weight is added to a Double, and Label310 shows the total with no
            ' decimals. If any label fails to convert, a message is shown, Label310 and emptyWT
            ' are cleared and the calculation stops.
            calculatedSigma = CDbl(lblSTNwt1.Text)

            calculatedSigma += CDbl(lblSTNwt2.Text)

            calculatedSigma += CDbl(lblSTNwt3.Text)

            calculatedSigma += CDbl(lblSTNwt4.Text)

            calculatedSigma += CDbl(lblSTNwt5.Text)

            calculatedSigma += CDbl(lblSTNwt6.Text)

            calculatedSigma += CDbl(lblSTNwt7.Text)

            calculatedSigma += CDbl(lblSTNwt8.Text)

            calculatedSigma += CDbl(lblSTNwt9.Text)

            calculatedSigma += CDbl(lblSTNwt10.Text)

            calculatedSigma += CDbl(lblSTNwt11.Text)

            calculatedSigma += CDbl(lblSTNwt12.Text)

            calculatedSigma += CDbl(lblSTNwt13.Text)

            calculatedSigma += CDbl(lblSTNwt14.Text)

            calculatedSigma += CDbl(lblSTNwt15.Text)

            calculatedSigma += CDbl(lblSTNwt16.Text)

            calculatedSigma += CDbl(lblSTNwt17.Text)

            calculatedSigma += CDbl(lblSTNwt18.Text)

            ' "n0" rounds to a whole number with group separators, so 12345.6 is shown as 12,346
            ' in a culture that groups with commas.
            Label310.Text = calculatedSigma.ToString("n0")

        Catch ex As Exception
            MsgBox(ex.Message)
            Label310.Text = ""
            emptyWT.Text = ""
            Exit Sub
        End Try

        Try
            ' Empty weight is the zero-fuel weight minus all station loads, for example 2,100 −
            ' 540 = 1,560. The Double becomes text implicitly. A failure here is ignored and
            ' leaves emptyWT with its earlier text, and the empty-weight moment below then uses
            ' that text.
            emptyWT.Text = CDbl(lblZFW.Text) - calculatedSigma

        Catch ex As Exception
        End Try

        Try
            ' Moment = weight × arm / 1000. For example, 180 × 85 / 1000 = 15.3. A blank arm gives
            ' a moment of 0 rather than an error. Non-numeric text throws, a message is shown,
            ' the totals are cleared and the calculation stops.
            If arm1.Text <> "" Then
                mom1.Text = (CDbl(lblSTNwt1.Text) * CDbl(arm1.Text) / 1000).ToString("n1")
            Else
                ' Integer 0 is turned into the text "0" implicitly, and this parses back as 0 in
                ' the moment sum.
                mom1.Text = 0
            End If
            If arm2.Text <> "" Then
                mom2.Text = (CDbl(lblSTNwt2.Text) * CDbl(arm2.Text) / 1000).ToString("n1")
            Else
                mom2.Text = 0
            End If
            If arm3.Text <> "" Then
                mom3.Text = (CDbl(lblSTNwt3.Text) * CDbl(arm3.Text) / 1000).ToString("n1")
            Else
                mom3.Text = 0
            End If
            If arm4.Text <> "" Then
                mom4.Text = (CDbl(lblSTNwt4.Text) * CDbl(arm4.Text) / 1000).ToString("n1")
            Else
                mom4.Text = 0
            End If
            If arm5.Text <> "" Then
                mom5.Text = (CDbl(lblSTNwt5.Text) * CDbl(arm5.Text) / 1000).ToString("n1")
            Else
                mom5.Text = 0
            End If
            If arm6.Text <> "" Then
                mom6.Text = (CDbl(lblSTNwt6.Text) * CDbl(arm6.Text) / 1000).ToString("n1")
            Else
                mom6.Text = 0
            End If
            If arm7.Text <> "" Then
                mom7.Text = (CDbl(lblSTNwt7.Text) * CDbl(arm7.Text) / 1000).ToString("n1")
            Else
                mom7.Text = 0
            End If
            If arm8.Text <> "" Then
                mom8.Text = (CDbl(lblSTNwt8.Text) * CDbl(arm8.Text) / 1000).ToString("n1")
            Else
                mom8.Text = 0
            End If
            If arm9.Text <> "" Then
                mom9.Text = (CDbl(lblSTNwt9.Text) * CDbl(arm9.Text) / 1000).ToString("n1")
            Else
                mom9.Text = 0
            End If
            If arm10.Text <> "" Then
                mom10.Text = (CDbl(lblSTNwt10.Text) * CDbl(arm10.Text) / 1000).ToString("n1")
            Else
                mom10.Text = 0
            End If
            If arm11.Text <> "" Then
                mom11.Text = (CDbl(lblSTNwt11.Text) * CDbl(arm11.Text) / 1000).ToString("n1")
            Else
                mom11.Text = 0
            End If
            If arm12.Text <> "" Then
                mom12.Text = (CDbl(lblSTNwt12.Text) * CDbl(arm12.Text) / 1000).ToString("n1")
            Else
                mom12.Text = 0
            End If
            If arm13.Text <> "" Then
                mom13.Text = (CDbl(lblSTNwt13.Text) * CDbl(arm13.Text) / 1000).ToString("n1")
            Else
                mom13.Text = 0
            End If
            If arm14.Text <> "" Then
                mom14.Text = (CDbl(lblSTNwt14.Text) * CDbl(arm14.Text) / 1000).ToString("n1")
            Else
                mom14.Text = 0
            End If
            If arm15.Text <> "" Then
                mom15.Text = (CDbl(lblSTNwt15.Text) * CDbl(arm15.Text) / 1000).ToString("n1")
            Else
                mom15.Text = 0
            End If
            If arm16.Text <> "" Then
                mom16.Text = (CDbl(lblSTNwt16.Text) * CDbl(arm16.Text) / 1000).ToString("n1")
            Else
                mom16.Text = 0
            End If
            If arm17.Text <> "" Then
                mom17.Text = (CDbl(lblSTNwt17.Text) * CDbl(arm17.Text) / 1000).ToString("n1")
            Else
                mom17.Text = 0
            End If
            If arm18.Text <> "" Then
                mom18.Text = (CDbl(lblSTNwt18.Text) * CDbl(arm18.Text) / 1000).ToString("n1")
            Else
                mom18.Text = 0
            End If
            ' The empty and fuel moments use values set earlier in this method: emptyWT from the
            ' zero-fuel subtraction, and FuelWT from Label177.
            If armEmpty.Text <> "" Then
                momEmpty.Text = (CDbl(emptyWT.Text) * CDbl(armEmpty.Text) / 1000).ToString("n1")
            Else
                momEmpty.Text = 0
            End If
            If armFuel.Text <> "" Then
                momFuel.Text = (CDbl(FuelWT.Text) * CDbl(armFuel.Text) / 1000).ToString("n1")
            Else
                momFuel.Text = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Label309.Text = ""
            Label308.Text = ""
            Exit Sub
        End Try
        Try
            ' Single keeps about seven significant digits. Each sum with a Double is narrowed back
            ' to Single on assignment, so a large total can lose its last decimal.
            Dim momentoSigma As Single
            ' The moment boxes hold "n1" text that may include group separators. CDbl/CSng parse
            ' them back with the same culture. Any blank or invalid box stops the sum with a
            ' message, and Label309 and Label308 are cleared.
            momentoSigma = CSng(mom1.Text)

            momentoSigma += CDbl(mom2.Text)

            momentoSigma += CDbl(mom3.Text)

            momentoSigma += CDbl(mom4.Text)

            momentoSigma += CDbl(mom5.Text)

            momentoSigma += CDbl(mom6.Text)

            momentoSigma += CDbl(mom7.Text)

            momentoSigma += CDbl(mom8.Text)

            momentoSigma += CDbl(mom9.Text)

            momentoSigma += CDbl(mom10.Text)

            momentoSigma += CDbl(mom11.Text)

            momentoSigma += CDbl(mom12.Text)

            momentoSigma += CDbl(mom13.Text)

            momentoSigma += CDbl(mom14.Text)

            momentoSigma += CDbl(mom15.Text)

            momentoSigma += CDbl(mom16.Text)

            momentoSigma += CDbl(mom17.Text)

            momentoSigma += CDbl(mom18.Text)

            momentoSigma += CDbl(momEmpty.Text)

            momentoSigma += CDbl(momFuel.Text)


            ' This rounded text, not the Single itself, is what the division below parses.
            Label309.Text = momentoSigma.ToString("n1")

        Catch ex As Exception
            MsgBox(ex.Message)
            Label309.Text = ""
            Label308.Text = ""
            Exit Sub
        End Try
        Try
            ' The moment total is scaled back up by 1000 and divided by the weight, which gives
            ' the arm of the whole load: 1,234.5 × 1000 / 2,469 = 500.0. Because the moment is
            ' read from its rounded text, the result carries that rounding. A zero weight gives
            ' infinity or NaN rather than an exception. Other failures are ignored and leave
            ' Label308 as it was.
            Label308.Text = (CDbl(Label309.Text) * 1000 / CDbl(Label307.Text)).ToString("n1")
        Catch ex As Exception
        End Try
        Try
            ' The arms reach the application settings only when every earlier stage has succeeded,
            ' because each failing stage exits before this point.
            My.Settings.arm1 = arm1.Text
            My.Settings.arm2 = arm2.Text
            My.Settings.arm3 = arm3.Text
            My.Settings.arm4 = arm4.Text
            My.Settings.arm5 = arm5.Text
            My.Settings.arm6 = arm6.Text
            My.Settings.arm7 = arm7.Text
            My.Settings.arm8 = arm8.Text
            My.Settings.arm9 = arm9.Text
            My.Settings.arm10 = arm10.Text
            My.Settings.arm11 = arm11.Text
            My.Settings.arm12 = arm12.Text
            My.Settings.arm13 = arm13.Text
            My.Settings.arm14 = arm14.Text
            My.Settings.arm15 = arm15.Text
            My.Settings.arm16 = arm16.Text
            My.Settings.arm17 = arm17.Text
            My.Settings.arm18 = arm18.Text
            My.Settings.armEmpty = armEmpty.Text
            My.Settings.armFuel = armFuel.Text
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each light box writes its checked state to a fixed index of lights: navigation 0, beacon 1,
    ''' landing 2, taxi 3, strobes 4. Keep these indices matched if a box is added. A checked box
    ''' turns orange and an unchecked one turns silver.
    ''' </summary>
    Private Sub chkBeacon_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBeacon.CheckedChanged
        lights.Value(1) = chkBeacon.Checked
        ' IIf evaluates both colors and returns Object, which is converted implicitly to Color.
        chkBeacon.BackColor = IIf(chkBeacon.Checked, Color.Orange, Color.Silver)

    End Sub

    Private Sub chkLanding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLanding.CheckedChanged
        lights.Value(2) = chkLanding.Checked
        chkLanding.BackColor = IIf(chkLanding.Checked, Color.Orange, Color.Silver)
    End Sub

    Private Sub chkTaxi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxi.CheckedChanged
        lights.Value(3) = chkTaxi.Checked
        chkTaxi.BackColor = IIf(chkTaxi.Checked, Color.Orange, Color.Silver)
    End Sub

    Private Sub chkNavigation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNavigation.CheckedChanged
        lights.Value(0) = chkNavigation.Checked
        chkNavigation.BackColor = IIf(chkNavigation.Checked, Color.Orange, Color.Silver)
    End Sub

    Private Sub chkStrobes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStrobes.CheckedChanged
        lights.Value(4) = chkStrobes.Checked
        chkStrobes.BackColor = IIf(chkStrobes.Checked, Color.Orange, Color.Silver)
    End Sub
    Private Sub VoiceControlONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoiceControlONToolStripMenuItem.Click
        voiceBOX.Visible = True
        ' The box is shown even if recognition is already running. A Speech or Silence state means
        ' the recognizer is already listening. In that case the handler returns before a second
        ' RecognizeAsync call, which would throw, and leaves the menu states unchanged.
        If recognizer.AudioState = Speech.Recognition.AudioState.Speech Or recognizer.AudioState = Speech.Recognition.AudioState.Silence Then Exit Sub
        ' Multiple mode keeps recognizing phrases until it is stopped, instead of ending after the
        ' first result.
        recognizer.RecognizeAsync(RecognizeMode.Multiple)
        voiceBOX.BackColor = Color.LightGreen
        ' Each ON item is disabled while its OFF counterpart is enabled, so only the action that
        ' changes the state can be chosen. The OFF handler reverses all four.
        VoiceControlONToolStripMenuItem.Enabled = False
        ONToolStripMenuItem.Enabled = False
        VoiceControlOFFToolStripMenuItem.Enabled = True
        OFFToolStripMenuItem.Enabled = True
    End Sub
    Private Sub VoiceControlOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoiceControlOFFToolStripMenuItem.Click
        voiceBOX.Visible = False
        voiceBOX.BackColor = Color.LightCoral
        ' Cancel ends the asynchronous operation at once, without finishing the phrase in
        ' progress. The Stop call follows it.
        recognizer.RecognizeAsyncCancel()
        recognizer.RecognizeAsyncStop()
        VoiceControlONToolStripMenuItem.Enabled = True
        ONToolStripMenuItem.Enabled = True
        VoiceControlOFFToolStripMenuItem.Enabled = False
        OFFToolStripMenuItem.Enabled = False
    End Sub
    Private Sub recognizer_AudioStateChanged(ByVal sender As Object, ByVal e As Speech.Recognition.AudioStateChangedEventArgs) Handles recognizer.AudioStateChanged
        ' Only three states are mapped to text. Any other state leaves the status label as it was.
        Select Case e.AudioState
            Case Speech.Recognition.AudioState.Speech
                ToolStripStatusLabel3.Text = "Listening"
            Case Speech.Recognition.AudioState.Silence
                ToolStripStatusLabel3.Text = "Idle"
            Case Speech.Recognition.AudioState.Stopped
                ToolStripStatusLabel3.Text = "Stopped"
        End Select
    End Sub

    ''' <summary>
    ''' The end of a recognition run is received here, but nothing is done with it.
    ''' </summary>
    Private Sub recognizer_RecognizeCompleted(ByVal sender As Object, ByVal e As Speech.Recognition.RecognizeCompletedEventArgs) Handles recognizer.RecognizeCompleted

    End Sub
End Class
