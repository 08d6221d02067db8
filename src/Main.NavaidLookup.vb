' Loads navaid and fix records from two text files into the shared arrays comnavaids and fixes,
' then lets the user look up a record by type and identifier and shows its data on labels.
' Checking chkNAV runs the loader, which keeps each raw line in column 0 and splits it into
' numbered columns. The counts cominavaids and ifixes bound every later scan, so lookups only see
' data after a load has run. Choosing an identifier in ID fills the display labels, ComboBox7
' narrows ID to localizer and glideslope identifiers, Button133 copies the shown position into the
' position entry fields, and the remaining buttons set nav1freqstdby, nav1freq and radioswap.
Imports System.IO
Imports System.Math
Imports INSTRUCTOR_STATION.instrrepository
Imports INSTRUCTOR_STATION.My
Imports INSTRUCTOR_STATION.My.Resources
Imports FSUIPC
Imports System.Net.Sockets
Imports System.Runtime
Imports System.Management

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the record matching the chosen identifier for the navaid type picked in ComboBox6.
    ''' Type codes in column 1 select the rows: 2 for NDB, 3 for VOR, 4 or 5 for LOC, and 6 for
    ''' Glideslope; fixes come from the separate fixes array. Every row is scanned and nothing stops
    ''' at a hit, so if two rows share an identifier the last one wins. If none match, the labels
    ''' keep their earlier text.
    ''' </summary>
    Private Sub ID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ID.SelectedIndexChanged

        ' Cleared for every type, so the list filled by ComboBox7's own handler does not carry
        ' over to the next lookup.
        ComboBox7.Items.Clear()

        If ComboBox6.SelectedItem = "NDB" Then

            Dim i1 As Integer
            Dim y As Integer = 0
            Dim y2 As Integer
            Dim y3 As Integer

            ' The upper bound cominavaids - 2 matches the bound used when the rows were parsed, so
            ' only split rows are read.
            For i1 = 0 To cominavaids - 2 Step 1
                If comnavaids(i1, 1) = 2 Then
                    If comnavaids(i1, 8) = ID.SelectedItem Then
                        ' Columns 9 to 11 are joined with spaces to make the displayed name.
                        ' Column 11 already begins with a space from the parser.
                        lblName.Text = comnavaids(i1, 9) & " " & comnavaids(i1, 10) & " " & comnavaids(i1, 11)
                        lblELEV.Text = comnavaids(i1, 4)
                        lblRANGE.Text = comnavaids(i1, 6)
                        ' NDB frequencies are shown as stored, while the VOR, LOC and Glideslope
                        ' branches divide by 100.
                        lblFREQ.Text = comnavaids(i1, 5)
                        ' The stored latitude is signed, but the label shows it without a sign and
                        ' puts the hemisphere letter in Label244; for example, -33.5 shows as 33.5
                        ' and S. Button133 depends on this unsigned form.
                        If comnavaids(i1, 2) < 0 Then
                            Label240.Text = -comnavaids(i1, 2)
                            Label244.Text = "S"
                        Else
                            Label240.Text = comnavaids(i1, 2)
                            Label244.Text = "N"
                        End If
                        If comnavaids(i1, 3) < 0 Then
                            Label242.Text = -comnavaids(i1, 3)
                            Label245.Text = "W"
                        Else
                            Label242.Text = comnavaids(i1, 3)
                            Label245.Text = "E"
                        End If
                    End If
                End If
            Next
        End If
        If ComboBox6.SelectedItem = "VOR" Then

            Dim i1 As Integer
            Dim y As Integer = 0
            Dim y2 As Integer
            Dim y3 As Integer

            For i1 = 0 To cominavaids - 2 Step 1
                If comnavaids(i1, 1) = 3 Then
                    If comnavaids(i1, 8) = ID.SelectedItem Then
                        lblName.Text = comnavaids(i1, 9) & " " & comnavaids(i1, 10) & " " & comnavaids(i1, 11)
                        lblELEV.Text = comnavaids(i1, 4)
                        lblRANGE.Text = comnavaids(i1, 6)
                        ' A stored value of 11370 shows as 113.7.
                        lblFREQ.Text = comnavaids(i1, 5) / 100
                        If comnavaids(i1, 2) < 0 Then
                            Label240.Text = -comnavaids(i1, 2)
                            Label244.Text = "S"
                        Else
                            Label240.Text = comnavaids(i1, 2)
                            Label244.Text = "N"
                        End If
                        If comnavaids(i1, 3) < 0 Then
                            Label242.Text = -comnavaids(i1, 3)
                            Label245.Text = "W"
                        Else
                            Label242.Text = comnavaids(i1, 3)
                            Label245.Text = "E"
                        End If
                    End If
                End If
            Next
        End If


        If ComboBox6.SelectedItem = "LOC" Then

            Dim i1 As Integer
            Dim y As Integer = 0
            Dim y2 As Integer
            Dim y3 As Integer

            For i1 = 0 To cominavaids - 2 Step 1
                ' Codes 4 and 5 are both treated as localizers. Their name is column 11 alone, and
                ' column 10 is shown as the runway.
                If comnavaids(i1, 1) = 4 Or comnavaids(i1, 1) = 5 Then
                    If comnavaids(i1, 8) = ID.SelectedItem Then
                        lblName.Text = comnavaids(i1, 11)
                        lblELEV.Text = comnavaids(i1, 4)
                        lblRANGE.Text = comnavaids(i1, 6)
                        lblFREQ.Text = comnavaids(i1, 5) / 100
                        lblBEAR.Text = comnavaids(i1, 7)
                        lblRWY.Text = comnavaids(i1, 10)
                        ' The items are cleared, and ComboBox7.Text then shows the record's column
                        ' 9 value, the same column ComboBox7's handler compares against.
                        ComboBox7.Items.Clear()
                        ComboBox7.Text = comnavaids(i1, 9)
                        If comnavaids(i1, 2) < 0 Then
                            Label240.Text = -comnavaids(i1, 2)
                            Label244.Text = "S"
                        Else
                            Label240.Text = comnavaids(i1, 2)
                            Label244.Text = "N"
                        End If
                        If comnavaids(i1, 3) < 0 Then
                            Label242.Text = -comnavaids(i1, 3)
                            Label245.Text = "W"
                        Else
                            Label242.Text = comnavaids(i1, 3)
                            Label245.Text = "E"
                        End If
                    End If
                End If
            Next
        End If

        If ComboBox6.SelectedItem = "Glideslope" Then

            Dim i1 As Integer
            Dim y As Integer = 0
            Dim y2 As Integer
            Dim y3 As Integer

            For i1 = 0 To cominavaids - 2 Step 1
                If comnavaids(i1, 1) = 6 Then
                    If comnavaids(i1, 8) = ID.SelectedItem Then
                        lblName.Text = comnavaids(i1, 11)
                        lblELEV.Text = comnavaids(i1, 4)
                        lblRANGE.Text = comnavaids(i1, 6)
                        lblFREQ.Text = comnavaids(i1, 5) / 100
                        ' Column 7 of a glideslope packs two values, and this line keeps the part
                        ' below 1000 as the bearing. For example, 325123.45 gives
                        ' Truncate(325.12345) = 325, and 325123.45 - 325000 = 123.45.
                        lblBEAR.Text = comnavaids(i1, 7) - Truncate(comnavaids(i1, 7) / 1000) * 1000
                        lblRWY.Text = comnavaids(i1, 10)
                        ' The thousands part, rounded and divided by 100, is shown as the slope;
                        ' 325123.45 gives Round(325.12345) = 325, and 325 / 100 = 3.25.
                        lblSLOPE.Text = Round(comnavaids(i1, 7) / 1000) / 100
                        ComboBox7.Items.Clear()
                        ComboBox7.Text = comnavaids(i1, 9)
                        If comnavaids(i1, 2) < 0 Then
                            Label240.Text = -comnavaids(i1, 2)
                            Label244.Text = "S"
                        Else
                            Label240.Text = comnavaids(i1, 2)
                            Label244.Text = "N"
                        End If
                        If comnavaids(i1, 3) < 0 Then
                            Label242.Text = -comnavaids(i1, 3)
                            Label245.Text = "W"
                        Else
                            Label242.Text = comnavaids(i1, 3)
                            Label245.Text = "E"
                        End If
                    End If
                End If
            Next
        End If

        ' Fix rows have only latitude, longitude and identifier, so the identifier doubles as the
        ' name and the elevation, range and frequency labels are blanked. lblBEAR, lblRWY and
        ' lblSLOPE keep whatever they last showed.
        If ComboBox6.SelectedItem = "INTERSECTION or FIX" Then

            Dim i1 As Integer
            Dim y As Integer = 0
            Dim y2 As Integer
            Dim y3 As Integer

            For i1 = 0 To ifixes - 2 Step 1
                If fixes(i1, 3) = ID.SelectedItem Then
                    lblName.Text = fixes(i1, 3)
                    lblELEV.Text = ""
                    lblRANGE.Text = ""
                    lblFREQ.Text = ""
                    If fixes(i1, 1) < 0 Then
                        Label240.Text = -fixes(i1, 1)
                        Label244.Text = "S"
                    Else
                        Label240.Text = fixes(i1, 1)
                        Label244.Text = "N"
                    End If
                    If fixes(i1, 2) < 0 Then
                        Label242.Text = -fixes(i1, 2)
                        Label245.Text = "W"
                    Else
                        Label242.Text = fixes(i1, 2)
                        Label245.Text = "E"
                    End If
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the ID list with the identifiers of all type 4, 5 and 6 rows whose column 9 equals
    ''' the ComboBox7 selection. A localizer and a glideslope sharing an identifier are both added,
    ''' so the list can hold duplicates.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged

        ID.Items.Clear()

        Dim y As Integer = 0
        Dim y2 As Integer
        Dim y3 As Integer
        Dim i As Integer

        'LOC
        For i = 0 To cominavaids - 2 Step 1
            If (comnavaids(i, 1) = 4 Or comnavaids(i, 1) = 5 Or comnavaids(i, 1) = 6) And comnavaids(i, 9) = ComboBox7.SelectedItem Then
                ID.Items.Add(comnavaids(i, 8))
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Switches the navigation panel on or off and, when checked, reloads both data files. The file
    ''' counts are reset to 0 before each read. Rows are overwritten in place and are not cleared,
    ''' so only indices below the new counts are meaningful.
    ''' </summary>
    Private Sub CheckBox125_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkNAV.CheckedChanged

        Dim i As Integer
        Dim n As String
        Dim j As Integer
        Dim str() As String
        Dim itemArray() As Object
        Dim ImportFile As StreamReader


        Label294.Text = IIf(chkNAV.Checked = True, "ON", "")
        Label393.Visible = IIf(chkNAV.Checked = True, True, False)
        Label294.BackColor = IIf(chkNAV.Checked = True, Color.LightGray, Color.Black)

        If chkNAV.Checked = False Then Label298.Text = "NO INFORMATION"

        GroupBox33.Enabled = IIf(chkNAV.Checked = True, True, False)

        If chkNAV.Checked = True Then

            'first importing navigational database
            cominavaids = 0
            Dim ii As Integer = 0
            Try
                ' The navaid file is taken from appPath, like the fixes file below.
                Dim myfile As String = appPath + "\earth_nav.dat"
                ' Exiting here also skips the fixes import below, so a missing navaid file leaves
                ' the fixes array unloaded too.
                If Not IO.File.Exists(myfile) Then
                    MessageBox.Show(myfile & " does not exist. Please import navaid database or deactivate 'Navigational Aids' export. Read program manual for details.", "Navaid database missing")
                    Exit Sub
                End If
                ImportFile = File.OpenText(myfile)
                ' The header lines are consumed first. The second line's characters 14 to 32 are
                ' shown as the data cycle, and a shorter line throws inside the Try, which ends
                ' the whole navaid load before any rows are stored.
                ImportFile.ReadLine()
                n = ImportFile.ReadLine
                Label298.Text = "AIRAC INFORMATION - " & n.Substring(14, 19)
                ImportFile.ReadLine()
                n = ImportFile.ReadLine
                Do While n IsNot Nothing
                    ' Each raw line goes in column 0 first and is split in a second pass. A file
                    ' with more lines than the array holds throws, and the empty Catch then ends
                    ' the load silently.
                    comnavaids(cominavaids, 0) = n
                    n = ImportFile.ReadLine
                    cominavaids = cominavaids + 1
                Loop

                ImportFile.Close()
                For ii = 0 To cominavaids - 2 Step 1
                    ' Split is limited to 38 pieces, with the last piece holding the rest of the
                    ' line. Runs of spaces produce empty pieces, which each inner loop steps over,
                    ' so the first ten non-empty tokens fill columns 1 to 10 in order.
                    comtestarray = Split(comnavaids(ii, 0), " ", 38)
                    comnavaids(ii, 1) = comtestarray(0)
                    i = 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 2) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 3) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 4) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 5) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 6) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 7) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 8) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 9) = comtestarray(i)
                    i = i + 1
                    Do While (comtestarray(i) Is "")
                        i = i + 1
                    Loop
                    comnavaids(ii, 10) = comtestarray(i)
                    i = i + 1
                    comnavaids(ii, 11) = ""
                    ' Every remaining non-empty token is appended to column 11 with a leading
                    ' space, so multi-word names survive. A line with fewer than ten tokens
                    ' indexes past the array end and throws, which stops parsing of all later
                    ' rows.
                    Do While i < comtestarray.Length
                        If comtestarray(i) <> "" Then comnavaids(ii, 11) = comnavaids(ii, 11) & " " & comtestarray(i)
                        i = i + 1
                    Loop
                Next
            Catch ex As Exception

            End Try

            itemArray = New Object(26) {}
            'then importing fixes database
            ifixes = 0
            ii = 0
            Try
                Dim myfile As String = appPath + "\earth_fix.dat"
                If Not IO.File.Exists(myfile) Then
                    MessageBox.Show(myfile & " does not exist. Please import Fixed Points/Intersections database or deactivate 'Fixed Points/Intersections' import. Read program manual for details.", "Navaid database missing")
                    Exit Sub
                End If
                ' The fixes file is read the same way, after skipping 17 header lines.
                ImportFile = File.OpenText(myfile)
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                ImportFile.ReadLine()
                n = ImportFile.ReadLine

                Do While n IsNot Nothing
                    fixes(ifixes, 0) = n
                    n = ImportFile.ReadLine
                    ifixes = ifixes + 1
                Loop
                ImportFile.Close()

                For ii = 0 To ifixes - 2 Step 1
                    j = 0
                    ' Only the first three non-empty tokens are kept, as latitude, longitude and
                    ' identifier in columns 1 to 3. Those are the columns the fix lookup in
                    ' ID_SelectedIndexChanged reads.
                    itemArray = Split(fixes(ii, 0), " ", 24)
                    Do While (itemArray(j) Is "")
                        j = j + 1
                    Loop
                    fixes(ii, 1) = itemArray(j)
                    j = j + 1
                    Do While (itemArray(j) Is "")
                        j = j + 1
                    Loop
                    fixes(ii, 2) = itemArray(j)
                    j = j + 1
                    Do While (itemArray(j) Is "")
                        j = j + 1
                    Loop
                    fixes(ii, 3) = itemArray(j)
                Next
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Copies the displayed position into the degree and minute entry fields and switches to the
    ''' position tab. All four latitude and longitude labels must be non-empty first. Because the
    ''' labels hold unsigned values, the hemisphere letters are copied separately, into ComboBox4
    ''' and ComboBox5.
    ''' </summary>
    Private Sub Button133_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button133.Click
        If Label240.Text <> "" And Label242.Text <> "" And Label244.Text <> "" And Label245.Text <> "" Then
            Dim A As Single
            ComboBox4.Text = Label244.Text
            ComboBox5.Text = Label245.Text
            ' Setting this to "No" selects degrees plus decimal minutes, matching the split done
            ' below.
            cbxDECIMAL.Text = "No"
            A = CSng(Label240.Text)
            txtLATin.Text = Math.Truncate(A)
            ' The fractional degrees become minutes; for example, 47.5 gives 47 degrees and (47.5
            ' - 47) * 60 = 30 minutes. CSng throws if the label text is not numeric, and nothing
            ' here catches it.
            txtLAT1in.Text = (A - Math.Truncate(A)) * 60
            A = CSng(Label242.Text)
            txtLONGin.Text = Math.Truncate(A)
            txtLONG1in.Text = (A - Math.Truncate(A)) * 60

            'to GPS Tab
            TabControl1.SelectedTab = POSITION
            TabControl14.SelectedTab = TabPage50

        End If

    End Sub

    Private Sub Button129_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button129.Click
        Try
            If TextBox35.Text <> "" Then
                Dim freq As Integer
                ' The typed MHz is turned into BCD digits without the leading 1. For example,
                ' 113.70 becomes 11370, minus 10000 is 1370, and read as hex that is &H1370.
                ' Non-numeric text throws, and the Catch shows an error.
                freq = TextBox35.Text * 100
                freq = Math.Truncate(freq - 10000)
                nav1freqstdby.Value = Short.Parse(freq, System.Globalization.NumberStyles.AllowHexSpecifier)
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same TextBox35 conversion as Button129_Click, but writes the result to nav1freq
    ''' instead of nav1freqstdby.
    ''' </summary>
    Private Sub Button136_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button136.Click
        Try
            If TextBox35.Text <> "" Then
                Dim freq As Integer
                freq = TextBox35.Text * 100
                freq = Math.Truncate(freq - 10000)
                nav1freq.Value = Short.Parse(freq, System.Globalization.NumberStyles.AllowHexSpecifier)
            End If
        Catch ex As Exception
            MessageBox.Show("Invalid frequency", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Each of these buttons only sets radioswap.Value to a fixed number: 2 here, 1 for Button138
    ''' and 8 for Button140.
    ''' </summary>
    Private Sub Button135_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button135.Click

        radioswap.Value = 2

    End Sub

    Private Sub CheckBox125_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button138.Click

        radioswap.Value = 1

    End Sub



    Private Sub Button140_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button140.Click

        radioswap.Value = 8

    End Sub

End Class
