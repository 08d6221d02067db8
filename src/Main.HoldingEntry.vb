' Works out which holding-pattern entry fits a bearing and shows it as a rotated diagram. The
' click handler can turn a chosen side of the fix into an inbound course. It then classifies the
' bearing in TextBox126 into the direct, teardrop or parallel sector for right or left turns and
' writes the result to TextBox128. Finally it rotates the matching bitmap to the course and puts
' it in PictureBox66. When chkNAV is ticked, the paint handler overlays a yellow line from the
' box's centre along the reciprocal of that bearing.
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports GlobalDevelopment.FSUIPC
Imports System.Math
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The paint handler stores the bearing here scaled by 15/90, and multiplies it by 6 when
    ''' drawing, which turns it back into degrees.
    ''' </summary>
    Dim myBearing As Double

    Private Sub Button207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button207.Click

        ' The Text values below are converted to numbers implicitly, so non-numeric text fails at
        ' the first arithmetic step.
        If Not TextBox121.Text = "" And Not TextBox126.Text = "" Then

            Dim d As Single
            Dim bmp1, bmp2 As Bitmap
            ' A chosen side overwrites the course: the inbound course points toward the fix, so a
            ' hold on the north side gets 180 and east gets 270.
            If Not ComboBox15.Text = "" Then
                Select Case ComboBox15.Text
                    Case "N - NORTH"
                        TextBox121.Text = 180
                    Case "S - SOUTH"
                        TextBox121.Text = 360
                    Case "NE - NORTHEAST"
                        TextBox121.Text = 225
                    Case "E - EAST"
                        TextBox121.Text = 270
                    Case "SE - SOUTHEAST"
                        TextBox121.Text = 315
                    Case "SW - SOUTHWEST"
                        TextBox121.Text = 45
                    Case "W - WEST"
                        TextBox121.Text = 90
                    Case "NW - NORTHWEST"
                        TextBox121.Text = 135
                End Select

            End If

            Dim L1A, L2A, BRG As Single

            BRG = TextBox126.Text - 180
            If BRG > 360 Then BRG = BRG - 360
            If BRG < 0 Then BRG = BRG + 360
            Dim ab, ac, ad, ae, AF As Single

            ' For right turns DIRECT runs 180 degrees from L1A (course+110) to L2A (course-70),
            ' TEARDROP 70 degrees from L2A to the course, and PARALLEL 110 degrees from the course
            ' to L1A. Each test adds the wrapped arcs from the sector start to BRG and from BRG to
            ' the sector end; they equal the sector width only when BRG lies inside it. On a
            ' boundary several tests match and the later one wins.
            If ComboBox16.Text = "" Or ComboBox16.Text = "RIGHT" Then

                L1A = TextBox121.Text + 110
                If L1A > 360 Then L1A = L1A - 360

                L2A = TextBox121.Text - 70
                If L2A < 0 Then L2A = L2A + 360

                ab = TextBox121.Text
                ac = BRG - L1A
                If ac < 0 Then ac += 360
                ad = L2A - BRG
                If ad < 0 Then ad += 360

                If (Round(ac + ad) = 180) Then
                    TextBox128.Text = "DIRECT"
                End If

                ac = BRG - L2A
                If ac < 0 Then ac += 360
                ad = ab - BRG
                If ad < 0 Then ad += 360

                If (Round(ac + ad) = 70) Then
                    TextBox128.Text = "TEARDROP"
                End If

                ac = BRG - ab
                If ac < 0 Then ac += 360
                ad = L1A - BRG
                If ad < 0 Then ad += 360

                ' For example, course 180 gives L1A 290 and L2A 110, and a bearing of 90 gives BRG
                ' 270. That makes this sum 90 + 20 = 110, so PARALLEL is chosen, while the direct
                ' and teardrop sums are 540 and 430.
                If (Round(ac + ad) = 110) Then
                    TextBox128.Text = "PARALLEL"
                End If

            Else

                ' Left turns mirror the sectors: L1A is course-110, L2A is course+70, and each arc
                ' is measured in the opposite direction.
                L1A = TextBox121.Text - 110
                If L1A < 0 Then L1A += 360

                L2A = TextBox121.Text + 70
                If L2A > 360 Then L2A -= 360

                ab = TextBox121.Text

                ae = L1A - BRG
                If ae < 0 Then ae += 360
                AF = BRG - L2A
                If AF < 0 Then AF += 360

                If (Round(ae + AF) = 180) Then
                    TextBox128.Text = "DIRECT"
                End If

                ae = L2A - BRG
                If ae < 0 Then ae += 360
                AF = BRG - ab
                If AF < 0 Then AF += 360

                If (Round(ae + AF) = 70) Then
                    TextBox128.Text = "TEARDROP"
                End If

                ae = ab - BRG
                If ae < 0 Then ae += 360
                AF = BRG - L1A
                If AF < 0 Then AF += 360

                If (Round(ae + AF) = 110) Then
                    TextBox128.Text = "PARALLEL"
                End If

            End If

            TextBox127.Text = TextBox121.Text - 180
            If TextBox127.Text < 0 Then TextBox127.Text = TextBox127.Text + 360
            If TextBox127.Text > 360 Then TextBox127.Text = TextBox127.Text - 360

            Dim x As Single, r As Single
            ' The diagram follows TextBox128, so if no sector test matched, the result left from
            ' an earlier click is used.
            Select Case TextBox128.Text


                Case "DIRECT"


                    If ComboBox16.Text = "RIGHT" Or ComboBox16.Text = "" Then

                        bmp1 = New System.Drawing.Bitmap(My.Resources.Direct)
                    Else
                        bmp1 = New System.Drawing.Bitmap(My.Resources.Direct_L)
                    End If

                Case "TEARDROP"
                    If ComboBox16.Text = "RIGHT" Or ComboBox16.Text = "" Then
                        bmp1 = New System.Drawing.Bitmap(My.Resources.teardrop)
                    Else
                        bmp1 = New System.Drawing.Bitmap(My.Resources.Teardrop_L)
                    End If
                Case "PARALLEL"

                    If ComboBox16.Text = "RIGHT" Or ComboBox16.Text = "" Then
                        bmp1 = New System.Drawing.Bitmap(My.Resources.Parallel)

                    Else
                        bmp1 = New System.Drawing.Bitmap(My.Resources.Parellel_L)
                    End If

            End Select
            x = bmp1.Width
            r = bmp1.Height
            ' The corners run top-left, top-right, bottom-left, bottom-right. clipPoints refers to
            ' the same array as dPoints, so both change below.
            Dim dPoints() As Point = {New Point(0, 0), New Point(x, 0), New Point(0, r), New Point(x, r)}
            Dim clipPoints() As Point = dPoints

            Dim halfX As Single = x / 2
            Dim halfY As Single = r / 2
            Dim i As Long
            ' Moving the corners so the centre sits at the origin makes the rotation turn the
            ' image about its middle.
            For i = 0 To 3
                clipPoints(i).X -= halfX
                clipPoints(i).Y -= halfY
            Next i


            Dim a As Single
            d = -TextBox121.Text - 90
            Dim cosangle As Single
            Dim sinangle As Single

            a = Single.Parse(d) * PI / 180.0

            sinangle = Sin(a)
            cosangle = Cos(a)


            Dim dX As Single
            Dim dY As Single

            For i = 0 To 3
                dX = clipPoints(i).X
                dY = clipPoints(i).Y
                ' Each rotated coordinate is stored in an integer Point field, so it is rounded.
                clipPoints(i).X = dX * cosangle + dY * sinangle
                clipPoints(i).Y = -dX * sinangle + dY * cosangle
            Next i


            Dim minX As Single
            minX = clipPoints(0).X
            Dim minY As Single
            minY = clipPoints(0).Y

            For i = 1 To 3
                If minX > clipPoints(i).X Then
                    minX = clipPoints(i).X
                End If
                If minY > clipPoints(i).Y Then
                    minY = clipPoints(i).Y
                End If
            Next i

            ' Shifting by the minimums makes the smallest coordinates zero, so the rotated image
            ' fits on a canvas with positive coordinates.
            For i = 0 To 3
                clipPoints(i).X = clipPoints(i).X - minX
                clipPoints(i).Y = clipPoints(i).Y - minY
            Next i

            ' The corners were centred, so the largest coordinate is minus the smallest, and -2
            ' times each minimum gives the full rotated width and height.
            bmp2 = New System.Drawing.Bitmap(CInt(-2 * minX), CInt(-2 * minY))

            Dim gg As Graphics = Graphics.FromImage(bmp2)

            ' DrawImage with a point array takes upper-left, upper-right and lower-left as a
            ' parallelogram, so the fourth corner is dropped.
            ReDim Preserve clipPoints(2)
            gg.DrawImage(bmp1, clipPoints)
            gg.Dispose()
            bmp1.Dispose()

            ' The old image is disposed only after the new one is assigned, so the box never holds
            ' a disposed bitmap.
            Dim oldImage As Image = PictureBox66.Image
            PictureBox66.Image = bmp2
            If oldImage IsNot Nothing Then oldImage.Dispose()
            PictureBox66.SizeMode = PictureBoxSizeMode.Zoom


        End If


    End Sub


    Private Sub PictureBox66_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox66.Paint


        If chkNAV.Checked = True And TextBox124.Text <> "" And IsNumeric(TextBox126.Text) Then
            Dim g As Graphics = e.Graphics
            Dim myPen As New Pen(Brushes.Yellow, 5)
            myPen.StartCap = LineCap.ArrowAnchor
            myPen.EndCap = LineCap.RoundAnchor

            myBearing = Convert.ToDouble((TextBox126.Text) - 180) * 15 / 90

            ' The angle equals 270 minus the bearing, counter-clockwise from the x axis. A bearing
            ' of 90 gives 180 degrees, so the line points left, the reciprocal with north up.
            myxAngel = ((90) - 6 * myBearing) * PI / 180
            myxLength = Cos(myxAngel) * PictureBox66.Width / 2
            myyAngel = ((90) - 6 * myBearing) * PI / 180
            myyLength = Sin(myyAngel) * PictureBox66.Height / 2

            ' The y length is subtracted because screen y grows downward; the arrow cap sits at
            ' the centre and the round cap at the far end.
            g.DrawLine(myPen, Convert.ToInt16(PictureBox66.Width / 2), Convert.ToInt16(PictureBox66.Height / 2), Convert.ToInt16(PictureBox66.Width / 2) + CInt(myxLength), Convert.ToInt16(PictureBox66.Height / 2) - CInt(myyLength))
            myPen.Dispose()
        End If

    End Sub

End Class
