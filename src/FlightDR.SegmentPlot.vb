' Handles the Google Earth plugin's ready event and, when flight data is loaded and a row range is
' set, draws that part of the recorded flight. It turns rows pstart to pend-1 of fdrdatalog into
' one KML string: a start marker, an extruded path line, and a folder of event markers read from
' the lbWARNINGS list. It then loads that KML into the plugin and moves the camera over the mean
' position of the plotted rows. Columns 16, 15, 5 and 9 are written as longitude, latitude,
' altitude and heading, with altitude multiplied by 0.3048 to go from feet to metres.
Imports FSUIPC
Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First row index to plot; -1 in pstart or pend skips the plot.
    ''' </summary>
    Dim pstart As Integer
    ''' <summary>
    ''' One past the last plotted row, so rows pstart to pend-1 are drawn and the code expects pend
    ''' greater than pstart.
    ''' </summary>
    Dim pend As Integer
    ''' <summary>
    ''' Plugin API object kept from the ready event and typed Object, so every member call on it is
    ''' late-bound and checked only at run time.
    ''' </summary>
    Dim _ge As Object
    Private Sub GeWebBrowser1_PluginReady(ByVal sender As Object, _
    ByVal e As FC.GEPluginCtrls.GEEventArgs) Handles GeWebBrowser1.PluginReady
        Me.GeStatusStrip1.SetBrowserInstance(Me.GeWebBrowser1)
        _ge = e.ApiObject
        _ge.getNavigationControl.setVisibility(_ge.VISIBILITY_AUTO)
        _ge.getLayerRoot.enableLayerById(_ge.LAYER_TERRAIN, True)
        _ge.getLayerRoot.enableLayerById(_ge.LAYER_ROADS, True)

        ' Plotting depends on the status label holding exactly this text; any other text leaves
        ' only the layer setup above.
        If Me.lblSTATUS.Text = "Data available." Then

            If pstart <> -1 And pend <> -1 Then

                Label16.Visible = True
                Label16.Text = "0%"
                ProgressBar1.Visible = True
                ProgressBar1.Value = 0

                Dim genKmlString As String
                Dim kmlFeatures As Object
                Dim i As Integer


                ' The KML is built in a fixed order: icon style, a folder with the start marker
                ' and path, document name and description, path style, then the events folder.
                genKmlString = "<?xml version=""1.0"" encoding=""UTF-8""?>"
                genKmlString += " <kml xmlns=""http://www.opengis.net/kml/2.2"">"
                genKmlString += " <Document>"
                ' Both the start marker and every event marker point to this icon style through
                ' their styleUrl.
                genKmlString += " <Style id=""downArrowIcon"">" & _
                    " <IconStyle>" & _
                    " <Icon>" & _
                    " <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href>" & _
                    " </Icon>" & _
                    " </IconStyle>" & _
                    " </Style>"

                genKmlString += " <Folder><name>Plot Data</name>"
                genKmlString += " <open>1</open>" & _
                    "  <description>    This folder contains the data plot.</description>"
                'we make a start point marker
                genKmlString += " <Placemark>"
                genKmlString += " <name>Starting Point</name>"
                genKmlString += " <visibility>1</visibility>"
                genKmlString += " <description>Indicates start of recorded path.</description>"
                genKmlString += " <LookAt>"
                genKmlString += " <longitude>"
                ' Numbers are turned into text in the current culture, so a comma decimal
                ' separator is swapped for the period that KML coordinates need.
                genKmlString += fdrdatalog(pstart, 16).ToString.Replace(",", ".")
                genKmlString += " </longitude>"
                genKmlString += " <latitude>"
                genKmlString += fdrdatalog(pstart, 15).ToString.Replace(",", ".")
                genKmlString += " </latitude>"
                ' The 0.3048 factor turns feet into metres, which absolute altitude mode in KML
                ' expects.
                genKmlString += " <altitude>" & (fdrdatalog(pstart, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>"
                genKmlString += " <heading>" & fdrdatalog(pstart, 9).ToString.Replace(",", ".") & "</heading>"
                genKmlString += " <tilt>70</tilt>"
                genKmlString += " <range>600</range>"
                genKmlString += " </LookAt>"
                genKmlString += " <styleUrl>#downArrowIcon</styleUrl>"
                genKmlString += " <Point>"
                genKmlString += " <altitudeMode>absolute</altitudeMode>"
                genKmlString += " <coordinates>"
                ' KML coordinates are longitude, latitude, altitude in that order, comma-separated
                ' with no spaces.
                genKmlString += fdrdatalog(pstart, 16).ToString.Replace(",", ".") & "," '#lon
                genKmlString += fdrdatalog(pstart, 15).ToString.Replace(",", ".") & "," '#lat
                genKmlString += (fdrdatalog(pstart, 5) * 0.3048).ToString.Replace(",", ".")  '#alt
                genKmlString += " </coordinates>"
                genKmlString += " </Point>"
                genKmlString += " </Placemark>"



                ' Escape replaces characters such as < and & in the typed name, so user text
                ' cannot break the XML.
                If txtDATANAME.Text <> "" Then
                    genKmlString += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    genKmlString += " <name>Instructor Station Data Plot</name>"
                End If

                genKmlString += " <description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>"

                ' The path placemark below uses this line style through #yellowLineGreenPoly.
                genKmlString += " <Style id=""yellowLineGreenPoly"">" & _
                    " <LineStyle>" & _
                    " <color>7f0000ff</color>" & _
                    " <width>9</width>" & _
                    " </LineStyle>" & _
                    " <PolyStyle>" & _
                    " <color>7fff0000</color>" & _
                    " </PolyStyle>" & _
                    " </Style>"

                'add files title and description
                genKmlString += " <Placemark>"
                If txtDATANAME.Text <> "" Then
                    genKmlString += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    genKmlString += " <name>Profile</name>"
                End If
                If txtDATE.Text <> "" Then
                    genKmlString += " <description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " </description>"
                Else
                    genKmlString += " <description>No date</description>"
                End If
                genKmlString += " <styleUrl>#yellowLineGreenPoly</styleUrl>"

                genKmlString += " <LineString>"

                genKmlString += " <extrude>1</extrude>"
                genKmlString += " <tessellate>1</tessellate>"
                genKmlString += " <altitudeMode>absolute</altitudeMode>"
                genKmlString += " <coordinates>"

                ' Each row adds one lon,lat,alt tuple, and tuples are split by a space as the
                ' coordinates element requires.
                For i = pstart To pend - 1
                    genKmlString += fdrdatalog(i, 16).ToString.Replace(",", ".") & "," '#lon
                    genKmlString += fdrdatalog(i, 15).ToString.Replace(",", ".") & "," '#lat
                    genKmlString += (fdrdatalog(i, 5) * 0.3048).ToString.Replace(",", ".") & " " '#alt
                    ' The percentage uses the offset within the range; with pstart 100, pend 300
                    ' and i 150 it shows 25%, and it stops just short of 100 because the last i is
                    ' pend-1.
                    Label16.Text = ((i - pstart) / (pend - pstart) * 100).ToString("f0") & "%"
                    ProgressBar1.Value = Convert.ToInt16((i - pstart) / (pend - pstart) * 100)
                Next i
                genKmlString += " </coordinates>"
                genKmlString += " </LineString>"
                genKmlString += " </Placemark>"
                genKmlString += " </Folder>"
                'events
                If lbWARNINGS.Items.Count > 0 Then
                    genKmlString += " <Folder><name>Flight Events</name>"
                    genKmlString += " <open>0</open>" & _
                        "  <description>    This folder contains the Aircraft flight events.</description>"

                    Dim xmark As Integer
                    Dim xevent As Integer

                    For i = 0 To lbWARNINGS.Items.Count - 1
                        xmark = lbWARNINGS.Items(i).ToString.IndexOf(" ")
                        ' The text before the first space is read as a time and divided by 0.4 to
                        ' give a row index, so an item starting "10 " maps to row 25; the Double
                        ' result is rounded when stored in the Integer.
                        xevent = CDbl(lbWARNINGS.Items(i).ToString.Remove(xmark)) / 0.4
                        ' Events timed outside the plotted window get no marker. As in the path
                        ' loop, pend itself is excluded.
                        If xevent >= pstart And xevent < pend Then
                            genKmlString += " <Placemark>"
                            ' The marker name skips the space and the three characters after it,
                            ' and any ampersand becomes "and" because this text is not escaped.
                            genKmlString += " <name>" & lbWARNINGS.Items(i).ToString.Substring(xmark + 4).Replace("&", "and") & "</name>"
                            genKmlString += " <visibility>1</visibility>"
                            ' The description keeps the item text up to and including the
                            ' character after the first space.
                            genKmlString += " <description>" & lbWARNINGS.Items(i).ToString.Remove(xmark + 2) & "</description>"
                            genKmlString += " <LookAt>"
                            genKmlString += " <longitude>"
                            genKmlString += fdrdatalog(xevent, 16).ToString.Replace(",", ".")
                            genKmlString += " </longitude>"
                            genKmlString += " <latitude>"
                            genKmlString += fdrdatalog(xevent, 15).ToString.Replace(",", ".")
                            genKmlString += " </latitude>"
                            genKmlString += " <altitude>" & (fdrdatalog(xevent, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>"
                            genKmlString += " <heading>" & fdrdatalog(xevent, 9) & "</heading>"
                            genKmlString += " <tilt>70</tilt>"
                            genKmlString += " <range>600</range>"
                            genKmlString += " </LookAt>"
                            genKmlString += " <styleUrl>#downArrowIcon</styleUrl>"
                            genKmlString += " <Point>"
                            genKmlString += " <altitudeMode>absolute</altitudeMode>"
                            genKmlString += " <coordinates>"
                            genKmlString += fdrdatalog(xevent, 16).ToString.Replace(",", ".") & "," '#lon
                            genKmlString += fdrdatalog(xevent, 15).ToString.Replace(",", ".") & "," '#lat
                            genKmlString += (fdrdatalog(xevent, 5) * 0.3048).ToString.Replace(",", ".") '#alt
                            genKmlString += " </coordinates>"
                            genKmlString += " </Point>"
                            genKmlString += " </Placemark>"
                        End If
                    Next i
                    genKmlString += " </Folder>"
                End If


                genKmlString += " </Document>"
                genKmlString += " </kml>"


                'parse it
                kmlFeatures = Me.GeWebBrowser1.ParseKml(genKmlString)
                'add to plugin
                Me.GeWebBrowser1.ParseKmlObject(kmlFeatures)

                'center and range for actual flight path
                Dim lat As Single = 0
                Dim lon As Single = 0
                Dim range As Double = 40000
                ' Latitude and longitude are summed over the same rows as the path so their mean
                ' can centre the camera.
                For i = pstart To pend - 1
                    lon += fdrdatalog(i, 16)
                    lat += fdrdatalog(i, 15)
                Next
                ' The first and last plotted rows set a distance that becomes the view range when
                ' it is larger than the 40000 m default.
                Dim ccord1 As New FsLongitude(Convert.ToDouble(fdrdatalog(pstart, 16)))
                Dim ccord2 As New FsLatitude(Convert.ToDouble(fdrdatalog(pstart, 15)))
                Dim ccord As New FsLatLonPoint(ccord2, ccord1)
                Dim coord1 As New FsLongitude(Convert.ToDouble(fdrdatalog(pend - 1, 16)))
                Dim coord2 As New FsLatitude(Convert.ToDouble(fdrdatalog(pend - 1, 15)))
                Dim coord As New FsLatLonPoint(coord2, coord1)

                If ccord.DistanceFromInMetres(coord) > range Then
                    range = ccord.DistanceFromInMetres(coord)
                End If

                ' Dividing by the row count gives the mean position; with 200 rows the sums are
                ' divided by 200.
                lon /= (pend - pstart)
                lat /= (pend - pstart)

                Dim lookAt As Object

                ' The camera is placed over the mean position with the range worked out above.
                lookAt = FC.GEPluginCtrls.KmlHelpers.CreateLookAt( _
        _ge, lat, lon, "VISTA2", 5000, _
        FC.GEPluginCtrls.AltitudeMode.RelativeToGround, 0, 0, range, True)

                FC.GEPluginCtrls.GEHelpers.AddFeaturesToPlugin(_ge, lookAt)

                ' The progress label and bar are hidden and zeroed again once the plot has been
                ' added.
                Label16.Visible = False
                Label16.Text = "0%"
                ProgressBar1.Visible = False
                ProgressBar1.Value = 0

            End If

        End If
    End Sub
End Class
