' A Windows Forms window whose fields hold its controls: labels, text boxes, check boxes, a
' playback group with buttons and a track bar, a Windows Media Player control, a timer, a progress
' bar and a browser control from FC.GEPluginCtrls with a status strip. Its Load handler prepares
' the form once it opens. The handler hides the media player's own controls, sets pstart and pend
' to -1, and loads the browser control's embedded plugin.
Imports FSUIPC
Imports AxWMPLib
Imports WMPLib
Imports System.Threading

Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so that methods can subscribe to its events with Handles
    ''' clauses instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSTATUS As System.Windows.Forms.Label
    Friend WithEvents lbWARNINGS As System.Windows.Forms.ListBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents txtDATE As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents txtDATANAME As System.Windows.Forms.TextBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbllogtime As System.Windows.Forms.Label
    Friend WithEvents playback As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These playback buttons are Public, unlike most fields here, which are Friend, so code
    ''' outside this assembly can also reach them through a FlightDR instance.
    ''' </summary>
    Public WithEvents Button146 As System.Windows.Forms.Button
    Public WithEvents Button144 As System.Windows.Forms.Button
    Public WithEvents Button143 As System.Windows.Forms.Button
    Friend WithEvents playbackTime As System.Windows.Forms.Label
    Friend WithEvents playbackSlide As System.Windows.Forms.TrackBar
    Public WithEvents pausebtn As System.Windows.Forms.Button
    Public WithEvents playbtn As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Declared through the AxWMPLib interop wrapper, so it is hosted like any other Windows Forms
    ''' control and configured in the Load handler below.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblAUDIO As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkGS As System.Windows.Forms.CheckBox
    Friend WithEvents chkCourse As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents dirtyStall As System.Windows.Forms.TextBox
    Friend WithEvents cleanStall As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents depElev As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents depElev2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GeWebBrowser1 As FC.GEPluginCtrls.GEWebBrowser
    Friend WithEvents GeStatusStrip1 As FC.GEPluginCtrls.GEStatusStrip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Public WithEvents Button2 As System.Windows.Forms.Button

#Region "iPad"
    ''' <summary>
    ''' The iPad region only folds these declarations in the editor and has no effect on how the
    ''' fields compile or behave.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
#End Region 'iPad

    ''' <summary>
    ''' Runs once when the form first loads, after its controls have been created, so every field
    ''' used here already refers to a live control.
    ''' </summary>
    Private Sub FlightDR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting uiMode to "none" makes the player show only its video area, without its built-in
        ' transport bar.
        AxWindowsMediaPlayer1.uiMode = "none"
        ' Both fields start at -1 each time the form loads, so any code that reads them sees -1
        ' until something assigns them.
        pstart = -1
        pend = -1
        ' The plugin is loaded only here, so the browser control gets it once per form load.
        GeWebBrowser1.LoadEmbeddedPlugin()
    End Sub

End Class
