''' <summary>
''' The KML export options kml(0..5) that Button117 reads: navaids, fixes, runways, only within
''' 45 NM, flight events, airways (1 = on). Each box shows and sets its own entry.
''' </summary>
Public Class kmlexport
    Private Function Boxes() As CheckBox()
        Return New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6}
    End Function

    Private Sub kmlexport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For i = 0 To 5
            Boxes()(i).Checked = (kml(i) = 1)
        Next
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged
        kml(Array.IndexOf(Boxes(), sender)) = IIf(sender.Checked, 1, 0)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
