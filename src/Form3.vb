''' <summary>
''' The recording, every variable ticked in clbVARS in one pane with a Y axis each, against time.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PlotRecording(ZedGraphControl1, Main.txtDATANAME.Text, CheckedColumns(), False, True)
    End Sub
End Class
