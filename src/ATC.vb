' Lets the user compose a message that can be shown on the Main form and spoken aloud, then
' records it in Main's warnings list. One SpeechSynthesizer is shared by every handler. Load fills
' the voice combo box, and the start button later selects a voice by that combo box's text. The
' trackbars set volume and rate on the same synthesizer, which persist for later speech. The end
' button cancels whatever the synthesizer has queued. Displayed text comes from txtVoiceText,
' while spoken text comes from txtVoiceText2.
Imports System.Speech.Synthesis

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ATC
    Inherits System.Windows.Forms.Form

   Friend WithEvents txtVoiceText As System.Windows.Forms.TextBox
   Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
   Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
   Friend WithEvents btnRate As System.Windows.Forms.TrackBar
   Friend WithEvents btnVolume As System.Windows.Forms.TrackBar
   Friend WithEvents cmbInstalled As System.Windows.Forms.ComboBox
   Friend WithEvents txtVoiceText2 As System.Windows.Forms.TextBox
   Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
   Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
   Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
   Friend WithEvents Button17 As System.Windows.Forms.Button
   Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
   Friend WithEvents Button18 As System.Windows.Forms.Button
   Friend WithEvents Label16 As System.Windows.Forms.Label
   Friend WithEvents Label15 As System.Windows.Forms.Label
   Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
   Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
   Friend WithEvents Button19 As System.Windows.Forms.Button
   Friend WithEvents Button20 As System.Windows.Forms.Button
   Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
   Friend WithEvents Button21 As System.Windows.Forms.Button
   Friend WithEvents Label17 As System.Windows.Forms.Label
   Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
   Friend WithEvents Button22 As System.Windows.Forms.Button
   Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
   Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
   Friend WithEvents Button23 As System.Windows.Forms.Button
   Friend WithEvents Label18 As System.Windows.Forms.Label
   Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
   Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
   Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
   Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
   Friend WithEvents Button24 As System.Windows.Forms.Button
   Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents btnEnd As System.Windows.Forms.Button
   Friend WithEvents btnStart As System.Windows.Forms.Button
   Friend WithEvents Button2 As System.Windows.Forms.Button
   Friend WithEvents Label12 As System.Windows.Forms.Label
   Friend WithEvents Label11 As System.Windows.Forms.Label
   Friend WithEvents Label10 As System.Windows.Forms.Label
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents Label8 As System.Windows.Forms.Label
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents Button3 As System.Windows.Forms.Button
   Friend WithEvents Button1 As System.Windows.Forms.Button
   Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
   Friend WithEvents Label13 As System.Windows.Forms.Label
   Friend WithEvents Button4 As System.Windows.Forms.Button
   Friend WithEvents Button9 As System.Windows.Forms.Button
   Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
   Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
   Friend WithEvents Button11 As System.Windows.Forms.Button
   Friend WithEvents Button10 As System.Windows.Forms.Button
   Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
   Friend WithEvents Button16 As System.Windows.Forms.Button
   Friend WithEvents Button15 As System.Windows.Forms.Button
   Friend WithEvents Button14 As System.Windows.Forms.Button
   Friend WithEvents Button13 As System.Windows.Forms.Button
   Friend WithEvents Button12 As System.Windows.Forms.Button
   Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
   Friend WithEvents Button7 As System.Windows.Forms.Button
   Friend WithEvents Button5 As System.Windows.Forms.Button
   Friend WithEvents Button8 As System.Windows.Forms.Button
   Friend WithEvents Button6 As System.Windows.Forms.Button
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents Label14 As System.Windows.Forms.Label
   Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only managed cleanup runs when disposing is True; the base Dispose sits in Finally
            ' so it still runs if disposing the component list throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Created with the form and reused by every handler, so the selected voice, volume and rate
    ''' carry over from one click to the next.
    ''' </summary>
    Private p_objSynth As New SpeechSynthesizer

    ''' <summary>
    ''' Lists the installed voices for the current culture; with none, the combo box stays
    ''' empty.
    ''' </summary>
    Private Sub ATC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Get available voices
        Dim objVoices As System.Collections.ObjectModel.ReadOnlyCollection(Of InstalledVoice) = p_objSynth.GetInstalledVoices(System.Globalization.CultureInfo.CurrentCulture)

        ' Voice info of the voice being enumerated
        Dim objVoiceInfo As VoiceInfo = Nothing

        ' Voice being enumerated
        Dim objVoice As InstalledVoice

        ' Add voices to combo box
        For Each objVoice In objVoices
            objVoiceInfo = objVoice.VoiceInfo
            ' These names are what SelectVoice later receives through cmbInstalled.Text, so the
            ' combo box must hold exact installed voice names.
            cmbInstalled.Items.Add(objVoiceInfo.Name.ToString())
        Next

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Copied to a Char array so the first characters can be taken one by one when the text is
        ' too long for display.
        Dim ArrChar As Char() = txtVoiceText.Text.ToCharArray
        Dim newstring As String = ""
        Dim i As Integer

        If CheckBox2.Checked Then

            ' Text of up to 126 characters is passed through whole; longer text is cut to its
            ' first 126 characters.
            If ArrChar.Length <= 126 Then

                Main.msg.Value = txtVoiceText.Text
                ' The same value is set in both branches, so every displayed message gets it.
                Main.dispmsg.Value = -25
            Else
                i = 0
                ' The loop runs for i = 0 through 125, copying exactly 126 characters; a
                ' 200-character message yields its first 126.
                While i <= 125
                    newstring = newstring & ArrChar(i)
                    i = i + 1
                End While
                Main.msg.Value = newstring
                Main.dispmsg.Value = -25
            End If
        End If

        ' SelectVoice throws when no installed voice has the given name, for example when the
        ' combo box is empty. The Catch then skips speaking without stopping the logging below.
        Try
            If CheckBox1.Checked Then
                p_objSynth.SelectVoice(Me.cmbInstalled.Text)
                ' SpeakAsync returns at once, so repeated clicks queue further prompts behind the
                ' one playing.
                p_objSynth.SpeakAsync(Me.txtVoiceText2.Text)
            End If
        Catch ex As Exception

        End Try

        If Main.Timer2.Enabled = True Then
            ' The entry starts with p * Main.loginterval / 1000 to one decimal, then " s: " and
            ' the display text. A product of 12345 gives "12.3 s: " followed by the message. The
            ' entry is added only while Main.Timer2 is enabled, and it is added whichever check
            ' boxes are set.
            Main.lbWARNINGS.Items.Add(CDbl(p * Main.loginterval / 1000).ToString("f1") + " s: " + Me.txtVoiceText.Text)
        End If

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Clears the text of both the display box and the speech box.
        txtVoiceText.Text = ""
        Me.txtVoiceText2.Text = ""

    End Sub

    Private Sub btnVolume_ValueChanged(sender As System.Object, e As System.EventArgs) Handles btnVolume.ValueChanged

        ' SpeechSynthesizer.Volume accepts 0 to 100, so the trackbar's range must stay within that
        ' span or the assignment throws.
        p_objSynth.Volume = btnVolume.Value

    End Sub

    Private Sub btnRate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles btnRate.ValueChanged

        ' SpeechSynthesizer.Rate accepts -10 to 10, so the trackbar's range must stay within that
        ' span or the assignment throws.
        p_objSynth.Rate = btnRate.Value

    End Sub

    Private Sub btnEnd_Click(sender As System.Object, e As System.EventArgs) Handles btnEnd.Click

        ' Stops the prompt being spoken and drops every prompt queued by earlier SpeakAsync calls.
        p_objSynth.SpeakAsyncCancelAll()

    End Sub

End Class
