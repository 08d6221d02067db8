' Loads a flight data recorder CSV picked by the user into the shared fdrdatalog grid, works out
' the recording length and its clock times, and converts a matching .caf audio file to .mp3 with
' ffmpeg for the media player control. It then builds one KML string with a start placemark, the
' flight path as an extruded line, and a placemark per recorded event, and loads it into the map
' plugin centred on the mean position. If the dialog is cancelled, the same KML is rebuilt from
' the rows already in memory and the saved pstart/pend are put back. The CSV pass must run before
' the KML pass, because Module1.p (row count), lbWARNINGS (event lines), txtDATE and txtDATANAME
' are filled by the first and read by the second.
Imports System.IO
Imports FSUIPC
Imports FC.GEPluginCtrls

Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any failure inside the Try lands in one catch that shows a generic message. Changes made
    ''' before the failure stay as they are: cleared grid rows, status labels, and pstart/pend left
    ''' at -1.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click


        ' The current pstart and pend are saved and both are set to -1. They are restored only in
        ' the cancel branch; after a successful load they stay at -1.
        Dim ppstart = pstart
        Dim ppend = pend
        pstart = -1
        pend = -1

        ' The embedded plugin is reloaded only when the status label shows that a recording is
        ' already loaded, so a fresh start does not trigger a reload.
        If lblSTATUS.Text = "Data available." Then
            Call GeWebBrowser1.LoadEmbeddedPlugin()
        End If
        ' Every time value below assumes one CSV row per 400 ms. This covers the duration labels,
        ' the playback slider maximum and the fixed 0.4 s divisor in the event lookup.
        Main.loginterval = 400 'load every 400 ms

        'Retreive
        Try

            Dim SourcePathP As String
            Dim TargetPathP As String
            Dim Mp3PathP As String
            With OpenFileDialog1
                .Filter = "csv files (*.csv)|*.csv|All files (*.*)|*.*"
                .Title = "Load a FLIGHT DATA RECORDER csv File"
            End With


            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                SourcePathP = OpenFileDialog1.FileName
                ' The last three characters of the chosen name are swapped for the other
                ' extension, so "run_1435_07.csv" pairs with "run_1435_07.caf" and
                ' "run_1435_07.mp3". This only lines up when the selected file has a three-letter
                ' extension.
                TargetPathP = (OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.Length - 3)) & "caf"
                Mp3PathP = (OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.Length - 3)) & "mp3"

                ' The reader is opened before any parsing. A missing or locked file throws here
                ' and is reported by the catch at the end.
                Using readdata As System.IO.TextReader = System.IO.File.OpenText(SourcePathP)

                If Not SourcePathP Is Nothing Then 'retreive data from the .csv file

                    lblSTATUS.Text = "Reading data..."
                    lblSTATUS.BackColor = Color.LightSalmon
                    lblSTATUS.ForeColor = Color.Black

                    Dim p As Integer = 0 'will increment the data rows
                    Dim c As Integer = 0 'will increment the data vars
                    Dim returndata As String
                    Dim testdata As String

                    lbWARNINGS.Items.Clear()

                    ' Every row up to dltime, across columns 0 to dlvars + 12, is blanked first. A
                    ' shorter recording then leaves no values from an earlier, longer one.
                    For p = 0 To dltime
                        For c = 0 To dlvars + 12
                            fdrdatalog(p, c) = ""
                        Next
                    Next

                    ' Module1.p is the row counter that outlives this loop. After reading it holds
                    ' the number of rows stored, which feeds the time maths, every KML loop and
                    ' loadedP.
                    p = 0 : c = 0 : Module1.p = 0

                    ' The header block has a fixed layout of six lines before the first data row:
                    ' titles, units, date/time, angle of attack, plot name, and column headers.
                    ' Only the date and name lines are kept.
                    readdata.ReadLine() 'titles line
                    readdata.ReadLine() 'units line
                    returndata = readdata.ReadLine() 'start date and zulu time
                    ' The first nine characters of the date line are dropped, and "ZULU" is
                    ' shortened to "Z" in what remains.
                    txtDATE.Text = returndata.Remove(0, 9)
                    txtDATE.Text = txtDATE.Text.Replace("ZULU", "Z")
                    readdata.ReadLine() 'starting angle of attack
                    txtDATANAME.Text = readdata.ReadLine() 'dataplot name line
                    readdata.ReadLine() 'reads column headers
                    returndata = readdata.ReadLine() 'action

                    ' Reading stops at a line that is exactly "E" or "EE", or once row dltime has
                    ' been written. Module1.p then becomes dltime + 1, which ends the loop before
                    ' the grid bounds are passed.
                    Do Until returndata = "E" Or returndata = "EE" Or Module1.p > dltime 'will read the rest of the lines until E or EE

                        testdata = returndata
                        ' Fields are split on commas only, so a value that itself contains a comma
                        ' spreads across two fields.
                        Dim temp As String() = testdata.Split(New Char() {","c})
                        c = 0

                        For Each datapiece As String In temp
                            ' Blank or whitespace-only fields are skipped and c does not advance.
                            ' Every later value in that row moves one column left, so the event
                            ' column dlvars + 12 is filled only when the row has that many
                            ' non-blank fields.
                            If datapiece.Trim <> "" Then
                                fdrdatalog(Module1.p, c) = datapiece
                                c += 1
                            End If
                        Next

                        ' A non-empty event column is shown as "<column 0> s: <event text>". The
                        ' KML event pass later splits these list lines on that exact layout.
                        If fdrdatalog(Module1.p, dlvars + 12) <> "" Then
                            lbWARNINGS.Items.Add(fdrdatalog(Module1.p, 0) & " s: " & fdrdatalog(Module1.p, dlvars + 12))
                        End If
                        ' The next line is read before the counter moves on, so the loop test
                        ' always checks the line that will be stored in row Module1.p.
                        returndata = readdata.ReadLine()

                        Module1.p = Module1.p + 1
                    Loop

                    readdata.Close()

                    lblSTATUS.Text = "Data available."
                    lblSTATUS.BackColor = Color.LightGreen
                    lblSTATUS.ForeColor = Color.Blue

                    ' Duration in whole seconds is Fix(rows × 400 / 1000). For example, 1000 rows
                    ' give 400 s, which takes the minutes branch: Fix(400 / 60) = 6 min and 400 −
                    ' 360 = 40 sec. The branch also stores tothours, totminutes and totseconds for
                    ' the end-time sum.
                    If Fix(Module1.p * Main.loginterval / 1000) < 60 Then
                        lbllogtime.Text = Fix(Module1.p * Main.loginterval / 1000) & " seconds"
                        tothours = 0 : totminutes = 0
                        totseconds = Fix(Module1.p * Main.loginterval / 1000)
                    ElseIf Fix(Module1.p * Main.loginterval / 1000) < 3600 Then
                        lbllogtime.Text = Fix((Module1.p * Main.loginterval / 1000) / 60) & " min " & Fix(Module1.p * Main.loginterval / 1000) - Fix((Module1.p * Main.loginterval / 1000) / 60) * 60 & " sec"
                        tothours = 0
                        totminutes = Fix((Module1.p * Main.loginterval / 1000) / 60)
                        totseconds = Fix(Module1.p * Main.loginterval / 1000) - Fix((Module1.p * Main.loginterval / 1000) / 60) * 60
                    Else
                        ' In the hours branch, 10000 rows give 4000 s. That is Fix(4000 / 3600) =
                        ' 1 hr, Fix(4000 / 60) − 60 = 6 min, and 4000 − 66 × 60 = 40 sec.
                        lbllogtime.Text = Fix((Module1.p * Main.loginterval / 1000) / 3600) & " hr " & Fix((Module1.p * Main.loginterval / 1000) / 60) - Fix((Module1.p * Main.loginterval / 1000) / 3600) * 60 & " min " & Fix(Module1.p * Main.loginterval / 1000) - Fix((Module1.p * Main.loginterval / 1000) / 60) * 60 & " sec"
                        tothours = Fix((Module1.p * Main.loginterval / 1000) / 3600)
                        totminutes = Fix((Module1.p * Main.loginterval / 1000) / 60) - Fix((Module1.p * Main.loginterval / 1000) / 3600) * 60
                        totseconds = Fix(Module1.p * Main.loginterval / 1000) - Fix((Module1.p * Main.loginterval / 1000) / 60) * 60
                    End If
                    ' The total distance label is the truncated column 27 value of the last stored
                    ' row, Module1.p − 1.
                    Label6.Text = Fix(fdrdatalog(Module1.p - 1, 27)) & " NM" 'total distance (last n/m value)


                    Dim temp3 As String() = Path.GetFileName(TargetPathP).Split(New Char() {"_"c})
                    ' The start clock comes from the audio file name, split on "_": piece 1 minus
                    ' its last two characters gives hours, characters 3 to 6 of piece 1 give
                    ' minutes, and piece 2 minus ".caf" gives seconds. For example
                    ' "flight_1435_07.caf" gives 14:35:07. The split runs over the file name only,
                    ' so underscores in folder names do not shift the pieces.
                    hours = CInt(temp3(1).Substring(0, temp3(1).Length - 2)) : minutes = CInt(Mid(temp3(1), 3, 4)) : seconds = CInt(temp3(2).Substring(0, temp3(2).Length - 4))

                    ' These labels are not zero-padded, so a 14:05:07 start shows as "14:5:7".
                    ' Label3 below pads each part to two digits.
                    Label2.Text = hours & ":" & minutes & ":" & seconds
                    Label18.Text = hours & ":" & minutes & ":" & seconds

                    ' The first five characters of the date text are dropped and replaced by the
                    ' start clock taken from the audio file name.
                    txtDATE.Text = txtDATE.Text.Substring(5, txtDATE.Text.Length - 5)
                    txtDATE.Text = Label2.Text & txtDATE.Text

                    'Adding time from A/C LOGS

                    addseconds = totseconds + seconds : addminutes = totminutes + minutes : addhours = tothours + hours
                    ' In a single-line If, every statement after Then joined by colons is
                    ' conditional, so each carry happens only when the limit is passed. For
                    ' example, a 23:58:30 start plus 1 h 6 min 40 s gives seconds 70 → 10, minutes
                    ' 58 + 6 + 1 = 65 → 5, and hours 25 → 1, showing 01:05:10.
                    If addseconds > 59 Then addseconds = addseconds - 60 : addminutes = addminutes + 1
                    If addminutes > 59 Then addminutes = addminutes - 60 : addhours = addhours + 1
                    If addhours > 23 Then addhours = addhours - 24
                    Label3.Text = addhours.ToString("d2") & ":" & addminutes.ToString("d2") & ":" & addseconds.ToString("d2")

                    playback.Enabled = True
                    playbackTime.Text = "000 seconds"
                    ' The slider runs in whole seconds from 0 to the recording length, such as 400
                    ' for a 1000-row file.
                    playbackSlide.Maximum = System.Math.Round(Fix((Module1.p * Main.loginterval / 1000)))

                End If
                End Using


                ' Audio is offered only when a .caf with the same base name sits beside the CSV.
                ' Without it the player is disabled and audiofile is cleared.
                If My.Computer.FileSystem.FileExists(TargetPathP) = True Then 'retreive audio from the .caf file
                    ' ffmpeg.exe is expected in the appPath folder.
                    Dim realTargetPath = GetShortPathName(appPath, DirectoryPathLength.WindowsXP) & "\ffmpeg.exe"
                    ' Short (8.3) path names keep spaces out of the ffmpeg arguments; -y
                    ' overwrites an existing .mp3. The load waits for ffmpeg to exit, so the
                    ' player is pointed at the finished .mp3.
                    Call System.Diagnostics.Process.Start(realTargetPath, " -i """ & GetShortPathName(Path.GetDirectoryName(TargetPathP), DirectoryPathLength.WindowsXP) & "\" & Path.GetFileName(TargetPathP) & """ -ac: 1 -b:a 80k -y -vol: 215 """ & GetShortPathName(Path.GetDirectoryName(TargetPathP), DirectoryPathLength.WindowsXP) & "\" & Path.GetFileName(Mp3PathP) & """").WaitForExit()
                    AxWindowsMediaPlayer1.Visible = True
                    AxWindowsMediaPlayer1.Ctlenabled = True
                    AxWindowsMediaPlayer1.URL = Mp3PathP
                    ' Playback is stopped right after the URL is set, so the clip stays still
                    ' until playback is started from the form.
                    AxWindowsMediaPlayer1.Ctlcontrols.stop()
                    lblAUDIO.Text = "AUDIO available."
                    lblAUDIO.BackColor = Color.LightGreen
                    lblAUDIO.ForeColor = Color.Blue
                    audiofile = Mp3PathP
                    Label14.Visible = False
                Else
                    lblAUDIO.Text = "No AUDIO available"
                    lblAUDIO.BackColor = Color.DarkSalmon
                    lblAUDIO.ForeColor = Color.Black
                    ' With no audio, the player stays visible but disabled, and Label14 is shown
                    ' in its place.
                    AxWindowsMediaPlayer1.Visible = True
                    AxWindowsMediaPlayer1.Ctlenabled = False
                    audiofile = ""
                    Label14.Visible = True
                End If

                ' The progress label and bar are shown from 0 while the KML is assembled, then
                ' hidden again once it has been handed to the plugin.
                Label16.Visible = True : Label16.Text = "0%"
                ProgressBar1.Visible = True : ProgressBar1.Value = 0

                ' Earlier features are cleared from the map before the new recording's KML is
                ' added, in this branch only.
                FC.GEPluginCtrls.GEHelpers.RemoveAllFeatures(_ge)
                Dim kml As String

                'Create the PLOT values from text file


                kml = "<?xml version=""1.0"" encoding=""UTF-8""?>"
                kml += " <kml xmlns=""http://www.opengis.net/kml/2.2"">"
                kml += " <Document>"

                ' The downArrowIcon style is shared by the start placemark and every event
                ' placemark through "#downArrowIcon".
                kml += " <Style id=""downArrowIcon""> <IconStyle> <Icon> <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href> </Icon> </IconStyle> </Style>"

                kml += " <Folder><name>Plot Data</name>"
                kml += " <open>1</open>  <description>    This folder contains the data plot.</description>"

                kml += " <Placemark>"
                kml += " <name>Starting Point</name>"
                kml += " <visibility>1</visibility>"
                kml += " <description>Indicates start of recorded path.</description>"
                kml += " <LookAt>"
                kml += " <longitude>"
                ' Commas are turned into dots, so values written with a comma as the decimal
                ' separator still give KML numbers with a dot.
                kml += fdrdatalog(0, 16).ToString.Replace(",", ".") 'fdr long
                kml += " </longitude>"
                kml += " <latitude>"
                kml += fdrdatalog(0, 15).ToString.Replace(",", ".") 'fdr lat
                kml += " </latitude>"
                ' The altitude in column 5 is multiplied by 0.3048, treating it as feet and giving
                ' the metres that KML absolute altitude expects.
                kml += " <altitude>" & (fdrdatalog(0, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>" 'fdr alt
                kml += " <heading>" & fdrdatalog(0, 9) & "</heading>" 'fdr hea
                kml += " <tilt>70</tilt>"
                kml += " <range>600</range>"
                kml += " </LookAt>"

                kml += " <styleUrl>#downArrowIcon</styleUrl>"
                kml += " <Point>"
                kml += " <altitudeMode>absolute</altitudeMode>"
                kml += " <coordinates>"
                kml += fdrdatalog(0, 16).ToString.Replace(",", ".") & "," 'fdr long
                kml += fdrdatalog(0, 15).ToString.Replace(",", ".") & "," 'fdr lat
                kml += (fdrdatalog(0, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt
                kml += " </coordinates>"
                kml += " </Point>"
                kml += " </Placemark>"

                If txtDATANAME.Text <> "" Then
                    ' The plot name is XML-escaped, so characters such as & or < in the CSV name
                    ' line cannot break the KML text.
                    kml += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    kml += " <name>Instructor Station Data Plot</name>"
                End If

                kml += " <description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>"

                ' This style is what the path placemark below points to through
                ' "#yellowLineGreenPoly".
                kml += " <Style id=""yellowLineGreenPoly"">"
                kml += " <LineStyle>"
                kml += " <color>7f0000ff</color>"
                kml += " <width>9</width>"
                kml += " </LineStyle>"
                kml += " <PolyStyle>"
                kml += " <color>7fff0000</color>"
                kml += " </PolyStyle>"
                kml += " </Style>"

                kml += " <Placemark>"

                If txtDATANAME.Text <> "" Then
                    kml += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    kml += " <name>Profile</name>"
                End If

                If txtDATE.Text <> "" Then
                    kml += " <description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " </description>"
                Else
                    kml += " <description>No date</description>"
                End If

                kml += " <styleUrl>#yellowLineGreenPoly</styleUrl>"
                kml += " <LineString>"
                kml += " <extrude>1</extrude>"
                kml += " <tessellate>1</tessellate>"
                kml += " <altitudeMode>absolute</altitudeMode>"
                kml += " <coordinates>"

                ' Each row adds one "lon,lat,alt" tuple followed by a space, which is how KML
                ' separates coordinate tuples in a LineString.
                For x As Integer = 0 To Module1.p - 1

                    kml += fdrdatalog(x, 16).ToString.Replace(",", ".") & ","  'fdr long
                    kml += fdrdatalog(x, 15).ToString.Replace(",", ".") & ","  'fdr lat
                    kml += (fdrdatalog(x, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt

                    kml += " "
                    ' The percentage is x / rows × 100. For example, with 250 rows, x = 125 shows
                    ' 50%. The last pass is x = rows − 1, so the bar stops just short of 100
                    ' before it is hidden.
                    Label16.Text = (x / Module1.p * 100).ToString("f0") & "%"
                    ProgressBar1.Value = Convert.ToInt16(x / Module1.p * 100) 'shows the creation progress
                Next

                kml += " </coordinates>"
                kml += " </LineString>"
                kml += " </Placemark>"
                kml += " </Folder>"

                'Add Instructor Event Marks from fdr events

                If lbWARNINGS.Items.Count > 0 Then
                    ' The Flight Events folder is written only when at least one row carried event
                    ' text.
                    kml += " <Folder><name>Flight Events</name>"
                    kml += " <open>0</open>  <description>    This folder contains the Aircraft flight events.</description>"
                    Dim pos1ms As Integer
                    Dim pos1ix As Integer
                    For x As Integer = 0 To lbWARNINGS.Items.Count - 1
                        pos1ms = lbWARNINGS.Items(x).ToString().IndexOf(" ")
                        ' The row index is the time before the first space divided by 0.4 s per
                        ' row, rounded when stored as an Integer. For example, "12.4 s: STALL"
                        ' gives 12.4 / 0.4 = row 31.
                        pos1ix = CDbl(lbWARNINGS.Items(x).ToString().Remove((pos1ms))) / 0.4
                        kml += " <Placemark>"
                        ' The name skips the four characters " s: " after the time, so "12.4 s:
                        ' STALL" is named "STALL". Ampersands become "and" here instead of being
                        ' escaped.
                        kml += " <name>" & lbWARNINGS.Items(x).ToString().Substring(pos1ms + 4).Replace("&", "and") & "</name>"
                        kml += " <visibility>1</visibility>"
                        ' The description keeps the time and the "s", such as "12.4 s".
                        kml += " <description>" & lbWARNINGS.Items(x).ToString().Remove(pos1ms + 2) & "</description>"
                        kml += " <LookAt>"
                        kml += " <longitude>"
                        ' The event camera and point use the position, altitude and heading of the
                        ' row found from the event time, not the row the event text was read from.
                        kml += fdrdatalog(pos1ix, 16).ToString.Replace(",", ".") 'fdr long
                        kml += " </longitude>"
                        kml += " <latitude>"
                        kml += fdrdatalog(pos1ix, 15).ToString.Replace(",", ".") 'fdr lat
                        kml += " </latitude>"
                        kml += " <altitude>" & (fdrdatalog(pos1ix, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>" 'fdr alt
                        kml += " <heading>" & fdrdatalog(pos1ix, 9) & "</heading>" 'fdr hea
                        kml += " <tilt>70</tilt>"
                        kml += " <range>600</range>"
                        kml += " </LookAt>"
                        kml += " <styleUrl>#downArrowIcon</styleUrl>"
                        kml += " <Point>"
                        kml += " <altitudeMode>absolute</altitudeMode>"
                        kml += " <coordinates>"
                        kml += fdrdatalog(pos1ix, 16).ToString.Replace(",", ".") & "," 'fdr long
                        kml += fdrdatalog(pos1ix, 15).ToString.Replace(",", ".") & ","  'fdr lat
                        kml += (fdrdatalog(pos1ix, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt
                        kml += " </coordinates>"
                        kml += " </Point>"
                        kml += " </Placemark>"
                    Next
                    kml += " </Folder>"
                End If

                kml += " </Document>"
                kml += " </kml>"

                Dim pluginResult As [Object]
                ' The finished KML string is parsed by the browser control, and the result is
                ' passed to ParseKmlObject to add it to the view.
                pluginResult = GeWebBrowser1.ParseKml(kml)
                GeWebBrowser1.ParseKmlObject(pluginResult)

                ' Columns 16 and 15 are summed over all rows into lat and lon, which become the
                ' mean of each column after division by the row count.
                Dim lat As Single = 0
                Dim lon As Single = 0
                ' The camera distance starts at 40000 metres. It is raised only when the
                ' straight-line distance between the first and last rows is larger.
                Dim maxm As Double = 40000
                For x As Integer = 0 To Module1.p - 1
                    lat += fdrdatalog(x, 16)
                    lon += fdrdatalog(x, 15)
                Next

                ' First and last rows are turned into FSUIPC points, so the library can give the
                ' distance between the start and the end of the path in metres.
                Dim locLongRunway As New FsLongitude(Convert.ToDouble(fdrdatalog(0, 16)))
                Dim locLatRunway As New FsLatitude(Convert.ToDouble(fdrdatalog(0, 15)))
                Dim fsLocationRunway As New FsLatLonPoint(locLatRunway, locLongRunway)
                Dim locLongDest As New FsLongitude(Convert.ToDouble(fdrdatalog(Module1.p - 1, 16)))
                Dim locLatDest As New FsLatitude(Convert.ToDouble(fdrdatalog(Module1.p - 1, 15)))
                Dim fsLocationDest As New FsLatLonPoint(locLatDest, locLongDest)
                If fsLocationRunway.DistanceFromInMetres(fsLocationDest) > maxm Then
                    maxm = fsLocationRunway.DistanceFromInMetres(fsLocationDest)
                End If

                lat = lat / Module1.p
                lon = lon / Module1.p
                ' The mean of the two coordinate columns and maxm are handed to CreateLookAt, and
                ' the resulting view is added to the plugin.
                Dim lookAt As [Object] = KmlHelpers.CreateLookAt(_ge, lon, lat, "VISTA", 5000, AltitudeMode.RelativeToGround, 0, 0, maxm, True)
                GEHelpers.AddFeaturesToPlugin(_ge, lookAt)

                ' The progress display is hidden and reset to 0 for the next load.
                Label16.Visible = False : Label16.Text = "0%"
                ProgressBar1.Visible = False : ProgressBar1.Value = 0

            Else

                ' On cancel the pstart and pend saved at the start are put back, so the range in
                ' use before the click survives.
                pstart = ppstart
                pend = ppend

                Label16.Visible = True : Label16.Text = "0%"
                ProgressBar1.Visible = True : ProgressBar1.Value = 0

                ' The cancel branch builds the same KML from the rows and event list still in
                ' memory from the last load, using the same column layout and 0.4 s event lookup.
                ' Earlier map features are not cleared first.
                Dim kml As String

                'Create the PLOT values from text file


                kml = "<?xml version=""1.0"" encoding=""UTF-8""?>"
                kml += " <kml xmlns=""http://www.opengis.net/kml/2.2"">"
                kml += " <Document>"

                kml += " <Style id=""downArrowIcon""> <IconStyle> <Icon> <href>http://maps.google.com/mapfiles/kml/pal4/icon28.png</href> </Icon> </IconStyle> </Style>"

                kml += " <Folder><name>Plot Data</name>"
                kml += " <open>1</open>  <description>    This folder contains the data plot.</description>"

                kml += " <Placemark>"
                kml += " <name>Starting Point</name>"
                kml += " <visibility>1</visibility>"
                kml += " <description>Indicates start of recorded path.</description>"
                kml += " <LookAt>"
                kml += " <longitude>"
                kml += fdrdatalog(0, 16).ToString.Replace(",", ".") 'fdr long
                kml += " </longitude>"
                kml += " <latitude>"
                kml += fdrdatalog(0, 15).ToString.Replace(",", ".") 'fdr lat
                kml += " </latitude>"
                kml += " <altitude>" & (fdrdatalog(0, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>" 'fdr alt
                kml += " <heading>" & fdrdatalog(0, 9) & "</heading>" 'fdr hea
                kml += " <tilt>70</tilt>"
                kml += " <range>600</range>"
                kml += " </LookAt>"

                kml += " <styleUrl>#downArrowIcon</styleUrl>"
                kml += " <Point>"
                kml += " <altitudeMode>absolute</altitudeMode>"
                kml += " <coordinates>"
                kml += fdrdatalog(0, 16).ToString.Replace(",", ".") & "," 'fdr long
                kml += fdrdatalog(0, 15).ToString.Replace(",", ".") & "," 'fdr lat
                kml += (fdrdatalog(0, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt
                kml += " </coordinates>"
                kml += " </Point>"
                kml += " </Placemark>"

                If txtDATANAME.Text <> "" Then
                    kml += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    kml += " <name>Instructor Station Data Plot</name>"
                End If

                kml += " <description>This aircraft profile has been created by iStation version " & Application.ProductVersion & ".</description>"

                kml += " <Style id=""yellowLineGreenPoly"">"
                kml += " <LineStyle>"
                kml += " <color>7f0000ff</color>"
                kml += " <width>9</width>"
                kml += " </LineStyle>"
                kml += " <PolyStyle>"
                kml += " <color>7fff0000</color>"
                kml += " </PolyStyle>"
                kml += " </Style>"

                kml += " <Placemark>"

                If txtDATANAME.Text <> "" Then
                    kml += " <name>" & System.Security.SecurityElement.Escape(txtDATANAME.Text) & "</name>"
                Else
                    kml += " <name>Profile</name>"
                End If

                If txtDATE.Text <> "" Then
                    kml += " <description>Created: " & System.Security.SecurityElement.Escape(txtDATE.Text) & " </description>"
                Else
                    kml += " <description>No date</description>"
                End If

                kml += " <styleUrl>#yellowLineGreenPoly</styleUrl>"
                kml += " <LineString>"
                kml += " <extrude>1</extrude>"
                kml += " <tessellate>1</tessellate>"
                kml += " <altitudeMode>absolute</altitudeMode>"
                kml += " <coordinates>"

                For x As Integer = 0 To Module1.p - 1

                    kml += fdrdatalog(x, 16).ToString.Replace(",", ".") & ","  'fdr long
                    kml += fdrdatalog(x, 15).ToString.Replace(",", ".") & ","  'fdr lat
                    kml += (fdrdatalog(x, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt

                    kml += " "
                    Label16.Text = (x / Module1.p * 100).ToString("f0") & "%"
                    ProgressBar1.Value = Convert.ToInt16(x / Module1.p * 100) 'shows the creation progress
                Next

                kml += " </coordinates>"
                kml += " </LineString>"
                kml += " </Placemark>"
                kml += " </Folder>"

                'Add Instructor Event Marks from fdr events

                If lbWARNINGS.Items.Count > 0 Then
                    kml += " <Folder><name>Flight Events</name>"
                    kml += " <open>0</open>  <description>    This folder contains the Aircraft flight events.</description>"
                    Dim pos1ms As Integer
                    Dim pos1ix As Integer
                    For x As Integer = 0 To lbWARNINGS.Items.Count - 1
                        pos1ms = lbWARNINGS.Items(x).ToString().IndexOf(" ")
                        pos1ix = CDbl(lbWARNINGS.Items(x).ToString().Remove((pos1ms))) / 0.4
                        kml += " <Placemark>"
                        kml += " <name>" & lbWARNINGS.Items(x).ToString().Substring(pos1ms + 4).Replace("&", "and") & "</name>"
                        kml += " <visibility>1</visibility>"
                        kml += " <description>" & lbWARNINGS.Items(x).ToString().Remove(pos1ms + 2) & "</description>"
                        kml += " <LookAt>"
                        kml += " <longitude>"
                        kml += fdrdatalog(pos1ix, 16).ToString.Replace(",", ".") 'fdr long
                        kml += " </longitude>"
                        kml += " <latitude>"
                        kml += fdrdatalog(pos1ix, 15).ToString.Replace(",", ".") 'fdr lat
                        kml += " </latitude>"
                        kml += " <altitude>" & (fdrdatalog(pos1ix, 5) * 0.3048).ToString.Replace(",", ".") & "</altitude>" 'fdr alt
                        kml += " <heading>" & fdrdatalog(pos1ix, 9) & "</heading>" 'fdr hea
                        kml += " <tilt>70</tilt>"
                        kml += " <range>600</range>"
                        kml += " </LookAt>"
                        kml += " <styleUrl>#downArrowIcon</styleUrl>"
                        kml += " <Point>"
                        kml += " <altitudeMode>absolute</altitudeMode>"
                        kml += " <coordinates>"
                        kml += fdrdatalog(pos1ix, 16).ToString.Replace(",", ".") & "," 'fdr long
                        kml += fdrdatalog(pos1ix, 15).ToString.Replace(",", ".") & ","  'fdr lat
                        kml += (fdrdatalog(pos1ix, 5) * 0.3048).ToString.Replace(",", ".") 'fdr alt
                        kml += " </coordinates>"
                        kml += " </Point>"
                        kml += " </Placemark>"
                    Next
                    kml += " </Folder>"
                End If

                kml += " </Document>"
                kml += " </kml>"

                Dim pluginResult2 As [Object]
                pluginResult2 = GeWebBrowser1.ParseKml(kml)
                ' Unlike the load branch, this view uses the fixed 40000-metre distance; the
                ' first-to-last-row distance is not measured here.
                GeWebBrowser1.ParseKmlObject(pluginResult2)

                Dim lat As Single = 0
                Dim lon As Single = 0
                Dim maxm As Double = 40000
                For x As Integer = 0 To Module1.p - 1
                    lat += fdrdatalog(x, 16)
                    lon += fdrdatalog(x, 15)
                Next
                ' The row count in Module1.p is whatever the previous load left, since this branch
                ' reads no file.
                lat = lat / Module1.p
                lon = lon / Module1.p
                Dim lookAt2 As [Object] = KmlHelpers.CreateLookAt(_ge, lon, lat, "VISTA", 5000, AltitudeMode.RelativeToGround, 0, 0, maxm, True)
                GEHelpers.AddFeaturesToPlugin(_ge, lookAt2)

                Label16.Visible = False : Label16.Text = "0%"
                ProgressBar1.Visible = False : ProgressBar1.Value = 0
            End If

            ' loadedP takes the row count from either branch. It is skipped when an exception
            ' jumps to the catch.
            loadedP = Module1.p

        Catch ex As Exception
            ' One message covers every failure in the Try: file access, header or event parsing,
            ' number conversion, the ffmpeg run and the plugin calls.
            MessageBox.Show("The file could not be read.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

End Class
