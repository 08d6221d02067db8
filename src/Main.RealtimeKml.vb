Imports System.Math
Imports FSUIPC
Imports System
Imports System.Threading
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden together with txtTIMER, btnSTARTTIMER, Button46 and Label180 whenever either
    ''' threshold radio button changes state.
    ''' </summary>
    Friend WithEvents cbxTIMER As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Set to 1 by the RadioButton10 and RadioButton11 handlers on each of their state changes.
    ''' </summary>
    Dim failnow As Single
    ''' <summary>
    ''' Reset to 300 whenever CheckBox117, CheckBox118 or CheckBox119 changes state, whether checked
    ''' or cleared; CheckBox120 to CheckBox123 leave it alone.
    ''' </summary>
    Dim fuelleaktime As Single


    ''' <summary>
    ''' Rebuilds realtime.kml from scratch on each tick from the first p rows of datalog: a start
    ''' marker from row 0, a path through rows 0 to p-1, a current-position marker from row p-1 and,
    ''' optionally, one marker per entry in lbWARNINGS. In every row, column 16 is written as
    ''' longitude, column 15 as latitude, column 5 as altitude in feet converted to metres, and
    ''' column 9 as heading. Any exception, for example p being 0 so that row p-1 is -1, ends the
    ''' write and is discarded, leaving the file with whatever had been written by then.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Try
            ' File.CreateText truncates the previous file, so the network links written by
            ' CheckBox111_CheckedChanged reload a fresh snapshot rather than appended data.
            Dim gmldoc As String = appPath & "\realtime.kml"
            Using strWrite As StreamWriter = File.CreateText(gmldoc)
            strWrite.WriteLine("<?xml version=""" & "1.0" & """ encoding=""" & "UTF-8" & """?>")
            strWrite.WriteLine("<kml xmlns=""" & "http://www.opengis.net/kml/2.2" & """>")
            strWrite.WriteLine("<Document>")
            strWrite.WriteLine("<Style id=""downArrowIcon""> <IconStyle> <Icon> <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href> </Icon> <scale>0.7</scale></IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""NDBIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/NDB.png</href> </Icon> <scale>0.7</scale></IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""VORIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/VOR.jpg</href> </Icon> <scale>0.6</scale></IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""LOCIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/LOC.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""MARKIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/MARK.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""FIXIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/FIX.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
            strWrite.WriteLine("<Style id=""RUNIcon""> <IconStyle> <Icon> <href>http://img.example/homecockpit/IS/RUN.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
            ' The plane icon is rotated through its style, using the heading in column 9 of the
            ' newest row, so the style has to be rewritten on every tick along with the position.
            strWrite.WriteLine("<Style id=""Plane""> <IconStyle> <heading>" & datalog(p - 1, 9) & "</heading> <Icon> <href>http://maps.google.com/mapfiles/kml/shapes/airports.png</href> </Icon> <scale>1.3</scale> </IconStyle> </Style>")

            ' Every placemark up to the closing tag before the events section lives in this
            ' folder.
            strWrite.WriteLine("<Folder><name>Plot Data</name>")
            strWrite.WriteLine("<open>1</open>  <description>    This folder contains the data plot.</description>")
            '''Screen Overlay
            strWrite.WriteLine("<ScreenOverlay> <name>Absolute Positioning: Top left</name> <Icon> <href>http://img.example/homecockpit/IS/Logocopia.png</href> </Icon> <overlayXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <screenXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <rotationXY x=""0"" y=""0"" xunits=""fraction"" yunits=""fraction""/> <size x=""0.25"" y=""0.1"" xunits=""fraction"" yunits=""fraction""/> </ScreenOverlay>")
            '''PLACEMARK START POINT
            strWrite.WriteLine("<Placemark>")
            strWrite.WriteLine("<name>Starting Point</name>")
            strWrite.WriteLine("<visibility>1</visibility>")
            strWrite.WriteLine("<description>Indicates start of recorded path.</description>")
            strWrite.WriteLine("<LookAt>")
            strWrite.WriteLine("<longitude>")
            ' The LookAt and the point both use row 0, so the start marker stays fixed while p
            ' grows.
            strWrite.WriteLine(datalog(0, 16))
            strWrite.WriteLine("</longitude>")
            strWrite.WriteLine("<latitude>")
            strWrite.WriteLine(datalog(0, 15))
            strWrite.WriteLine("</latitude>")
            ' Column 5 may carry a thousands separator, which is removed before the string is
            ' multiplied through late-bound conversion to a number. Example: "1,250" becomes
            ' "1250", and times 0.3048 gives 381 metres.
            If datalog(0, 5).ToString.Contains(",") Then
                strWrite.WriteLine("<altitude>" & datalog(0, 5).Replace(",", "") * 0.3048 & "</altitude>")
            Else
                strWrite.WriteLine("<altitude>" & datalog(0, 5) * 0.3048 & "</altitude>")
            End If
            strWrite.WriteLine("<heading>" & datalog(0, 9) & "</heading>")
            ' Tilt is in degrees from vertical and range in metres; together they set the camera
            ' used when the marker is opened.
            strWrite.WriteLine("<tilt>70</tilt>")
            strWrite.WriteLine("<range>600</range>")
            strWrite.WriteLine("</LookAt>")
            strWrite.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
            strWrite.WriteLine("<Point>")
            ' absolute makes the third coordinate metres above sea level, which is why feet are
            ' converted first.
            strWrite.WriteLine("<altitudeMode>absolute</altitudeMode>")
            strWrite.WriteLine("<coordinates>")
            ' KML coordinates go longitude, latitude, altitude, hence column 16 before column 15.
            strWrite.Write(datalog(0, 16) & ",")
            strWrite.Write(datalog(0, 15) & ",")
            If datalog(0, 5).ToString.Contains(",") Then
                strWrite.Write(datalog(0, 5).Replace(",", "") * 0.3048)
            Else
                strWrite.Write(datalog(0, 5) * 0.3048)
            End If
            strWrite.WriteLine("</coordinates>")
            strWrite.WriteLine("</Point>")
            strWrite.WriteLine("</Placemark>")
            'PLACEMARK PATH
            If Not txtDATANAME.Text = "" Then
                strWrite.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
            Else
                strWrite.WriteLine("<name>Instructor Station Data Plot</name>")
            End If
            strWrite.WriteLine("<description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>")
            strWrite.WriteLine("<Style id=""yellowLineGreenPoly"">")
            strWrite.WriteLine("<LineStyle>")
            ' KML colours are aabbggrr hex, so 7f0000ff is a half-transparent red line and
            ' 7fff0000 below is a half-transparent blue fill, whatever the style id suggests.
            strWrite.WriteLine("<color>7f0000ff</color>")
            strWrite.WriteLine("<width>3</width>")
            strWrite.WriteLine("</LineStyle>")
            strWrite.WriteLine("<PolyStyle>")
            strWrite.WriteLine("<color>7fff0000</color>")
            strWrite.WriteLine("</PolyStyle>")
            strWrite.WriteLine("</Style>")
            strWrite.WriteLine("<Placemark>")
            If Not txtDATANAME.Text = "" Then
                strWrite.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
            Else
                strWrite.WriteLine("<name>Profile</name>")
            End If
            ' Also escaped; an empty date box yields "No date".
            If Not txtDATE.Text = "" Then
                strWrite.WriteLine("<description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " </description>")
            Else
                strWrite.WriteLine("<description>No date</description>")
            End If
            strWrite.WriteLine("<styleUrl>#yellowLineGreenPoly</styleUrl>")
            strWrite.WriteLine("<LineString>")
            ' extrude drops a wall from each path point down to the ground, drawn with the
            ' PolyStyle colour.
            strWrite.WriteLine("<extrude>1</extrude>")
            strWrite.WriteLine("<tessellate>1</tessellate>")
            strWrite.WriteLine("<altitudeMode>absolute</altitudeMode>")
            strWrite.WriteLine("<coordinates>")
            ' Writes one lon,lat,alt tuple per recorded row; with p = 3, the path has three
            ' vertices from rows 0, 1 and 2.
            For i As Integer = 0 To p - 1
                strWrite.Write(datalog(i, 16) & ",")
                strWrite.Write(datalog(i, 15) & ",")
                If datalog(i, 5).ToString.Contains(",") Then
                    strWrite.Write(datalog(i, 5).Replace(",", "") * 0.3048)
                Else
                    strWrite.Write(datalog(i, 5) * 0.3048)
                End If
                ' The blank WriteLine ends each tuple, so every vertex sits on its own line; KML
                ' accepts any whitespace between tuples.
                strWrite.WriteLine()
            Next
            strWrite.WriteLine("</coordinates>")
            strWrite.WriteLine("</LineString>")
            strWrite.WriteLine("</Placemark>")
            '''''''''''Current Position
            'PLACEMARK CURRENT POSITION
            strWrite.WriteLine("<Placemark>")
            ' The label rounds the altitude to the nearest 10 feet with Math.Round, which rounds
            ' halves to even: 1234 gives 1230, 1235 gives 1240, and 1245 also gives 1240. Column 1
            ' follows the slash as the speed part of the label.
            strWrite.WriteLine("<name>ALT/SPD " & Math.Round(datalog(p - 1, 5) / 10) * 10 & "/" & datalog(p - 1, 1) & "</name>")
            strWrite.WriteLine("<visibility>1</visibility>")
            strWrite.WriteLine("<description>Indicates the aircraft's current position.</description>")
            strWrite.WriteLine("<LookAt>")
            strWrite.WriteLine("<longitude>")
            strWrite.WriteLine(datalog(p - 1, 16))
            strWrite.WriteLine("</longitude>")
            strWrite.WriteLine("<latitude>")
            strWrite.WriteLine(datalog(p - 1, 15))
            strWrite.WriteLine("</latitude>")
            If datalog(p - 1, 5).ToString.Contains(",") Then
                strWrite.WriteLine("<altitude>" & datalog(p - 1, 5).Replace(",", "") * 0.3048 & "</altitude>")
            Else
                strWrite.WriteLine("<altitude>" & datalog(p - 1, 5) * 0.3048 & "</altitude>")
            End If
            strWrite.WriteLine("<heading>" & datalog(p - 1, 9) & "</heading>")
            strWrite.WriteLine("<tilt>70</tilt>")
            strWrite.WriteLine("<range>600</range>")
            strWrite.WriteLine("</LookAt>")
            ' Uses the Plane style, so this is the marker whose icon is rotated by the heading
            ' written at the top.
            strWrite.WriteLine("<styleUrl>#Plane</styleUrl>")
            strWrite.WriteLine("<Point>")
            strWrite.WriteLine("<altitudeMode>absolute</altitudeMode>")
            strWrite.WriteLine("<coordinates>")
            strWrite.Write(datalog(p - 1, 16) & ",")
            strWrite.Write(datalog(p - 1, 15) & ",")
            If datalog(p - 1, 5).ToString.Contains(",") Then
                strWrite.Write(datalog(p - 1, 5).Replace(",", "") * 0.3048)
            Else
                strWrite.Write(datalog(p - 1, 5) * 0.3048)
            End If
            strWrite.WriteLine("</coordinates>")
            strWrite.WriteLine("</Point>")
            strWrite.WriteLine("</Placemark>")

            ' Closes Plot Data before the optional events folder, so the two folders are siblings
            ' inside Document.
            strWrite.WriteLine("</Folder>")

            ' Flight events are exported only when element 4 of kml equals 1.
            If kml(4) = 1 Then
                strWrite.WriteLine("<Folder><name>Flight Events</name>")
                strWrite.WriteLine("<open>0</open>  <description>    This folder contains the Aircraft flight events.</description>")
                Dim spacefind As Integer
                Dim warningtime As Integer
                For i As Integer = 0 To lbWARNINGS.Items.Count - 1
                    ' The text of each warning up to its first space must convert to a number;
                    ' dividing it by 0.4 and storing the result in an Integer (VB rounds to
                    ' nearest) selects the datalog row. Example: an item starting "8 " gives 8 /
                    ' 0.4 = 20, so row 20 supplies the position. An item with no space makes
                    ' IndexOf return -1, and Remove(-1) throws; that exception, like a row beyond
                    ' the array bound, is caught by the outer Catch and ends the file there.
                    spacefind = lbWARNINGS.Items(i).ToString.IndexOf(" ")
                    warningtime = lbWARNINGS.Items(i).ToString.Remove(spacefind) / 0.4
                    'PLACEMARK
                    strWrite.WriteLine("<Placemark>")
                    ' With the first space at index k, the name starts at k + 4 and the
                    ' description keeps the first k + 2 characters. Ampersands become "and"
                    ' because this text is not escaped.
                    strWrite.WriteLine("<name>" & lbWARNINGS.Items(i).ToString.Substring(spacefind + 4).Replace("&", "and") & "</name>")
                    strWrite.WriteLine("<visibility>1</visibility>")
                    strWrite.WriteLine("<description>" & lbWARNINGS.Items(i).ToString.Remove(spacefind + 2) & "</description>")
                    strWrite.WriteLine("<LookAt>")
                    strWrite.WriteLine("<longitude>")
                    strWrite.WriteLine(datalog(warningtime, 16))
                    strWrite.WriteLine("</longitude>")
                    strWrite.WriteLine("<latitude>")
                    strWrite.WriteLine(datalog(warningtime, 15))
                    strWrite.WriteLine("</latitude>")
                    If datalog(warningtime, 5).ToString.Contains(",") Then
                        ' Here the comma test looks at the raw value, but the replacement works on
                        ' the text of the product, so a decimal comma in the metres value becomes
                        ' a dot.
                        strWrite.WriteLine("<altitude>" & (datalog(warningtime, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                    Else
                        strWrite.WriteLine("<altitude>" & (datalog(warningtime, 5) * 0.3048).ToString & "</altitude>")
                    End If

                    ' The heading comes from the same row as the event's position.
                    strWrite.WriteLine("<heading>" & datalog(warningtime, 9) & "</heading>")
                    strWrite.WriteLine("<tilt>70</tilt>")
                    strWrite.WriteLine("<range>600</range>")
                    strWrite.WriteLine("</LookAt>")
                    strWrite.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
                    strWrite.WriteLine("<Point>")
                    strWrite.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    strWrite.WriteLine("<coordinates>")
                    strWrite.Write(datalog(warningtime, 16) & ",")
                    strWrite.Write(datalog(warningtime, 15) & ",")

                    If datalog(warningtime, 5).ToString.Contains(",") Then
                        strWrite.Write((datalog(warningtime, 5) * 0.3048).ToString.Replace(",", "."))
                    Else
                        strWrite.Write((datalog(warningtime, 5) * 0.3048).ToString)
                    End If

                    strWrite.WriteLine("</coordinates>")
                    strWrite.WriteLine("</Point>")
                    strWrite.WriteLine("</Placemark>")
                Next
                ' Closes the events folder before Document and kml, keeping the nesting balanced.
                strWrite.WriteLine("</Folder>")
            End If
            strWrite.WriteLine("</Document>")
            strWrite.WriteLine("</kml>")
            strWrite.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unchecking only stops Timer5 and leaves realtime.kml as it was last written. Checking writes
    ''' iStationRT.kml, a loader holding two network links that re-fetch Realtime.kml every second,
    ''' and then starts Timer5 so the target keeps being refreshed. If lblDATA shows the no-data
    ''' text, the method returns after the message without starting the timer, although the box
    ''' stays checked.
    ''' </summary>
    Private Sub CheckBox111_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox111.CheckedChanged
        If CheckBox111.Checked = False Then Timer5.Stop() : Exit Sub
        If lblDATA.Text = "No data available." Then
            MessageBox.Show("There is no stored data to export.", "No data", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            Dim gmldoc As String = appPath & "\iStationRT.kml"
            Dim strWrite As StreamWriter = File.CreateText(gmldoc)
            strWrite.WriteLine("<?xml version=""" & "1.0" & """ encoding=""" & "UTF-8" & """?>")
            strWrite.WriteLine("<kml xmlns=""" & "http://earth.google.com/kml/2.2" & """>")
            strWrite.WriteLine("<Folder><name>Instructor Station REALTIME</name>")
            strWrite.WriteLine("<visibility>0</visibility>")
            strWrite.WriteLine("<open>1</open>")
            ' FLIGHTPATH VIEW is visible by default and does not move the camera.
            strWrite.WriteLine("<NetworkLink>")
            strWrite.WriteLine("<name>FLIGHTPATH VIEW</name>")
            strWrite.WriteLine("<open>0</open>")
            strWrite.WriteLine("<visibility>1</visibility>")
            strWrite.WriteLine("<Link>")
            ' TrimEnd strips every trailing character found in the given set, which covers all the
            ' letters of iStationRT.kml and the dot but not the backslash, so only the file name
            ' is removed. Example: an appPath of C:\Sim gives C:\Sim\ and then
            ' C:\Sim\Realtime.kml, which the tick writes as realtime.kml; Windows file names
            ' ignore case.
            strWrite.WriteLine("<href>" & (appPath & "\iStationRT.kml").TrimEnd("lmk.TRnoitatSi".ToCharArray) & "Realtime.kml</href>")
            strWrite.WriteLine("<refreshMode>onInterval</refreshMode>")
            strWrite.WriteLine("<refreshInterval>1</refreshInterval>")
            strWrite.WriteLine("</Link>")
            strWrite.WriteLine("</NetworkLink>")
            strWrite.WriteLine("<NetworkLink>")
            strWrite.WriteLine("<name>CHASE VIEW</name>")
            ' flyToView 1 makes Google Earth move the camera to the view carried by each refreshed
            ' file, giving a chase view once this hidden link is made visible.
            strWrite.WriteLine("<flyToView>1</flyToView>")
            strWrite.WriteLine("<open>0</open>")
            strWrite.WriteLine("<visibility>0</visibility>")
            strWrite.WriteLine("<Link>")
            strWrite.WriteLine("<href>" & (appPath & "\iStationRT.kml").TrimEnd("lmk.TRnoitatSi".ToCharArray) & "Realtime.kml</href>")
            strWrite.WriteLine("<refreshMode>onInterval</refreshMode>")
            strWrite.WriteLine("<refreshInterval>1</refreshInterval>")
            strWrite.WriteLine("</Link>")
            strWrite.WriteLine("</NetworkLink>")
            strWrite.WriteLine("</Folder>")
            strWrite.WriteLine("</kml>")
            strWrite.Close()
            ' Timer5 starts only after the loader has been closed on disk.
            Timer5.Start()
        End If
    End Sub

    ''' <summary>
    ''' Opens the loader through its file association only while real-time export is checked and the
    ''' loader file exists; otherwise the message names the missing step.
    ''' </summary>
    Private Sub Button123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button123.Click
        If CheckBox111.Checked = True Then
            If File.Exists(appPath & "\iStationRT.kml") = False Then
                MessageBox.Show(appPath & "\iStationRT.kml is missing. Please check current path.", "File does not exist", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                Process.Start(appPath & "\iStationRT.kml")
            End If
        Else
            MessageBox.Show("Please check the ""G.Earth Real Time"" button.", "Start Real-Time data export before running Google Earth", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is cleared, so this setup
    ''' runs on both transitions. It sets up a speed threshold: the entry box is reset to 0, the
    ''' units read KTS(IAS), the comparison box is shown and checked (its handler then labels it "@
    ''' or BELOW" if the state changed), and the timer controls are hidden.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        failnow = 1
        TextBox33.Visible = True
        TextBox33.Text = "0"
        lblunits.Visible = True
        lblunits.Text = "KTS(IAS)"
        CheckBox113.Visible = True
        CheckBox113.Checked = True
        CheckBox124.Visible = True
        cbxTIMER.Visible = False
        txtTIMER.Visible = False
        btnSTARTTIMER.Visible = False
        Button46.Visible = False
        Label180.Visible = False
    End Sub

    ''' <summary>
    ''' Same layout as the RadioButton11 handler, but the threshold is an altitude in FT(MSL).
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        failnow = 1
        TextBox33.Visible = True
        TextBox33.Text = "0"
        lblunits.Visible = True
        lblunits.Text = "FT(MSL)"
        CheckBox113.Visible = True
        CheckBox113.Checked = True
        CheckBox124.Visible = True
        cbxTIMER.Visible = False
        txtTIMER.Visible = False
        btnSTARTTIMER.Visible = False
        Button46.Visible = False
        Label180.Visible = False
    End Sub

    Private Sub CheckBox113_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox113.CheckedChanged
        ' Checked means the value is a ceiling, "@ or BELOW"; cleared gives "@ or ABOVE". IIf
        ' returns Object, which is assigned through late binding.
        CheckBox113.Text = IIf(CheckBox113.Checked = False, "@ or ABOVE", "@ or BELOW")
    End Sub
    Private Sub CheckBox117_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox117.CheckedChanged
        ' Shows the box yellow with black text when checked and dim gray with cyan text when
        ' cleared.
        CheckBox117.BackColor = IIf(CheckBox117.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox117.ForeColor = IIf(CheckBox117.Checked = True, Color.Black, Color.Cyan)

        ' Resets to 300 on both checking and clearing.
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox118_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox118.CheckedChanged
        CheckBox118.BackColor = IIf(CheckBox118.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox118.ForeColor = IIf(CheckBox118.Checked = True, Color.Black, Color.Cyan)
        fuelleaktime = 300
    End Sub

    Private Sub CheckBox119_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox119.CheckedChanged
        CheckBox119.BackColor = IIf(CheckBox119.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox119.ForeColor = IIf(CheckBox119.Checked = True, Color.Black, Color.Cyan)
        fuelleaktime = 300
    End Sub

    ''' <summary>
    ''' Colour toggle only; unlike CheckBox117 to CheckBox119, this handler leaves fuelleaktime
    ''' untouched.
    ''' </summary>
    Private Sub CheckBox120_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox120.CheckedChanged
        CheckBox120.BackColor = IIf(CheckBox120.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox120.ForeColor = IIf(CheckBox120.Checked = True, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox121_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox121.CheckedChanged
        CheckBox121.BackColor = IIf(CheckBox121.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox121.ForeColor = IIf(CheckBox121.Checked = True, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox122_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox122.CheckedChanged
        CheckBox122.BackColor = IIf(CheckBox122.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox122.ForeColor = IIf(CheckBox122.Checked = True, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox123_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox123.CheckedChanged
        CheckBox123.BackColor = IIf(CheckBox123.Checked = True, Color.Yellow, Color.DimGray)
        CheckBox123.ForeColor = IIf(CheckBox123.Checked = True, Color.Black, Color.Cyan)
    End Sub


    Private Sub ChkRECOV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRECOV.CheckedChanged
        ' The label follows the state: checked reads RECOVERABLE, cleared reads NOT RECOVERABLE.
        chkRECOV.Text = IIf(chkRECOV.Checked = False, "NOT RECOVERABLE", "RECOVERABLE")
    End Sub

End Class
