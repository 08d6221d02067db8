''' <summary>
''' Real-time altitude plot: ALT (column 5) and the other variables ticked in clbVARS in one pane
''' with a Y axis each, against time (Button114) or the distance to the runway threshold
''' (Button115), as distanceplot says at each redraw.
''' </summary>
Public Class Form6
    Public Shadows Sub Show()
        Plot()
        MyBase.Show()
        Timer1.Enabled = True
    End Sub

    Private Sub Plot()
        Dim cols As List(Of Integer) = CheckedColumns()
        cols.Remove(5)
        cols.Insert(0, 5)
        PlotRecording(ZedGraphControl1, Text, cols, distanceplot = 1, True)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            Plot()
        Catch ex As Exception
        End Try
    End Sub
End Class
