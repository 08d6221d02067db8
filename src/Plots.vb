Imports ZedGraph

''' <summary>
''' Plots the recording in datalog (rows 0 to p-1) for Form1, Form3, Form5 and Form6. Item i of
''' Main's clbVARS is recorded in column i+1; column 0 is the time (s), column 17 the distance to
''' the runway threshold (nm). A value that is not a number throws, which the callers report as
''' invalid data.
''' </summary>
Module Plots
    Private ReadOnly curveColors() As Color = {Color.Blue, Color.Red, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown, Color.Teal, Color.Magenta}

    Friend Function CheckedColumns() As List(Of Integer)
        Dim cols As New List(Of Integer)
        For i = 0 To Main.clbVARS.Items.Count - 1
            If Main.clbVARS.GetItemChecked(i) Then cols.Add(i + 1)
        Next
        Return cols
    End Function

    Friend Function ColumnName(ByVal col As Integer) As String
        If col >= 1 And col <= Main.clbVARS.Items.Count Then Return Main.clbVARS.Items(col - 1).ToString
        Return "Column " & col
    End Function

    ''' <summary>
    ''' One pane per column, or all columns in one pane with a Y axis each (onePane).
    ''' </summary>
    Friend Sub PlotRecording(ByVal zg As ZedGraphControl, ByVal title As String, ByVal cols As List(Of Integer), ByVal vsDistance As Boolean, ByVal onePane As Boolean)
        Dim xcol As Integer = IIf(vsDistance, 17, 0)
        Dim xtitle As String = IIf(vsDistance, "Distance to RWY threshold (nm)", "Time (s)")
        Dim master As MasterPane = zg.MasterPane
        master.PaneList.Clear()
        master.Title.Text = title
        master.Title.IsVisible = True
        Dim pane As GraphPane = Nothing
        For k = 0 To cols.Count - 1
            Dim points As New PointPairList()
            For i = 0 To p - 1
                points.Add(CDbl(datalog(i, xcol)), CDbl(datalog(i, cols(k))))
            Next
            Dim name As String = ColumnName(cols(k))
            Dim color As Color = curveColors(k Mod curveColors.Length)
            Dim axis As Integer = 0
            If pane Is Nothing Or Not onePane Then
                pane = New GraphPane(New RectangleF(0, 0, zg.Width, zg.Height), IIf(onePane, "", name), xtitle, name)
                pane.XAxis.Scale.IsReverse = vsDistance
                pane.Legend.IsVisible = onePane
                pane.IsFontsScaled = onePane
                master.Add(pane)
            Else
                axis = pane.YAxisList.Add(name)
            End If
            pane.YAxisList(axis).Title.FontSpec.FontColor = color
            pane.YAxisList(axis).Scale.FontSpec.FontColor = color
            pane.AddCurve(name, points, color, SymbolType.None).YAxisIndex = axis
        Next
        Using g As Graphics = zg.CreateGraphics()
            master.SetLayout(g, PaneLayout.SingleColumn)
            master.AxisChange(g)
        End Using
        zg.Invalidate()
    End Sub
End Module
