' Handles the main form's exit, switch and data-fetch controls against the FSUIPC connection, and
' derives a numeric key from the machine's network adapter address. The master and avionics check
' boxes each write 1 or 0 to a value object and relabel themselves. The aircraft-type button reads
' one offset group and reports any failure in a status label. keycalculation and Shift are helpers
' that use only their own locals and arguments.
Imports FSUIPC
Imports System.Management

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Disconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkMaster As System.Windows.Forms.CheckBox
    Friend WithEvents chkAvionics As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Any exception from the group read, not only a lost connection, is shown as the red
    ''' not-connected status.
    ''' </summary>
    Private Sub btnGetAircraftType_Click(sender As Object, e As EventArgs)
        Try
            ' Process with a group name exchanges only the offsets registered under that name, so
            ' aircraftType must belong to "AircraftInfo" to be refreshed.
            FSUIPCConnection.Process("AircraftInfo")
            txtAircraftType.Text = aircraftType.Value
        Catch ex As Exception
            Label13.Text = "FSUIPC Status: Not connected !!"
            Label13.ForeColor = Color.Red
        End Try
    End Sub

    ''' <summary>
    ''' The key comes from the MAC addresses of IP-enabled adapters: keep one address, drop colons,
    ''' map hex letters to digits, then read the digits as a number, scale it and truncate. For
    ''' example "00:1A:2B:3C:4D:5E" becomes "001626334455" before the arithmetic.
    ''' </summary>
    Function keycalculation()
        Dim macAddress As String
        Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection
        Dim mo As ManagementObject

        moc = mc.GetInstances

        For Each mo In moc
            If mo.Item("IPEnabled") = True Then
                macAddress = macAddress & mo.Item("MacAddress").ToString()
            End If
        Next

        ' Addresses of several enabled adapters are concatenated above, and one colon-separated
        ' address is 17 characters, so only the first address enumerated is kept.
        If macAddress.Length > 17 Then macAddress = macAddress.Remove(17)
        macAddress = macAddress.Replace(":", "")
        macAddress = macAddress.Replace("A", "6")
        macAddress = macAddress.Replace("B", "6")
        macAddress = macAddress.Replace("C", "3")
        macAddress = macAddress.Replace("D", "4")
        macAddress = macAddress.Replace("E", "5")
        macAddress = macAddress.Replace("F", "8")

        Dim temp As String
        ' The digit string is converted implicitly to Double, and Fix drops the fraction rather
        ' than rounding.
        temp = Fix(macAddress / 1977 * 2014)
        Return temp
    End Function

    Private Sub chkInstuments_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkRecognition_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkWing_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkLogo_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkCabin_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkAvionics_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkAvionics.CheckedChanged
        avionics.Value = IIf(chkAvionics.Checked, 1, 0)
        chkAvionics.Text = IIf(chkAvionics.Checked, "AVIONICS ON", "AVIONICS OFF")
    End Sub

    Private Sub chkMaster_CheckedChanged(sender As Object, e As EventArgs) Handles chkMaster.CheckedChanged
        masterswitch.Value = IIf(chkMaster.Checked, 1, 0)
        chkMaster.Text = IIf(chkMaster.Checked, "MASTER ON", "MASTER OFF")
    End Sub

    Private Sub btnDisconnect_Click(sender As Object, e As EventArgs)
        compass.Disconnect()
    End Sub

    Private Sub btnDisconnectAfterNext_Click(sender As Object, e As EventArgs)
        compass.Disconnect(True)
    End Sub

    Private Sub btnReconnect_Click(sender As Object, e As EventArgs)
        compass.Reconnect()
    End Sub

    Private Sub btnReconnectOnce_Click(sender As Object, e As EventArgs)
        compass.Reconnect(True)
    End Sub

    ''' <summary>
    ''' Up multiplies by a power of two and down uses integer division, so Shift(5, 2, dcShiftUp)
    ''' gives 20 and a down shift of 23 by 2 gives 5.
    ''' </summary>
    Function Shift(ByVal lValue As Long, lNumberOfBitsToShift As Long, lDirectionToShift As dcShiftDirection) As Long
        On Error GoTo PROC_ERR

        If lDirectionToShift = dcShiftDirection.dcShiftUp Then
            Shift = lValue * (2 ^ lNumberOfBitsToShift)
        Else
            Shift = lValue \ (2 ^ lNumberOfBitsToShift)
        End If

PROC_EXIT:
        Exit Function

PROC_ERR:
        ' An arithmetic error such as overflow is re-raised with "Shift" as its source.
        Err.Raise(Err.Number, "Shift", Err.Description, Err.HelpFile, Err.HelpContext)
        Resume PROC_EXIT
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button2 as the default makes Enter answer No.
        If MessageBox.Show("Are you sure you want to EXIT ?", "EXIT", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Form1.Close()
            RefSpeeds.Close()
            Form3.Close()
            windrose.Close()
            Form5.Close()
            Form6.Close()
            Tracker.Close()
            IVAO.Close()
            sitsave.Close()
            loadsit.Close()
            rwygate.Close()
            kmlexport.Close()
            AboutBox1.Close()
            ATC.Close()
            Bluetooth.Close()
            FlightDR.Close()

            Me.Close()
        End If
    End Sub
End Class
