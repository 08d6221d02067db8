''' <summary>
''' Real-time plot while recording or playing back: one pane per variable ticked in clbVARS
''' against time, redrawn each second as p grows.
''' </summary>
Public Class Form5
    Public Shadows Sub Show()
        PlotRecording(ZedGraphControl1, Text, CheckedColumns(), False, False)
        MyBase.Show()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' A row that is not a number yet keeps the last drawing until the next tick.
        Try
            PlotRecording(ZedGraphControl1, Text, CheckedColumns(), False, False)
        Catch ex As Exception
        End Try
    End Sub
End Class
