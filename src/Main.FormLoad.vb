' Main_Load prepares the instructor station when the form opens. It forces a dot decimal
' separator, resets shared module state, and builds the FSUIPC payload-station offsets. It
' restores saved settings into the controls and reads four start-up files into shared string
' arrays. Those files are PCList.txt, R4.csv (runways), g5.csv (gates), and f4.csv plus
' airports.csv (airports). If any of those files is missing, a message is shown and the handler
' exits at once, so every step after it is skipped. That includes the settings restore, speech
' setup, FSUIPC connection and the ICAO list.
Imports System.Runtime.InteropServices
Imports System.Speech.Synthesis
Imports System.Threading
Imports System.IO
Imports System.Collections.ObjectModel
Imports InTheHand.Net.Sockets
Imports InTheHand.Net
Imports System.Globalization
Imports FSUIPC

Partial Public Class Main
    Inherits Form

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbxNETWORK.Items.Add(TimeOfDay & " Initializing Instructor Station " & String.Format("Version {0}", My.Application.Info.Version.ToString))
        Dim NumberFormatInfo As New NumberFormatInfo
        ' On a machine whose culture uses a comma decimal separator, the thread culture is
        ' switched to en-US for the rest of the session. Later number formatting and parsing on
        ' this thread then use a dot, for example 1.5 rather than 1,5.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            lbxNETWORK.Items.Add(TimeOfDay & " Comma decimal separator format detected. iStation currently supports and displays a dot(.) as a decimal separator.")
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", False)
        End If
        dltime = 90000
        dlvars = 26
        distanceplot = 0
        autolog = 0
        rwythrlat = 0
        rwythrlong = 0
        rwyalt = 0
        rwyalt2 = 0
        rwymhdg = 0
        rwymagvar = 0
        autosituation = 0
        autosituation2 = 0
        galtisit = 0.01
        keycount = 0
        keycount2 = 0
        keycount3 = 0
        Timer11.Enabled = True
        clbVARS.CheckOnClick = True
        appPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
        AboutBox1.FillAbout(LogoPictureBox, LabelProductName, LabelVersion, LabelCopyright, TextBoxDescription)

        txtICAO.MaxLength = 4
        setwxr = 0
        h = 0
        firsttimeWXR = 0
        dynamics = 0
        txtFUEL2.MaxLength = 3
        landed = 1
        departed = 0
        kml(0) = 1
        kml(1) = 1
        kml(2) = 1
        kml(3) = 1
        kml(4) = 1
        kml(5) = 1
        ' This is the default aircraft type. It stays selected when the saved acfttype matches
        ' none of the exact names below. Its handler writes "General", so the saved type is kept.
        Dim savedtype As String = My.Settings.acfttype
        RadioButton7.Checked = True
        My.Settings.acfttype = savedtype
        ComboBox14.SelectedIndex = 4
        ' Payload stations 1 to 20 each map to a 0x30-byte (48-byte) FSUIPC block, laid out back
        ' to back from 0x1400. Station 1 is at 0x1400, station 2 at 0x1430, and station 20 at
        ' 0x1400 + 19 × 0x30 = 0x1790. Index 0 of ploadstns is not filled.
        For i5 = 1 To 20
            ploadstns(i5) = New Offset(Of Byte())(&H1400 + ((i5 - 1) * &H30), &H30)
        Next
        ' Clears slots 1 to 20 of payst, setting two numeric columns to zero and the text column
        ' to an empty string; slot 0 is not touched.
        For i5 = 1 To 20
            payst(i5, 0) = 0
            payst(i5, 1) = 0
            payst(i5, 2) = ""
        Next
        Dim path As String
        path = appPath & "\PCList.txt"


        ' If PCList.txt is missing, the load stops here, before any setting is copied back into
        ' the controls.
        If File.Exists(path) = False Then

            MessageBox.Show("PCList.txt does not exist.")
            Exit Sub
        End If
        Dim fileReader5 As StreamReader
        Dim i6 As Integer
        Dim sLine5 As String
        Dim filePath3 As String

        filePath3 = appPath & "\PCList.txt"

        fileReader5 = File.OpenText(filePath3)

        ' PCList.txt is read as records of five lines each. The first line is a name, shown in
        ' ListBox1 and stored in column 0, and the next four lines go to columns 1 to 4. If the
        ' file ends partway through a record, ReadLine returns Nothing for the missing lines and
        ' the loop then stops. i6 ends as the number of records read.
        i6 = 0
        sLine5 = fileReader5.ReadLine()
        Do Until sLine5 Is Nothing



            ListBox1.Items.Add(sLine5)
            pclist(i6, 0) = sLine5
            pclist(i6, 1) = fileReader5.ReadLine()
            pclist(i6, 2) = fileReader5.ReadLine()
            pclist(i6, 3) = fileReader5.ReadLine()
            pclist(i6, 4) = fileReader5.ReadLine()
            sLine5 = fileReader5.ReadLine()


            i6 = i6 + 1
        Loop
        fileReader5.Close()
        wxron.Checked = My.Settings.wxron
        navon.Checked = My.Settings.navon
        trafficon.Checked = My.Settings.trafficon
        failureon.Checked = My.Settings.failureon
        foreflighton.Checked = My.Settings.foreflighton
        CheckBox127.Checked = My.Settings.galook
        chkFOqnh.Checked = My.Settings.foqnh
        CheckBox16.Checked = My.Settings.airbusflaps
        CheckBox17.Checked = My.Settings.trimtozero
        CheckBox15.Checked = My.Settings.autolog
        ' Only these exact strings select a specific aircraft button. Any other saved value leaves
        ' RadioButton7, checked above, as the choice.
        If My.Settings.acfttype = "General" Then
            RadioButton7.Checked = True
        End If
        If My.Settings.acfttype = "A320" Then
            RadioButton1.Checked = True
        End If
        If My.Settings.acfttype = "B737" Then
            RadioButton2.Checked = True
        End If
        If My.Settings.acfttype = "AST" Then
            RadioButton3.Checked = True
        End If
        If My.Settings.acfttype = "A340" Then
            RadioButton4.Checked = True
        End If
        txtIP.Text = My.Settings.ffip
        TextBox88.Text = My.Settings.metars
        ' The two broadcast buttons are always set to opposite states from the single saved flag.
        RadioButton17.Checked = My.Settings.ffbroadcast
        RadioButton18.Checked = Not My.Settings.ffbroadcast
        TextBox75.Text = My.Settings.maxtax
        TextBox76.Text = My.Settings.mtow
        TextBox77.Text = My.Settings.mlw
        ' A fuel-unit setting other than KG, LBS or GAL leaves all three unit buttons as they were
        ' in the designer.
        Select Case My.Settings.fuelunits
            Case "KG"
                RadioButton14.Checked = True
            Case "LBS"
                RadioButton15.Checked = True
            Case "GAL"
                RadioButton16.Checked = True
        End Select
        lblSTNwtSET1.Text = My.Settings.weight1
        lblSTNwtSET2.Text = My.Settings.weight2
        lblSTNwtSET3.Text = My.Settings.weight3
        lblSTNwtSET4.Text = My.Settings.weight4
        lblSTNwtSET5.Text = My.Settings.weight5
        lblSTNwtSET6.Text = My.Settings.weight6
        lblSTNwtSET7.Text = My.Settings.weight7
        lblSTNwtSET8.Text = My.Settings.weight8
        lblSTNwtSET9.Text = My.Settings.weight9
        lblSTNwtSET10.Text = My.Settings.weight10
        lblSTNwtSET11.Text = My.Settings.weight11
        lblSTNwtSET12.Text = My.Settings.weight12
        lblSTNwtSET13.Text = My.Settings.weight13
        lblSTNwtSET14.Text = My.Settings.weight14
        lblSTNwtSET15.Text = My.Settings.weight15
        lblSTNwtSET16.Text = My.Settings.weight16
        lblSTNwtSET17.Text = My.Settings.weight17
        lblSTNwtSET18.Text = My.Settings.weight18
        arm1.Text = My.Settings.arm1
        arm2.Text = My.Settings.arm2
        arm3.Text = My.Settings.arm3
        arm4.Text = My.Settings.arm4
        arm5.Text = My.Settings.arm5
        arm6.Text = My.Settings.arm6
        arm7.Text = My.Settings.arm7
        arm8.Text = My.Settings.arm8
        arm9.Text = My.Settings.arm9
        arm10.Text = My.Settings.arm10
        arm11.Text = My.Settings.arm11
        arm12.Text = My.Settings.arm12
        arm13.Text = My.Settings.arm13
        arm14.Text = My.Settings.arm14
        arm15.Text = My.Settings.arm15
        arm16.Text = My.Settings.arm16
        arm17.Text = My.Settings.arm17
        arm18.Text = My.Settings.arm18
        armEmpty.Text = My.Settings.armEmpty
        armFuel.Text = My.Settings.armFuel
        TextBox93.Text = My.Settings.taxiSPD
        TextBox95.Text = My.Settings.climbALT
        TextBox97.Text = My.Settings.climbSPD
        TextBox100.Text = My.Settings.timeAtALT
        TextBox90.Text = My.Settings.AWOSfreq
        ' An empty saved voice leaves the combo text as it is. The voice name is set here as text,
        ' before the installed voices are added to the list further down.
        If Not My.Settings.AWOSvoice = "" Then
            cmbInstalled.Text = My.Settings.AWOSvoice
        End If
        CheckBox130.Checked = My.Settings.txtToFS
        CheckBox131.Checked = My.Settings.voiceATIS
        btnVolume.Value = My.Settings.btnVolume
        btnRate.Value = My.Settings.btnRate
        chkShowAirborneAI.Checked = IIf(My.Settings.chkAirAI = True, True, False)
        chkShowGroundAI.Checked = IIf(My.Settings.chkGndAI = True, True, False)
        cbxRadarRange.Text = My.Settings.AIRange
        TextBox78.Text = My.Settings.txt78
        TextBox79.Text = My.Settings.txt79
        TextBox80.Text = My.Settings.txt80
        TextBox81.Text = My.Settings.txt81
        TextBox82.Text = My.Settings.txt82
        TextBox83.Text = My.Settings.txt83
        TextBox84.Text = My.Settings.txt84
        CheckBox145.Checked = IIf(My.Settings.autoRecord = True, True, False)
        CheckBox146.Checked = IIf(My.Settings.noAskRecord = True, True, False)

        ' Any exception from loading the grammar or binding the default audio device is swallowed,
        ' and start-up carries on.
        Try
            recognizer.LoadGrammar(gram)
            recognizer.SetInputToDefaultAudioDevice()
        Catch ex As Exception

        End Try

        ' "none" hides the Windows Media Player control bar, so playback is controlled only from
        ' code.
        AxWindowsMediaPlayer1.uiMode = "none"

        ToolStripStatusLabel2.Text = "Welcome to Instructor Station!"
        OpenFSUIPC()

        Dim rovCol As ReadOnlyCollection(Of InstalledVoice)
        Dim rovObj As VoiceInfo
        Dim oVoice As InstalledVoice

        ' Voices are filtered by the current culture. After the en-US switch above, this is en-US
        ' on comma-separator machines, so only voices for that culture are offered there.
        rovCol = p_objSynth.GetInstalledVoices(CultureInfo.CurrentCulture)
        If rovCol.Count > 0 Then rovObj = rovCol.Item(0).VoiceInfo
        For Each oVoice In rovCol
            rovObj = oVoice.VoiceInfo
            Me.cmbInstalled.Items.Add(rovObj.Name.ToString)
        Next



        url = ""
        Dim tokens(10) As String
        irunways = 0
        Dim i As Integer = 0
        Try
            ' A missing R4.csv stops the load before the gates, airports and ICAO list are built.
            ' An exception while reading is swallowed, and whatever rows were stored before it
            ' stay in runways.
            path = appPath & "\R4.csv"
            If File.Exists(path) = False Then

                MessageBox.Show(path & " does not exist. Please create RUNWAYS database. Read program manual for details.", "Runways database missing")
                Exit Sub
            End If


            Dim fileReader3 As StreamReader
            Dim sLine3 As String
            Dim filePath As String

            filePath = appPath & "\R4.csv"

            fileReader3 = File.OpenText(filePath)


            sLine3 = fileReader3.ReadLine()
            Do Until sLine3 Is Nothing


                ' Only lines with at least 10 comma-separated fields are kept, so the decoding
                ' loop below can always read tokens 0 to 9.
                If Split(sLine3, ",").Length >= 10 Then
                    runways(irunways, 0) = sLine3
                    irunways = irunways + 1
                End If
                sLine3 = fileReader3.ReadLine()
            Loop
            fileReader3.Close()
        Catch ex As Exception
        End Try
        ' Column 1 keeps the airport field. Column 2 turns the numeric runway field into a
        ' designator: its last digit picks the suffix (0 none, 1 L, 2 R, 3 C, 4 W). The first
        ' three characters are kept, and then the first of those is dropped. For example, "0091"
        ' becomes "009" + "L" = "009L", and then "09L". The runway field must have at least three
        ' characters.
        For i = 0 To irunways - 1

            tokens = Split(runways(i, 0), ",")


            runways(i, 1) = tokens(0)
            Dim digit As String
            digit = Strings.Right(tokens(1), 1)
            If digit = "0" Then
                runways(i, 2) = tokens(1).Remove(3)
            ElseIf digit = "1" Then
                runways(i, 2) = tokens(1).Remove(3) & "L"
            ElseIf digit = "2" Then
                runways(i, 2) = tokens(1).Remove(3) & "R"

            ElseIf digit = "3" Then
                runways(i, 2) = tokens(1).Remove(3) & "C"
            ElseIf digit = "4" Then
                runways(i, 2) = tokens(1).Remove(3) & "W"
            End If
            runways(i, 2) = runways(i, 2).ToString.Remove(0, 1)
            ' Columns 3 to 10 copy fields 2 to 9 unchanged.
            runways(i, 3) = tokens(2)
            runways(i, 4) = tokens(3)
            runways(i, 5) = tokens(4)
            runways(i, 6) = tokens(5)
            runways(i, 7) = tokens(6)
            runways(i, 8) = tokens(7)
            runways(i, 9) = tokens(8)
            runways(i, 10) = tokens(9)

        Next
        Dim tokens2(8) As String

        igates = 0

        Try
            path = appPath & "\g5.csv"

            If File.Exists(path) = False Then

                MessageBox.Show(path & " does not exist. Please create GATES database. Read program manual for details.", "Gates database missing")
                Exit Sub
            End If
            Dim fileReader4 As StreamReader
            Dim sLine4 As String
            Dim filePath4 As String

            filePath4 = appPath & "\g5.csv"

            fileReader4 = File.OpenText(filePath4)


            sLine4 = fileReader4.ReadLine()
            Do Until sLine4 Is Nothing


                ' Unlike runways, every gate line is stored without a field-count check. A line
                ' with fewer than eight fields will make the decoding loop below index past the
                ' end of tokens2.
                gates(igates, 0) = sLine4
                sLine4 = fileReader4.ReadLine()
                igates = igates + 1

            Loop
            fileReader4.Close()
        Catch ex As Exception
        End Try

        For i = 0 To igates - 1
            tokens2 = Split(gates(i, 0), ",")
            gates(i, 1) = tokens2(0)
            gates(i, 2) = tokens2(1)
            gates(i, 3) = tokens2(2)
            gates(i, 4) = tokens2(3)
            gates(i, 5) = tokens2(4)
            gates(i, 6) = tokens2(5)
            gates(i, 7) = tokens2(6)
            ' The string in field 7 is compared against numeric cases, so VB converts it before
            ' matching. Codes outside 0 to 11 leave column 8 unchanged.
            Select Case (tokens2(7))
                Case 0
                    gates(i, 8) = "-"
                Case 1
                    gates(i, 8) = "Ramp GA"
                Case 2
                    gates(i, 8) = "Ramp GA Small"

                Case 3
                    gates(i, 8) = "Ramp GA Medium"
                Case 4
                    gates(i, 8) = "Ramp GA Large"
                Case 5
                    gates(i, 8) = "Ramp Cargo"
                Case 6
                    gates(i, 8) = "Ramp Military Cargo"
                Case 7
                    gates(i, 8) = "Ramp Military Combat"
                Case 8
                    gates(i, 8) = "Gate Small"

                Case 9
                    gates(i, 8) = "Gate Medium"
                Case 10
                    gates(i, 8) = "Gate Large"
                Case 11
                    gates(i, 8) = "Dock GA"
            End Select
            ' Column 9 is the display label, built from column 3 and the type text. For example,
            ' "A5" with code 10 gives "A5 - Gate Large".
            gates(i, 9) = gates(i, 3) + " - " + gates(i, 8)
        Next
        Dim tokens3(11) As String
        iairports = 0
        Try
            path = appPath & "\f4.csv"
            If File.Exists(path) = False Then

                MessageBox.Show(path & " does not exist. Please create AIRPORTS database. Read program manual for details.", "Airports database missing")
                Exit Sub
            End If
            Dim fileReader2 As StreamReader
            Dim sLine2 As String
            Dim filePath2 As String

            filePath2 = appPath & "\f4.csv"

            fileReader2 = File.OpenText(filePath2)


            ' The first line of f4.csv is read and discarded as a header before rows are stored.
            sLine2 = fileReader2.ReadLine()
            sLine2 = fileReader2.ReadLine()
            Do Until sLine2 Is Nothing


                airports(iairports, 0) = sLine2
                sLine2 = fileReader2.ReadLine()
                iairports = iairports + 1

            Loop
            fileReader2.Close()
        Catch ex As Exception
        End Try
        ' Only the first ten fields of each airport row are copied to columns 1 to 10; any extra
        ' fields stay only in the raw line in column 0.
        For i = 0 To iairports - 1
            tokens3 = Split(airports(i, 0), ",")
            airports(i, 1) = tokens3(0)
            airports(i, 2) = tokens3(1)
            airports(i, 3) = tokens3(2)
            airports(i, 4) = tokens3(3)
            airports(i, 5) = tokens3(4)
            airports(i, 6) = tokens3(5)
            airports(i, 7) = tokens3(6)
            airports(i, 8) = tokens3(7)
            airports(i, 9) = tokens3(8)
            airports(i, 10) = tokens3(9)
        Next
        Dim tokens4(11) As String
        iairports2 = 0
        Try

            path = appPath & "\airports.csv"
            If File.Exists(path) = False Then

                MessageBox.Show(path & " does not exist. Read program manual for details.", "Airports database missing")
                Exit Sub
            End If
            Dim fileReader6 As StreamReader
            Dim sLine6 As String
            Dim filePath6 As String

            filePath6 = appPath & "\airports.csv"

            fileReader6 = File.OpenText(filePath6)

            ' airports.csv also has its first line skipped as a header. The file is loaded into
            ' airports2 with the same ten-column layout as airports.
            sLine6 = fileReader6.ReadLine()
            sLine6 = fileReader6.ReadLine()
            Do Until sLine6 Is Nothing


                airports2(iairports2, 0) = sLine6
                sLine6 = fileReader6.ReadLine()
                iairports2 = iairports2 + 1

            Loop
            fileReader6.Close()
        Catch ex As Exception
        End Try
        For i = 0 To iairports2 - 1
            tokens4 = Split(airports2(i, 0), ",")
            airports2(i, 1) = tokens4(0)
            airports2(i, 2) = tokens4(1)
            airports2(i, 3) = tokens4(2)
            airports2(i, 4) = tokens4(3)
            airports2(i, 5) = tokens4(4)
            airports2(i, 6) = tokens4(5)
            airports2(i, 7) = tokens4(6)
            airports2(i, 8) = tokens4(7)
            airports2(i, 9) = tokens4(8)
            airports2(i, 10) = tokens4(9)
        Next

        avgint = 1
        avgint2 = 1

        ' An airport ident is added to the ICAO list only when it differs from the row before it.
        ' Duplicates are therefore removed only if R4.csv keeps each airport's runways together.
        ' For example, rows A, A, B, A give A, B, A.
        For i = 0 To irunways - 1
            If i = 0 Then
                ICAO.Items.Add(runways(i, 1))
            Else

                If runways(i - 1, 1) <> runways(i, 1) Then
                    ICAO.Items.Add(runways(i, 1))
                End If
            End If
        Next

        ' Args holds the raw command line, and element 0 is the executable path.
        Args = System.Environment.GetCommandLineArgs()


    End Sub


End Class
