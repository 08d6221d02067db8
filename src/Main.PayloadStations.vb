' Handles the main form's radar-range, key and payload-station controls. Choosing a radar range
' writes a matching distance caption, most buttons each put one fixed number into key1, and one
' button opens the Bluetooth form. The payload button has three steps. It moves the eighteen
' station weights from their labels into the payst table. It then writes each weight as the first
' eight bytes of that station's 48-byte record in ploadstns. Last, it saves the label texts in
' application settings. The payno field is shared with that handler as its loop counter.
Imports System.Data.OleDb
Imports System.Speech
Imports Microsoft.Win32
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serves as the loop counter of Button169's station loop and keeps whatever value the loop
    ''' leaves behind, so other code reading it sees the last loop state.
    ''' </summary>
    Public payno As Integer

    Private Sub cbxRadarRange_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbxRadarRange.SelectedIndexChanged
        ' Only the seven listed values change the caption. Any other text, including an empty one,
        ' leaves Label297 as it was. CStr(50) gives "50", so a case matches only on the exact
        ' digits.
        Select Case cbxRadarRange.Text
            Case CStr(50)
                Label297.Text = "50 NM"
            Case CStr(40)
                Label297.Text = "40 NM"
            Case CStr(30)
                Label297.Text = "30 NM"
            Case CStr(20)
                Label297.Text = "20 NM"
            Case CStr(10)
                Label297.Text = "10 NM"
            Case CStr(5)
                Label297.Text = "5 NM"
            Case CStr(1)
                Label297.Text = "1 NM"
        End Select
    End Sub

    Private Sub Button151_Click(sender As System.Object, e As System.EventArgs) Handles Button151.Click
        ' Show opens the form without blocking, so the handler returns at once and the main form
        ' stays usable.
        Bluetooth.Show()
    End Sub

    Private Sub Button152_Click(sender As System.Object, e As System.EventArgs) Handles Button152.Click
        ' These handlers differ only in the fixed number written to key1. Each assigns one value
        ' and does nothing else.
        key1.Value = 66153
    End Sub

    Private Sub Button153_Click(sender As System.Object, e As System.EventArgs) Handles Button153.Click
        key1.Value = 65598
    End Sub

    Private Sub Button154_Click(sender As System.Object, e As System.EventArgs) Handles Button154.Click
        key1.Value = 65602
    End Sub

    Private Sub Button155_Click(sender As System.Object, e As System.EventArgs) Handles Button155.Click
        key1.Value = 65596
    End Sub

    Private Sub Button156_Click(sender As System.Object, e As System.EventArgs) Handles Button156.Click
        key1.Value = 65604
    End Sub

    Private Sub Button162_Click(sender As System.Object, e As System.EventArgs) Handles Button162.Click
        key1.Value = 65774
    End Sub

    Private Sub Button161_Click(sender As System.Object, e As System.EventArgs) Handles Button161.Click
        key1.Value = 65778

    End Sub

    Private Sub Button164_Click(sender As System.Object, e As System.EventArgs) Handles Button164.Click
        key1.Value = 65775
    End Sub

    Private Sub Button163_Click(sender As System.Object, e As System.EventArgs) Handles Button163.Click
        key1.Value = 65777

    End Sub

    Private Sub Button158_Click(sender As System.Object, e As System.EventArgs) Handles Button158.Click
        key1.Value = 65768

    End Sub

    Private Sub Button157_Click(sender As System.Object, e As System.EventArgs) Handles Button157.Click
        key1.Value = 65772
    End Sub

    Private Sub Button160_Click(sender As System.Object, e As System.EventArgs) Handles Button160.Click
        key1.Value = 65769
    End Sub

    Private Sub Button159_Click(sender As System.Object, e As System.EventArgs) Handles Button159.Click
        key1.Value = 65771

    End Sub

    Private Sub Button166_Click(sender As System.Object, e As System.EventArgs) Handles Button166.Click
        key1.Value = 65595

    End Sub

    Private Sub Button165_Click(sender As System.Object, e As System.EventArgs) Handles Button165.Click
        key1.Value = 65603
    End Sub

    Private Sub Button167_Click(sender As System.Object, e As System.EventArgs) Handles Button167.Click
        key1.Value = 65758
    End Sub

    Private Sub Button168_Click(sender As System.Object, e As System.EventArgs) Handles Button168.Click
        key1.Value = 65759
    End Sub

    ''' <summary>
    ''' Copies the eighteen weights into payst, then into the simulator's station records, and then
    ''' into settings. A non-numeric weight makes CDbl throw. The Catch then reports the error and ends
    ''' the handler, so later stations and all the settings lines are skipped.
    ''' </summary>
    Private Sub Button169_Click(sender As System.Object, e As System.EventArgs) Handles Button169.Click
        Try

            ' A blank label leaves the station's earlier payst entry in place, so that older
            ' weight is still written below. Row n-1, column 2 of payst holds the weight for
            ' station n.
            If lblSTNwtSET1.Text <> "" Then
                payst(0, 2) = lblSTNwtSET1.Text
            End If
            If lblSTNwtSET2.Text <> "" Then
                payst(1, 2) = lblSTNwtSET2.Text
            End If
            If lblSTNwtSET3.Text <> "" Then
                payst(2, 2) = lblSTNwtSET3.Text
            End If
            If lblSTNwtSET4.Text <> "" Then
                payst(3, 2) = lblSTNwtSET4.Text
            End If
            If lblSTNwtSET5.Text <> "" Then
                payst(4, 2) = lblSTNwtSET5.Text
            End If
            If lblSTNwtSET6.Text <> "" Then
                payst(5, 2) = lblSTNwtSET6.Text
            End If
            If lblSTNwtSET7.Text <> "" Then
                payst(6, 2) = lblSTNwtSET7.Text
            End If
            If lblSTNwtSET8.Text <> "" Then
                payst(7, 2) = lblSTNwtSET8.Text
            End If
            If lblSTNwtSET9.Text <> "" Then
                payst(8, 2) = lblSTNwtSET9.Text
            End If
            If lblSTNwtSET10.Text <> "" Then
                payst(9, 2) = lblSTNwtSET10.Text
            End If
            If lblSTNwtSET11.Text <> "" Then
                payst(10, 2) = lblSTNwtSET11.Text
            End If
            If lblSTNwtSET12.Text <> "" Then
                payst(11, 2) = lblSTNwtSET12.Text
            End If
            If lblSTNwtSET13.Text <> "" Then
                payst(12, 2) = lblSTNwtSET13.Text
            End If
            If lblSTNwtSET14.Text <> "" Then
                payst(13, 2) = lblSTNwtSET14.Text
            End If
            If lblSTNwtSET15.Text <> "" Then
                payst(14, 2) = lblSTNwtSET15.Text
            End If
            If lblSTNwtSET16.Text <> "" Then
                payst(15, 2) = lblSTNwtSET16.Text
            End If
            If lblSTNwtSET17.Text <> "" Then
                payst(16, 2) = lblSTNwtSET17.Text
            End If
            If lblSTNwtSET18.Text <> "" Then
                payst(17, 2) = lblSTNwtSET18.Text
            End If

            ' Each station record is 48 bytes, and only its first eight bytes, the Double weight,
            ' are replaced.
            Dim s1(47) As Byte

            If payst(0, 2) <> "" Then
                ' GetBytes of a Double returns 8 bytes, so ByteLength is 8 and bytes 0 to 7 of s1
                ' take the weight. For example, "250" parses to 250.0, and its eight bytes land at
                ' offsets 0 through 7.
                System.Buffer.BlockCopy(System.BitConverter.GetBytes(CDbl(payst(0, 2))), 0, s1, 0, System.Buffer.ByteLength(System.BitConverter.GetBytes(CDbl(payst(0, 2)))))

                ' Bytes 32-47 and then 8-31 are copied back from the current record, so everything
                ' after the weight is kept unchanged. The two ranges don't overlap, so their order
                ' makes no difference. The current value must hold at least 48 bytes or BlockCopy
                ' throws.
                System.Buffer.BlockCopy(ploadstns(1).Value, 32, s1, 32, 16)
                System.Buffer.BlockCopy(ploadstns(1).Value, 8, s1, 8, 24)
                ploadstns(1).Value = s1
            End If
            ' Station 1 is written above, using the first s1. Stations 2 up to ploadcount.Value
            ' are written here, each from payst row payno - 1. If ploadcount.Value is below 2, the
            ' body never runs.
            For payno = 2 To ploadcount.Value
                If payst(payno - 1, 2) <> "" Then
                    ' Each station gets a new array, so no two records are handed the same byte
                    ' array.
                    s1 = New Byte(47) {}
                    System.Buffer.BlockCopy(System.BitConverter.GetBytes(CDbl(payst(payno - 1, 2))), 0, s1, 0, System.Buffer.ByteLength(System.BitConverter.GetBytes(CDbl(payst(payno - 1, 2)))))

                    System.Buffer.BlockCopy(ploadstns(payno).Value, 32, s1, 32, 16)
                    System.Buffer.BlockCopy(ploadstns(payno).Value, 8, s1, 8, 24)
                    ploadstns(payno).Value = s1
                    ' Once station 18, the last one shown, gets a weight, payno is pushed past the
                    ' end and the loop stops.
                    If payno >= 18 Then
                        payno = ploadcount.Value + 1
                    End If
                End If
            Next
            ' All eighteen label texts are stored exactly as shown, blanks included, even where
            ' payst kept an older weight for that station.
            My.Settings.weight1 = lblSTNwtSET1.Text
            My.Settings.weight2 = lblSTNwtSET2.Text
            My.Settings.weight3 = lblSTNwtSET3.Text
            My.Settings.weight4 = lblSTNwtSET4.Text
            My.Settings.weight5 = lblSTNwtSET5.Text
            My.Settings.weight6 = lblSTNwtSET6.Text
            My.Settings.weight7 = lblSTNwtSET7.Text
            My.Settings.weight8 = lblSTNwtSET8.Text
            My.Settings.weight9 = lblSTNwtSET9.Text
            My.Settings.weight10 = lblSTNwtSET10.Text
            My.Settings.weight11 = lblSTNwtSET11.Text
            My.Settings.weight12 = lblSTNwtSET12.Text
            My.Settings.weight13 = lblSTNwtSET13.Text
            My.Settings.weight14 = lblSTNwtSET14.Text
            My.Settings.weight15 = lblSTNwtSET15.Text
            My.Settings.weight16 = lblSTNwtSET16.Text
            My.Settings.weight17 = lblSTNwtSET17.Text
            My.Settings.weight18 = lblSTNwtSET18.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
