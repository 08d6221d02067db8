' Declares control and timer fields for part of the Main form: one tab page of labels, text boxes,
' combo boxes and buttons; a second tab page with an AI radar panel and its display options; a
' group box; and several picture boxes. Each field is declared WithEvents, so any Handles-bound
' handler elsewhere in Main attaches when the field is assigned and detaches when it is replaced
' or set to Nothing. The fields hold Nothing until they are assigned. All partial parts of Main
' must agree on its Form base class.
Imports System
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Threading
Imports System.Windows
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports Microsoft.Win32

Partial Public Class Main

    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents Label259 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox55 is Public, unlike its Friend neighbours, so code outside the assembly that holds a
    ''' Main reference can read or replace it; replacing it moves any Handles-bound handlers to the
    ''' new instance.
    ''' </summary>
    Public WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label270 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until the combo boxes are filled, their SelectedIndex is -1 and SelectedItem is Nothing, so
    ''' handlers that read a selection must allow for that.
    ''' </summary>
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Button147 As System.Windows.Forms.Button
    Friend WithEvents Button148 As System.Windows.Forms.Button
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Private fields such as this one are visible only inside Main, including its other partial
    ''' files, so the rest of the assembly cannot reach them.
    ''' </summary>
    Private WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents pnlAIRadar As DoubleBufferPanel
    Private WithEvents chkShowGroundAI As System.Windows.Forms.CheckBox
    Private WithEvents chkShowAirborneAI As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The radar range choice comes from this combo box, so code that reads it must handle an empty
    ''' selection before the user picks a value.
    ''' </summary>
    Private WithEvents cbxRadarRange As System.Windows.Forms.ComboBox
    Private WithEvents chkEnableAIRadar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' AIRadarTimer is a Windows Forms timer, so its Tick event runs on the UI thread through the
    ''' message loop. Handlers can therefore update these controls directly, and ticks never
    ''' overlap, but they are delayed while the UI thread is busy.
    ''' </summary>
    Friend WithEvents AIRadarTimer As System.Windows.Forms.Timer
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Private WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Private WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Private WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox126 As System.Windows.Forms.CheckBox
    Private WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Private WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Timer7 is the same kind of timer, so the same single-threaded Tick rules apply, and it
    ''' raises no Tick while it is disabled.
    ''' </summary>
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Private WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Private WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The picture boxes are also WithEvents, so click or paint handlers can be bound to them by
    ''' name.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
End Class
