' Builds a KML file of a holding pattern from the form's fields, writes it to hold.kml beside the
' application and opens it, and mirrors several check boxes and radio buttons into My.Settings.
' The export handler reads the fix position from labels, its altitude from a text box in feet, and
' the speeds, inbound course and leg value from text boxes. It then computes the turn geometry
' with FSUIPC's FsLatLonPoint offsets. The hold is traced as two 180-point semicircles joined by a
' straight leg and closed back on the fix. The remaining handlers each copy one control's state
' into one setting when it changes or is clicked.
Imports FSUIPC
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by the holding export, as the speed whose one-minute distance sets the length of
    ''' the straight leg.
    ''' </summary>
    Public WithEvents txtGS As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs Button207_Click with the same sender and arguments before reading any field, then
    ''' writes the whole file in one pass inside a single Try, so any failure leaves the export
    ''' unopened.
    ''' </summary>
    Private Sub Button208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button208.Click
        Button207_Click(sender, e)
        Dim KMLpath As String
        Dim i As Integer

        ' Nothing is written unless TextBox124 and the inbound course in TextBox121 are filled.
        ' The other numeric boxes are not checked here. A bad value in any of them throws partway
        ' through and ends in the Catch, which shows the error, and the file is then not opened.
        If TextBox124.Text <> "" And TextBox121.Text <> "" Then
            Dim Myfile As StreamWriter = Nothing
            Try
                ' File.CreateText overwrites an existing hold.kml, so each export replaces the
                ' previous one rather than appending to it.
                KMLpath = Module1.appPath + "\hold.kml"
                Myfile = File.CreateText(KMLpath)

                Myfile.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                Myfile.WriteLine("<kml xmlns=""http://www.opengis.net/kml/2.2"">")
                Myfile.WriteLine("<Document>")

                Myfile.WriteLine("<Style id=""FIXIcon""> " + _
                "<IconStyle> " + _
                "<Icon> " + _
                "<href>http://img.example/albums/homecockpit/IS/FIX.png</href> " + _
                "</Icon> " + _
                "<scale>0.7</scale> " + _
                "</IconStyle> " + _
                "</Style>")

                Myfile.WriteLine("<Folder><name>Hold Data</name>")
                Myfile.WriteLine("<open>0</open>  <description>    This folder contains the holding data.</description>")

                Myfile.WriteLine("<Folder><name>Holding Fix</name>")
                Myfile.WriteLine("<open>0</open>  <description>    This folder contains the holding fix.</description>")
                Myfile.WriteLine("<Placemark>")
                Myfile.WriteLine("<name>" + ID.Text + "</name>")
                Myfile.WriteLine("<visibility>1</visibility>")
                Myfile.WriteLine("<description>" + TextBox124.Text + "</description>")
                Myfile.WriteLine("<LookAt>")
                Myfile.WriteLine("<longitude>")
                ' Hemisphere letters give the sign: exactly "E" keeps the longitude positive, and
                ' any other text, empty included, prefixes a minus, so "3.5" with "W" becomes
                ' "-3.5".
                If Label245.Text = "E" Then
                    Myfile.WriteLine(Label242.Text)
                Else
                    Myfile.WriteLine("-" + Label242.Text)
                End If
                Myfile.WriteLine("</longitude>")
                Myfile.WriteLine("<latitude>")
                If Label244.Text = "N" Then
                    Myfile.WriteLine(Label240.Text)
                Else
                    Myfile.WriteLine("-" + Label240.Text)
                End If
                Myfile.WriteLine("</latitude>")
                Myfile.WriteLine("<altitudeMode>absolute</altitudeMode>")
                ' Feet to metres for KML's absolute altitude, e.g. 5000 ft gives 1524 m.
                Myfile.WriteLine("<altitude>" + CStr(CDbl(TextBox123.Text) * 0.3048) + "</altitude>")
                Myfile.WriteLine("<heading>0</heading>")
                Myfile.WriteLine("<tilt>0</tilt>")
                Myfile.WriteLine("<range>600</range>")
                Myfile.WriteLine("</LookAt>")
                Myfile.WriteLine("<styleUrl>#FIXIcon</styleUrl>")
                Myfile.WriteLine("<Point>")
                Myfile.WriteLine("<altitudeMode>absolute</altitudeMode>")
                Myfile.WriteLine("<coordinates>")
                ' KML coordinates are longitude, latitude, altitude in that order, with commas
                ' between them and no spaces.
                If Label245.Text = "E" Then
                    Myfile.Write(Label242.Text + ",")
                Else
                    Myfile.Write("-" + Label242.Text + ",")
                End If
                If Label244.Text = "N" Then
                    Myfile.Write(Label240.Text + ",")
                Else
                    Myfile.Write("-" + Label240.Text + ",")
                End If
                ' Replacing "," with "." keeps the decimal point valid KML under cultures that
                ' format doubles with a comma, e.g. "1066,8" becomes "1066.8".
                Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))
                Myfile.WriteLine("</coordinates>")
                Myfile.WriteLine("</Point>")
                Myfile.WriteLine("</Placemark>")
                Myfile.WriteLine("</Folder>")

                ' "RIGHT" or an empty box draws right-hand turns with bearings increasing around
                ' each turn centre. Any other text takes the Else branch, which mirrors the same
                ' steps with bearings decreasing.
                If ComboBox16.Text = "RIGHT" Or ComboBox16.Text = "" Then

                    Dim WAASIAS As Single
                    Dim WAASGS As Single

                    ' A zero IAS falls back to TextBox122 for both IAS and GS. An empty or
                    ' non-numeric txtIAS throws instead, and the Catch below ends the run with
                    ' the error shown.
                    WAASIAS = CSng(txtIAS.Text)            ' knots
                    WAASGS = CSng(txtGS.Text)
                    If WAASIAS = 0 Then
                        WAASIAS = CSng(TextBox122.Text)
                        WAASGS = CSng(TextBox122.Text)
                    End If


                    Dim WAASradius As Single

                    Dim Lat As Double
                    Dim cc As Double

                    Dim mc As Double

                    Dim lati As FsLatitude
                    Dim longi As FsLongitude
                    Dim xm As FsLatLonPoint

                    Dim locm As FsLatLonPoint

                    ' Holding Pattern

                    Myfile.WriteLine("<Folder><name>Holding Pattern</name>")
                    Myfile.WriteLine("<open>0</open>  <description>    This folder contains the holding pattern.</description>")

                    'Add a style for the Holding Path
                    Myfile.WriteLine("<Style id=""blackLineGreenPoly"">")
                    Myfile.WriteLine("<LineStyle>")
                    Myfile.WriteLine("<color>7f000000</color>")
                    Myfile.WriteLine("<width>9</width>")
                    Myfile.WriteLine("</LineStyle>")
                    Myfile.WriteLine("<PolyStyle>")
                    Myfile.WriteLine("<color>7fff0000</color>")
                    Myfile.WriteLine("</PolyStyle>")
                    Myfile.WriteLine("</Style>")

                    Myfile.WriteLine("<Placemark>")
                    Myfile.WriteLine("<name>HOLD</name>")
                    Myfile.WriteLine("<visibility>1</visibility>")
                    Myfile.WriteLine("<description>Hold at " + ID.Text + " - " + TextBox124.Text + ", at " + TextBox123.Text + " ft, inbound course " + TextBox121.Text + ", " + ComboBox16.Text + " hand turns.</description>")
                    Myfile.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")

                    Myfile.WriteLine("<LineString>")
                    Myfile.WriteLine("<extrude>0</extrude>")
                    Myfile.WriteLine("<tessellate>0</tessellate>")
                    Myfile.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    Myfile.WriteLine("<coordinates>")

                    ' The LineString starts on the fix itself, with the same text as the fix
                    ' placemark.
                    If Label245.Text = "E" Then
                        Myfile.Write(Label242.Text + ",")
                    Else
                        Myfile.Write("-" + Label242.Text + ",")
                    End If
                    If Label244.Text = "N" Then
                        Myfile.Write(Label240.Text + ",")
                    Else
                        Myfile.Write("-" + Label240.Text + ",")
                    End If
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))
                    Myfile.WriteLine()
                    ' METERS
                    WAASradius = CSng(1091 * WAASIAS / 33.78)

                    ' FROM FSUIPC
                    If Label244.Text = "N" Then
                        ' The same hemisphere rule is applied again, this time to numbers parsed
                        ' with CDbl, so the label text must be numeric in the current culture or
                        ' the Catch ends the export.
                        lati = New FsLatitude(CDbl(Label240.Text))
                    Else
                        lati = New FsLatitude(-CDbl(Label240.Text))
                    End If

                    If Label245.Text = "E" Then
                        longi = New FsLongitude(CDbl(Label242.Text))
                    Else
                        longi = New FsLongitude(-CDbl(Label242.Text))
                    End If

                    xm = New FsLatLonPoint(lati, longi)
                    ' Perpendicular to the right of the inbound course, wrapped once into range:
                    ' 300 gives 390, then 30, while 270 gives 360, which is left as is.
                    cc = CDbl(TextBox121.Text) + 90
                    If cc > 360 Then
                        cc = cc - 360
                    End If

                    ' Moves the fix by the turn radius along cc to get the turn centre. The radius
                    ' is 1091 × IAS / 33.78, so 200 kt gives about 6459.4 as the OffsetByFeet
                    ' distance.
                    xm = xm.OffsetByFeet(cc, WAASradius)

                    ' Reverses cc into the bearing from the centre back to the fix, e.g. 30
                    ' becomes 210.
                    cc = cc + 180
                    If cc > 360 Then
                        cc = cc - 360
                    End If

                    ' Draws 180 points in 1° steps of increasing bearing, from one degree past the
                    ' fix to the point opposite it across the circle. cc is at most 360, so mc
                    ' never exceeds 540 and one subtraction wraps it, e.g. 210 + 170 = 380 gives
                    ' 20.
                    For i = 1 To 180
                        mc = cc + i
                        If mc > 360 Then
                            mc = mc - 360
                        End If

                        locm = xm.OffsetByFeet(mc, WAASradius)

                        Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")          'Longitude
                        Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")           'Latitude
                        Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))                 ' Altitude

                        Myfile.WriteLine()
                    Next

                    ' Distance flown in one minute at the ground speed, e.g. 180 kt gives 3 nm.
                    Lat = WAASGS / 60        ' nmi / min

                    ' Must follow the loop because it starts from the last arc point. TextBox127
                    ' sits in the position that takes the bearing in the OffsetByFeet calls, and
                    ' Lat is the distance, which gives the end of the straight leg.
                    locm = locm.OffsetByNauticalMiles(CDbl(TextBox127.Text), Lat)

                    Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")
                    Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))

                    Myfile.WriteLine()

                    ' DOUBLE RADIOS!
                    xm = xm.OffsetByNauticalMiles(CDbl(TextBox127.Text), Lat)
                    ' The centre has just been shifted by the same bearing and distance as the leg
                    ' end, so the second turn has the same radius. Adding 180 brings cc back to
                    ' the first perpendicular bearing, e.g. 210 becomes 390, then 30.
                    cc = cc + 180
                    If cc > 360 Then
                        cc = cc - 360
                    End If

                    ' Starts at bearing cc from the shifted centre, on or very near the leg end
                    ' just written, and sweeps 179 more degrees toward the fix side. The last
                    ' degree is left for the closing fix point.
                    For i = 0 To 179
                        mc = cc + i
                        If mc > 360 Then
                            mc = mc - 360
                        End If

                        locm = xm.OffsetByFeet(mc, WAASradius)

                        Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")          'Longitude
                        Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")           'Latitude
                        Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))                 ' Altitude

                        Myfile.WriteLine()
                    Next
                    ' CERRAMOS EL CIRCULO
                    If Label245.Text = "E" Then
                        Myfile.Write(Label242.Text + ",")
                    Else
                        Myfile.Write("-" + Label242.Text + ",")
                    End If
                    If Label244.Text = "N" Then
                        Myfile.Write(Label240.Text + ",")
                    Else
                        Myfile.Write("-" + Label240.Text + ",")
                    End If
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))
                    Myfile.WriteLine()

                    Myfile.WriteLine("</coordinates>")
                    Myfile.WriteLine("</LineString>")
                    Myfile.WriteLine("</Placemark>")
                    Myfile.WriteLine("</Folder>")
                Else

                    Dim WAASIAS As Single
                    Dim WAASGS As Single

                    ' Same speed parsing and zero-IAS fallback as the right-hand branch, with the
                    ' same exception on non-numeric text.
                    WAASIAS = CSng(txtIAS.Text)            ' knots
                    WAASGS = CSng(txtGS.Text)
                    If WAASIAS = 0 Then
                        WAASIAS = CSng(TextBox122.Text)
                        WAASGS = CSng(TextBox122.Text)
                    End If


                    Dim WAASradius As Single

                    Dim Lat As Double
                    Dim cc As Double

                    Dim mc As Double

                    Dim lati As FsLatitude
                    Dim longi As FsLongitude
                    Dim xm As FsLatLonPoint

                    Dim locm As FsLatLonPoint

                    ' Holding Pattern

                    Myfile.WriteLine("<Folder><name>Holding Pattern</name>")
                    Myfile.WriteLine("<open>0</open>  <description>    This folder contains the holding pattern.</description>")

                    'Add a style for the Holding Path
                    Myfile.WriteLine("<Style id=""blackLineGreenPoly"">")
                    Myfile.WriteLine("<LineStyle>")
                    Myfile.WriteLine("<color>7f000000</color>")
                    Myfile.WriteLine("<width>9</width>")
                    Myfile.WriteLine("</LineStyle>")
                    Myfile.WriteLine("<PolyStyle>")
                    Myfile.WriteLine("<color>7fff0000</color>")
                    Myfile.WriteLine("</PolyStyle>")
                    Myfile.WriteLine("</Style>")

                    Myfile.WriteLine("<Placemark>")
                    Myfile.WriteLine("<name>HOLD</name>")
                    Myfile.WriteLine("<visibility>1</visibility>")
                    Myfile.WriteLine("<description>Hold at " + ID.Text + " - " + TextBox124.Text + ", at " + TextBox123.Text + " ft, inbound course " + TextBox121.Text + ", " + ComboBox16.Text + " hand turns.</description>")
                    Myfile.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")

                    Myfile.WriteLine("<LineString>")
                    Myfile.WriteLine("<extrude>0</extrude>")
                    Myfile.WriteLine("<tessellate>0</tessellate>")
                    Myfile.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    Myfile.WriteLine("<coordinates>")

                    ' As on the right-hand side, the path starts on the fix, and the radius
                    ' formula that follows is identical.
                    If Label245.Text = "E" Then
                        Myfile.Write(Label242.Text + ",")
                    Else
                        Myfile.Write("-" + Label242.Text + ",")
                    End If
                    If Label244.Text = "N" Then
                        Myfile.Write(Label240.Text + ",")
                    Else
                        Myfile.Write("-" + Label240.Text + ",")
                    End If
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))
                    Myfile.WriteLine()
                    ' METERS
                    WAASradius = CSng(1091 * WAASIAS / 33.78)

                    ' FROM FSUIPC
                    If Label244.Text = "N" Then
                        lati = New FsLatitude(CDbl(Label240.Text))
                    Else
                        lati = New FsLatitude(-CDbl(Label240.Text))
                    End If

                    If Label245.Text = "E" Then
                        longi = New FsLongitude(CDbl(Label242.Text))
                    Else
                        longi = New FsLongitude(-CDbl(Label242.Text))
                    End If

                    xm = New FsLatLonPoint(lati, longi)
                    ' Perpendicular to the left of the inbound course, wrapped once, e.g. inbound
                    ' 45 gives -45, then 315.
                    cc = CDbl(TextBox121.Text) - 90
                    If cc < 0 Then
                        cc = cc + 360
                    End If

                    xm = xm.OffsetByFeet(cc, WAASradius)

                    ' Bearing from the left-hand centre back to the fix, e.g. 315 becomes 495,
                    ' then 135.
                    cc = cc + 180
                    If cc > 360 Then
                        cc = cc - 360
                    End If

                    ' Decreasing bearings turn the opposite way around the centre. mc never drops
                    ' below -180, so one addition of 360 wraps it, e.g. 135 - 150 = -15 gives 345.
                    For i = 1 To 180
                        mc = cc - i
                        If mc < 0 Then
                            mc = mc + 360
                        End If

                        locm = xm.OffsetByFeet(mc, WAASradius)

                        Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")          'Longitude
                        Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")           'Latitude
                        Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))                 ' Altitude

                        Myfile.WriteLine()
                    Next

                    Lat = WAASGS / 60        ' nmi / min

                    ' Identical to the right-hand leg: it starts from the last arc point and moves
                    ' by the one-minute ground-speed distance.
                    locm = locm.OffsetByNauticalMiles(CDbl(TextBox127.Text), Lat)

                    Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")
                    Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))

                    Myfile.WriteLine()

                    ' DOUBLE RADIOS!
                    xm = xm.OffsetByNauticalMiles(CDbl(TextBox127.Text), Lat)
                    ' The centre was shifted just above. cc returns to the left perpendicular,
                    ' e.g. 135 becomes 315, before the second counter-rotating semicircle.
                    cc = cc + 180
                    If cc > 360 Then
                        cc = cc - 360
                    End If

                    ' 180 points starting at the leg end and turning the same way as the first
                    ' arc, stopping one degree short so the fix can close the path.
                    For i = 0 To 179
                        mc = cc - i
                        If mc < 0 Then
                            mc = mc + 360
                        End If

                        locm = xm.OffsetByFeet(mc, WAASradius)

                        Myfile.Write(CStr(locm.Longitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")          'Longitude
                        Myfile.Write(CStr(locm.Latitude.DecimalDegrees.ToString.Replace(",", ".")) + ",")           'Latitude
                        Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))                 ' Altitude

                        Myfile.WriteLine()
                    Next
                    ' CERRAMOS EL CIRCULO
                    If Label245.Text = "E" Then
                        Myfile.Write(Label242.Text + ",")
                    Else
                        Myfile.Write("-" + Label242.Text + ",")
                    End If
                    If Label244.Text = "N" Then
                        Myfile.Write(Label240.Text + ",")
                    Else
                        Myfile.Write("-" + Label240.Text + ",")
                    End If
                    Myfile.Write((CDbl(TextBox123.Text) * 0.3048).ToString.Replace(",", "."))
                    Myfile.WriteLine()

                    Myfile.WriteLine("</coordinates>")
                    Myfile.WriteLine("</LineString>")
                    Myfile.WriteLine("</Placemark>")
                    Myfile.WriteLine("</Folder>")
                End If


                ' Closes the outer "Hold Data" folder. Each branch has already closed its own
                ' "Holding Pattern" folder, so the nesting balances on both paths.
                Myfile.WriteLine("</Folder>")
                Myfile.WriteLine("</Document>")

                Myfile.WriteLine("</kml>")
                ' Closing flushes the writer and releases the file before it is checked and handed
                ' to another program.
                Myfile.Close()

                ' GetFullPath resolves appPath against the current directory if it is relative,
                ' and the same full path is used for both the check and the launch.
                If System.IO.File.Exists(System.IO.Path.GetFullPath(KMLpath)) = False Then
                    System.Windows.Forms.MessageBox.Show(System.IO.Path.GetFullPath(KMLpath) & " is missing. Please check current path.", "File does not exist", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Else
                    ' Passing a document path to Process.Start opens it through the shell
                    ' association for .kml files.
                    System.Diagnostics.Process.Start(System.IO.Path.GetFullPath(KMLpath))
                End If
            Catch ex As Exception
                ' The writer is closed only if CreateText succeeded. The partly written hold.kml
                ' stays on disk but is not opened.
                If Myfile IsNot Nothing Then Myfile.Close()
                MessageBox.Show(ex.Message, "Holding pattern export error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub wxron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wxron.CheckedChanged
        ' IIf returns Object, and the result is converted back to the Boolean setting, so the
        ' setting simply follows Checked.
        My.Settings.wxron = IIf(wxron.Checked, True, False)
    End Sub

    Private Sub navon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navon.CheckedChanged
        My.Settings.navon = IIf(navon.Checked, True, False)
    End Sub

    Private Sub trafficon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trafficon.CheckedChanged
        My.Settings.trafficon = IIf(trafficon.Checked, True, False)
    End Sub


    Private Sub failureon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles failureon.CheckedChanged
        My.Settings.failureon = IIf(failureon.Checked, True, False)
    End Sub

    Private Sub foreflighton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles foreflighton.CheckedChanged
        My.Settings.foreflighton = IIf(foreflighton.Checked, True, False)
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        My.Settings.airbusflaps = IIf(CheckBox16.Checked, True, False)
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        My.Settings.trimtozero = IIf(CheckBox17.Checked, True, False)
    End Sub

    ''' <summary>
    ''' Left empty: ffbroadcast is written from the Click handlers below instead.
    ''' </summary>
    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged

    End Sub

    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged

    End Sub

    ''' <summary>
    ''' Click is raised by user clicks, not by assigning Checked in code, so only user selections
    ''' write ffbroadcast.
    ''' </summary>
    Private Sub RadioButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.Click
        My.Settings.ffbroadcast = IIf(RadioButton17.Checked, True, False)
    End Sub

    Private Sub RadioButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.Click
        ' The inverse of RadioButton17: checking this button stores False, so the two buttons
        ' drive the one setting in opposite directions.
        My.Settings.ffbroadcast = IIf(RadioButton18.Checked, False, True)
    End Sub
End Class
