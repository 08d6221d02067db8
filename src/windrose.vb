''' <summary>
''' The wind as Main's monitor reads it (lblWINDDIR, lblWINDSPD, both magnetic like txtMHDG) on a
''' north-up rose: the blue line is the aircraft heading, the red arrow blows from the wind
''' direction. Timer1 (enabled by Main's Panel1_Click) re-reads and redraws it.
''' </summary>
Public Class windrose
    ''' <summary>
    ''' Filled by Timer1_Tick and read by PictureBox1_Paint. Val gives 0 for label text that does
    ''' not start with a number, so an empty label draws as 000 with no wind.
    ''' </summary>
    Private winddir, windspd, hdg As Double

    Private Sub windrose_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Timer1_Tick(sender, e)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        winddir = Val(Main.lblWINDDIR.Text)
        windspd = Val(Main.lblWINDSPD.Text)
        hdg = Val(Main.txtMHDG.Text)
        Label1.Text = "WIND " & winddir.ToString("000") & "º / " & windspd.ToString("f0") & " kts    HDG " & hdg.ToString("000") & "º"
        PictureBox1.Invalidate()
    End Sub

    Private Function Polar(ByVal c As PointF, ByVal r As Single, ByVal deg As Double) As PointF
        ' Turns a bearing into a screen point, with 0º up and angles running clockwise. Screen Y
        ' grows downward, hence the minus: deg 90 gives (c.X + r, c.Y).
        Return New PointF(c.X + r * Math.Sin(deg * Math.PI / 180), c.Y - r * Math.Cos(deg * Math.PI / 180))
    End Function

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        Dim c As New PointF(PictureBox1.Width / 2, PictureBox1.Height / 2)
        ' The 22 px margin leaves room for the compass letters drawn at r + 11. A box too small
        ' for r of 10 paints nothing.
        Dim r As Single = Math.Min(c.X, c.Y) - 22
        If r < 10 Then Exit Sub
        g.DrawEllipse(Pens.Gray, c.X - r, c.Y - r, 2 * r, 2 * r)
        For a = 0 To 350 Step 10
            g.DrawLine(Pens.Gray, Polar(c, r, a), Polar(c, r - IIf(a Mod 30 = 0, 10, 4), a))
        Next
        Dim names() As String = {"N", "E", "S", "W"}
        For k = 0 To 3
            Dim pt As PointF = Polar(c, r + 11, k * 90)
            Dim sz As SizeF = g.MeasureString(names(k), Font)
            g.DrawString(names(k), Font, Brushes.Black, pt.X - sz.Width / 2, pt.Y - sz.Height / 2)
        Next
        Using pen As New Pen(Color.Blue, 3)
            g.DrawLine(pen, c, Polar(c, r * 0.7, hdg))
        End Using
        If windspd > 0 Then
            Using pen As New Pen(Color.Red, 3)
                pen.CustomEndCap = New System.Drawing.Drawing2D.AdjustableArrowCap(4, 4)
                ' Runs from the rim at the wind direction toward the centre, with the arrowhead
                ' inside, so it points downwind: winddir 270 starts at the west rim and points
                ' east.
                g.DrawLine(pen, Polar(c, r - 2, winddir), Polar(c, r * 0.15, winddir))
            End Using
        End If
    End Sub
End Class
