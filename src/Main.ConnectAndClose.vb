' Opens the FSUIPC connection, checks a key file, and saves user settings when the main form
' closes. The Start button first calls OpenFSUIPC and then checks key.cfg against keycalculation,
' closing the form if the file is missing or the key does not match. OpenFSUIPC enables or
' disables a shared set of control groups depending on whether the connection opens. The
' FormClosed handler closes the connection and writes form values into My.Settings.
Imports System.Speech.Synthesis
Imports System.Threading
Imports System.IO
Imports System.Management
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports InTheHand.Net.Bluetooth


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from the open connection in OpenFSUIPC; it stays Nothing until a connection has
    ''' succeeded.
    ''' </summary>
    Dim AI As FSUIPC.AITrafficServices
    Private firsttime As Short

    'Instructor Station Routine

    Private Const AppTitle As String = "Loading INSTRUCTOR STATION ..."
    Dim keycfg As String
    Dim allkey As String

    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents chkFAIL As CheckBox
    Friend WithEvents start737 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents Button119 As Button
    Friend WithEvents startAST As GroupBox

#Region "Register Key"
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        ' The connection is attempted before the key check, so it is already open when a bad or
        ' missing key closes the form.
        Call OpenFSUIPC()

        ' The key file is read only while Timer4 is not running.
        If Not Timer4.Enabled Then
            Dim reader As StreamReader
            Dim Version As String
            Dim keycfgfile As String = appPath & "\key.cfg"
            Dim found As Boolean = System.IO.File.Exists(keycfgfile)
            If found = False Then
                ' Disabling the form before Close stops further clicks while the message box is
                ' shown; Close then runs Main_FormClosed, which closes the connection and saves
                ' settings.
                Me.Enabled = False
                MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://registration.example/instructorstation. For support: support@registration.example", "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Me.Close()
            Else
                reader = System.IO.File.OpenText(keycfgfile)
                Version = reader.ReadLine()
                ' The second line of key.cfg holds the key; the first line is read into Version
                ' and not used here. If the file has only one line, keycfg is Nothing and the
                ' Substring call below throws.
                keycfg = reader.ReadLine
                reader.Close()
                allkey = keycfg
                ' Keeps characters 2 to 7 and characters 10 to Length-5. For a 30-character line
                ' that is 6 plus 16 characters, giving 22. A line shorter than 14 characters makes
                ' Substring throw ArgumentOutOfRangeException.
                keycfg = allkey.Substring(2, 6) & allkey.Substring(10, (allkey.Length - 4) - 10)
                If keycfg <> keycalculation() Then
                    Me.Enabled = False
                    MessageBox.Show("The key is incorrect. Please check your key. For support: support@registration.example", "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.Close()
                End If
            End If

        End If

    End Sub
#End Region

#Region "Open FSUIPC"
    Private Sub OpenFSUIPC()
        ' Any exception from Open, or from the later steps in this block, sends control to the
        ' Catch branch.
        Try
            FSUIPC.FSUIPCConnection.Open()
            ' After a successful open, Start is disabled so the connection is not opened a second
            ' time.
            btnStart.Enabled = False
            firsttime = 1
            msg.Value = AppTitle
            dispmsg.Value = 5
            Timer1.Interval = 200
            ' Timer1 starts ticking every 200 ms only after the connection is open.
            Timer1.Enabled = True
            GroupBox14.Enabled = True
            gbxGENERALSU.Enabled = True
            gbxPMSYSTEMSa320.Enabled = True
            start737.Enabled = True
            startAST.Enabled = True
            GroupBox1.Enabled = True
            gbxAP.Enabled = True
            GroupBox6.Enabled = True
            gbxFCUast.Enabled = True
            GroupBox11.Enabled = True
            CheckBox18.Enabled = True
            chkFAIL.Enabled = True
            GroupBox19.Enabled = True
            GroupBox10.Enabled = True
            GroupBox30.Enabled = True
            GroupBox47.Enabled = True
            GroupBox48.Enabled = True
            Button26.Enabled = True
            Button25.Enabled = True
            Button119.Enabled = True
            Panel1.Enabled = True
            chkNAV.Enabled = True
            chkEnableAIRadar.Enabled = True
            AI = FSUIPC.FSUIPCConnection.AITrafficServices
            ' Each option checkbox is set to match its paired startup option. IIf returns an
            ' Object that is converted back to Boolean.
            CheckBox18.Checked = IIf(wxron.Checked = True, True, False)
            chkNAV.Checked = IIf(navon.Checked = True, True, False)
            chkEnableAIRadar.Checked = IIf(trafficon.Checked = True, True, False)
            chkFAIL.Checked = IIf(failureon.Checked = True, True, False)
            CheckBox128.Checked = IIf(foreflighton.Checked = True, True, False)
            ' When CheckBox145 is set, Button26's handler runs right after connecting, with null
            ' sender and event arguments.
            If CheckBox145.Checked Then
                Button26_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            ' On failure, the same controls that the success path enables are disabled here, and
            ' some option boxes are also cleared.
            Label13.Text = "FSUIPC Status: Not connected !!"
            Label13.ForeColor = Color.Red
            GroupBox14.Enabled = False
            gbxGENERALSU.Enabled = False
            gbxPMSYSTEMSa320.Enabled = False
            start737.Enabled = False
            startAST.Enabled = False
            GroupBox1.Enabled = False
            gbxAP.Enabled = False
            GroupBox6.Enabled = False
            gbxFCUast.Enabled = False
            GroupBox11.Enabled = False
            CheckBox18.Checked = False
            CheckBox18.Enabled = False
            chkFAIL.Checked = False
            chkFAIL.Enabled = False
            GroupBox19.Enabled = False
            GroupBox10.Enabled = False
            GroupBox30.Enabled = False
            GroupBox47.Enabled = False
            GroupBox48.Enabled = False
            Button26.Enabled = False
            Button25.Enabled = False
            Button119.Enabled = False
            Panel1.Enabled = False
            chkNAV.Checked = False
            chkNAV.Enabled = False
            chkEnableAIRadar.Enabled = False
            ' Button25's handler runs with null arguments so that its work is done even though the
            ' button itself is now disabled.
            Call Button25_Click(Nothing, Nothing)
        End Try
    End Sub
#End Region

#Region "KeyCFG"

    Private Sub Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The radar box is cleared before the connection closes, so any handler on it runs while
        ' the connection is still open.
        chkEnableAIRadar.Checked = False
        FSUIPC.FSUIPCConnection.Close()
        My.Settings.ffip = txtIP.Text
        ' Text is read with the current culture. Empty or non-numeric text leaves the earlier
        ' value in place.
        Dim weight As Single
        If Single.TryParse(TextBox75.Text, weight) Then My.Settings.maxtax = weight
        If Single.TryParse(TextBox76.Text, weight) Then My.Settings.mtow = weight
        If Single.TryParse(TextBox77.Text, weight) Then My.Settings.mlw = weight
        ' If none of the three unit buttons is checked, the saved fuel unit stays as it was.
        If RadioButton14.Checked = True Then
            My.Settings.fuelunits = "KG"
        End If
        If RadioButton15.Checked = True Then
            My.Settings.fuelunits = "LBS"
        End If
        If RadioButton16.Checked = True Then
            My.Settings.fuelunits = "GAL"
        End If
        ' These text fields are stored exactly as typed, without parsing.
        My.Settings.taxiSPD = TextBox93.Text
        My.Settings.climbALT = TextBox95.Text
        My.Settings.climbSPD = TextBox97.Text
        My.Settings.timeAtALT = TextBox100.Text
        My.Settings.AWOSfreq = TextBox90.Text
        My.Settings.txtToFS = IIf(CheckBox130.Checked, True, False)
        My.Settings.voiceATIS = IIf(CheckBox131.Checked, True, False)
        My.Settings.chkAirAI = IIf(chkShowAirborneAI.Checked, True, False)
        My.Settings.chkGndAI = IIf(chkShowGroundAI.Checked, True, False)
        My.Settings.AIRange = cbxRadarRange.Text
        My.Settings.txt78 = TextBox78.Text
        My.Settings.txt79 = TextBox79.Text
        My.Settings.txt80 = TextBox80.Text
        My.Settings.txt81 = TextBox81.Text
        My.Settings.txt82 = TextBox82.Text
        My.Settings.txt83 = TextBox83.Text
        My.Settings.txt84 = TextBox84.Text
        ' Nothing written above persists until Save is called.
        My.Settings.Save()
    End Sub
#End Region
End Class
