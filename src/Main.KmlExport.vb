Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Net.Sockets
Imports System.Media
Imports System.Drawing
Imports System.ComponentModel
Imports FSUIPC
Imports Microsoft.Win32
Imports System.Math
Imports System.Text
Imports System.Resources
Imports System.Reflection

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the stored recording as a KML file for Google Earth after the user picks a path. Two
    ''' nearly identical branches follow, chosen by the text of Label429: one covers every recorded
    ''' row, the other the rows from pstart to pend. Each writes the shared icon styles, a Plot Data
    ''' folder with a start point and the flight path, an optional Flight Events folder, and a
    ''' Navigational Data folder. That folder can hold navaids, fixed points, runways and airways
    ''' read from files under appPath. An entry of the kml array equal to 1 turns a section on, and
    ''' kml(3) = 1 keeps only items near the flight.
    ''' </summary>
    Private Sub Button117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button117.Click


        ' The label text is the only check for an empty recording; any other text lets the export
        ' go ahead.
        If lblDATA.Text = "No data available." Then
            ' When the label reports no data, the message box is the only result: the save dialog
            ' is not shown and no file is created or touched.
            MessageBox.Show("There is no stored data to export.", "No data", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else


            'dialog for save file
            SaveFileDialog1.Filter = "kml files (*.kml)|*.kml|All files (*.*)|*.*"
            ' The Filter set just above lists KML files first, so the dialog opens with that file
            ' type selected. All files stays available as a second choice.
            SaveFileDialog1.Title = "Export to Google Earth - KML File"
            ' Proposes the recording name as the file name. With an empty name the dialog keeps
            ' its previous FileName.
            If txtDATANAME.Text <> "" Then SaveFileDialog1.FileName = txtDATANAME.Text & ".kml"


            'dialog for file output is done, code for print and save goes here
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The label text picks the export. "FLIGHT PHASES SELECTED FOR REPORTING" writes
                ' the range from pstart to pend; anything else writes every recorded row.
                If Label429.Text <> "FLIGHT PHASES SELECTED FOR REPORTING" Then

                    ' SaveFileDialog1 keeps this FileName after it closes. When txtDATANAME is
                    ' empty on the next export, the dialog therefore proposes the same path again.
                    Dim l As String = SaveFileDialog1.FileName
                    ' File.CreateText replaces any existing file and writes UTF-8 without a
                    ' byte-order mark, which matches the declared encoding.
                    Dim sw As StreamWriter = File.CreateText(l)
                    ' The XML declaration has to be the very first output in the file, before any
                    ' element, or a parser rejects the document.
                    sw.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                    ' Everything written below is nested inside this kml root element. The root is
                    ' closed only just before the writer itself is closed.
                    sw.WriteLine("<kml xmlns=""http://www.opengis.net/kml/2.2"">")
                    ' A single Document holds the styles, the Plot Data folder and every optional
                    ' folder. Each styleUrl written later therefore resolves to a style inside the
                    ' same Document.
                    sw.WriteLine("<Document>")
                    'create styles
                    sw.WriteLine("<Style id=""downArrowIcon""> <IconStyle> <Icon> <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href> </Icon> </IconStyle> </Style>")
                    ' Later placemarks refer to the ids defined here through styleUrl lines such
                    ' as #NDBIcon. Renaming an id means renaming every matching styleUrl, or those
                    ' placemarks lose their icon and fall back to the viewer's default.
                    sw.WriteLine("<Style id=""NDBIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/NDB.png</href> </Icon> <scale>0.7</scale></IconStyle> </Style>")
                    ' scale resizes an icon relative to its own image size, so 0.6 draws it at 60
                    ' % and 0.7 at 70 % of that size.
                    sw.WriteLine("<Style id=""VORIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/VOR.jpg</href> </Icon> <scale>0.6</scale></IconStyle> </Style>")
                    sw.WriteLine("<Style id=""LOCIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/LOC.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""MARKIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/MARK.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""FIXIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/FIX.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
                    ' RUNIcon is used only by runway placemarks and FIXIcon only by fixed points.
                    ' NDB, VOR, LOC and MARK are chosen per navaid type, and downArrowIcon marks
                    ' the start point and the flight events.
                    sw.WriteLine("<Style id=""RUNIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/RUN.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
                    'create the line path
                    sw.WriteLine("<Folder><name>Plot Data</name>")
                    ' open set to 1 shows Plot Data expanded when the file loads. Every other
                    ' folder written by this method uses open set to 0 and starts collapsed.
                    sw.WriteLine("<open>1</open>  <description>This folder plots the data.</description>")
                    ' overlayXY and screenXY at (0, 1) in fractions pin the image's top-left
                    ' corner to the top-left of the screen. size makes it 25 % of the screen width
                    ' and 10 % of its height.
                    sw.WriteLine("<ScreenOverlay> <name>Absolute Positioning: Top left</name> <Icon> <href>http://icons.example/IS/Logocopia.png</href> </Icon> <overlayXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <screenXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <rotationXY x=""0"" y=""0"" xunits=""fraction"" yunits=""fraction""/> <size x=""0.25"" y=""0.1"" xunits=""fraction"" yunits=""fraction""/> </ScreenOverlay>")
                    ' The start placemark takes both its camera target and its point from row 0.
                    ' The arrow therefore appears exactly where the camera is looking.
                    sw.WriteLine("<Placemark>")
                    sw.WriteLine("<name>Starting Point</name>")
                    sw.WriteLine("<visibility>1</visibility>")
                    sw.WriteLine("<description>Indicates start of recorded path.</description>")
                    ' LookAt sets where the viewer's camera flies when the placemark is chosen.
                    ' Each value is written on its own line between its opening and closing tags.
                    sw.WriteLine("<LookAt>")
                    sw.WriteLine("<longitude>")
                    ' ToString follows the current culture, which may use a comma as the decimal
                    ' separator. KML needs a dot, so commas are replaced: "47,123" becomes
                    ' "47.123".
                    sw.WriteLine(datalog(0, 16).ToString.Replace(",", "."))
                    sw.WriteLine("</longitude>")
                    sw.WriteLine("<latitude>")
                    ' Latitude is column 15 of row 0. It gets the same comma-to-dot change as the
                    ' longitude, so it reads correctly under any culture setting.
                    sw.WriteLine(datalog(0, 15).ToString.Replace(",", "."))
                    sw.WriteLine("</latitude>")
                    ' Column 5 is treated as feet and converted to metres with 0.3048, so 10000 ft
                    ' is written as 3048 m.
                    sw.WriteLine("<altitude>" & (datalog(0, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                    ' The heading is passed through without any conversion. KML reads it as
                    ' degrees measured from north.
                    sw.WriteLine("<heading>" & datalog(0, 9) & "</heading>")
                    ' The camera looks at the point from 600 m away with a 70 degree tilt, using
                    ' column 9 as its heading.
                    sw.WriteLine("<tilt>70</tilt>")
                    sw.WriteLine("<range>600</range>")
                    sw.WriteLine("</LookAt>")
                    ' downArrowIcon is the first style defined in the Document and is shared by
                    ' the start point and every flight event marker.
                    sw.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
                    sw.WriteLine("<Point>")
                    ' With absolute altitude the arrow sits at the recorded height, level with the
                    ' first point of the path line drawn below.
                    sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    sw.WriteLine("<coordinates>")
                    ' KML coordinates are longitude, latitude, altitude, in that order, with no
                    ' spaces inside one tuple.
                    sw.Write(datalog(0, 16).ToString.Replace(",", ".") & ",")
                    sw.Write(datalog(0, 15).ToString.Replace(",", ".") & ",")
                    sw.Write((datalog(0, 5) * 0.3048).ToString.Replace(",", "."))
                    ' The three values end without a trailing comma, so the tuple is complete
                    ' before the closing coordinates tag.
                    sw.WriteLine("</coordinates>")
                    sw.WriteLine("</Point>")
                    ' Once the start placemark is closed, the name and description written next
                    ' sit directly inside the Plot Data folder and give that folder its title.
                    sw.WriteLine("</Placemark>")
                    ' SecurityElement.Escape turns &, <, >, and the quote characters into XML
                    ' entities, so a recording name like "A&B" stays valid XML. When no name is
                    ' given, the folder gets a fixed title instead.
                    If txtDATANAME.Text <> "" Then
                        sw.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
                    Else
                        sw.WriteLine("<name>Instructor Station Data Plot</name>")
                    End If
                    ' Application.ProductVersion reads the version stored in the running assembly.
                    ' The text therefore follows the build without any change here.
                    sw.WriteLine("<description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>")
                    ' This style sits inside Plot Data, just before the path placemark that refers
                    ' to it through #yellowLineGreenPoly. It must be defined within the Document
                    ' for that reference to resolve.
                    sw.WriteLine("<Style id=""yellowLineGreenPoly"">")
                    sw.WriteLine("<LineStyle>")
                    ' In alpha, blue, green, red order, 7f0000ff is a half-opaque red line.
                    sw.WriteLine("<color>7f0000ff</color>")
                    ' The path line is drawn 9 pixels wide. The low-altitude and high-altitude
                    ' airway styles use the same width.
                    sw.WriteLine("<width>9</width>")
                    sw.WriteLine("</LineStyle>")
                    sw.WriteLine("<PolyStyle>")
                    ' 7fff0000 is a half-opaque blue fill for the walls drawn by extrude.
                    sw.WriteLine("<color>7fff0000</color>")
                    sw.WriteLine("</PolyStyle>")
                    sw.WriteLine("</Style>")
                    ' The second placemark in Plot Data holds the whole recorded path as a single
                    ' LineString.
                    sw.WriteLine("<Placemark>")

                    ' The path placemark reuses the recording name, escaped the same way. Its
                    ' fallback is Profile, which differs from the folder's fallback title.
                    If txtDATANAME.Text <> "" Then
                        sw.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
                    Else
                        sw.WriteLine("<name>Profile</name>")
                    End If

                    ' Only the whole-recording export adds the operator disclaimer after the date.
                    If txtDATE.Text <> "" Then
                        sw.WriteLine("<description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " ///This report is solely documenting the outcome of the recording. The operator is responsible for the assessment of these results and determination that the Flight Data Recorder system is functioning correctly. </description>")
                    Else
                        sw.WriteLine("<description>No date</description>")
                    End If

                    ' styleUrl ties the path to the half-opaque red line and blue walls defined
                    ' just above.
                    sw.WriteLine("<styleUrl>#yellowLineGreenPoly</styleUrl>")
                    sw.WriteLine("<LineString>")
                    ' extrude draws a wall from each path point down to the ground.
                    sw.WriteLine("<extrude>1</extrude>")
                    sw.WriteLine("<tessellate>1</tessellate>")
                    ' In absolute mode the third value of each tuple is metres above sea level,
                    ' not height above the terrain.
                    sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    ' Tuples are separated by line breaks, which KML accepts as the whitespace
                    ' between coordinate tuples.
                    sw.WriteLine("<coordinates>")
                    ' The path covers rows 0 to p - 1, so p is the number of recorded rows. Each
                    ' row becomes one tuple on its own line.
                    For i = 0 To p - 1
                        ' Each tuple is built from one row: column 16, then column 15, then column
                        ' 5 converted to metres, joined by commas.
                        sw.Write(datalog(i, 16).ToString.Replace(",", ".") & ",")
                        sw.Write(datalog(i, 15).ToString.Replace(",", ".") & ",")
                        sw.Write((datalog(i, 5) * 0.3048).ToString.Replace(",", "."))
                        ' The empty WriteLine ends the current row's tuple, so the next row starts
                        ' on a new line.
                        sw.WriteLine()
                    Next

                    ' The tags close in reverse order of opening: coordinates, LineString, the
                    ' path placemark and finally the Plot Data folder.
                    sw.WriteLine("</coordinates>")
                    sw.WriteLine("</LineString>")
                    sw.WriteLine("</Placemark>")
                    sw.WriteLine("</Folder>")

                    ' kml(4) = 1 adds the Flight Events folder.
                    If kml(4) = 1 Then

                        ' Flight Events opens after Plot Data has closed. The two folders are
                        ' therefore siblings directly under the Document.
                        sw.WriteLine("<Folder><name>Flight Events</name>")
                        ' open set to 0 starts the events folder collapsed in the viewer's list.
                        sw.WriteLine("<open>0</open>  <description>    This folder contains the Aircraft flight events.</description>")

                        ' Writes one placemark per item in lbWARNINGS, in list order.
                        For i = 0 To lbWARNINGS.Items.Count - 1

                            ' x is the position of the first space in the item. An item with no
                            ' space gives -1, and Remove(-1) then throws; this loop has no Try of
                            ' its own.
                            Dim x As Integer = lbWARNINGS.Items(i).ToString.IndexOf(" ")
                            ' Each event item starts with a number followed by a space. That
                            ' number divided by 0.4 gives the datalog row, so each row stands for
                            ' a step of 0.4 in that number. Example: an item beginning "12.4 "
                            ' gives 12.4 / 0.4 = 31, which is row 31. Assigning the quotient to an
                            ' Integer rounds it to the nearest whole value, so a result of 30.9999
                            ' still lands on row 31.
                            Dim ind As Integer = lbWARNINGS.Items(i).ToString.Remove(x) / (0.4)


                            ' Worked example for the item "12.4 ab Gear & flaps". x is 4, so
                            ' Remove(4) gives "12.4" and row 31. Substring(8) gives "Gear &
                            ' flaps", which is written as the name "Gear and flaps", and Remove(6)
                            ' gives the description "12.4 a".
                            sw.WriteLine("<Placemark>")
                            ' The name skips the leading number, the space and the three
                            ' characters after it. A bare "&" would not be valid XML in KML, so it
                            ' is written as "and".
                            sw.WriteLine("<name>" & lbWARNINGS.Items(i).ToString.Substring(x + 4).Replace("&", "and") & "</name>")
                            ' visibility set to 1 shows each event marker as soon as the file is
                            ' opened.
                            sw.WriteLine("<visibility>1</visibility>")
                            ' The description keeps the leading number, the space and one more
                            ' character.
                            sw.WriteLine("<description>" & lbWARNINGS.Items(i).ToString.Remove(x + 2) & "</description>")
                            ' The event camera is set up exactly like the start point's camera,
                            ' only on row ind instead of row 0.
                            sw.WriteLine("<LookAt>")
                            sw.WriteLine("<longitude>")
                            ' ind must fall inside the recorded rows of datalog. Columns 16, 15, 5
                            ' and 9 are read as longitude, latitude, altitude in feet and heading,
                            ' the same as for the starting point.
                            sw.WriteLine(datalog(ind, 16).ToString.Replace(",", "."))
                            sw.WriteLine("</longitude>")
                            sw.WriteLine("<latitude>")
                            sw.WriteLine(datalog(ind, 15).ToString.Replace(",", "."))
                            sw.WriteLine("</latitude>")
                            ' The event altitude is column 5 of row ind in metres. For example,
                            ' 3500 ft is written as 1066.8 m.
                            sw.WriteLine("<altitude>" & (datalog(ind, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                            sw.WriteLine("<heading>" & datalog(ind, 9) & "</heading>")
                            ' Tilt 70 and range 600 repeat the start point's camera settings, so
                            ' every event is framed the same way.
                            sw.WriteLine("<tilt>70</tilt>")
                            sw.WriteLine("<range>600</range>")
                            sw.WriteLine("</LookAt>")
                            sw.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
                            sw.WriteLine("<Point>")
                            sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                            sw.WriteLine("<coordinates>")
                            ' The marker's point repeats the LookAt position of the same row, so
                            ' the arrow lies where the camera aims.
                            sw.Write(datalog(ind, 16).ToString.Replace(",", ".") & ",")
                            sw.Write(datalog(ind, 15).ToString.Replace(",", ".") & ",")
                            sw.Write((datalog(ind, 5) * 0.3048).ToString.Replace(",", "."))
                            sw.WriteLine("</coordinates>")
                            sw.WriteLine("</Point>")
                            ' Each list item that parses produces one placemark, in the order the
                            ' items appear in lbWARNINGS.
                            sw.WriteLine("</Placemark>")

                        Next

                        ' The events folder closes before Navigational Data opens, which keeps the
                        ' two folders as siblings.
                        sw.WriteLine("</Folder>")
                    End If

                    ' This folder stays open until the final "</Folder>" after the airways. The
                    ' navaid, fix, runway and airway folders are all nested inside it.
                    sw.WriteLine("<Folder><name>Navigational Data</name>")
                    sw.WriteLine("<open>0</open>  <description>    This folder contains the navigational data.</description>")

                    ' lat1 and lon1 start at zero. They end up as the mean latitude and longitude
                    ' from which every 45 NM test in this branch is measured.
                    Dim lat1, lon1 As Double
                    lat1 = 0 : lon1 = 0
                    ' Sums columns 16 and 15 over rows 0 to p - 1, the same rows the path uses.
                    For i = 0 To p - 1
                        ' Example: three rows with longitudes 10.0, 10.2 and 10.4 sum to 30.6.
                        ' Dividing by the row count then gives a mean longitude of 10.2.
                        lon1 += datalog(i, 16)
                        lat1 += datalog(i, 15)
                    Next
                    ' The reference point for every "near the flight" test is the plain average of
                    ' the recorded latitudes and longitudes. Each row counts equally, so a long
                    ' stay in one place pulls the centre toward it. With p = 0 both sums are 0 and
                    ' 0 / 0 gives NaN. Every distance is then NaN, every "< 45" test is false, and
                    ' the near-only sections come out empty.
                    lon1 = lon1 / p
                    lat1 = lat1 / p

                    ' Each Split below replaces xo with a new array. The 27 elements declared here
                    ' therefore never limit how many pieces a line may produce.
                    Dim xo(26) As Object
                    ' kml(0) = 1 exports navaids from earth_nav.dat in the application folder.
                    If kml(0) = 1 Then
                        ' The counter is reset on every export, so navaids(n, 0) is refilled from
                        ' row 0.
                        inavaids = 0
                        ' k indexes rows of navaids in both the parse loop and the output loop of
                        ' this section.
                        Dim k As Integer = 0

                        ' The Try covers reading, parsing and writing the navaids. An exception
                        ' anywhere in them jumps to the Catch, which reports it, and the export
                        ' then moves on to the fixed point section.
                        Try
                            ' The database is looked up under appPath, not in the folder of the
                            ' chosen output file.
                            Dim path As String = appPath & "\earth_nav.dat"
                            ' If the file is missing, the message is shown, the output file is
                            ' closed and Exit Sub ends the whole export at this point; no later
                            ' section is written.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import navaid database or deactivate 'Navigational Aids' export. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            ' File.OpenText reads the database as UTF-8 text, one line per
                            ' ReadLine call.
                            Dim sr As StreamReader = File.OpenText(path)
                            ' The first 17 lines of earth_nav.dat are header and are skipped, so
                            ' records start at the eighteenth line.
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine()
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 17 lines
                            ' When the file has 17 lines or fewer, this ReadLine returns Nothing.
                            ' Nothing is stored, and the navaid folder is later written with no
                            ' placemarks.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            ' Every remaining line, the last one included, is stored in navaids(n,
                            ' 0). The file must not have more record lines than navaids has rows,
                            ' or the store throws.
                            Do Until s Is Nothing
                                'read the file and print line until end
                                navaids(inavaids, 0) = s 'read the first line
                                ' The next line is read before the counter is raised. inavaids
                                ' therefore ends equal to the number of lines stored.
                                s = sr.ReadLine()
                                inavaids += 1
                            Loop
                            ' The reader is closed before parsing, since every line is already
                            ' held in navaids.
                            sr.Close()

                            ' Parsing stops one short of the count, so the last stored line is
                            ' never parsed or written.
                            For k = 0 To inavaids - 2

                                ' Split with a limit of 24 returns at most 24 pieces, and the last
                                ' piece holds the rest of the line unsplit. Runs of spaces produce
                                ' empty pieces, which the loops below skip.
                                xo = Split(navaids(k, 0), " ", 24)

                                ' The first piece is taken as it is, so the type code must start
                                ' the line with no leading space.
                                navaids(k, 1) = xo(0)
                                ' Starting j at 1 skips piece 0, the type code that has just been
                                ' stored.
                                Dim j As Integer = 1
                                ' Skips the empty pieces left by repeated spaces. A line with
                                ' fewer fields than expected runs j past the end of xo and throws.
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' navaids(k, 2) holds the latitude, 3 the longitude, 4 the
                                ' elevation in feet and 5 the frequency. Fields 6 and 7 are stored
                                ' but not written to the file.
                                navaids(k, 2) = xo(j)
                                ' j steps past the piece just taken before the next skip loop
                                ' runs, so no piece is ever read for two fields.
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Worked trace: "2 A  B" splits into "2", "A", "", "B". j = 1
                                ' takes "A" as the latitude; the empty piece at j = 2 is skipped,
                                ' and j = 3 takes "B" as the longitude.
                                navaids(k, 3) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' The elevation stays as text until output, where it is multiplied
                                ' by 0.3048 to get metres.
                                navaids(k, 4) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' The frequency field is also kept as text. Only type 3 scales it,
                                ' and only when its description is written.
                                navaids(k, 5) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 6) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 7) = xo(j)
                                j += 1
                                ' Clearing navaids(k, 8) first means the appends below start from
                                ' empty rather than from text left in that row.
                                navaids(k, 8) = ""
                                ' Every remaining non-empty piece is appended to navaids(k, 8)
                                ' with a leading space, and that text becomes the placemark name.
                                ' Example: the pieces "A", "", "B" give " A B".
                                Do Until j >= xo.Length
                                    ' Because of the split limit, piece 23 can still contain
                                    ' spaces. It is appended whole, with its inner spaces kept.
                                    If xo(j) <> "" Then navaids(k, 8) &= " " & xo(j)
                                    j += 1
                                Loop
                            Next

                            ' The folder is only opened after the whole file has been read and
                            ' parsed, so an error while parsing writes no navaid folder at all.
                            sw.WriteLine("<Folder><name>Navigational Aids</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the navigational aids.</description>")

                            ' d is reused for every navaid and holds only the most recent distance
                            ' in nautical miles.
                            Dim d As Double

                            ' This second pass walks the same rows that were just parsed, so both
                            ' loops agree on which lines count.
                            For k = 0 To inavaids - 2


                                ' When kml(3) = 1, this section only writes items within 45 NM of
                                ' the mean flight position. Otherwise every parsed item is
                                ' written.
                                If kml(3) = 1 Then

                                    ' The differences from the mean flight position are converted
                                    ' from degrees to radians; 0.5 degrees becomes 0.008727 rad.
                                    Dim rlat1 As Double = (navaids(k, 2) - lat1) * PI / 180
                                    ' The haversine term sin²(Δlon/2) repeats every 360 degrees,
                                    ' so a longitude difference of 359.8 degrees measures the same
                                    ' as one of 0.2 degrees. This holds because sin(179.9°) equals
                                    ' sin(0.1°).
                                    Dim rlon1 As Double = (navaids(k, 3) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    ' dLat and dLon simply carry the two radian differences into
                                    ' the formula below.
                                    Dim dLon As Double = rlon1

                                    ' This is the haversine formula: a = sin²(Δlat/2) +
                                    ' cos(lat1)·cos(lat2)·sin²(Δlon/2). Here lat1 is the mean
                                    ' flight latitude and lat2 is the navaid latitude, both turned
                                    ' into radians.
                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((navaids(k, 2) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    ' c is the central angle, in radians, between the mean flight
                                    ' position and the navaid.
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' 6371 is the mean Earth radius in km, and 0.539957 converts
                                    ' km to nautical miles. Example: two points 1 degree of
                                    ' latitude apart give c = 0.017453, which is 111.19 km or 60.0
                                    ' NM; half a degree apart gives 30.0 NM.
                                    d = 6371 * c * 0.539957

                                    ' Only navaids within 45 NM (about 83.3 km) of the mean flight
                                    ' position pass. A navaid 60 NM away, one degree of latitude,
                                    ' is left out.
                                    If d < 45 Then
                                        ' Type codes 12 and 13 are never written, whether or not
                                        ' the distance filter is on.
                                        If navaids(k, 1) <> 12 And navaids(k, 1) <> 13 Then

                                            ' Each navaid placemark is written in this order:
                                            ' name, visibility, an optional description, the
                                            ' camera, an optional style and the point.
                                            sw.WriteLine("<Placemark>")
                                            ' navaids(k, 8) begins with a space left by the
                                            ' parsing loop, so every navaid name keeps that
                                            ' leading space.
                                            sw.WriteLine("<name>" & navaids(k, 8) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")

                                            ' Only types 2 and 3 get a description. Type 2 shows
                                            ' field 5 as it is; type 3 shows it divided by 100, so
                                            ' 11330 becomes 113.3.
                                            Select Case navaids(k, 1)
                                                Case 2
                                                    ' Type 2 shows field 5 unscaled, so a text of 350
                                                    ' appears as 350 in the description.
                                                    sw.WriteLine("<description>" & navaids(k, 5) & "</description>")
                                                Case 3
                                                    sw.WriteLine("<description>" & navaids(k, 5) / 100 & "</description>")
                                            End Select

                                            ' The camera targets the navaid's own longitude and
                                            ' latitude, written exactly as the text read from the
                                            ' file.
                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(navaids(k, 3))
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(navaids(k, 2))
                                            sw.WriteLine("</latitude>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            ' Type 3 gets its elevation in metres; every other
                                            ' type is raised 40 m above its elevation in the
                                            ' LookAt. Example: 500 ft gives 152.4 m, or 192.4 m
                                            ' with the extra 40.
                                            If navaids(k, 1) <> 3 Then
                                                sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 + 40 & "</altitude>")
                                            Else
                                                sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 & "</altitude>")
                                            End If

                                            ' Heading 0 and tilt 0 look straight down with north
                                            ' at the top. Flight points instead use a 70 degree
                                            ' tilt.
                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            sw.WriteLine("<range>600</range>")
                                            sw.WriteLine("</LookAt>")

                                            ' Type 2 uses the NDB icon, 3 the VOR icon, 4 to 6 the
                                            ' LOC icon and 7 to 9 the MARK icon. Any other type
                                            ' gets no styleUrl and shows the viewer's default pin.
                                            Select Case navaids(k, 1)
                                                Case 2
                                                    sw.WriteLine("<styleUrl>#NDBIcon</styleUrl>")
                                                Case 3
                                                    sw.WriteLine("<styleUrl>#VORIcon</styleUrl>")
                                                Case 4
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 5
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 6
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 7
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                                Case 8
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                                Case 9
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            End Select


                                            ' The icon is already chosen by the styleUrl above, so
                                            ' the Point only supplies the position where that icon
                                            ' is drawn.
                                            sw.WriteLine("<Point>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            ' Longitude and latitude are copied as the text read
                                            ' from the file, so they keep the file's own number
                                            ' format.
                                            sw.Write(navaids(k, 3) & ",")
                                            sw.Write(navaids(k, 2) & ",")
                                            ' The third coordinate is the elevation converted from
                                            ' feet to metres.
                                            sw.Write((navaids(k, 4) * 0.3048).ToString.Replace(",", "."))
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</Point>")
                                            ' Each written navaid closes its single placemark here
                                            ' before the next row is checked.
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else
                                    ' With the distance filter off, every navaid except types 12
                                    ' and 13 is written, with the same placemark layout as the
                                    ' filtered branch.
                                    If navaids(k, 1) <> 12 And navaids(k, 1) <> 13 Then

                                        ' The placemark is built as in the filtered branch, so any
                                        ' change to its layout needs to be made in both places.
                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & navaids(k, 8) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")

                                        ' As in the filtered branch, only types 2 and 3 get a
                                        ' description, and type 3 divides field 5 by 100.
                                        Select Case navaids(k, 1)
                                            Case 2
                                                sw.WriteLine("<description>" & navaids(k, 5) & "</description>")
                                            Case 3
                                                sw.WriteLine("<description>" & navaids(k, 5) / 100 & "</description>")
                                        End Select

                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(navaids(k, 3))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(navaids(k, 2))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        ' The altitude rule is the same: 40 m above the converted
                                        ' elevation for every type except 3.
                                        If navaids(k, 1) <> 3 Then
                                            sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 + 40 & "</altitude>")
                                        Else
                                            sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 & "</altitude>")
                                        End If

                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")

                                        ' The icon choice is the same: 2 is NDB, 3 is VOR, 4 to 6
                                        ' are LOC, 7 to 9 are MARK, and any other type gets no
                                        ' styleUrl.
                                        Select Case navaids(k, 1)
                                            Case 2
                                                sw.WriteLine("<styleUrl>#NDBIcon</styleUrl>")
                                            Case 3
                                                sw.WriteLine("<styleUrl>#VORIcon</styleUrl>")
                                            Case 4
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 5
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 6
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 7
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            Case 8
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            Case 9
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                        End Select


                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(navaids(k, 3) & ",")
                                        sw.Write(navaids(k, 2) & ",")
                                        ' The third value is the elevation in metres, without the
                                        ' 40 m added in the LookAt. For 500 ft this is 152.4.
                                        sw.Write((navaids(k, 4) * 0.3048))
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                End If
                            Next
                            ' Closes Navigational Aids inside Navigational Data. This tag is
                            ' written only when the loops above finished without an exception.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception
                            ' After the message the method carries on with the fixed point
                            ' section. Nothing in this Catch closes the writer.
                            MessageBox.Show(ex.Message, "Navigational Aids export error", MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End Try
                    End If

                    ' kml(1) = 1 exports fixes from earth_fix.dat.
                    If kml(1) = 1 Then
                        ' Resetting the count makes this export store fixed points from row 0
                        ' again.
                        ifixes = 0
                        Dim k As Integer = 0

                        ' The Catch of this Try is empty. An error while reading, parsing or
                        ' writing fixed points ends the section with no message, and the export
                        ' continues with the runways.
                        Try
                            Dim path As String = appPath & "\earth_fix.dat"
                            ' A missing fixed point file closes the writer and ends the whole
                            ' export, just as a missing navaid file does.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import Fixed Points/Intersections database or deactivate 'Fixed Points/Intersections' import. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' Skips the same 17-line header as the navaid file.
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine()
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 17 lines
                            ' When the file has 17 lines or fewer, s is Nothing here and no fixed
                            ' point is stored.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            ' Every line after the header, the last one included, is stored in
                            ' fixes(n, 0).
                            Do Until s Is Nothing
                                'read the file and print line until end
                                fixes(ifixes, 0) = s 'read the first line
                                s = sr.ReadLine()
                                ifixes += 1
                            Loop
                            ' Parsing works on the stored copies, so the file can be closed before
                            ' it starts.
                            sr.Close()

                            ' As with navaids, the last stored line is never parsed or written.
                            For k = 0 To ifixes - 2

                                ' j starts at 0 because leading empty pieces are skipped, so a fix
                                ' line may begin with spaces.
                                Dim j As Integer = 0
                                ' Only the first three non-empty pieces are used: latitude,
                                ' longitude and name. Anything after them is ignored.
                                xo = Split(fixes(k, 0), " ", 24)


                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' fixes(k, 1) is the latitude, 2 the longitude and 3 the name
                                ' shown on the placemark.
                                fixes(k, 1) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                fixes(k, 2) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Worked trace: "  47.5 8.5 ABC" splits into "", "", "47.5",
                                ' "8.5", "ABC". The first skip moves j to 2, giving latitude 47.5;
                                ' then comes longitude 8.5 at 3 and the name ABC at 4.
                                fixes(k, 3) = xo(j)

                            Next

                            ' The folder is opened only after parsing succeeds for every line.
                            sw.WriteLine("<Folder><name>Fixed Points/Intersections</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the fixed points/intersections.</description>")

                            ' d holds the distance of the current fixed point in nautical miles.
                            Dim d As Double

                            ' The output pass uses the same rows 0 to ifixes - 2 as the parse
                            ' loop.
                            For k = 0 To ifixes - 2


                                If kml(3) = 1 Then

                                    ' Here fixes(k, 1) is the latitude and fixes(k, 2) the
                                    ' longitude, the same roles they play in the placemark.
                                    Dim rlat1 As Double = (fixes(k, 1) - lat1) * PI / 180
                                    Dim rlon1 As Double = (fixes(k, 2) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    Dim dLon As Double = rlon1

                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((fixes(k, 1) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' Example: a point 0.5 degrees of longitude from the mean is
                                    ' about 30 NM away at the equator. Near 60 degrees latitude it
                                    ' is only about 15 NM away, because cos(60°) = 0.5 halves the
                                    ' east-west distance.
                                    d = 6371 * c * 0.539957

                                    ' Uses the same 45 NM test, measured from the mean flight
                                    ' position to the fix.
                                    If d < 45 Then

                                        ' All fixed point placemarks share one fixed description;
                                        ' only the name and the position change.
                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & fixes(k, 3) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>Fixed point/intersection</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(fixes(k, 2))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(fixes(k, 1))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        ' Fixes carry no elevation, so both the LookAt and the
                                        ' point use 0 and are clamped to the ground.
                                        sw.WriteLine("<altitude>0</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")
                                        ' Every fixed point uses the FIXIcon style defined at the
                                        ' top of the Document.
                                        sw.WriteLine("<styleUrl>#FIXIcon</styleUrl>")
                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(fixes(k, 2) & ",")
                                        sw.Write(fixes(k, 1) & ",")
                                        sw.Write(0)
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                Else

                                    ' With the filter off, every parsed fixed point gets the same
                                    ' placemark as in the filtered branch.
                                    sw.WriteLine("<Placemark>")
                                    sw.WriteLine("<name>" & fixes(k, 3) & "</name>")
                                    sw.WriteLine("<visibility>1</visibility>")
                                    sw.WriteLine("<description>Fixed point/intersection</description>")
                                    sw.WriteLine("<LookAt>")
                                    sw.WriteLine("<longitude>")
                                    sw.WriteLine(fixes(k, 2))
                                    sw.WriteLine("</longitude>")
                                    sw.WriteLine("<latitude>")
                                    sw.WriteLine(fixes(k, 1))
                                    sw.WriteLine("</latitude>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<altitude>0</altitude>")
                                    sw.WriteLine("<heading>0</heading>")
                                    sw.WriteLine("<tilt>0</tilt>")
                                    sw.WriteLine("<range>600</range>")
                                    sw.WriteLine("</LookAt>")
                                    sw.WriteLine("<styleUrl>#FIXIcon</styleUrl>")
                                    sw.WriteLine("<Point>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<coordinates>")
                                    sw.Write(fixes(k, 2) & ",")
                                    sw.Write(fixes(k, 1) & ",")
                                    sw.Write(0)
                                    sw.WriteLine("</coordinates>")
                                    sw.WriteLine("</Point>")
                                    sw.WriteLine("</Placemark>")

                                End If
                            Next
                            ' Closes the fixed point folder. This tag is reached only when no
                            ' exception occurred in this section.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' kml(2) = 1 exports runways from R4.csv.
                    If kml(2) = 1 Then
                        ' Resetting irunways makes the file's lines overwrite runways from row 0.
                        irunways = 0
                        Dim k As Integer = 0

                        ' The Catch below is empty. A runway error ends this section without a
                        ' message, and the export goes on to the airways.
                        Try
                            ' R4.csv has no header: every line, the first one included, is stored
                            ' and parsed.
                            Dim path As String = appPath & "\R4.csv"
                            ' A missing runway file also closes the writer and ends the whole
                            ' export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please create database or deactivate 'Runways' export. Read program manual for details.", "Runways database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' Reading starts with the very first line, because this file has no
                            ' header to skip.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            Do Until s Is Nothing
                                'read the file and print line until end
                                runways(irunways, 0) = s 'read the first line
                                s = sr.ReadLine()
                                irunways += 1
                            Loop
                            ' All lines are already stored in runways, so the reader is closed
                            ' before parsing starts.
                            sr.Close()

                            ' Parses every stored line, the last one included; the output loop
                            ' below stops one line earlier.
                            For k = 0 To irunways - 1
                                Dim j As Integer = 0
                                Dim ls As String
                                ' Fields are separated by commas, so a field that itself contained
                                ' a comma would shift every later field.
                                xo = Split(runways(k, 0), ",")

                                ' runways(k, 1) is the first field; it is written in front of the
                                ' runway designator in the placemark name.
                                runways(k, 1) = xo(0)
                                ' The last character of the second field picks the suffix: 0 gives
                                ' none, 1 gives L, 2 R, 3 C and 4 W. Any other last character
                                ' leaves runways(k, 2) unchanged.
                                ls = Strings.Right(xo(1), 1)
                                ' ls is a string that is compared with numbers, so each Case
                                ' converts it to a number first. A last character that is not a
                                ' digit fails that conversion and throws, and the empty Catch then
                                ' ends the runway section.
                                Select Case ls

                                    Case 0
                                        ' Remove(3) keeps the first three characters, so the field
                                        ' must have at least three. Example: "0271" gives "027",
                                        ' which then becomes "027L".
                                        runways(k, 2) = xo(1).Remove(3)
                                    Case 1
                                        runways(k, 2) = xo(1).Remove(3) & "L"
                                    Case 2
                                        ' Example: "0092" ends in 2 and becomes "009R".
                                        runways(k, 2) = xo(1).Remove(3) & "R"
                                    Case 3
                                        runways(k, 2) = xo(1).Remove(3) & "C"
                                    Case 4
                                        ' Example: "0184" ends in 4 and becomes "018W".
                                        runways(k, 2) = xo(1).Remove(3) & "W"
                                End Select
                                ' Field 3 is the latitude, 4 the longitude, 5 the altitude shown
                                ' in feet and 6 the heading. Fields 7 to 10 are stored but not
                                ' written to the file.
                                runways(k, 3) = xo(2)
                                ' These fields stay as text. The distance test converts latitude
                                ' and longitude to numbers only when it subtracts the mean.
                                runways(k, 4) = xo(3)
                                runways(k, 5) = xo(4)
                                runways(k, 6) = xo(5)
                                runways(k, 7) = xo(6)
                                runways(k, 8) = xo(7)
                                runways(k, 9) = xo(8)
                                ' Every line needs at least ten comma-separated fields. A shorter
                                ' line, such as an empty line that splits into a single piece,
                                ' throws at its first missing index, and the empty Catch ends the
                                ' runway section.
                                runways(k, 10) = xo(9)


                            Next

                            ' The runway folder is opened only after every line has been parsed.
                            sw.WriteLine("<Folder><name>Airport Runways</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the Airport Runways.</description>")

                            ' d holds the distance of the current runway in nautical miles.
                            Dim d As Double

                            ' Output covers every stored line of R4.csv, the last one included.
                            For k = 0 To irunways - 1


                                ' With the filter on, runways(k, 3) serves as the latitude and
                                ' runways(k, 4) as the longitude in the distance test.
                                If kml(3) = 1 Then

                                    Dim rlat1 As Double = (runways(k, 3) - lat1) * PI / 180
                                    Dim rlon1 As Double = (runways(k, 4) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    Dim dLon As Double = rlon1

                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((runways(k, 3) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' Example: a runway 0.75 degrees of latitude from the mean
                                    ' gives c = 0.01309, which is 83.4 km or about 45.03 NM. That
                                    ' is not below 45, so the runway is left out.
                                    d = 6371 * c * 0.539957

                                    If d < 45 Then

                                        sw.WriteLine("<Placemark>")
                                        ' Example: a first field "X" and a designator "027L" give
                                        ' the name "X 027L".
                                        sw.WriteLine("<name>" & runways(k, 1) & " " & runways(k, 2) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        ' Altitude and heading are copied as text from the CSV,
                                        ' with no unit conversion.
                                        sw.WriteLine("<description>Altitude: " & runways(k, 5) & " ft, Heading: " & runways(k, 6) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        ' Commas are turned into dots because KML only accepts a
                                        ' dot as the decimal separator.
                                        sw.WriteLine(runways(k, 4).Replace(",", "."))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(runways(k, 3).Replace(",", "."))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<altitude>0</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")
                                        ' Every runway uses the RUNIcon style defined at the top
                                        ' of the Document.
                                        sw.WriteLine("<styleUrl>#RUNIcon</styleUrl>")
                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(runways(k, 4).Replace(",", ".") & ",")
                                        sw.Write(runways(k, 3).Replace(",", ".") & ",")
                                        ' The point is written with altitude 0 in clamptoground
                                        ' mode. The altitude read from the file appears only in
                                        ' the description.
                                        sw.Write(0)
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                Else

                                    ' With the filter off, every parsed runway gets this
                                    ' placemark, which is identical to the filtered one.
                                    sw.WriteLine("<Placemark>")
                                    sw.WriteLine("<name>" & runways(k, 1) & " " & runways(k, 2) & "</name>")
                                    sw.WriteLine("<visibility>1</visibility>")
                                    sw.WriteLine("<description>Altitude: " & runways(k, 5) & " ft, Heading: " & runways(k, 6) & "</description>")
                                    sw.WriteLine("<LookAt>")
                                    sw.WriteLine("<longitude>")
                                    sw.WriteLine(runways(k, 4).Replace(",", "."))
                                    sw.WriteLine("</longitude>")
                                    sw.WriteLine("<latitude>")
                                    sw.WriteLine(runways(k, 3).Replace(",", "."))
                                    sw.WriteLine("</latitude>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<altitude>0</altitude>")
                                    sw.WriteLine("<heading>0</heading>")
                                    sw.WriteLine("<tilt>0</tilt>")
                                    sw.WriteLine("<range>600</range>")
                                    sw.WriteLine("</LookAt>")
                                    sw.WriteLine("<styleUrl>#RUNIcon</styleUrl>")
                                    sw.WriteLine("<Point>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<coordinates>")
                                    sw.Write(runways(k, 4).Replace(",", ".") & ",")
                                    sw.Write(runways(k, 3).Replace(",", ".") & ",")
                                    sw.Write(0)
                                    sw.WriteLine("</coordinates>")
                                    sw.WriteLine("</Point>")
                                    sw.WriteLine("</Placemark>")

                                End If
                            Next
                            ' Closes the runway folder. It is not written when an exception left
                            ' the section early.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' kml(5) = 1 exports airways from earth_awy.dat.
                    If kml(5) = 1 Then
                        ' Resetting iairways makes the airway rows refill from row 0.
                        iairways = 0
                        Dim k As Integer = 0

                        ' The Catch below is empty, so an airway error ends this section without
                        ' any message.
                        Try
                            Dim path As String = appPath & "\earth_awy.dat"
                            ' A missing airway file closes the writer and ends the whole export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import navaid database or deactivate 'Navigational Aids' export. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' earth_awy.dat has a 3-line header, unlike the 17 lines skipped for
                            ' navaids and fixes.
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 3 lines
                            ' When the file has 3 lines or fewer, s is Nothing here and no airway
                            ' is stored.
                            Dim s As String = sr.ReadLine()  'read the first line

                            Do Until s Is Nothing
                                'read the file and print line until end
                                airways(iairways, 0) = s 'read the air route database
                                s = sr.ReadLine()
                                iairways += 1
                            Loop
                            ' Parsing uses the stored lines, so the reader is closed first.
                            sr.Close()

                            'separate into fields
                            For k = 0 To iairways - 2

                                ' Uses the same 24-piece split. Field 1 is the start identifier, 2
                                ' and 3 the start latitude and longitude, and 4 the end
                                ' identifier. Fields 5 and 6 are the end latitude and longitude, 7
                                ' the airway type, 8 and 9 the lower and upper values shown as FL,
                                ' and 10 the airway name. The rest goes to airways(k, 11), which
                                ' is not written to the file.
                                xo = Split(airways(k, 0), " ", 24)

                                ' The first piece is taken as it is, so an airway line must not
                                ' start with a space.
                                airways(k, 1) = xo(0)
                                ' j starts at 1 because piece 0 was already taken as the start
                                ' identifier.
                                Dim j As Integer = 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Each following field uses the same skip, take and step pattern
                                ' as the navaid parse, ten fields in all.
                                airways(k, 2) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 3) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 4) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 5) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 6) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Field 7 decides the folder: 1 goes to Low Alt, 2 to High Alt,
                                ' and any other value is written in neither.
                                airways(k, 7) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Fields 8 and 9 are kept as text. They are later shown after FL
                                ' in the description.
                                airways(k, 8) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 9) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Field 10 becomes the placemark name of the segment.
                                airways(k, 10) = xo(j)
                                j += 1
                                Do Until j >= xo.Length
                                    If xo(j) <> "" Then
                                        airways(k, 11) &= " " & xo(j)
                                    End If
                                    j += 1
                                Loop
                            Next

                            ' The Airways folder holds the Low Alt and High Alt subfolders and is
                            ' closed after High Alt.
                            sw.WriteLine("<Folder><name>Airways</name>")
                            ' open set to 0 keeps the Airways folder collapsed in the viewer.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the airways.</description>")

                            'write low alt airways
                            sw.WriteLine("<Folder><name>Low Alt</name>")
                            ' Low Alt opens inside Airways and receives only type 1 segments.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the low altirude airways.</description>")
                            ' d and dist keep the start and end distances in NM. The other
                            ' variables carry intermediate haversine values and are reused for
                            ' both ends.
                            Dim d As Double
                            Dim dist As Double
                            Dim rlat1, rlon1, dLat, dLon, aw, c As Double
                            ' Both the low and the high loop walk every parsed segment. The low
                            ' loop writes only type 1, the high loop only type 2. The last stored
                            ' line is skipped, as with navaids.
                            For k = 0 To iairways - 2
                                'calculate distance from point
                                rlat1 = (airways(k, 2) - lat1) * PI / 180
                                ' Fields 2 and 3 are the segment's start latitude and longitude,
                                ' measured against the mean flight position.
                                rlon1 = (airways(k, 3) - lon1) * PI / 180
                                dLat = rlat1
                                dLon = rlon1
                                ' Distance of the segment's start point from the mean flight
                                ' position, using the same haversine formula as for navaids.
                                aw = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 2) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                c = 2 * Atan2(Sqrt(aw), Sqrt(1 - aw))
                                ' d has to keep the start distance, because the variables above
                                ' are reused next for the end point.
                                d = 6371 * c * 0.539957
                                ' The end point uses fields 5 and 6 with the same steps, and its
                                ' result goes to dist.
                                rlat1 = (airways(k, 5) - lat1) * PI / 180
                                rlon1 = (airways(k, 6) - lon1) * PI / 180
                                dLat = rlat1
                                dLon = rlon1
                                ' Distance of the segment's end point from the same centre.
                                aw = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 5) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                c = 2 * Atan2(Sqrt(aw), Sqrt(1 - aw))
                                dist = 6371 * c * 0.539957
                                ' Both distances are computed for every segment but are only used
                                ' when the near-only option is on.
                                If kml(3) = 1 Then

                                    ' A segment is kept when either end lies within 45 NM. A
                                    ' segment whose two ends are both farther away is left out,
                                    ' even if it passes close to the flight.
                                    If d < 45 Or dist < 45 Then
                                        ' Inside Low Alt, this style block is written for each
                                        ' segment that passes the distance test, before the
                                        ' segment's type is checked.
                                        sw.WriteLine("<Style id=""blackLineGreenPoly"">")
                                        sw.WriteLine("<LineStyle>")
                                        ' KML colours are written as alpha, blue, green, red:
                                        ' 7f000000 is a half-opaque black line.
                                        sw.WriteLine("<color>7f000000</color>")
                                        sw.WriteLine("<width>9</width>")
                                        sw.WriteLine("</LineStyle>")
                                        sw.WriteLine("<PolyStyle>")
                                        sw.WriteLine("<color>7fff0000</color>")
                                        sw.WriteLine("</PolyStyle>")
                                        sw.WriteLine("</Style>")

                                        ' Type 1 segments go in the Low Alt folder; type 2
                                        ' segments are handled in the High Alt loop.
                                        If airways(k, 7) = 1 Then

                                            Dim msgr, msgr2 As Double
                                            msgr = 0
                                            msgr2 = 0
                                            Dim msg2, msg3, msglat2, msglon2 As Double
                                            ' msg2 sums the two end latitudes and msg3 the two end
                                            ' longitudes; halving each gives the plain midpoint.
                                            ' Example: longitudes 10 and 12 give 11. msglat2
                                            ' therefore holds the mean longitude and goes to the
                                            ' longitude tag, and msglon2 holds the mean latitude
                                            ' and goes to the latitude tag.
                                            msg2 = airways(k, 2)
                                            msg2 += airways(k, 5)
                                            msg3 = airways(k, 3)
                                            msg3 += airways(k, 6)
                                            msglat2 = msg3 / 2
                                            msglon2 = msg2 / 2

                                            ' Each segment becomes one placemark: a LookAt over
                                            ' its midpoint and a LineString with two points.
                                            sw.WriteLine("<Placemark>")
                                            ' Field 10 gives the segment its name.
                                            sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")
                                            ' Example: fields 8 and 9 of 180 and 245 produce
                                            ' "FL180-FL245" in the description.
                                            sw.WriteLine("<description>Low Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(msglat2)
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(msglon2)
                                            sw.WriteLine("</latitude>")
                                            ' absolute places the camera at the converted altitude
                                            ' above sea level.
                                            sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                            ' Field 8 is a flight level, so a value of 180 is 18000
                                            ' ft, written as 5486.4 m.
                                            sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            ' A view range of 100000 frames a whole segment, where
                                            ' single points use 600.
                                            sw.WriteLine("<range>100000</range>")
                                            sw.WriteLine("</LookAt>")
                                            ' Each segment's LineString holds exactly two tuples,
                                            ' the start point and the end point.
                                            sw.WriteLine("<LineString>")
                                            sw.WriteLine("<tessellate>1</tessellate>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            ' Each LineString is just the start point followed by
                                            ' the end point, written as longitude, latitude,
                                            ' altitude.
                                            sw.Write(airways(k, 3) & ",")
                                            sw.Write(airways(k, 2) & ",")
                                            ' The third value is field 8 times 100 with no
                                            ' conversion to metres, so 180 gives 18000.
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.Write(airways(k, 6) & ",")
                                            sw.Write(airways(k, 5) & ",")
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</LineString>")
                                            ' The styleUrl comes after the LineString and points
                                            ' to the black style written just above.
                                            sw.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else

                                    ' With the distance filter off, every segment is considered
                                    ' and only the type check below decides what is written.
                                    sw.WriteLine("<Style id=""blackLineGreenPoly"">")
                                    ' Here the black style block is written for every segment,
                                    ' before the type check.
                                    sw.WriteLine("<LineStyle>")
                                    sw.WriteLine("<color>7f000000</color>")
                                    sw.WriteLine("<width>9</width>")
                                    sw.WriteLine("</LineStyle>")
                                    sw.WriteLine("<PolyStyle>")
                                    sw.WriteLine("<color>7fff0000</color>")
                                    sw.WriteLine("</PolyStyle>")
                                    sw.WriteLine("</Style>")

                                    ' Only type 1 segments get a placemark in this folder.
                                    If airways(k, 7) = 1 Then

                                        Dim msgr, msgr2 As Double
                                        msgr = 0
                                        msgr2 = 0
                                        Dim msg2, msg3, msglat2, msglon2 As Double
                                        msg2 = airways(k, 2)
                                        msg2 += airways(k, 5)
                                        msg3 = airways(k, 3)
                                        msg3 += airways(k, 6)
                                        msglat2 = msg3 / 2
                                        msglon2 = msg2 / 2

                                        ' This placemark matches the one in the filtered branch,
                                        ' so a layout change belongs in both places.
                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>Low Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(msglat2)
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(msglon2)
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                        sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>100000</range>")
                                        sw.WriteLine("</LookAt>")
                                        sw.WriteLine("<LineString>")
                                        sw.WriteLine("<tessellate>1</tessellate>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(airways(k, 3) & ",")
                                        sw.Write(airways(k, 2) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.Write(airways(k, 6) & ",")
                                        sw.Write(airways(k, 5) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</LineString>")
                                        sw.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")
                                        sw.WriteLine("</Placemark>")

                                    End If
                                End If
                            Next
                            ' Closes Low Alt before High Alt is opened, so the two subfolders stay
                            ' side by side inside Airways.
                            sw.WriteLine("</Folder>")

                            'write high alt airways
                            sw.WriteLine("<Folder><name>High Alt</name>")
                            ' High Alt opens inside Airways, right after Low Alt has closed.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the high altirude airways.</description>")
                            ' d is reused for the start distance, and dlat3 holds the end distance
                            ' in NM.
                            Dim rlat2, rlon2, dLat2, dlon3, aw2, c2, dlat3, alatb, alonb As Double
                            ' This second full pass over the parsed rows fills the High Alt
                            ' folder.
                            For k = 0 To iairways - 2

                                ' The High Alt loop repeats both end distances with its own
                                ' variables.
                                If kml(3) = 1 Then

                                    ' Here the distances are computed only when the filter is on.
                                    ' The Low Alt loop computed them for every segment.
                                    rlat2 = (airways(k, 2) - lat1) * PI / 180
                                    rlon2 = (airways(k, 3) - lon1) * PI / 180
                                    'Do the math.
                                    dLat2 = rlat2
                                    dlon3 = rlon2

                                    aw2 = Sin(dLat2 / 2) * Sin(dLat2 / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 2) * PI / 180)) * Sin(dlon3 / 2) * Sin(dlon3 / 2)
                                    c2 = 2 * Atan2(Sqrt(aw2), Sqrt(1 - aw2))
                                    ' d is shared with the Low Alt loop and is overwritten with
                                    ' this segment's start distance.
                                    d = 6371 * c2 * 0.539957

                                    rlat2 = (airways(k, 5) - lat1) * PI / 180
                                    rlon2 = (airways(k, 6) - lon1) * PI / 180
                                    'Do the math.
                                    dLat2 = rlat2
                                    dlon3 = rlon2

                                    aw2 = Sin(dLat2 / 2) * Sin(dLat2 / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 5) * PI / 180)) * Sin(dlon3 / 2) * Sin(dlon3 / 2)
                                    c2 = 2 * Atan2(Sqrt(aw2), Sqrt(1 - aw2))
                                    ' dlat3 receives the end point's distance in NM.
                                    dlat3 = 6371 * c2 * 0.539957

                                    ' Uses the same either-end 45 NM test as the low-altitude
                                    ' loop.
                                    If d < 45 Or dlat3 < 45 Then
                                        ' The green style block is written for each segment that
                                        ' passes the test, before its type is checked.
                                        sw.WriteLine("<Style id=""greenLineGreenPoly"">")
                                        sw.WriteLine("<LineStyle>")
                                        ' 7f3ACC2E in alpha, blue, green, red order is half-opaque
                                        ' with blue 3A, green CC and red 2E, which draws a green
                                        ' line.
                                        sw.WriteLine("<color>7f3ACC2E</color>")
                                        sw.WriteLine("<width>9</width>")
                                        sw.WriteLine("</LineStyle>")
                                        sw.WriteLine("<PolyStyle>")
                                        sw.WriteLine("<color>7fff0000</color>")
                                        sw.WriteLine("</PolyStyle>")
                                        sw.WriteLine("</Style>")


                                        ' Only type 2 segments are written in this folder.
                                        If airways(k, 7) = 2 Then

                                            Dim msgr, msgr2 As Double
                                            msgr = 0
                                            msgr2 = 0
                                            Dim msg2, msg3, msglat2, msglon2 As Double
                                            msg2 = airways(k, 2)
                                            msg2 += airways(k, 5)
                                            msg3 = airways(k, 3)
                                            msg3 += airways(k, 6)
                                            msglat2 = msg3 / 2
                                            msglon2 = msg2 / 2

                                            ' The High Alt placemark has the same layout as the
                                            ' Low Alt one. Only the description prefix and the
                                            ' style differ.
                                            sw.WriteLine("<Placemark>")
                                            sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")
                                            sw.WriteLine("<description>High Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(msglat2)
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(msglon2)
                                            sw.WriteLine("</latitude>")
                                            sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                            sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            sw.WriteLine("<range>100000</range>")
                                            sw.WriteLine("</LookAt>")
                                            sw.WriteLine("<LineString>")
                                            sw.WriteLine("<tessellate>1</tessellate>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            sw.Write(airways(k, 3) & ",")
                                            sw.Write(airways(k, 2) & ",")
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.Write(airways(k, 6) & ",")
                                            sw.Write(airways(k, 5) & ",")
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</LineString>")
                                            ' The segment is drawn with the green style defined
                                            ' just above.
                                            sw.WriteLine("<styleUrl>#greenLineGreenPoly</styleUrl>")
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else

                                    ' With the filter off, every segment writes the green style
                                    ' block and then reaches the type check.
                                    sw.WriteLine("<Style id=""greenLineGreenPoly"">")
                                    sw.WriteLine("<LineStyle>")
                                    sw.WriteLine("<color>7f3ACC2E</color>")
                                    sw.WriteLine("<width>9</width>")
                                    sw.WriteLine("</LineStyle>")
                                    sw.WriteLine("<PolyStyle>")
                                    sw.WriteLine("<color>7fff0000</color>")
                                    sw.WriteLine("</PolyStyle>")
                                    sw.WriteLine("</Style>")

                                    ' Only type 2 segments get a placemark in this folder.
                                    If airways(k, 7) = 2 Then

                                        Dim msgr, msgr2 As Double
                                        msgr = 0
                                        msgr2 = 0
                                        Dim msg2, msg3, msglat2, msglon2 As Double
                                        msg2 = airways(k, 2)
                                        msg2 += airways(k, 5)
                                        msg3 = airways(k, 3)
                                        msg3 += airways(k, 6)
                                        msglat2 = msg3 / 2
                                        msglon2 = msg2 / 2

                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>High Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(msglat2)
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(msglon2)
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                        sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>100000</range>")
                                        sw.WriteLine("</LookAt>")
                                        sw.WriteLine("<LineString>")
                                        sw.WriteLine("<tessellate>1</tessellate>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(airways(k, 3) & ",")
                                        sw.Write(airways(k, 2) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.Write(airways(k, 6) & ",")
                                        sw.Write(airways(k, 5) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</LineString>")
                                        sw.WriteLine("<styleUrl>#greenLineGreenPoly</styleUrl>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                End If
                            Next

                            ' Closes High Alt; the next line closes Airways.
                            sw.WriteLine("</Folder>")

                            ' Closes Airways after both of its subfolders. It is written only when
                            ' the airway section finished without an exception.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' Closes the Navigational Data folder. That folder is written even when every
                    ' navigational section is switched off.
                    sw.WriteLine("</Folder>")
                    ' These closing lines run only when no missing database file ended the export
                    ' early.
                    sw.WriteLine("</Document>")
                    sw.WriteLine("</kml>")
                    ' Closing the writer flushes any buffered text to the file.
                    sw.Close()

                Else

                    ' The range export writes the same layout as the whole-recording one, but the
                    ' path, the events and the mean position only use rows pstart to pend.
                    Dim l As String = SaveFileDialog1.FileName
                    ' CreateText replaces any existing file at the chosen path, as in the
                    ' whole-recording branch.
                    Dim sw As StreamWriter = File.CreateText(l)
                    sw.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                    sw.WriteLine("<kml xmlns=""http://www.opengis.net/kml/2.2"">")
                    sw.WriteLine("<Document>")
                    ' The style list is the same as in the other branch, so the styleUrl lines
                    ' below resolve in the same way.
                    sw.WriteLine("<Style id=""downArrowIcon""> <IconStyle> <Icon> <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href> </Icon> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""NDBIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/NDB.png</href> </Icon> <scale>0.7</scale></IconStyle> </Style>")
                    sw.WriteLine("<Style id=""VORIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/VOR.jpg</href> </Icon> <scale>0.6</scale></IconStyle> </Style>")
                    sw.WriteLine("<Style id=""LOCIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/LOC.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""MARKIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/MARK.png</href> </Icon> <scale>0.6</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""FIXIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/FIX.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Style id=""RUNIcon""> <IconStyle> <Icon> <href>http://icons.example/IS/RUN.png</href> </Icon> <scale>0.7</scale> </IconStyle> </Style>")
                    sw.WriteLine("<Folder><name>Plot Data</name>")
                    ' Only this description text differs from the Plot Data folder of the other
                    ' branch.
                    sw.WriteLine("<open>1</open>  <description>    This folder contains the data plot.</description>")
                    sw.WriteLine("<ScreenOverlay> <name>Absolute Positioning: Top left</name> <Icon> <href>http://icons.example/IS/Logocopia.png</href> </Icon> <overlayXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <screenXY x=""0"" y=""1"" xunits=""fraction"" yunits=""fraction""/> <rotationXY x=""0"" y=""0"" xunits=""fraction"" yunits=""fraction""/> <size x=""0.25"" y=""0.1"" xunits=""fraction"" yunits=""fraction""/> </ScreenOverlay>")
                    ' The start placemark uses row pstart for both its camera and its point.
                    sw.WriteLine("<Placemark>")
                    sw.WriteLine("<name>Starting Point</name>")
                    sw.WriteLine("<visibility>1</visibility>")
                    sw.WriteLine("<description>Indicates start of recorded path.</description>")
                    sw.WriteLine("<LookAt>")
                    sw.WriteLine("<longitude>")
                    ' The starting point is row pstart, the first row of the chosen range.
                    sw.WriteLine(datalog(pstart, 16).ToString.Replace(",", "."))
                    sw.WriteLine("</longitude>")
                    sw.WriteLine("<latitude>")
                    sw.WriteLine(datalog(pstart, 15).ToString.Replace(",", "."))
                    sw.WriteLine("</latitude>")
                    sw.WriteLine("<altitude>" & (datalog(pstart, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                    ' The heading is column 9 of row pstart, passed through unchanged.
                    sw.WriteLine("<heading>" & datalog(pstart, 9) & "</heading>")
                    sw.WriteLine("<tilt>70</tilt>")
                    sw.WriteLine("<range>600</range>")
                    sw.WriteLine("</LookAt>")
                    sw.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
                    sw.WriteLine("<Point>")
                    sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    sw.WriteLine("<coordinates>")
                    ' The point repeats the LookAt position of row pstart.
                    sw.Write(datalog(pstart, 16).ToString.Replace(",", ".") & ",")
                    sw.Write(datalog(pstart, 15).ToString.Replace(",", ".") & ",")
                    sw.Write((datalog(pstart, 5) * 0.3048).ToString.Replace(",", "."))
                    sw.WriteLine("</coordinates>")
                    sw.WriteLine("</Point>")
                    sw.WriteLine("</Placemark>")
                    ' The folder title falls back to the same fixed text as in the other branch.
                    If txtDATANAME.Text <> "" Then
                        sw.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
                    Else
                        sw.WriteLine("<name>Instructor Station Data Plot</name>")
                    End If
                    ' The version text comes from Application.ProductVersion, as in the other
                    ' branch.
                    sw.WriteLine("<description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>")
                    ' This is the same red line and blue wall style as in the other branch.
                    sw.WriteLine("<Style id=""yellowLineGreenPoly"">")
                    sw.WriteLine("<LineStyle>")
                    sw.WriteLine("<color>7f0000ff</color>")
                    sw.WriteLine("<width>9</width>")
                    sw.WriteLine("</LineStyle>")
                    sw.WriteLine("<PolyStyle>")
                    sw.WriteLine("<color>7fff0000</color>")
                    sw.WriteLine("</PolyStyle>")
                    sw.WriteLine("</Style>")
                    sw.WriteLine("<Placemark>")

                    ' The path placemark is named with the escaped recording name, or Profile when
                    ' there is none.
                    If txtDATANAME.Text <> "" Then
                        sw.WriteLine("<name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>")
                    Else
                        sw.WriteLine("<name>Profile</name>")
                    End If

                    If txtDATE.Text <> "" Then
                        ' The range export writes only the creation date here, without the
                        ' disclaimer text.
                        sw.WriteLine("<description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " </description>")
                    Else
                        ' With no date, the description simply says so.
                        sw.WriteLine("<description>No date</description>")
                    End If

                    sw.WriteLine("<styleUrl>#yellowLineGreenPoly</styleUrl>")
                    sw.WriteLine("<LineString>")
                    ' extrude draws walls from the range's path down to the ground, as it does for
                    ' the whole recording.
                    sw.WriteLine("<extrude>1</extrude>")
                    sw.WriteLine("<tessellate>1</tessellate>")
                    sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                    sw.WriteLine("<coordinates>")
                    ' Only rows pstart to pend - 1 are written; with pstart = 10 and pend = 20
                    ' that is ten rows, 10 through 19.
                    For i = pstart To pend - 1
                        ' Example: pstart = 0 and pend = 3 write rows 0, 1 and 2, giving three
                        ' tuples.
                        sw.Write(datalog(i, 16).ToString.Replace(",", ".") & ",")
                        sw.Write(datalog(i, 15).ToString.Replace(",", ".") & ",")
                        sw.Write((datalog(i, 5) * 0.3048).ToString.Replace(",", "."))
                        sw.WriteLine()
                    Next

                    sw.WriteLine("</coordinates>")
                    sw.WriteLine("</LineString>")
                    sw.WriteLine("</Placemark>")
                    ' Closes Plot Data. The range branch keeps the same folder order as the other
                    ' branch.
                    sw.WriteLine("</Folder>")

                    ' Flight events are limited to the chosen range by the row test below.
                    If kml(4) = 1 Then

                        ' The events folder is written even when no event falls inside the range,
                        ' in which case it is empty.
                        sw.WriteLine("<Folder><name>Flight Events</name>")
                        sw.WriteLine("<open>0</open>  <description>    This folder contains the Aircraft flight events.</description>")

                        ' Every list item is examined; the row test below decides which ones are
                        ' written.
                        For i = 0 To lbWARNINGS.Items.Count - 1

                            ' An item with no space gives x = -1, and Remove throws here as well.
                            ' This loop is not inside a Try.
                            Dim x As Integer = lbWARNINGS.Items(i).ToString.IndexOf(" ")
                            ' Derives the row the same way as the whole-recording export: the
                            ' leading number divided by 0.4, rounded to the nearest row.
                            Dim ind As Integer = lbWARNINGS.Items(i).ToString.Remove(x) / (0.4)

                            ' Only events whose row lies from pstart to pend, with both ends
                            ' included, are written; the path itself stops at pend - 1.
                            If ind >= pstart And ind <= pend Then
                                ' Example: with pstart = 10 and pend = 20, an item starting "6.0 "
                                ' gives row 15 and is written. An item starting "10.0 " gives row
                                ' 25 and is skipped.
                                sw.WriteLine("<Placemark>")
                                sw.WriteLine("<name>" & lbWARNINGS.Items(i).ToString.Substring(x + 4).Replace("&", "and") & "</name>")
                                sw.WriteLine("<visibility>1</visibility>")
                                sw.WriteLine("<description>" & lbWARNINGS.Items(i).ToString.Remove(x + 2) & "</description>")
                                sw.WriteLine("<LookAt>")
                                sw.WriteLine("<longitude>")
                                ' Because the row test comes first, datalog is only read at rows
                                ' from pstart to pend.
                                sw.WriteLine(datalog(ind, 16).ToString.Replace(",", "."))
                                sw.WriteLine("</longitude>")
                                sw.WriteLine("<latitude>")
                                sw.WriteLine(datalog(ind, 15).ToString.Replace(",", "."))
                                sw.WriteLine("</latitude>")
                                sw.WriteLine("<altitude>" & (datalog(ind, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                sw.WriteLine("<heading>" & datalog(ind, 9) & "</heading>")
                                sw.WriteLine("<tilt>70</tilt>")
                                sw.WriteLine("<range>600</range>")
                                sw.WriteLine("</LookAt>")
                                sw.WriteLine("<styleUrl>#downArrowIcon</styleUrl>")
                                sw.WriteLine("<Point>")
                                sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                sw.WriteLine("<coordinates>")
                                sw.Write(datalog(ind, 16).ToString.Replace(",", ".") & ",")
                                sw.Write(datalog(ind, 15).ToString.Replace(",", ".") & ",")
                                sw.Write((datalog(ind, 5) * 0.3048).ToString.Replace(",", "."))
                                sw.WriteLine("</coordinates>")
                                sw.WriteLine("</Point>")
                                sw.WriteLine("</Placemark>")
                            End If
                        Next

                        ' Closes Flight Events before Navigational Data opens.
                        sw.WriteLine("</Folder>")
                    End If
                    ' Navigational Data opens here and closes after the airway section, as in the
                    ' other branch.
                    sw.WriteLine("<Folder><name>Navigational Data</name>")
                    sw.WriteLine("<open>0</open>  <description>    This folder contains the navigational data.</description>")

                    ' lat1 and lon1 become the mean position of the range rows. That position is
                    ' the centre for every 45 NM test below.
                    Dim lat1, lon1 As Double
                    lat1 = 0 : lon1 = 0
                    ' Sums only the chosen rows pstart to pend - 1, so the centre used for "near
                    ' the flight" follows the exported range, not the whole recording.
                    For i = pstart To pend - 1
                        ' Example: pstart = 10 and pend = 14 sum rows 10 to 13, and the division
                        ' below uses 4.
                        lon1 += datalog(i, 16)
                        lat1 += datalog(i, 15)
                    Next
                    ' Divides by the number of rows summed. When pend equals pstart the result is
                    ' NaN, and no item passes the 45 NM test.
                    lon1 = lon1 / (pend - pstart)
                    lat1 = lat1 / (pend - pstart)

                    ' xo is replaced by each Split result, as in the other branch.
                    Dim xo(26) As Object
                    ' The navaid export works as in the whole-recording branch, with the 45 NM
                    ' test now measured from the range's mean position.
                    If kml(0) = 1 Then
                        ' Resetting inavaids makes this export store navaid lines from row 0.
                        inavaids = 0
                        Dim k As Integer = 0

                        ' This Catch is empty, unlike the one in the whole-recording branch. A
                        ' navaid error therefore ends this section without a message, and the
                        ' export continues with the fixed points.
                        Try
                            Dim path As String = appPath & "\earth_nav.dat"
                            ' A missing navaid file closes the writer and ends the whole export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import navaid database or deactivate 'Navigational Aids' export. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' Skips the 17 header lines of earth_nav.dat.
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine()
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 17 lines
                            ' When the file has 17 lines or fewer, s is Nothing and the navaid
                            ' folder is written empty.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            Do Until s Is Nothing
                                'read the file and print line until end
                                navaids(inavaids, 0) = s 'read the first line
                                s = sr.ReadLine()
                                inavaids += 1
                            Loop
                            ' Every line is stored before parsing begins, so the reader can be
                            ' closed here.
                            sr.Close()

                            ' The last stored line is not parsed or written.
                            For k = 0 To inavaids - 2

                                ' The split uses the same 24-piece limit and field order as in the
                                ' other branch.
                                xo = Split(navaids(k, 0), " ", 24)

                                navaids(k, 1) = xo(0)
                                ' j starts at 1, past the type code held in piece 0.
                                Dim j As Integer = 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Latitude, longitude, elevation, frequency and two more fields
                                ' follow, each taken after skipping empty pieces.
                                navaids(k, 2) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 3) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 4) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 5) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 6) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                navaids(k, 7) = xo(j)
                                j += 1
                                ' The name is cleared before the trailing pieces are appended to
                                ' it.
                                navaids(k, 8) = ""
                                Do Until j >= xo.Length
                                    ' Each remaining non-empty piece is appended after a single
                                    ' space.
                                    If xo(j) <> "" Then navaids(k, 8) &= " " & xo(j)
                                    j += 1
                                Loop
                            Next

                            ' The folder is opened only after the whole navaid file has been
                            ' parsed.
                            sw.WriteLine("<Folder><name>Navigational Aids</name>")
                            ' The navaid folder opens only after parsing has succeeded for every
                            ' line.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the navigational aids.</description>")

                            ' d holds the distance of the current navaid in NM.
                            Dim d As Double

                            ' The output pass covers the same rows as the parse loop.
                            For k = 0 To inavaids - 2

                                ' kml(3) = 1 keeps only navaids within 45 NM of the range's mean
                                ' position.
                                If kml(3) = 1 Then

                                    Dim rlat1 As Double = (navaids(k, 2) - lat1) * PI / 180
                                    Dim rlon1 As Double = (navaids(k, 3) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    Dim dLon As Double = rlon1

                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((navaids(k, 2) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' Example: a navaid 0.5 degrees of latitude from the mean
                                    ' gives c = 0.008727, which is 55.6 km or d = 30.0 NM, so it
                                    ' passes.
                                    d = 6371 * c * 0.539957

                                    ' 45 NM from the mean of rows pstart to pend - 1.
                                    If d < 45 Then
                                        ' Types 12 and 13 are left out here as well.
                                        If navaids(k, 1) <> 12 And navaids(k, 1) <> 13 Then

                                            ' The placemark layout matches the whole-recording
                                            ' branch.
                                            sw.WriteLine("<Placemark>")
                                            sw.WriteLine("<name>" & navaids(k, 8) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")

                                            ' Only types 2 and 3 get a description, and type 3
                                            ' divides field 5 by 100.
                                            Select Case navaids(k, 1)
                                                Case 2
                                                    sw.WriteLine("<description>" & navaids(k, 5) & "</description>")
                                                Case 3
                                                    sw.WriteLine("<description>" & navaids(k, 5) / 100 & "</description>")
                                            End Select

                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(navaids(k, 3))
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(navaids(k, 2))
                                            sw.WriteLine("</latitude>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            ' Every type except 3 gets 40 m added to its LookAt
                                            ' altitude.
                                            If navaids(k, 1) <> 3 Then
                                                sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 + 40 & "</altitude>")
                                            Else
                                                sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 & "</altitude>")
                                            End If

                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            sw.WriteLine("<range>600</range>")
                                            sw.WriteLine("</LookAt>")

                                            ' The icon style is chosen by type, as in the other
                                            ' branch. Types outside 2 to 9 get none.
                                            Select Case navaids(k, 1)
                                                Case 2
                                                    sw.WriteLine("<styleUrl>#NDBIcon</styleUrl>")
                                                Case 3
                                                    sw.WriteLine("<styleUrl>#VORIcon</styleUrl>")
                                                Case 4
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 5
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 6
                                                    sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                                Case 7
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                                Case 8
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                                Case 9
                                                    sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            End Select


                                            sw.WriteLine("<Point>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            sw.Write(navaids(k, 3) & ",")
                                            sw.Write(navaids(k, 2) & ",")
                                            ' The point's third value is the elevation in metres,
                                            ' without the extra 40 m.
                                            sw.Write((navaids(k, 4) * 0.3048))
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</Point>")
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else
                                    ' With the filter off, every type except 12 and 13 is written.
                                    If navaids(k, 1) <> 12 And navaids(k, 1) <> 13 Then

                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & navaids(k, 8) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")

                                        Select Case navaids(k, 1)
                                            Case 2
                                                sw.WriteLine("<description>" & navaids(k, 5) & "</description>")
                                            Case 3
                                                sw.WriteLine("<description>" & navaids(k, 5) / 100 & "</description>")
                                        End Select

                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(navaids(k, 3))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(navaids(k, 2))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        If navaids(k, 1) <> 3 Then
                                            sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 + 40 & "</altitude>")
                                        Else
                                            sw.WriteLine("<altitude>" & navaids(k, 4) * 0.3048 & "</altitude>")
                                        End If

                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")

                                        Select Case navaids(k, 1)
                                            Case 2
                                                sw.WriteLine("<styleUrl>#NDBIcon</styleUrl>")
                                            Case 3
                                                sw.WriteLine("<styleUrl>#VORIcon</styleUrl>")
                                            Case 4
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 5
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 6
                                                sw.WriteLine("<styleUrl>#LOCIcon</styleUrl>")
                                            Case 7
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            Case 8
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                            Case 9
                                                sw.WriteLine("<styleUrl>#MARKIcon</styleUrl>")
                                        End Select


                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(navaids(k, 3) & ",")
                                        sw.Write(navaids(k, 2) & ",")
                                        sw.Write((navaids(k, 4) * 0.3048))
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                End If
                            Next
                            ' Closes the navaid folder. It is reached only when no exception
                            ' occurred.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' kml(1) = 1 adds the fixed point folder to the range export as well.
                    If kml(1) = 1 Then
                        ifixes = 0
                        Dim k As Integer = 0

                        ' The Catch is empty, so a fixed point error ends this section with no
                        ' message.
                        Try
                            Dim path As String = appPath & "\earth_fix.dat"
                            ' A missing fixed point file closes the writer and ends the whole
                            ' export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import Fixed Points/Intersections database or deactivate 'Fixed Points/Intersections' import. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine()
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 17 lines
                            ' When the file has 17 lines or fewer, no fixed point is stored.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            Do Until s Is Nothing
                                'read the file and print line until end
                                fixes(ifixes, 0) = s 'read the first line
                                s = sr.ReadLine()
                                ifixes += 1
                            Loop
                            ' All lines are stored, so the reader is closed before parsing starts.
                            sr.Close()

                            ' Fix lines may begin with spaces; the last stored line is skipped.
                            For k = 0 To ifixes - 2

                                ' j starts at 0 so that leading spaces on a line are skipped.
                                Dim j As Integer = 0
                                xo = Split(fixes(k, 0), " ", 24)


                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                fixes(k, 1) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                fixes(k, 2) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Only three fields are read; any further pieces are ignored.
                                fixes(k, 3) = xo(j)

                            Next

                            ' The folder opens only after every fixed point line has been parsed.
                            sw.WriteLine("<Folder><name>Fixed Points/Intersections</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the fixed points/intersections.</description>")

                            Dim d As Double

                            ' The output pass walks the same rows as the parse loop.
                            For k = 0 To ifixes - 2


                                If kml(3) = 1 Then

                                    Dim rlat1 As Double = (fixes(k, 1) - lat1) * PI / 180
                                    Dim rlon1 As Double = (fixes(k, 2) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    Dim dLon As Double = rlon1

                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((fixes(k, 1) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' d is the distance in NM from the range's mean position.
                                    d = 6371 * c * 0.539957

                                    ' A fix is kept within 45 NM of the range's mean position.
                                    If d < 45 Then

                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & fixes(k, 3) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>Fixed point/intersection</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(fixes(k, 2))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(fixes(k, 1))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<altitude>0</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")
                                        ' Every fixed point uses the FIXIcon style.
                                        sw.WriteLine("<styleUrl>#FIXIcon</styleUrl>")
                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(fixes(k, 2) & ",")
                                        sw.Write(fixes(k, 1) & ",")
                                        sw.Write(0)
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                Else

                                    ' With the filter off, every parsed fixed point gets the same
                                    ' placemark.
                                    sw.WriteLine("<Placemark>")
                                    sw.WriteLine("<name>" & fixes(k, 3) & "</name>")
                                    sw.WriteLine("<visibility>1</visibility>")
                                    sw.WriteLine("<description>Fixed point/intersection</description>")
                                    sw.WriteLine("<LookAt>")
                                    sw.WriteLine("<longitude>")
                                    sw.WriteLine(fixes(k, 2))
                                    sw.WriteLine("</longitude>")
                                    sw.WriteLine("<latitude>")
                                    sw.WriteLine(fixes(k, 1))
                                    sw.WriteLine("</latitude>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<altitude>0</altitude>")
                                    sw.WriteLine("<heading>0</heading>")
                                    sw.WriteLine("<tilt>0</tilt>")
                                    sw.WriteLine("<range>600</range>")
                                    sw.WriteLine("</LookAt>")
                                    sw.WriteLine("<styleUrl>#FIXIcon</styleUrl>")
                                    sw.WriteLine("<Point>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<coordinates>")
                                    sw.Write(fixes(k, 2) & ",")
                                    sw.Write(fixes(k, 1) & ",")
                                    sw.Write(0)
                                    sw.WriteLine("</coordinates>")
                                    sw.WriteLine("</Point>")
                                    sw.WriteLine("</Placemark>")

                                End If
                            Next
                            ' Closes the fixed point folder. It is reached only without an
                            ' exception.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' kml(2) = 1 adds the runway folder to the range export.
                    If kml(2) = 1 Then
                        irunways = 0
                        Dim k As Integer = 0

                        ' The Catch is empty, so a runway error ends this section silently.
                        Try
                            ' R4.csv is read from its first line; every line is parsed, but output
                            ' stops one line short.
                            Dim path As String = appPath & "\R4.csv"
                            ' A missing runway file closes the writer and ends the whole export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please create database or deactivate 'Runways' export. Read program manual for details.", "Runways database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' The file has no header, so reading starts at its first line.
                            Dim s As String = sr.ReadLine()  'change the first line to read from the file

                            Do Until s Is Nothing
                                'read the file and print line until end
                                runways(irunways, 0) = s 'read the first line
                                s = sr.ReadLine()
                                irunways += 1
                            Loop
                            sr.Close()

                            ' Every stored line is parsed, the last one included.
                            For k = 0 To irunways - 1
                                Dim j As Integer = 0
                                Dim ls As String
                                ' The line is split on commas with no limit, so each comma starts
                                ' a new field.
                                xo = Split(runways(k, 0), ",")

                                runways(k, 1) = xo(0)
                                ' The last character of the second field selects the designator
                                ' suffix.
                                ls = Strings.Right(xo(1), 1)
                                ' Same runway suffix rule: a last character of 0 to 4 gives none,
                                ' L, R, C or W.
                                Select Case ls

                                    Case 0
                                        runways(k, 2) = xo(1).Remove(3)
                                    Case 1
                                        runways(k, 2) = xo(1).Remove(3) & "L"
                                    Case 2
                                        runways(k, 2) = xo(1).Remove(3) & "R"
                                    Case 3
                                        runways(k, 2) = xo(1).Remove(3) & "C"
                                    Case 4
                                        runways(k, 2) = xo(1).Remove(3) & "W"
                                End Select
                                ' Fields 3 to 10 copy xo(2) to xo(9). A line with fewer than ten
                                ' fields throws at its first missing index.
                                runways(k, 3) = xo(2)
                                runways(k, 4) = xo(3)
                                runways(k, 5) = xo(4)
                                runways(k, 6) = xo(5)
                                runways(k, 7) = xo(6)
                                runways(k, 8) = xo(7)
                                runways(k, 9) = xo(8)
                                runways(k, 10) = xo(9)


                            Next

                            ' The runway folder opens only after every line has been parsed.
                            sw.WriteLine("<Folder><name>Airport Runways</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the Airport Runways.</description>")

                            Dim d As Double

                            ' The output pass walks the same rows 0 to irunways - 1 as the parse
                            ' loop.
                            For k = 0 To irunways - 1


                                If kml(3) = 1 Then

                                    Dim rlat1 As Double = (runways(k, 3) - lat1) * PI / 180
                                    Dim rlon1 As Double = (runways(k, 4) - lon1) * PI / 180
                                    'Do the math.
                                    Dim dLat As Double = rlat1
                                    Dim dLon As Double = rlon1

                                    Dim a As Double = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((runways(k, 3) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                    Dim c As Double = 2 * Atan2(Sqrt(a), Sqrt(1 - a))
                                    ' Example: a runway 0.25 degrees of latitude and 0.25 degrees
                                    ' of longitude from a mean on the equator is about 21.2 NM
                                    ' away, so it passes.
                                    d = 6371 * c * 0.539957

                                    ' A runway is kept within 45 NM of the range's mean position.
                                    If d < 45 Then

                                        sw.WriteLine("<Placemark>")
                                        ' The name joins the first field and the designator with a
                                        ' space.
                                        sw.WriteLine("<name>" & runways(k, 1) & " " & runways(k, 2) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        ' Altitude and heading are copied as text into the
                                        ' description.
                                        sw.WriteLine("<description>Altitude: " & runways(k, 5) & " ft, Heading: " & runways(k, 6) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        ' Commas become dots in the longitude before it is
                                        ' written.
                                        sw.WriteLine(runways(k, 4).Replace(",", "."))
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(runways(k, 3).Replace(",", "."))
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<altitude>0</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>600</range>")
                                        sw.WriteLine("</LookAt>")
                                        sw.WriteLine("<styleUrl>#RUNIcon</styleUrl>")
                                        sw.WriteLine("<Point>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(runways(k, 4).Replace(",", ".") & ",")
                                        sw.Write(runways(k, 3).Replace(",", ".") & ",")
                                        ' The point is written with altitude 0 in clamptoground
                                        ' mode.
                                        sw.Write(0)
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</Point>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                Else

                                    ' With the filter off, every parsed runway gets this
                                    ' placemark.
                                    sw.WriteLine("<Placemark>")
                                    sw.WriteLine("<name>" & runways(k, 1) & " " & runways(k, 2) & "</name>")
                                    sw.WriteLine("<visibility>1</visibility>")
                                    sw.WriteLine("<description>Altitude: " & runways(k, 5) & " ft, Heading: " & runways(k, 6) & "</description>")
                                    sw.WriteLine("<LookAt>")
                                    sw.WriteLine("<longitude>")
                                    sw.WriteLine(runways(k, 4).Replace(",", "."))
                                    sw.WriteLine("</longitude>")
                                    sw.WriteLine("<latitude>")
                                    sw.WriteLine(runways(k, 3).Replace(",", "."))
                                    sw.WriteLine("</latitude>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<altitude>0</altitude>")
                                    sw.WriteLine("<heading>0</heading>")
                                    sw.WriteLine("<tilt>0</tilt>")
                                    sw.WriteLine("<range>600</range>")
                                    sw.WriteLine("</LookAt>")
                                    sw.WriteLine("<styleUrl>#RUNIcon</styleUrl>")
                                    sw.WriteLine("<Point>")
                                    sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                    sw.WriteLine("<coordinates>")
                                    sw.Write(runways(k, 4).Replace(",", ".") & ",")
                                    sw.Write(runways(k, 3).Replace(",", ".") & ",")
                                    sw.Write(0)
                                    sw.WriteLine("</coordinates>")
                                    sw.WriteLine("</Point>")
                                    sw.WriteLine("</Placemark>")

                                End If
                            Next
                            ' Closes the runway folder. It is reached only without an exception.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' kml(5) = 1 adds the airway folders to the range export.
                    If kml(5) = 1 Then
                        iairways = 0
                        Dim k As Integer = 0

                        ' The Catch is empty, so an airway error ends this section silently.
                        Try
                            Dim path As String = appPath & "\earth_awy.dat"
                            ' A missing airway file closes the writer and ends the whole export.
                            If Not File.Exists(path) Then MessageBox.Show(path & " does not exist. Please import navaid database or deactivate 'Navigational Aids' export. Read program manual for details.", "Navaid database missing") : sw.Close() : Exit Sub
                            Dim sr As StreamReader = File.OpenText(path)
                            ' Skips the 3 header lines of earth_awy.dat.
                            sr.ReadLine() : sr.ReadLine() : sr.ReadLine() 'first 3 lines
                            ' When the file has 3 lines or fewer, no airway is stored.
                            Dim s As String = sr.ReadLine()  'read the first line

                            Do Until s Is Nothing
                                'read the file and print line until end
                                airways(iairways, 0) = s 'read the air route database
                                s = sr.ReadLine()
                                iairways += 1
                            Loop
                            ' All lines are stored, so the reader is closed before parsing starts.
                            sr.Close()

                            'separate into fields
                            For k = 0 To iairways - 2

                                ' Same airway field layout as in the whole-recording branch.
                                xo = Split(airways(k, 0), " ", 24)

                                ' Piece 0, taken without skipping, is the start identifier.
                                airways(k, 1) = xo(0)
                                ' j starts past the start identifier held in piece 0.
                                Dim j As Integer = 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 2) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 3) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 4) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 5) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 6) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Field 7 is the airway type: 1 selects Low Alt and 2 selects High
                                ' Alt.
                                airways(k, 7) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 8) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                airways(k, 9) = xo(j)
                                j += 1
                                Do While xo(j) Is ""
                                    j += 1
                                Loop
                                ' Field 10 becomes the name of the segment's placemark.
                                airways(k, 10) = xo(j)
                                j += 1
                                ' Any remaining non-empty pieces are appended to airways(k, 11),
                                ' which is never written to the file.
                                Do Until j >= xo.Length
                                    If xo(j) <> "" Then
                                        airways(k, 11) &= " " & xo(j)
                                    End If
                                    j += 1
                                Loop
                            Next

                            ' Airways holds the Low Alt and High Alt subfolders.
                            sw.WriteLine("<Folder><name>Airways</name>")
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the airways.</description>")

                            'write low alt airways
                            sw.WriteLine("<Folder><name>Low Alt</name>")
                            ' Low Alt receives only type 1 segments.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the low altirude airways.</description>")
                            Dim d As Double
                            Dim dist As Double
                            ' These variables carry the intermediate haversine values and are
                            ' reused for both ends of a segment.
                            Dim rlat1, rlon1, dLat, dLon, aw, c As Double
                            ' The Low Alt pass runs over every parsed segment.
                            For k = 0 To iairways - 2
                                'calculate distance from point
                                rlat1 = (airways(k, 2) - lat1) * PI / 180
                                ' Fields 2 and 3 give the start point of the segment.
                                rlon1 = (airways(k, 3) - lon1) * PI / 180
                                dLat = rlat1
                                dLon = rlon1
                                aw = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 2) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                c = 2 * Atan2(Sqrt(aw), Sqrt(1 - aw))
                                ' d is the start point's distance in NM from the range's mean
                                ' position.
                                d = 6371 * c * 0.539957
                                rlat1 = (airways(k, 5) - lat1) * PI / 180
                                rlon1 = (airways(k, 6) - lon1) * PI / 180
                                dLat = rlat1
                                dLon = rlon1
                                aw = Sin(dLat / 2) * Sin(dLat / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 5) * PI / 180)) * Sin(dLon / 2) * Sin(dLon / 2)
                                c = 2 * Atan2(Sqrt(aw), Sqrt(1 - aw))
                                ' dist is the end point's distance in NM from the same centre.
                                dist = 6371 * c * 0.539957
                                ' The two distances are used only when kml(3) = 1.
                                If kml(3) = 1 Then

                                    ' A segment is kept when either end lies within 45 NM of the
                                    ' range's mean position.
                                    If d < 45 Or dist < 45 Then
                                        ' The black style block is written for each segment that
                                        ' passes, before the type check.
                                        sw.WriteLine("<Style id=""blackLineGreenPoly"">")
                                        sw.WriteLine("<LineStyle>")
                                        sw.WriteLine("<color>7f000000</color>")
                                        sw.WriteLine("<width>9</width>")
                                        sw.WriteLine("</LineStyle>")
                                        sw.WriteLine("<PolyStyle>")
                                        sw.WriteLine("<color>7fff0000</color>")
                                        sw.WriteLine("</PolyStyle>")
                                        sw.WriteLine("</Style>")

                                        ' Type 1 segments only.
                                        If airways(k, 7) = 1 Then

                                            Dim msgr, msgr2 As Double
                                            msgr = 0
                                            msgr2 = 0
                                            Dim msg2, msg3, msglat2, msglon2 As Double
                                            ' Example: a start latitude of 46 and an end latitude
                                            ' of 48 sum to 94, so msglon2 becomes 47.
                                            msg2 = airways(k, 2)
                                            msg2 += airways(k, 5)
                                            msg3 = airways(k, 3)
                                            msg3 += airways(k, 6)
                                            msglat2 = msg3 / 2
                                            msglon2 = msg2 / 2

                                            ' Each segment placemark has a midpoint LookAt and a
                                            ' two-point line.
                                            sw.WriteLine("<Placemark>")
                                            sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")
                                            ' The description lists both end identifiers and the
                                            ' FL range.
                                            sw.WriteLine("<description>Low Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(msglat2)
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(msglon2)
                                            sw.WriteLine("</latitude>")
                                            sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                            ' Example: field 8 of 100 gives 10000 ft, which is
                                            ' written as 3048 m.
                                            sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            sw.WriteLine("<range>100000</range>")
                                            sw.WriteLine("</LookAt>")
                                            sw.WriteLine("<LineString>")
                                            sw.WriteLine("<tessellate>1</tessellate>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            sw.Write(airways(k, 3) & ",")
                                            sw.Write(airways(k, 2) & ",")
                                            ' The third value is field 8 times 100, not converted
                                            ' to metres.
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.Write(airways(k, 6) & ",")
                                            sw.Write(airways(k, 5) & ",")
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</LineString>")
                                            ' The segment points to the black style written just
                                            ' above.
                                            sw.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else

                                    ' With the filter off, every segment writes the black style
                                    ' block.
                                    sw.WriteLine("<Style id=""blackLineGreenPoly"">")
                                    sw.WriteLine("<LineStyle>")
                                    sw.WriteLine("<color>7f000000</color>")
                                    sw.WriteLine("<width>9</width>")
                                    sw.WriteLine("</LineStyle>")
                                    sw.WriteLine("<PolyStyle>")
                                    sw.WriteLine("<color>7fff0000</color>")
                                    sw.WriteLine("</PolyStyle>")
                                    sw.WriteLine("</Style>")

                                    ' Only type 1 segments get a placemark here.
                                    If airways(k, 7) = 1 Then

                                        Dim msgr, msgr2 As Double
                                        msgr = 0
                                        msgr2 = 0
                                        Dim msg2, msg3, msglat2, msglon2 As Double
                                        msg2 = airways(k, 2)
                                        msg2 += airways(k, 5)
                                        msg3 = airways(k, 3)
                                        msg3 += airways(k, 6)
                                        msglat2 = msg3 / 2
                                        msglon2 = msg2 / 2

                                        ' The layout is the same as in the filtered branch.
                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>Low Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(msglat2)
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(msglon2)
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                        sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>100000</range>")
                                        sw.WriteLine("</LookAt>")
                                        sw.WriteLine("<LineString>")
                                        sw.WriteLine("<tessellate>1</tessellate>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(airways(k, 3) & ",")
                                        sw.Write(airways(k, 2) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.Write(airways(k, 6) & ",")
                                        sw.Write(airways(k, 5) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</LineString>")
                                        sw.WriteLine("<styleUrl>#blackLineGreenPoly</styleUrl>")
                                        sw.WriteLine("</Placemark>")

                                    End If
                                End If
                            Next
                            ' Closes Low Alt before High Alt opens.
                            sw.WriteLine("</Folder>")

                            'write high alt airways
                            sw.WriteLine("<Folder><name>High Alt</name>")
                            ' High Alt receives only type 2 segments.
                            sw.WriteLine("<open>0</open>  <description>    This folder contains the high altirude airways.</description>")
                            ' d is reused for the start distance and dlat3 holds the end distance.
                            Dim rlat2, rlon2, dLat2, dlon3, aw2, c2, dlat3, alatb, alonb As Double
                            ' This second pass over the parsed segments fills High Alt.
                            For k = 0 To iairways - 2

                                ' Here the distances are computed only when the filter is on.
                                If kml(3) = 1 Then

                                    rlat2 = (airways(k, 2) - lat1) * PI / 180
                                    rlon2 = (airways(k, 3) - lon1) * PI / 180
                                    'Do the math.
                                    dLat2 = rlat2
                                    dlon3 = rlon2

                                    aw2 = Sin(dLat2 / 2) * Sin(dLat2 / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 2) * PI / 180)) * Sin(dlon3 / 2) * Sin(dlon3 / 2)
                                    c2 = 2 * Atan2(Sqrt(aw2), Sqrt(1 - aw2))
                                    ' d is the start point's distance in NM.
                                    d = 6371 * c2 * 0.539957

                                    rlat2 = (airways(k, 5) - lat1) * PI / 180
                                    rlon2 = (airways(k, 6) - lon1) * PI / 180
                                    'Do the math.
                                    dLat2 = rlat2
                                    dlon3 = rlon2

                                    aw2 = Sin(dLat2 / 2) * Sin(dLat2 / 2) + Cos(lat1 * PI / 180) * Cos((airways(k, 5) * PI / 180)) * Sin(dlon3 / 2) * Sin(dlon3 / 2)
                                    c2 = 2 * Atan2(Sqrt(aw2), Sqrt(1 - aw2))
                                    ' dlat3 is the end point's distance in NM.
                                    dlat3 = 6371 * c2 * 0.539957

                                    ' Uses the same either-end test for the High Alt folder.
                                    If d < 45 Or dlat3 < 45 Then
                                        ' The green style block is written for each segment that
                                        ' passes, before the type check.
                                        sw.WriteLine("<Style id=""greenLineGreenPoly"">")
                                        sw.WriteLine("<LineStyle>")
                                        sw.WriteLine("<color>7f3ACC2E</color>")
                                        sw.WriteLine("<width>9</width>")
                                        sw.WriteLine("</LineStyle>")
                                        sw.WriteLine("<PolyStyle>")
                                        sw.WriteLine("<color>7fff0000</color>")
                                        sw.WriteLine("</PolyStyle>")
                                        sw.WriteLine("</Style>")


                                        ' Type 2 segments only.
                                        If airways(k, 7) = 2 Then

                                            Dim msgr, msgr2 As Double
                                            msgr = 0
                                            msgr2 = 0
                                            Dim msg2, msg3, msglat2, msglon2 As Double
                                            msg2 = airways(k, 2)
                                            msg2 += airways(k, 5)
                                            msg3 = airways(k, 3)
                                            msg3 += airways(k, 6)
                                            msglat2 = msg3 / 2
                                            msglon2 = msg2 / 2

                                            ' The placemark layout matches Low Alt, with High Alt
                                            ' text in the description.
                                            sw.WriteLine("<Placemark>")
                                            sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                            sw.WriteLine("<visibility>1</visibility>")
                                            sw.WriteLine("<description>High Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                            sw.WriteLine("<LookAt>")
                                            sw.WriteLine("<longitude>")
                                            sw.WriteLine(msglat2)
                                            sw.WriteLine("</longitude>")
                                            sw.WriteLine("<latitude>")
                                            sw.WriteLine(msglon2)
                                            sw.WriteLine("</latitude>")
                                            sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                            ' The altitude is field 8 converted from flight level
                                            ' to metres.
                                            sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                            sw.WriteLine("<heading>0</heading>")
                                            sw.WriteLine("<tilt>0</tilt>")
                                            sw.WriteLine("<range>100000</range>")
                                            sw.WriteLine("</LookAt>")
                                            sw.WriteLine("<LineString>")
                                            sw.WriteLine("<tessellate>1</tessellate>")
                                            sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                            sw.WriteLine("<coordinates>")
                                            sw.Write(airways(k, 3) & ",")
                                            sw.Write(airways(k, 2) & ",")
                                            ' The third value is field 8 times 100.
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.Write(airways(k, 6) & ",")
                                            sw.Write(airways(k, 5) & ",")
                                            sw.Write(airways(k, 8) * 100)
                                            sw.WriteLine()
                                            sw.WriteLine("</coordinates>")
                                            sw.WriteLine("</LineString>")
                                            ' The segment uses the green style.
                                            sw.WriteLine("<styleUrl>#greenLineGreenPoly</styleUrl>")
                                            sw.WriteLine("</Placemark>")
                                        End If
                                    End If
                                Else

                                    ' With the filter off, every segment writes the green style
                                    ' block.
                                    sw.WriteLine("<Style id=""greenLineGreenPoly"">")
                                    sw.WriteLine("<LineStyle>")
                                    sw.WriteLine("<color>7f3ACC2E</color>")
                                    sw.WriteLine("<width>9</width>")
                                    sw.WriteLine("</LineStyle>")
                                    sw.WriteLine("<PolyStyle>")
                                    sw.WriteLine("<color>7fff0000</color>")
                                    sw.WriteLine("</PolyStyle>")
                                    sw.WriteLine("</Style>")

                                    ' Only type 2 segments get a placemark here.
                                    If airways(k, 7) = 2 Then

                                        Dim msgr, msgr2 As Double
                                        msgr = 0
                                        msgr2 = 0
                                        Dim msg2, msg3, msglat2, msglon2 As Double
                                        msg2 = airways(k, 2)
                                        msg2 += airways(k, 5)
                                        msg3 = airways(k, 3)
                                        msg3 += airways(k, 6)
                                        msglat2 = msg3 / 2
                                        msglon2 = msg2 / 2

                                        ' The layout is the same as in the filtered branch.
                                        sw.WriteLine("<Placemark>")
                                        sw.WriteLine("<name>" & airways(k, 10) & "</name>")
                                        sw.WriteLine("<visibility>1</visibility>")
                                        sw.WriteLine("<description>High Alt Airway, segment from " & airways(k, 1) & " to " & airways(k, 4) & ", and FL" & airways(k, 8) & "-FL" & airways(k, 9) & "</description>")
                                        sw.WriteLine("<LookAt>")
                                        sw.WriteLine("<longitude>")
                                        sw.WriteLine(msglat2)
                                        sw.WriteLine("</longitude>")
                                        sw.WriteLine("<latitude>")
                                        sw.WriteLine(msglon2)
                                        sw.WriteLine("</latitude>")
                                        sw.WriteLine("<altitudeMode>absolute</altitudeMode>")
                                        sw.WriteLine("<altitude>" & (airways(k, 8) * 100 * 0.3048).ToString.Replace(",", ".") & "</altitude>")
                                        sw.WriteLine("<heading>0</heading>")
                                        sw.WriteLine("<tilt>0</tilt>")
                                        sw.WriteLine("<range>100000</range>")
                                        sw.WriteLine("</LookAt>")
                                        sw.WriteLine("<LineString>")
                                        sw.WriteLine("<tessellate>1</tessellate>")
                                        sw.WriteLine("<altitudeMode>clamptoground</altitudeMode>")
                                        sw.WriteLine("<coordinates>")
                                        sw.Write(airways(k, 3) & ",")
                                        sw.Write(airways(k, 2) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.Write(airways(k, 6) & ",")
                                        sw.Write(airways(k, 5) & ",")
                                        sw.Write(airways(k, 8) * 100)
                                        sw.WriteLine()
                                        sw.WriteLine("</coordinates>")
                                        sw.WriteLine("</LineString>")
                                        sw.WriteLine("<styleUrl>#greenLineGreenPoly</styleUrl>")
                                        sw.WriteLine("</Placemark>")
                                    End If
                                End If
                            Next

                            ' Closes High Alt.
                            sw.WriteLine("</Folder>")

                            ' Closes Airways, after both of its subfolders.
                            sw.WriteLine("</Folder>")

                        Catch ex As Exception


                        End Try
                    End If

                    ' Closes the Navigational Data folder, then the document and the root element.
                    sw.WriteLine("</Folder>")
                    ' The Document closes after every section.
                    sw.WriteLine("</Document>")
                    ' The root element closes last.
                    sw.WriteLine("</kml>")
                    ' Closing the writer flushes any buffered text to the file.
                    sw.Close()

                End If
            End If
        End If
    End Sub

End Class
