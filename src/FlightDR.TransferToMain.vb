' Moves a flight-data recording loaded in this form into the Main form's playback state when
' Button3 is clicked. Rows of fdrdatalog are copied into datalog in one of two ways: a chosen
' segment from pstart to pend, or all loadedP rows. During the copy, optional column overrides, an
' altitude offset, a height above terrain from the _ge globe and a fill of short runs of zero
' pitch are applied. Main then gets the start time and date text, the log duration and the
' playback slider range, plus the audio file, which is first cut to the same segment with ffmpeg
' when a segment is chosen. Finally this form's labels and fdrdatalog are cleared, so the first
' check in the handler refuses a repeat transfer until new data is loaded.
Imports System.Management
Imports System.IO
Imports System.Speech.Synthesis
Imports FSUIPC.FSUIPCConnection
Imports System.Runtime.InteropServices
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Fonts
Imports FC
Imports FC.GEPluginCtrls
Imports System.ComponentModel.ToolboxItemAttribute

Partial Public Class FlightDR
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Every conversion from samples to seconds below multiplies a row count by this interval
        ' and divides by 1000, so each row is 0.4 s and 1000 rows span 400 seconds.
        Main.loginterval = 400
        Dim test As Double
        Dim i, j As Integer
        Dim d, d2 As Single
        ' lblSTATUS is set back to this exact text at the end of a successful transfer, so a
        ' second click without loading a new file stops here.
        If lblSTATUS.Text = "No data available." Then
            MessageBox.Show("There is no CSV data file currently loaded. Load data first.", "No data loaded", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            ' Main is only asked about when it already holds data. Answering No leaves both forms
            ' untouched, because nothing has been changed yet.
            If Main.lblDATA.Text = "Data available." Then
                If MessageBox.Show("If you load a data file, the current loaded data will be lost. Continue?", "Load data?", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Try
                ' The progress label and bar are advanced only inside the terrain lookup further
                ' down, so with CheckBox5 checked they stay at 0% for the whole transfer.
                Label16.Visible = True
                Label16.Text = "0%"
                ProgressBar1.Visible = True
                ProgressBar1.Value = 0
                ' Main is put into a reading state before any copying. If anything below throws,
                ' the outer Catch shows an error but does not restore these labels, so Main keeps
                ' showing "Reading data...".
                Main.lbWARNINGS.Items.Clear()
                Main.lblDATA.Text = "Reading data..."
                Main.lblDATA.BackColor = Color.LightSalmon
                Main.lblDATA.ForeColor = Color.Black
                Main.lblKXXX.Text = "AIRPORT"
                Main.lblRUNWAY.Text = "RWY"
                'Initiate each cell in the array to equal nothing.
                For i = 0 To dltime
                    ' Every row up to dltime is blanked, not just the rows about to be filled, so
                    ' a shorter recording leaves no rows from the previous load behind.
                    For j = 0 To dlvars
                        datalog(i, j) = ""
                    Next
                Next

                'If the user selects to use field elevation as the absolute elevation of the aircraft, calculate it
                If CheckBox4.Checked = True Then
                    ' Column 5 is summed over rows 20 through 95 of the whole recording, not
                    ' counted from pstart, and divided by 75 on the last pass. d becomes that mean
                    ' minus the elevation typed in depElev, for example 1250 - 1000 = 250.
                    For i = 20 To 95 Step 1
                        d2 += fdrdatalog(i, 5)
                        If i = 95 Then
                            d2 /= 75
                        End If
                    Next
                    ' depElev.Text is converted implicitly for the subtraction, so a non-numeric
                    ' entry throws and ends in the outer Catch.
                    d = d2 - depElev.Text
                End If

                'This part of the program tries to extract the data from the fdrdatalog array to the datalog array.
                If CheckBox2.Checked = True And pstart <> -1 And pend <> -1 Then
                    'If the user has selected specific options - quick minutes, quick minutes, pitch angle rate or course correction
                    'then the data for each to be applied is copied
                    For i = 0 To pend - pstart Step 1
                        ' Segment row i comes from source row i + pstart, so datalog always starts
                        ' at row 0. For example, with pstart 500 and pend 800, source rows 500 to
                        ' 800 become rows 0 to 300.
                        For j = 0 To dlvars Step 1
                            datalog(i, j) = fdrdatalog(i + pstart, j)
                        Next
                        ' The optional overrides below run after the bulk copy, so they replace
                        ' the copied values: course from column 37, column 1 from column 3, and
                        ' the two stall fields from the text boxes as typed.
                        If chkCourse.Checked = True Then
                            datalog(i, 9) = fdrdatalog(i + pstart, 37)
                        End If
                        If chkGS.Checked = True Then
                            datalog(i, 1) = fdrdatalog(i + pstart, 3)
                        End If
                        If CheckBox1.Checked = True Then
                            datalog(i, 22) = cleanStall.Text
                        End If
                        If CheckBox3.Checked = True Then
                            datalog(i, 21) = dirtyStall.Text
                        End If
                        ' Altitude is lowered by d so that the early-flight mean lands on the
                        ' entered elevation. The empty check matters because subtracting from an
                        ' empty string would throw outside any inner Try.
                        If CheckBox4.Checked = True Then
                            If fdrdatalog(i, 5) <> "" Then
                                datalog(i, 5) = fdrdatalog(i + pstart, 5) - d
                            End If
                        End If
                        ' With CheckBox5 checked, column 6 is the unshifted source altitude minus
                        ' the fixed elevation typed in depElev2, not the d-adjusted column 5.
                        If CheckBox5.Checked = True Then
                            If fdrdatalog(i, 6) <> "" Then
                                datalog(i, 6) = fdrdatalog(i + pstart, 5) - depElev2.Text
                            End If
                        Else
                            ' Any failure in this row's lookup or conversion is swallowed, so
                            ' column 6 keeps the value copied from the source and the loop moves
                            ' on to the next row.
                            Try
                                ' The terrain height comes from the _ge globe at the coordinates
                                ' in columns 15 and 16. A comma decimal separator is turned into a
                                ' dot before the values are passed on.
                                test = _ge.getglobe.getGroundAltitude(fdrdatalog(i + pstart, 15).ToString.Replace(",", "."), fdrdatalog(i + pstart, 16).ToString.Replace(",", "."))
                                ' The globe value is treated as metres and divided by 0.3048 to
                                ' get feet. For example, 300 m gives about 984.25 ft, which
                                ' Convert.ToInt16 rounds to 984 before it is subtracted, so column
                                ' 6 holds height above terrain.
                                test /= 0.3048
                                datalog(i, 6) = fdrdatalog(i + pstart, 5) - Convert.ToInt16(test)
                                ' Progress is the share of segment rows done; at i = 150 of a
                                ' 300-row segment it shows 50%.
                                Label16.Text = (i / (pend - pstart) * 100).ToString("f0") + "%"
                                ProgressBar1.Value = Convert.ToInt16(i / (pend - pstart) * 100)
                                ' When the aircraft would sit below terrain, CheckBox6 sets column
                                ' 5 to the terrain height in feet. Column 6 keeps its negative
                                ' value.
                                If CheckBox6.Checked = True Then
                                    If datalog(i, 6) < 0 Then
                                        datalog(i, 5) = Convert.ToInt16(test)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        If fdrdatalog(i + pstart, 37) <> "" And fdrdatalog(i + pstart, 9) <> "" Then
                            ' The deviation is wrapped across north. Example: 37 = 10 and 9 = 350
                            ' give 10 + 10 = 20, and 37 = 350 and 9 = 10 give -(10 + 10) = -20,
                            ' the same sign as the unwrapped case, where 90 against 100 gives -10.
                            If fdrdatalog(i + pstart, 37) - fdrdatalog(i + pstart, 9) < -90 Then
                                'TheoreticalGPSbrg = TotalCMcorrection360 + (360 - GPScourse)
                                datalog(i, 11) = fdrdatalog(i + pstart, 37) + (360 - fdrdatalog(i + pstart, 9))
                            ElseIf fdrdatalog(i + pstart, 37) - fdrdatalog(i + pstart, 9) > 90 Then
                                'TheoreticalGPSbrg = -((360 - TotalCMcorrection360) + GPScourse)
                                datalog(i, 11) = -((360 - fdrdatalog(i + pstart, 37)) + fdrdatalog(i + pstart, 9))
                            Else
                                'TheoreticalGPSbrg = TotalCMcorrection360 - GPScourse
                                datalog(i, 11) = fdrdatalog(i + pstart, 37) - fdrdatalog(i + pstart, 9)
                            End If
                        End If
                    Next

                    'This following section ensures that the pitch is corrected.
                    If CheckBox7.Checked = True Then
                        ' c counts the current run of zero pitch samples and cons marks whether
                        ' this row extends that run. Both start fresh for the segment rows.
                        Dim c = 0
                        Dim cons = False
                        'Start with pitch angle
                        For i = 0 To pend - pstart Step 1
                            ' This is the same zero-run fill as the full-data branch, on the
                            ' segment's rows, which start at row 0.
                            If datalog(i, 3) = 0 Then
                                c += 1
                                cons = True
                            Else
                                cons = False
                            End If
                            If cons = False Then
                                If c <= 9 And c < i Then
                                    ' Each case copies the sample at i - c - 1 into rows i - c
                                    ' through i - 1. For example, with c = 3 at i = 20, rows 17 to
                                    ' 19 take the value of row 16.
                                    Select Case c
                                        Case 9
                                            datalog(i - 9, 3) = datalog(i - 10, 3)
                                            datalog(i - 8, 3) = datalog(i - 10, 3)
                                            datalog(i - 7, 3) = datalog(i - 10, 3)
                                            datalog(i - 6, 3) = datalog(i - 10, 3)
                                            datalog(i - 5, 3) = datalog(i - 10, 3)
                                            datalog(i - 4, 3) = datalog(i - 10, 3)
                                            datalog(i - 3, 3) = datalog(i - 10, 3)
                                            datalog(i - 2, 3) = datalog(i - 10, 3)
                                            datalog(i - 1, 3) = datalog(i - 10, 3)
                                        Case 8
                                            datalog(i - 8, 3) = datalog(i - 9, 3)
                                            datalog(i - 7, 3) = datalog(i - 9, 3)
                                            datalog(i - 6, 3) = datalog(i - 9, 3)
                                            datalog(i - 5, 3) = datalog(i - 9, 3)
                                            datalog(i - 4, 3) = datalog(i - 9, 3)
                                            datalog(i - 3, 3) = datalog(i - 9, 3)
                                            datalog(i - 2, 3) = datalog(i - 9, 3)
                                            datalog(i - 1, 3) = datalog(i - 9, 3)
                                        Case 7
                                            datalog(i - 7, 3) = datalog(i - 8, 3)
                                            datalog(i - 6, 3) = datalog(i - 8, 3)
                                            datalog(i - 5, 3) = datalog(i - 8, 3)
                                            datalog(i - 4, 3) = datalog(i - 8, 3)
                                            datalog(i - 3, 3) = datalog(i - 8, 3)
                                            datalog(i - 2, 3) = datalog(i - 8, 3)
                                            datalog(i - 1, 3) = datalog(i - 8, 3)
                                        Case 6
                                            datalog(i - 6, 3) = datalog(i - 7, 3)
                                            datalog(i - 5, 3) = datalog(i - 7, 3)
                                            datalog(i - 4, 3) = datalog(i - 7, 3)
                                            datalog(i - 3, 3) = datalog(i - 7, 3)
                                            datalog(i - 2, 3) = datalog(i - 7, 3)
                                            datalog(i - 1, 3) = datalog(i - 7, 3)
                                        Case 5
                                            datalog(i - 5, 3) = datalog(i - 6, 3)
                                            datalog(i - 4, 3) = datalog(i - 6, 3)
                                            datalog(i - 3, 3) = datalog(i - 6, 3)
                                            datalog(i - 2, 3) = datalog(i - 6, 3)
                                            datalog(i - 1, 3) = datalog(i - 6, 3)
                                        Case 4
                                            datalog(i - 4, 3) = datalog(i - 5, 3)
                                            datalog(i - 3, 3) = datalog(i - 5, 3)
                                            datalog(i - 2, 3) = datalog(i - 5, 3)
                                            datalog(i - 1, 3) = datalog(i - 5, 3)
                                        Case 3
                                            datalog(i - 3, 3) = datalog(i - 4, 3)
                                            datalog(i - 2, 3) = datalog(i - 4, 3)
                                            datalog(i - 1, 3) = datalog(i - 4, 3)
                                        Case 2
                                            datalog(i - 2, 3) = datalog(i - 3, 3)
                                            datalog(i - 1, 3) = datalog(i - 3, 3)
                                    End Select
                                    c = 0
                                Else
                                    c = 0
                                End If
                            End If
                        Next
                        ' The earlier chkGS copy put column 3 into column 1 before the zero-run
                        ' fill, so column 1 is copied again here to pick up the filled pitch
                        ' values.
                        If chkGS.Checked = True Then
                            For i = 0 To pend - pstart Step 1
                                datalog(i, 1) = datalog(i, 3)
                            Next
                        End If
                    End If

                    ' p drives the playback range and log time below. loadedP is set to the same
                    ' value, and the full-data branch takes its row count from loadedP.
                    p = pend - pstart
                    loadedP = p
                    ' Label2 is read as HH:mm:ss at fixed positions 0, 3 and 6. Any other layout
                    ' fails the conversion and the outer Catch reports a read error.
                    Main.hours = Convert.ToInt16(Label2.Text.Substring(0, 2))
                    Main.minutes = Convert.ToInt16(Label2.Text.Substring(3, 2))
                    Main.seconds = Convert.ToInt16(Label2.Text.Substring(6, 2))
                    Main.Label379.Text = Main.hours.ToString("d2") + ":" + Main.minutes.ToString("d2") + ":" + Main.seconds.ToString("d2")
                    ' The offset of the segment start, pstart samples, is split into hours,
                    ' minutes and seconds. For example, pstart 1000 gives 400 s, which the middle
                    ' branch turns into 6 min 40 s.
                    If Fix(pstart * Main.loginterval / 1000) < 60 Then
                        tothours = 0
                        totminutes = 0
                        totseconds = Fix(pstart * Main.loginterval / 1000)
                    ElseIf Fix(pstart * Main.loginterval / 1000) < 60 * 60 Then
                        tothours = 0
                        totminutes = Fix(pstart * Main.loginterval / 1000 / 60)
                        totseconds = Fix(pstart * Main.loginterval / 1000) - Fix(pstart * Main.loginterval / 1000 / 60) * 60
                    Else
                        tothours = Fix(pstart * Main.loginterval / 1000 / 3600)
                        totminutes = Fix(pstart * Main.loginterval / 1000 / 60) - Fix(pstart * Main.loginterval / 1000 / 3600) * 60
                        totseconds = Fix(pstart * Main.loginterval / 1000) - Fix(pstart * Main.loginterval / 1000 / 60) * 60
                    End If
                    ' The offset is added to this form's own hours, minutes and seconds fields. In
                    ' the hours sum, this form's hours cancel out, leaving the offset hours plus
                    ' the two-digit hour read 16 characters from the end of txtDATE.
                    addseconds = totseconds + seconds
                    addminutes = totminutes + minutes
                    addhours = tothours + hours + (Convert.ToInt16(txtDATE.Text.Substring(txtDATE.Text.Length - 16, 2)) - hours)
                    ' One carry for each part is enough, because both terms are at most 59. For
                    ' example, 40 s + 40 s = 80 s becomes 20 s and one extra minute. Hours past 23
                    ' wrap without changing the date part.
                    If addseconds > 59 Then
                        addseconds = addseconds - 60
                        addminutes = addminutes + 1
                    End If
                    If addminutes > 59 Then
                        addminutes = addminutes - 60
                        addhours = addhours + 1
                    End If
                    If addhours > 23 Then
                        addhours = addhours - 24
                    End If
                    ' uucl is the new HH:mm clock text, for example 14:46, which goes into the
                    ' date string below.
                    Dim uucl As Object = addhours.ToString("d2") + ":" + addminutes.ToString("d2")
                    Main.txtDATE.Text = ""
                    ' The rebuilt date keeps its length. The first 8 characters become the
                    ' Label379 time, the 5 characters starting 16 from the end become uucl, and
                    ' outt keeps the last 11 characters.
                    Dim outt As Object = txtDATE.Text.Substring(txtDATE.Text.Length - 11, 11)
                    Dim tm As Object = Main.Label379.Text + txtDATE.Text.Substring(8, txtDATE.Text.Length - 8)
                    Main.txtDATE.Text = tm.remove(tm.length - 16, 16) & uucl & outt
                Else
                    'If the data is not analysed, and the user clicks on Read data, a loop is completed for all data
                    p = loadedP
                    ' Without a chosen segment the rows are copied one to one, using the count
                    ' kept in loadedP. The overrides below match the segment branch but index the
                    ' source by i directly.
                    For i = 0 To p - 1 Step 1
                        For j = 0 To dlvars Step 1
                            datalog(i, j) = fdrdatalog(i, j)
                        Next
                        If chkCourse.Checked = True Then
                            datalog(i, 9) = fdrdatalog(i, 37)
                        End If
                        If chkGS.Checked = True Then
                            datalog(i, 1) = fdrdatalog(i, 3)
                        End If
                        If CheckBox1.Checked = True Then
                            datalog(i, 22) = cleanStall.Text
                        End If
                        If CheckBox3.Checked = True Then
                            datalog(i, 21) = dirtyStall.Text
                        End If
                        If CheckBox4.Checked = True Then
                            If fdrdatalog(i, 5) <> "" Then
                                datalog(i, 5) = fdrdatalog(i, 5) - d
                            End If
                        End If
                        If CheckBox5.Checked = True Then
                            If fdrdatalog(i, 6) <> "" Then
                                datalog(i, 6) = fdrdatalog(i, 5) - depElev2.Text
                            End If
                        Else
                            Try
                                ' This is the same terrain lookup as in the segment branch, with
                                ' progress measured against p; a row that fails is skipped
                                ' silently.
                                test = _ge.getglobe.getGroundAltitude(fdrdatalog(i, 15).ToString.Replace(",", "."), fdrdatalog(i, 16).ToString.Replace(",", "."))
                                test /= 0.3048
                                datalog(i, 6) = fdrdatalog(i, 5) - Convert.ToInt16(test)
                                Label16.Text = (i / p * 100).ToString("f0") + "%"
                                ProgressBar1.Value = Convert.ToInt16(i / p * 100)
                                If CheckBox6.Checked = True Then
                                    If datalog(i, 6) < 0 Then
                                        datalog(i, 5) = Convert.ToInt16(test)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If

                        If fdrdatalog(i, 37) <> "" And fdrdatalog(i, 9) <> "" Then
                            If fdrdatalog(i, 37) - fdrdatalog(i, 9) < -90 Then
                                'TheoreticalGPSbrg = TotalCMcorrection360 + (360 - GPScourse)
                                datalog(i, 11) = fdrdatalog(i, 37) + (360 - fdrdatalog(i, 9))
                            ElseIf fdrdatalog(i, 37) - fdrdatalog(i, 9) > 90 Then
                                'TheoreticalGPSbrg = -((360 - TotalCMcorrection360) + GPScourse)
                                datalog(i, 11) = -((360 - fdrdatalog(i, 37)) + fdrdatalog(i, 9))
                            Else
                                'TheoreticalGPSbrg = TotalCMcorrection360 - GPScourse
                                datalog(i, 11) = fdrdatalog(i, 37) - fdrdatalog(i, 9)
                            End If
                        End If
                    Next

                    'This following section ensures that the pitch is corrected.
                    If CheckBox7.Checked = True Then
                        Dim c = 0
                        Dim cons = False
                        'Start with pitch angle
                        For i = 0 To p - 1 Step 1
                            ' Runs of 2 to 9 consecutive zero pitch samples are overwritten with
                            ' the last value before the run, once a non-zero sample ends the run.
                            ' A single zero, a run of 10 or more, and a run still open at the last
                            ' row are left as they are. Example: rows 5 and 6 are zero and row 7
                            ' is not, so at i = 7 c is 2 and rows 5 and 6 take the value of row 4.
                            ' A run that starts at row 0 has no value before it and is left as it is.
                            If datalog(i, 3) = 0 Then
                                c += 1
                                cons = True
                            Else
                                cons = False
                            End If
                            If cons = False Then
                                If c <= 9 And c < i Then
                                    Select Case c
                                        Case 9
                                            datalog(i - 9, 3) = datalog(i - 10, 3)
                                            datalog(i - 8, 3) = datalog(i - 10, 3)
                                            datalog(i - 7, 3) = datalog(i - 10, 3)
                                            datalog(i - 6, 3) = datalog(i - 10, 3)
                                            datalog(i - 5, 3) = datalog(i - 10, 3)
                                            datalog(i - 4, 3) = datalog(i - 10, 3)
                                            datalog(i - 3, 3) = datalog(i - 10, 3)
                                            datalog(i - 2, 3) = datalog(i - 10, 3)
                                            datalog(i - 1, 3) = datalog(i - 10, 3)
                                        Case 8
                                            datalog(i - 8, 3) = datalog(i - 9, 3)
                                            datalog(i - 7, 3) = datalog(i - 9, 3)
                                            datalog(i - 6, 3) = datalog(i - 9, 3)
                                            datalog(i - 5, 3) = datalog(i - 9, 3)
                                            datalog(i - 4, 3) = datalog(i - 9, 3)
                                            datalog(i - 3, 3) = datalog(i - 9, 3)
                                            datalog(i - 2, 3) = datalog(i - 9, 3)
                                            datalog(i - 1, 3) = datalog(i - 9, 3)
                                        Case 7
                                            datalog(i - 7, 3) = datalog(i - 8, 3)
                                            datalog(i - 6, 3) = datalog(i - 8, 3)
                                            datalog(i - 5, 3) = datalog(i - 8, 3)
                                            datalog(i - 4, 3) = datalog(i - 8, 3)
                                            datalog(i - 3, 3) = datalog(i - 8, 3)
                                            datalog(i - 2, 3) = datalog(i - 8, 3)
                                            datalog(i - 1, 3) = datalog(i - 8, 3)
                                        Case 6
                                            datalog(i - 6, 3) = datalog(i - 7, 3)
                                            datalog(i - 5, 3) = datalog(i - 7, 3)
                                            datalog(i - 4, 3) = datalog(i - 7, 3)
                                            datalog(i - 3, 3) = datalog(i - 7, 3)
                                            datalog(i - 2, 3) = datalog(i - 7, 3)
                                            datalog(i - 1, 3) = datalog(i - 7, 3)
                                        Case 5
                                            datalog(i - 5, 3) = datalog(i - 6, 3)
                                            datalog(i - 4, 3) = datalog(i - 6, 3)
                                            datalog(i - 3, 3) = datalog(i - 6, 3)
                                            datalog(i - 2, 3) = datalog(i - 6, 3)
                                            datalog(i - 1, 3) = datalog(i - 6, 3)
                                        Case 4
                                            datalog(i - 4, 3) = datalog(i - 5, 3)
                                            datalog(i - 3, 3) = datalog(i - 5, 3)
                                            datalog(i - 2, 3) = datalog(i - 5, 3)
                                            datalog(i - 1, 3) = datalog(i - 5, 3)
                                        Case 3
                                            datalog(i - 3, 3) = datalog(i - 4, 3)
                                            datalog(i - 2, 3) = datalog(i - 4, 3)
                                            datalog(i - 1, 3) = datalog(i - 4, 3)
                                        Case 2
                                            datalog(i - 2, 3) = datalog(i - 3, 3)
                                            datalog(i - 1, 3) = datalog(i - 3, 3)
                                    End Select
                                    c = 0
                                Else
                                    c = 0
                                End If
                            End If
                        Next
                        ' This is the same recopy of corrected pitch into column 1 as in the
                        ' segment branch, over all p rows.
                        If chkGS.Checked = True Then
                            For i = 0 To p - 1 Step 1
                                datalog(i, 1) = datalog(i, 3)
                            Next
                        End If
                    End If

                    ' The full recording passes its own start time and date text to Main
                    ' unchanged, since no segment offset applies.
                    Main.Label379.Text = hours.ToString("d2") + ":" + minutes.ToString("d2") + ":" + seconds.ToString("d2")
                    Main.hours = hours
                    Main.minutes = minutes
                    Main.seconds = seconds
                    Main.txtDATE.Text = txtDATE.Text
                End If

                i = 0
                j = 0

                'Copy array of warnings to main variables
                Main.txtDATANAME.Text = txtDATANAME.Text
                ' Warnings gathered while this form loaded the file are appended to Main's list,
                ' which was cleared at the start of the transfer.
                For i = 0 To lbWARNINGS.Items.Count - 1 Step 1
                    Main.lbWARNINGS.Items.Add(lbWARNINGS.Items(i))
                Next
                ' Main shows the ready state only once every copy above has finished; an exception
                ' earlier skips this.
                Main.lblDATA.Text = "Data available."
                Main.lblDATA.BackColor = Color.LightGreen
                Main.lblDATA.ForeColor = Color.Blue
                If CheckBox2.Checked = True And pstart <> -1 And pend <> -1 Then
                    ' The segment duration, pend - pstart samples, is shown in the largest unit
                    ' that fits. For example, 2000 samples are 800 s, shown as "13 min 20 sec".
                    ' The tot fields are overwritten with this duration, replacing the start
                    ' offset stored earlier.
                    If Fix((pend - pstart) * Main.loginterval / 1000) < 60 Then
                        Main.lbllogtime.Text = Fix(p * Main.loginterval / 1000) & " seconds"
                        tothours = 0
                        totminutes = 0
                        totseconds = Fix((pend - pstart) * Main.loginterval / 1000)
                    ElseIf Fix((pend - pstart) * Main.loginterval / 1000) < 60 * 60 Then
                        Main.lbllogtime.Text = Fix((pend - pstart) * Main.loginterval / 1000 / 60) & " min " & Fix((pend - pstart) * Main.loginterval / 1000) - Fix((pend - pstart) * Main.loginterval / 1000 / 60) * 60 & " sec"
                        tothours = 0
                        totminutes = Fix((pend - pstart) * Main.loginterval / 1000 / 60)
                        totseconds = Fix((pend - pstart) * Main.loginterval / 1000) - Fix((pend - pstart) * Main.loginterval / 1000 / 60) * 60
                    Else
                        Main.lbllogtime.Text = Fix((pend - pstart) * Main.loginterval / 1000 / 3600) & " hr " & Fix((pend - pstart) * Main.loginterval / 1000 / 60) - Fix((pend - pstart) * Main.loginterval / 1000 / 3600) * 60 & " min " & Fix((pend - pstart) * Main.loginterval / 1000) - Fix((pend - pstart) * Main.loginterval / 1000 / 60) * 60 & " sec"
                        tothours = Fix((pend - pstart) * Main.loginterval / 1000 / 3600)
                        totminutes = Fix((pend - pstart) * Main.loginterval / 1000 / 60) - Fix((pend - pstart) * Main.loginterval / 1000 / 3600) * 60
                        totseconds = Fix((pend - pstart) * Main.loginterval / 1000) - Fix((pend - pstart) * Main.loginterval / 1000 / 60) * 60
                    End If
                Else
                    ' For the full recording, the duration text this form already shows is reused.
                    Main.lbllogtime.Text = lbllogtime.Text
                End If
                Main.playback.Enabled = True
                Main.playbackTime.Text = "000 seconds"
                ' The slider counts whole seconds of the transferred data; for example, 750 rows
                ' at 400 ms give a maximum of 300.
                Main.playbackSlide.Maximum = Fix(p * Main.loginterval / 1000)
                ' This form is hidden and Main switches to the recorder tab before the audio and
                ' cleanup steps, which still run afterwards.
                Me.Hide()
                Main.TabControl1.SelectedTab = Main.DATA_RECORDER
                Timer1.Enabled = False
                AxWindowsMediaPlayer1.Ctlcontrols.stop()


                If lblAUDIO.Text = "AUDIO available." Then
                    If CheckBox2.Checked = True And pstart <> -1 And pend <> -1 Then
                        ' The cut audio file is named after the source, with "_001.mp3" in place
                        ' of its last four characters. A cut left from an earlier transfer is
                        ' deleted first.
                        If My.Computer.FileSystem.FileExists(Path.GetFullPath(audiofile.Substring(0, audiofile.Length - 4) + "_001.mp3")) Then
                            My.Computer.FileSystem.DeleteFile(Path.GetFullPath(audiofile.Substring(0, audiofile.Length - 4) + "_001.mp3"))
                        End If
                        Dim filePath As String = GetShortPathName(appPath, DirectoryPathLength.WindowsXP) & "\ffmpeg.exe"
                        ' ffmpeg is run from appPath and copies the mp3 stream without
                        ' re-encoding. The cut starts at pstart * 0.4 s (-ss) and lasts (pend -
                        ' pstart) * 0.4 s (-t); the literal 400 matches the interval set at the
                        ' top. The input is the audio name with its last three characters replaced
                        ' by "mp3".
                        Dim arguments As String = " -i """ & GetShortPathName(Path.GetDirectoryName(audiofile), DirectoryPathLength.WindowsXP) & "\" & Path.GetFileName(audiofile).Substring(0, Path.GetFileName(audiofile).Length - 3) & "mp3"" -acodec copy -t " & Fix((pend - pstart) * 400 / 1000) & " -ss " & Fix(pstart * 400 / 1000) & " -y """ & GetShortPathName(Path.GetDirectoryName(audiofile), DirectoryPathLength.WindowsXP) & "\" & Path.GetFileName(audiofile).Substring(0, Path.GetFileName(audiofile).Length - 4) & "_001.mp3"""
                        System.Diagnostics.Process.Start(filePath, arguments)
                        ' audiofile now names the cut file, so Main's player below is given the
                        ' segment audio rather than the whole recording.
                        audiofile = audiofile.Substring(0, audiofile.Length - 4) + "_001.mp3"
                    Else
                        'nothing to do here
                    End If
                    ' Main's player is loaded with audiofile but stopped right away, so playback
                    ' waits for the user. CheckBox129 is enabled and checked only on this path.
                    Main.lblAUDIO.Text = "AUDIO available."
                    Main.lblAUDIO.BackColor = Color.LightGreen
                    Main.lblAUDIO.ForeColor = Color.Blue
                    Main.AxWindowsMediaPlayer1.Visible = True
                    Main.AxWindowsMediaPlayer1.URL = audiofile
                    Main.AxWindowsMediaPlayer1.Ctlcontrols.stop()
                    Main.CheckBox129.Enabled = True
                    Main.CheckBox129.Checked = True
                Else
                    ' Without audio, CheckBox129 is disabled and unchecked, so it cannot be turned
                    ' on while Main has no audio file.
                    Main.lblAUDIO.Text = "No AUDIO available"
                    Main.lblAUDIO.BackColor = Color.DarkSalmon
                    Main.lblAUDIO.ForeColor = Color.Black
                    Main.CheckBox129.Enabled = False
                    Main.CheckBox129.Checked = False
                End If
                Timer1.Enabled = False
                AxWindowsMediaPlayer1.Ctlcontrols.stop()
                Label14.Visible = True

                ' This form is reset to its empty state. Setting lblSTATUS back to "No data
                ' available." is what blocks a repeat transfer at the top of the handler.
                txtDATANAME.Text = ""
                txtDATE.Text = ""
                lbWARNINGS.Items.Clear()
                Label6.Text = "--- NM"
                lbllogtime.Text = "--- seconds"
                lblAUDIO.Text = "No AUDIO available"
                lblAUDIO.BackColor = Color.DarkSalmon
                lblAUDIO.ForeColor = Color.Black
                lblSTATUS.Text = "No data available."
                lblSTATUS.BackColor = Color.DarkSalmon
                lblSTATUS.ForeColor = Color.Black
                playbackSlide.Value = 0
                playbackTime.Text = "0 seconds"
                Label2.Text = "HH:mm:ss"
                Label3.Text = "HH:mm:ss"
                Label18.Text = "HH:mm:ss"

                i = 0
                j = 0
                ' The source table is cleared over dlvars + 12 columns, more than the range copied
                ' into datalog, so the next load starts from empty cells.
                For i = 0 To dltime Step 1
                    For j = 0 To dlvars + 12 Step 1
                        fdrdatalog(i, j) = ""
                    Next
                Next
            Catch ex As Exception
                ' Any exception not caught by the per-row terrain Try ends here, after whatever
                ' part of Main and datalog was already updated. In that case the reset of this
                ' form's fields and fdrdatalog above does not happen, so the same data can be
                ' transferred again.
                MessageBox.Show("The file could not be read.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        End If

    End Sub

End Class
