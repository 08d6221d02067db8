''' <summary>
''' Chooses the runway whose threshold the recorder measures against (datalog column 17): OK
''' sets rwythrlat, rwythrlong, rwyalt and rwymhdg from the runways row (columns 3, 4, 5, 6), as
''' a runway start position does, and names it in Main's recorder labels.
''' </summary>
Public Class rwyref
    Private Function RunwayRow() As Integer
        For i = 0 To irunways - 1
            If runways(i, 1) = ICAO.Text And runways(i, 2) = RWY.Text Then Return i
        Next
        Return -1
    End Function

    Private Sub ICAO_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ICAO.SelectedIndexChanged
        RWY.Items.Clear()
        For i = 0 To irunways - 1
            If runways(i, 1) = ICAO.Text Then RWY.Items.Add(runways(i, 2))
        Next
    End Sub

    Private Sub RWY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RWY.SelectedIndexChanged
        Dim i As Integer = RunwayRow()
        If i >= 0 Then lblTHR.Text = "THR " & runways(i, 3) & ", " & runways(i, 4) & vbCrLf & "Elevation " & runways(i, 5) & " ft, heading " & runways(i, 6) & "º"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim i As Integer = RunwayRow()
        If i >= 0 Then
            rwythrlat = runways(i, 3)
            rwythrlong = runways(i, 4)
            rwyalt = runways(i, 5)
            rwymhdg = runways(i, 6)
            Main.lblKXXX.Text = ICAO.Text
            Main.lblRUNWAY.Text = RWY.Text
        End If
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub
End Class
