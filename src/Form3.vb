''' <summary>
''' The recording, every variable ticked in clbVARS in one pane with a Y axis each, against time.
''' </summary>
Public Class Form3
    Public Shadows Sub Show()
        PlotRecording(ZedGraphControl1, Main.txtDATANAME.Text, CheckedColumns(), False, True)
        MyBase.Show()
    End Sub
End Class
