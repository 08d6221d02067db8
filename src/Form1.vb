''' <summary>
''' The recording, one pane per variable ticked in clbVARS, against time or, when distanceplot is
''' 1 (Button6), against the distance to the runway threshold. Show plots before showing, so bad
''' data throws to the caller, and Close alone plots nothing.
''' </summary>
Public Class Form1
    Public Shadows Sub Show()
        PlotRecording(ZedGraphControl1, Main.txtDATANAME.Text, CheckedColumns(), distanceplot = 1, False)
        MyBase.Show()
    End Sub
End Class
