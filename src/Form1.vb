''' <summary>
''' The recording, one pane per variable ticked in clbVARS, against time or, when distanceplot is
''' 1 while the window loads (Button6), against the distance to the runway threshold.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PlotRecording(ZedGraphControl1, Main.txtDATANAME.Text, CheckedColumns(), distanceplot = 1, False)
    End Sub
End Class
