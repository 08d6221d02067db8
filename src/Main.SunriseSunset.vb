Imports FSUIPC
Imports System.IO
Imports System.Math
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pstart and pend bound the sample range used for reporting. They default to 0 and p.
    ''' </summary>
    Public pstart As Integer
    Public pend As Integer
    ''' <summary>
    ''' Shared working values for all four sunrise/sunset handlers. Each handler overwrites them in
    ''' full before using them.
    ''' </summary>
    Private lngHour, timeset, Sanomaly, Slong, Sra, sinDec, cosDec As Double
    Private zenith, cosH, eich, timesetT, UTCtimeset, Lquadrant, RAquadrant As Double

    ''' <summary>
    ''' Sunrise handler. It writes UTC hour and minute to the simulator, mirrors them in the two
    ''' spinners and selects the manual time option. The written hour is one more than the computed
    ''' UTC hour.
    ''' </summary>
    Private Sub Button200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button200.Click
        'Sunrise
        zenith = 1.5853407372281827  'convention for sunset/sunrise (90.8333 degrees in radians)

        'first calculate the day of the year
        'file has the "day" already calculated

        'convert longitude to hour value and calculate an approximate time
        lngHour = longitude.Value * 360.0 / 18446744073709551616.0 / 15
        ' Day of year plus a first guess of 06:00 local, in days. At day 172 and longitude 0 this
        ' gives 172.25. At longitude -90, lngHour is -6, so it gives 172.5.
        timeset = dayofyearN.Value + ((6 - lngHour) / 24)


        'calculate the Sun's mean anomaly
        Sanomaly = (0.9856 * timeset) - 3.289

        'calculate the Sun's true longitude
        Slong = Sanomaly + (1.916 * Sin(Sanomaly * PI / 180)) +
                (0.02 * Sin(2 * Sanomaly * PI / 180)) + 282.634

        'NOTE: L potentially needs to be adjusted into the range [0,360) by adding/subtracting 360
        If Slong > 360 Then Slong = Slong - 360 Else If Slong < 0 Then Slong = Slong + 360

        'calculate the Sun's right ascension
        Sra = (180 / PI) * Atan(0.91764 * Tan(Slong * PI / 180))

        'NOTE: RA potentially needs to be adjusted into the range [0,360) as well
        If Sra > 360 Then Sra = Sra - 360

        'right ascension value needs to be in the same quadrant as L
        Lquadrant = Int(Slong / 90) * 90
        ' Int floors rather than truncating, so a negative Atan result lands in the quadrant below
        ' zero. For example, -57.8 gives -90.
        RAquadrant = Int(Sra / 90) * 90
        ' Atan only returns -90..90 degrees, so this moves RA into L's quadrant. For L = 120, Atan
        ' gives -57.8, and -57.8 + (90 - (-90)) = 122.2.
        Sra = Sra + (Lquadrant - RAquadrant)
        '(L / 90) should be adjusted so that it's an integer before being multiplied by 90

        'adjust the RA value for hours
        Sra = Sra / 15


        'calculate the Sun's declination
        sinDec = 0.39782 * Sin(Slong * PI / 180)
        ' Declination itself is never needed, only its sine and cosine.
        cosDec = Cos(Math.Asin(sinDec))

        'calculate the Sun's local hour angle
        cosH = (Cos(zenith) - (sinDec * Sin((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))) /
               (cosDec * Cos((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))

        'finish calculating H and convert to hours
        If Not (cosH >= -1 And cosH <= 1) Then Exit Sub
        eich = 360 - (180 / PI) * Acos(cosH)
        ' Sunrise takes the hour angle as 360 minus Acos. With cosH = 0 that is 270 degrees, which
        ' is 18 hours. When cosH is outside [-1, 1], Acos returns NaN.
        eich = eich / 15

        'calculate local mean time of rise/set
        timesetT = eich + Sra - (0.06571 * timeset) - 6.622

        'adjust back to UTC time
        UTCtimeset = timesetT - lngHour

        'NOTE: Again, UT needs to be adjusted to be in the range [0,24)
        If UTCtimeset > 24 Then UTCtimeset = UTCtimeset - 24 Else If UTCtimeset < 0 Then UTCtimeset = UTCtimeset + 24
        UTCtimeset = Math.Round(UTCtimeset * 60) / 60
        If UTCtimeset >= 24 Then UTCtimeset = UTCtimeset - 24

        'insert in the flightsim
        fszuluhour.Value = Int(UTCtimeset) + 1
        ' Int(UTCtimeset) + 1 runs from 1 to 24 here, and 24 wraps to 0. For example, UTCtimeset
        ' 23.5 writes hour 0.
        If fszuluhour.Value = 24 Then
            fszuluhour.Value = fszuluhour.Value - 24
        End If
        ' The fraction of the hour is turned into minutes, and converting to Byte rounds. For
        ' example, 0.26 h gives 15.6, which is written as 16.
        fszuluminute.Value = (UTCtimeset - Int(UTCtimeset)) * 60

        'update the viewable times
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value

        'update manual button
        RadioButton25.Checked = True
    End Sub
    ''' <summary>
    ''' Sunset handler. It is the same chain with a first guess of 18:00 local and the unflipped
    ''' hour angle. The computed hour is written as is.
    ''' </summary>
    Private Sub Button202_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button202.Click
        'Sunset
        zenith = 1.5853407372281827  'convention for sunset/sunrise (90.8333 degrees in radians)

        'first calculate the day of the year
        'file has the "day" already calculated

        'convert longitude to hour value and calculate an approximate time
        lngHour = longitude.Value * 360.0 / 18446744073709551616.0 / 15
        ' The first guess is 18:00 local. At day 172 and longitude 0 this gives 172.75.
        timeset = dayofyearN.Value + ((18 - lngHour) / 24)


        'calculate the Sun's mean anomaly
        Sanomaly = (0.9856 * timeset) - 3.289

        'calculate the Sun's true longitude
        Slong = Sanomaly + (1.916 * Sin(Sanomaly * PI / 180)) +
                (0.02 * Sin(2 * Sanomaly * PI / 180)) + 282.634

        'NOTE: L potentially needs to be adjusted into the range [0,360) by adding/subtracting 360
        If Slong > 360 Then Slong = Slong - 360 Else If Slong < 0 Then Slong = Slong + 360

        'calculate the Sun's right ascension
        Sra = (180 / PI) * Atan(0.91764 * Tan(Slong * PI / 180))

        'NOTE: RA potentially needs to be adjusted into the range [0,360) as well
        If Sra > 360 Then Sra = Sra - 360

        'right ascension value needs to be in the same quadrant as L
        Lquadrant = Int(Slong / 90) * 90
        RAquadrant = Int(Sra / 90) * 90
        Sra = Sra + (Lquadrant - RAquadrant)
        '(L / 90) should be adjusted so that it's an integer before being multiplied by 90

        'adjust the RA value for hours
        Sra = Sra / 15


        'calculate the Sun's declination
        sinDec = 0.39782 * Sin(Slong * PI / 180)
        cosDec = Cos(Math.Asin(sinDec))

        'calculate the Sun's local hour angle
        cosH = (Cos(zenith) - (sinDec * Sin((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))) /
               (cosDec * Cos((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))

        'finish calculating H and convert to hours
        If Not (cosH >= -1 And cosH <= 1) Then Exit Sub
        eich = (180 / PI) * Acos(cosH)
        ' Sunset uses Acos directly. With cosH = 0 that is 90 degrees, which is 6 hours.
        eich = eich / 15

        'calculate local mean time of rise/set
        timesetT = eich + Sra - (0.06571 * timeset) - 6.622

        'adjust back to UTC time
        UTCtimeset = timesetT - lngHour

        'NOTE: Again, UT needs to be adjusted to be in the range [0,24)
        If UTCtimeset > 24 Then UTCtimeset = UTCtimeset - 24 Else If UTCtimeset < 0 Then UTCtimeset = UTCtimeset + 24
        UTCtimeset = Math.Round(UTCtimeset * 60) / 60
        If UTCtimeset >= 24 Then UTCtimeset = UTCtimeset - 24

        'insert in the flightsim
        fszuluhour.Value = Int(UTCtimeset)
        ' Unlike the other sunset button, the hour is written without the +1 offset.
        fszuluminute.Value = (UTCtimeset - Int(UTCtimeset)) * 60

        'update the viewable times
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value

        'update manual button
        RadioButton25.Checked = True
    End Sub
    ''' <summary>
    ''' Second sunrise handler. It is identical to the first except that the computed hour is
    ''' written without the +1 offset.
    ''' </summary>
    Private Sub Button201_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button201.Click
        'Sunrise
        zenith = 1.5853407372281827  'convention for sunset/sunrise (90.8333 degrees in radians)

        'first calculate the day of the year
        'file has the "day" already calculated

        'convert longitude to hour value and calculate an approximate time
        lngHour = longitude.Value * 360.0 / 18446744073709551616.0 / 15
        ' Same 06:00 local first guess as the other sunrise button.
        timeset = dayofyearN.Value + ((6 - lngHour) / 24)


        'calculate the Sun's mean anomaly
        Sanomaly = (0.9856 * timeset) - 3.289

        'calculate the Sun's true longitude
        Slong = Sanomaly + (1.916 * Sin(Sanomaly * PI / 180)) +
                (0.02 * Sin(2 * Sanomaly * PI / 180)) + 282.634

        'NOTE: L potentially needs to be adjusted into the range [0,360) by adding/subtracting 360
        If Slong > 360 Then Slong = Slong - 360 Else If Slong < 0 Then Slong = Slong + 360

        'calculate the Sun's right ascension
        Sra = (180 / PI) * Atan(0.91764 * Tan(Slong * PI / 180))

        'NOTE: RA potentially needs to be adjusted into the range [0,360) as well
        If Sra > 360 Then Sra = Sra - 360

        'right ascension value needs to be in the same quadrant as L
        Lquadrant = Int(Slong / 90) * 90
        RAquadrant = Int(Sra / 90) * 90
        Sra = Sra + (Lquadrant - RAquadrant)
        '(L / 90) should be adjusted so that it's an integer before being multiplied by 90

        'adjust the RA value for hours
        Sra = Sra / 15


        'calculate the Sun's declination
        sinDec = 0.39782 * Sin(Slong * PI / 180)
        cosDec = Cos(Math.Asin(sinDec))

        'calculate the Sun's local hour angle
        cosH = (Cos(zenith) - (sinDec * Sin((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))) /
               (cosDec * Cos((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))

        'finish calculating H and convert to hours
        If Not (cosH >= -1 And cosH <= 1) Then Exit Sub
        eich = 360 - (180 / PI) * Acos(cosH)
        ' Same sunrise flip: 360 minus the Acos angle, then converted to hours.
        eich = eich / 15

        'calculate local mean time of rise/set
        timesetT = eich + Sra - (0.06571 * timeset) - 6.622

        'adjust back to UTC time
        UTCtimeset = timesetT - lngHour

        'NOTE: Again, UT needs to be adjusted to be in the range [0,24)
        If UTCtimeset > 24 Then UTCtimeset = UTCtimeset - 24 Else If UTCtimeset < 0 Then UTCtimeset = UTCtimeset + 24
        UTCtimeset = Math.Round(UTCtimeset * 60) / 60
        If UTCtimeset >= 24 Then UTCtimeset = UTCtimeset - 24

        'insert in the flightsim
        fszuluhour.Value = Int(UTCtimeset)
        fszuluminute.Value = (UTCtimeset - Int(UTCtimeset)) * 60

        'update the viewable times
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value

        'update manual button
        RadioButton25.Checked = True
    End Sub
    ''' <summary>
    ''' Second sunset handler. It writes one more than the computed hour and wraps 24 to 0.
    ''' </summary>
    Private Sub Button203_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button203.Click
        'Sunset
        zenith = 1.5853407372281827  'convention for sunset/sunrise (90.8333 degrees in radians)

        'first calculate the day of the year
        'file has the "day" already calculated

        'convert longitude to hour value and calculate an approximate time
        lngHour = longitude.Value * 360.0 / 18446744073709551616.0 / 15
        timeset = dayofyearN.Value + ((18 - lngHour) / 24)


        'calculate the Sun's mean anomaly
        Sanomaly = (0.9856 * timeset) - 3.289

        'calculate the Sun's true longitude
        Slong = Sanomaly + (1.916 * Sin(Sanomaly * PI / 180)) +
                (0.02 * Sin(2 * Sanomaly * PI / 180)) + 282.634

        'NOTE: L potentially needs to be adjusted into the range [0,360) by adding/subtracting 360
        If Slong > 360 Then Slong = Slong - 360 Else If Slong < 0 Then Slong = Slong + 360

        'calculate the Sun's right ascension
        Sra = (180 / PI) * Atan(0.91764 * Tan(Slong * PI / 180))

        'NOTE: RA potentially needs to be adjusted into the range [0,360) as well
        If Sra > 360 Then Sra = Sra - 360

        'right ascension value needs to be in the same quadrant as L
        Lquadrant = Int(Slong / 90) * 90
        RAquadrant = Int(Sra / 90) * 90
        Sra = Sra + (Lquadrant - RAquadrant)
        '(L / 90) should be adjusted so that it's an integer before being multiplied by 90

        'adjust the RA value for hours
        Sra = Sra / 15


        'calculate the Sun's declination
        sinDec = 0.39782 * Sin(Slong * PI / 180)
        cosDec = Cos(Math.Asin(sinDec))

        'calculate the Sun's local hour angle
        cosH = (Cos(zenith) - (sinDec * Sin((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))) /
               (cosDec * Cos((latitude.Value * 90.0 / 42957189152768000.0 * PI / 180)))

        'finish calculating H and convert to hours
        If Not (cosH >= -1 And cosH <= 1) Then Exit Sub
        eich = (180 / PI) * Acos(cosH)
        eich = eich / 15

        'calculate local mean time of rise/set
        timesetT = eich + Sra - (0.06571 * timeset) - 6.622

        'adjust back to UTC time
        UTCtimeset = timesetT - lngHour

        'NOTE: Again, UT needs to be adjusted to be in the range [0,24)
        If UTCtimeset > 24 Then UTCtimeset = UTCtimeset - 24 Else If UTCtimeset < 0 Then UTCtimeset = UTCtimeset + 24
        UTCtimeset = Math.Round(UTCtimeset * 60) / 60
        If UTCtimeset >= 24 Then UTCtimeset = UTCtimeset - 24

        'insert in the flightsim
        fszuluhour.Value = Int(UTCtimeset) + 1
        ' The +1 hour can reach 24, so it is wrapped to 0 before it reaches the simulator.
        If fszuluhour.Value = 24 Then
            fszuluhour.Value = fszuluhour.Value - 24
        End If
        fszuluminute.Value = (UTCtimeset - Int(UTCtimeset)) * 60

        'update the viewable times
        NumericUpDown1.Value = fszuluhour.Value
        NumericUpDown2.Value = fszuluminute.Value

        'update manual button
        RadioButton25.Checked = True
    End Sub


    ''' <summary>
    ''' Each audio checkbox writes its bit and shows checked as gray text on black, unchecked as
    ''' white on gray.
    ''' </summary>
    Private Sub CheckBox134_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox134.CheckedChanged
        comaudio.Value(4) = IIf(CheckBox134.Checked = True, True, False)
        CheckBox134.ForeColor = IIf(CheckBox134.Checked = True, Color.Gray, Color.White)
        CheckBox134.BackColor = IIf(CheckBox134.Checked = True, Color.Black, Color.Gray)
    End Sub
    ''' <summary>
    ''' 135 and 136 set each other to the opposite state. After either one changes, exactly one of
    ''' the two stays checked.
    ''' </summary>
    Private Sub CheckBox135_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox135.CheckedChanged
        comaudio.Value(7) = IIf(CheckBox135.Checked = True, True, False)
        CheckBox135.ForeColor = IIf(CheckBox135.Checked = True, Color.Gray, Color.White)
        CheckBox135.BackColor = IIf(CheckBox135.Checked = True, Color.Black, Color.Gray)
        'set intercomm to single button
        CheckBox138.Checked = IIf(CheckBox135.Checked = True, True, False)
        ' Unchecking 135 checks 136, and 136's handler then sets 135 back to unchecked, which is
        ' no change. So the two events never loop.
        CheckBox136.Checked = IIf(CheckBox135.Checked = True, False, True)
    End Sub
    Private Sub CheckBox138_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox138.CheckedChanged
        CheckBox138.BackColor = IIf(CheckBox138.Checked = True, Color.Black, Color.Gray)
        CheckBox138.ForeColor = IIf(CheckBox138.Checked = True, Color.Gray, Color.White)
        ' While 135 is checked, 138 is forced back on and bit 5 is not written from it.
        ' Re-checking raises this event once more, with no further change.
        If CheckBox135.Checked Then
            CheckBox138.Checked = True
        Else
            comaudio.Value(5) = IIf(CheckBox138.Checked = True, True, False)
        End If
    End Sub
    Private Sub CheckBox136_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox136.CheckedChanged
        comaudio.Value(6) = IIf(CheckBox136.Checked = True, True, False)
        CheckBox136.ForeColor = IIf(CheckBox136.Checked = True, Color.Gray, Color.White)
        CheckBox136.BackColor = IIf(CheckBox136.Checked = True, Color.Black, Color.Gray)
        'set intercomm to dual button
        CheckBox137.Checked = IIf(CheckBox136.Checked = True, True, False)
        ' This mirrors 135's handler, so the pair stays mutually exclusive.
        CheckBox135.Checked = IIf(CheckBox136.Checked = True, False, True)
    End Sub
    Private Sub CheckBox137_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox137.CheckedChanged
        CheckBox137.BackColor = IIf(CheckBox137.Checked = True, Color.Black, Color.Gray)
        CheckBox137.ForeColor = IIf(CheckBox137.Checked = True, Color.Gray, Color.White)
        ' While 136 is checked, 137 is locked on. Bit 5 follows 137 only when 136 is off.
        If CheckBox136.Checked Then
            CheckBox137.Checked = True
        Else
            comaudio.Value(5) = IIf(CheckBox137.Checked = True, True, False)
        End If
    End Sub
    Private Sub CheckBox140_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox140.CheckedChanged
        comaudio.Value(3) = IIf(CheckBox140.Checked = True, True, False)
        CheckBox140.ForeColor = IIf(CheckBox140.Checked = True, Color.Gray, Color.White)
        CheckBox140.BackColor = IIf(CheckBox140.Checked = True, Color.Black, Color.Gray)
    End Sub
    Private Sub CheckBox139_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox139.CheckedChanged
        comaudio.Value(2) = IIf(CheckBox139.Checked = True, True, False)
        CheckBox139.ForeColor = IIf(CheckBox139.Checked = True, Color.Gray, Color.White)
        CheckBox139.BackColor = IIf(CheckBox139.Checked = True, Color.Black, Color.Gray)
    End Sub
    Private Sub CheckBox142_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox142.CheckedChanged
        comaudio.Value(1) = IIf(CheckBox142.Checked = True, True, False)
        CheckBox142.ForeColor = IIf(CheckBox142.Checked = True, Color.Gray, Color.White)
        CheckBox142.BackColor = IIf(CheckBox142.Checked = True, Color.Black, Color.Gray)
    End Sub
    Private Sub CheckBox141_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox141.CheckedChanged
        comaudio.Value(0) = IIf(CheckBox141.Checked = True, True, False)
        CheckBox141.ForeColor = IIf(CheckBox141.Checked = True, Color.Gray, Color.White)
        CheckBox141.BackColor = IIf(CheckBox141.Checked = True, Color.Black, Color.Gray)
    End Sub
    ''' <summary>
    ''' 143 only enables or disables the two combo boxes and their labels. No offset is written.
    ''' </summary>
    Private Sub CheckBox143_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox143.CheckedChanged
        ComboBox12.Enabled = IIf(CheckBox143.Checked = True, True, False)
        ComboBox13.Enabled = IIf(CheckBox143.Checked = True, True, False)
        Label408.Enabled = IIf(CheckBox143.Checked = True, True, False)
        Label407.Enabled = IIf(CheckBox143.Checked = True, True, False)
    End Sub

    Private Sub Button204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button204.Click
        Dim myStreamReader As IO.TextReader
        Dim filename As String
        Try
            OpenFileDialog1.Filter = "sit files (*.sit)|*.sit|All files (*.*)|*.*"
            OpenFileDialog1.Title = "Load a Situation File"
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                filename = OpenFileDialog1.FileName()
                myStreamReader = File.OpenText(filename)
                If Not filename Is Nothing Then
                    situationfilename = filename
                    ' situationfilename is set before any line is read, so it keeps the new name
                    ' even if a later read throws.
                    myStreamReader.ReadLine() : myStreamReader.ReadLine() : myStreamReader.ReadLine() : myStreamReader.ReadLine()
                    TextBox119.Text = myStreamReader.ReadLine()
                    myStreamReader.ReadLine()
                    TextBox118.Text = myStreamReader.ReadLine()
                    myStreamReader.ReadLine() : myStreamReader.ReadLine() : myStreamReader.ReadLine()
                    TextBox117.Text = myStreamReader.ReadLine()
                    myStreamReader.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("The file could not be read.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' This placeholder is the marker Button206 tests, so both strings must stay identical.
            TextBox119.Text = "** Select .SIT file **"
        End Try
    End Sub
    Private Sub Button205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button205.Click
        PictureBox28_Click(sender, e)

    End Sub
    Private Sub Button206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button206.Click
        ' Only a TextBox119 that differs from the placeholder counts as a chosen file.
        If TextBox119.Text <> "** Select .SIT file **" Then
            PictureBox29_Click(sender, e)
        Else
            MessageBox.Show("Please select a situation file (.SIT) to load.", "Choose .SIT file first.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' Turns the first contiguous run of checked phases into the sample range pstart..pend. Each
    ''' item's text must start with a number followed by a space; without a space, Substring throws.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        Dim i As Integer
        Dim st As String
        Dim firstflag As Boolean = False

        pstart = 0
        ' With no checked items the loop sets nothing, leaving 0..p, which is reported as global.
        pend = p

        For i = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemCheckState(i) = CheckState.Checked And firstflag = False Then
                firstflag = True
                st = CheckedListBox1.Items(i).ToString
                st = st.Substring(0, st.IndexOf(" "))
                ' The item's leading number times 1000 divided by loginterval gives the sample
                ' index. For example, "90 ..." with loginterval 250 gives 360. loginterval must be
                ' non-zero, or the Integer conversion throws.
                pstart = (CDbl(st) * 1000) / loginterval
                Label341.Text = pstart
                Label429.Text = "FLIGHT PHASES SELECTED FOR REPORTING"
                ' A checked item followed by an unchecked one ends the run at that next item's
                ' number, and the handler exits. Later checked runs are ignored.
                If i < CheckedListBox1.Items.Count - 1 Then
                    If CheckedListBox1.GetItemCheckState(i + 1) = CheckState.Unchecked Then
                        st = CheckedListBox1.Items(i + 1).ToString
                        st = st.Substring(0, st.IndexOf(" "))
                        pend = (CDbl(st) * 1000) / loginterval
                        firstflag = False
                        Label342.Text = pend
                        Exit Sub
                    End If
                End If
            ElseIf CheckedListBox1.GetItemCheckState(i) = CheckState.Checked And firstflag = True Then
                If i < CheckedListBox1.Items.Count - 1 Then
                    If CheckedListBox1.GetItemCheckState(i + 1) = CheckState.Unchecked Then
                        st = CheckedListBox1.Items(i + 1).ToString
                        st = st.Substring(0, st.IndexOf(" "))
                        pend = (CDbl(st) * 1000) / loginterval
                        firstflag = False
                        Label342.Text = pend
                        Exit Sub
                    End If
                Else
                    ' A run that reaches the last item ends at p.
                    pend = p
                    Label342.Text = pend
                End If
            End If
        Next
        ' If the first checked item's number is 0 and the run reaches the end, the label also
        ' reads global.
        If pstart = 0 And pend = p Then
            Label429.Text = "GLOBAL REPORTING"
        End If

    End Sub
End Class
