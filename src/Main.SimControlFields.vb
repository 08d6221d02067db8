Imports System.IO.Ports
Imports System.Drawing.Bitmap
Imports System.Data.OleDb
Imports FSUIPC
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Windows.Forms.AxHost
Imports System.Speech.Synthesis
Imports System.Speech.AudioFormat

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four checkboxes are WithEvents, so their Handles-bound handlers follow the field.
    ''' Replacing a control instance rewires the handlers to the new one.
    ''' </summary>
    Friend WithEvents failureon As System.Windows.Forms.CheckBox
    Friend WithEvents trafficon As System.Windows.Forms.CheckBox
    Friend WithEvents navon As System.Windows.Forms.CheckBox
    Friend WithEvents wxron As System.Windows.Forms.CheckBox
    Friend WithEvents Button209 As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the Friend controls, this label is Private, so code outside this class cannot reach
    ''' it.
    ''' </summary>
    Private WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents CheckBox146 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox145 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents Button211 As System.Windows.Forms.Button
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Button210 As System.Windows.Forms.Button
    Friend WithEvents Button213 As System.Windows.Forms.Button
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents Button212 As System.Windows.Forms.Button
    Friend WithEvents Button214 As System.Windows.Forms.Button
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Button215 As System.Windows.Forms.Button
    Friend WithEvents Button218 As System.Windows.Forms.Button
    Friend WithEvents Button219 As System.Windows.Forms.Button
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Button220 As System.Windows.Forms.Button
    Friend WithEvents Button217 As System.Windows.Forms.Button
    Friend WithEvents Button216 As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer1_Tick rewrites this label on every tick with the NAV1 OBS course, padded to three
    ''' digits, so an OBS of 5 shows "005".
    ''' </summary>
    Friend WithEvents Label432 As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1_Tick fills this label with the autopilot heading bug. The raw value scales 65536
    ''' units to 360 degrees, is rounded and padded, so 16384 shows "090".
    ''' </summary>
    Friend WithEvents Label339 As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1_Tick fills this label with the autopilot altitude bug in whole feet. The raw metres x
    ''' 65536 are converted, so 304.8 m x 65536 shows "1000".
    ''' </summary>
    Friend WithEvents Label433 As System.Windows.Forms.Label
    Friend WithEvents Button221 As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer1_Tick fills this label with the autopilot VS bug as a signed number. Raw values above
    ''' 60000 have 65536 taken off, so 65036 shows "-500".
    ''' </summary>
    Friend WithEvents Label434 As System.Windows.Forms.Label
    Friend WithEvents Button222 As System.Windows.Forms.Button
    Friend WithEvents Label435 As System.Windows.Forms.Label
    Friend WithEvents Button223 As System.Windows.Forms.Button

End Class
