' Drives a start-position dialog on the main form: three tab controls are owner-drawn with black
' headers and gold or white captions, and the rest places an aircraft at a runway or a gate.
' Choosing an airport code fills the runway and gate lists from the in-memory runways, gates and
' airports tables. Choosing a runway copies its elevation, heading and column-8 value into labels,
' and clicking a position picture records a preset name and a preset altitude in other labels. OK
' then reads those labels and the matching table rows, turns decimal coordinates into degree and
' minute fields, sets heading, altitude, distance mode and ground flags, and switches tabs. The
' labels are shared state, so the useful order is airport, then runway or gate, then preset, then
' OK.
Option Strict Off
Option Explicit On

Imports System.Net.Sockets
Imports System
Imports System.Threading.Thread
Imports System.Management
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports System.Drawing.SystemBrushes
Imports System.Drawing.SystemIcons
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints each tab header of TabControl7 itself: the selected tab gets a gold caption and the
    ''' others white, all on black. It also blacks out the strip below the last header on every
    ''' call.
    ''' </summary>
    Private Sub TabControl7_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl7.DrawItem
        Dim thisTabControl As TabControl
        Dim oBackgroundBrush As SolidBrush = New SolidBrush(Color.Black)
        ' The block starts at the bottom edge of the last tab's header, is as wide as that header
        ' and as tall as the whole control, and is drawn through a separate Graphics rather than
        ' e.Graphics.
        Dim oBackgroundRect As Rectangle = TabControl7.GetTabRect(TabControl7.TabPages.Count - 1)
        oBackgroundRect.Location = New Point(oBackgroundRect.Left, oBackgroundRect.Top + oBackgroundRect.Height)
        oBackgroundRect.Size = New Size(oBackgroundRect.Width, TabControl7.Height)
        Using oTabGraphics As Graphics = TabControl7.CreateGraphics()
            oTabGraphics.FillRectangle(oBackgroundBrush, oBackgroundRect)
        End Using
        oBackgroundBrush.Dispose()

        Dim oSizeF As SizeF
        Dim oTabRect As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim oGraphics As Graphics
        Dim strTab As String
        Dim nXPos, nYPos As Integer
        thisTabControl = CType(sender, TabControl)
        oGraphics = e.Graphics
        strTab = thisTabControl.TabPages(e.Index).Text
        oSizeF = oGraphics.MeasureString(strTab, thisTabControl.Font)
        ' --- Calculate the text position
        nXPos = e.Bounds.Left + 1
        ' nYPos is an Integer, so the Single result is rounded on assignment under Option Strict
        ' Off. For example, top 2, height 20 and text height 13 give 2 + 3.5 = 5.5, which becomes
        ' 6.
        nYPos = e.Bounds.Top + (e.Bounds.Height - oSizeF.Height) / 2
        ' --- Draw the background
        oGraphics.FillRectangle(Brushes.Black, e.Bounds)
        ' Only the caption brush depends on selection; the background fill is black either way.
        If TabControl7.SelectedIndex = e.Index Then
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.Gold, nXPos, nYPos)
        Else
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.White, nXPos, nYPos)
        End If
    End Sub

    ''' <summary>
    ''' Same drawing as the TabControl7 handler, applied to TabControl3.
    ''' </summary>
    Private Sub TabControl3_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl3.DrawItem
        Dim thisTabControl As TabControl
        Dim oBackgroundBrush As SolidBrush = New SolidBrush(Color.Black)
        Dim oBackgroundRect As Rectangle = TabControl3.GetTabRect(TabControl3.TabPages.Count - 1)
        oBackgroundRect.Location = New Point(oBackgroundRect.Left, oBackgroundRect.Top + oBackgroundRect.Height)
        oBackgroundRect.Size = New Size(oBackgroundRect.Width, TabControl3.Height)
        Using oTabGraphics As Graphics = TabControl3.CreateGraphics()
            oTabGraphics.FillRectangle(oBackgroundBrush, oBackgroundRect)
        End Using
        oBackgroundBrush.Dispose()
        Dim oSizeF As SizeF
        Dim oTabRect As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim oGraphics As Graphics
        Dim strTab As String
        Dim nXPos, nYPos As Integer
        thisTabControl = CType(sender, TabControl)
        oGraphics = e.Graphics
        strTab = thisTabControl.TabPages(e.Index).Text
        oSizeF = oGraphics.MeasureString(strTab, thisTabControl.Font)
        ' --- Calculate the text position
        nXPos = e.Bounds.Left + 1
        nYPos = e.Bounds.Top + (e.Bounds.Height - oSizeF.Height) / 2
        ' --- Draw the background
        oGraphics.FillRectangle(Brushes.Black, e.Bounds)
        If TabControl3.SelectedIndex = e.Index Then
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.Gold, nXPos, nYPos)
        Else
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.White, nXPos, nYPos)
        End If
    End Sub
    ''' <summary>
    ''' Same drawing as the TabControl7 handler, applied to TabControl10.
    ''' </summary>
    Private Sub TabControl10_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl10.DrawItem
        Dim thisTabControl As TabControl
        Dim oBackgroundBrush As SolidBrush = New SolidBrush(Color.Black)
        Dim oBackgroundRect As Rectangle = TabControl10.GetTabRect(TabControl10.TabPages.Count - 1)
        oBackgroundRect.Location = New Point(oBackgroundRect.Left, oBackgroundRect.Top + oBackgroundRect.Height)
        oBackgroundRect.Size = New Size(oBackgroundRect.Width, TabControl10.Height)
        Using oTabGraphics As Graphics = TabControl10.CreateGraphics()
            oTabGraphics.FillRectangle(oBackgroundBrush, oBackgroundRect)
        End Using
        oBackgroundBrush.Dispose()
        Dim oSizeF As SizeF
        Dim oTabRect As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim oGraphics As Graphics
        Dim strTab As String
        Dim nXPos, nYPos As Integer
        thisTabControl = CType(sender, TabControl)
        oGraphics = e.Graphics
        strTab = thisTabControl.TabPages(e.Index).Text
        oSizeF = oGraphics.MeasureString(strTab, thisTabControl.Font)
        ' --- Calculate the text position
        nXPos = e.Bounds.Left + 1
        nYPos = e.Bounds.Top + (e.Bounds.Height - oSizeF.Height) / 2
        ' --- Draw the background
        oGraphics.FillRectangle(Brushes.Black, e.Bounds)
        If TabControl10.SelectedIndex = e.Index Then
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.Gold, nXPos, nYPos)
        Else
            oGraphics.FillRectangle(Brushes.Black, e.Bounds)
            oGraphics.DrawString(strTab, thisTabControl.Font, Brushes.White, nXPos, nYPos)
        End If
    End Sub
    ''' <summary>
    ''' Applies the chosen start to the input fields: the runway branch runs when RadioButton20 is
    ''' checked, and the gate branch when RadioButton19 is checked. Each branch needs an airport and
    ''' a runway or gate name.
    ''' </summary>
    Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If ICAO.Text <> "" And RWY.Text <> "" And RadioButton20.Checked Then
            Dim irwy As Integer = 0
            Dim x As Integer = 0
            ' The loop has no exit, so if the table holds the same airport and runway twice, the
            ' last matching row wins.
            For irwy = 0 To irunways - 1
                If runways(irwy, 1) = ICAO.Text Then
                    If runways(irwy, 2) = RWY.Text Then
                        cbxDECIMAL.Text = "No"
                        '-----Latitude-------------------
                        If runways(irwy, 3) < 0 Then
                            ComboBox4.Text = "S"
                            txtLATin.Text = Fix(-runways(irwy, 3))
                            txtLAT1in.Text = ((-runways(irwy, 3) + Fix(runways(irwy, 3))) * 60)
                        Else
                            ComboBox4.Text = "N"
                            txtLATin.Text = Fix(runways(irwy, 3))
                            txtLAT1in.Text = ((runways(irwy, 3) - Fix(runways(irwy, 3))) * 60)
                        End If
                        '-----Longitude------------------
                        If runways(irwy, 4) < 0 Then
                            ComboBox5.Text = "W"
                            txtLONGin.Text = Fix(-runways(irwy, 4))
                            txtLONG1in.Text = ((-runways(irwy, 4) + Fix(runways(irwy, 4))) * 60)
                        Else
                            ComboBox5.Text = "E"
                            txtLONGin.Text = Fix(runways(irwy, 4))
                            txtLONG1in.Text = ((runways(irwy, 4) - Fix(runways(irwy, 4))) * 60)
                        End If

                        txtHDGin.Text = runways(irwy, 6)
                        ' Runway elevation from column 5 plus 6; a position preset below may
                        ' replace it.
                        txtALTIN.Text = runways(irwy, 5) + 6
                        lblKXXX.Text = ICAO.Text
                        lblRUNWAY.Text = RWY.Text
                    End If
                End If
            Next
            ' The placeholder text means no preset was clicked, so the distance mode is left alone
            ' and the altitude stays at runway elevation plus 6.
            If lblPOS.Text <> "Select aircraft position..." Then
                ' A label matching none of these cases leaves cbxDIST unchanged. Take Off and
                ' Cruise both turn distance mode off.
                Select Case lblPOS.Text
                    Case "18nm, LT intercept"
                        cbxDIST.Text = "18 (ILS - L)"
                    Case "18nm, RT intercept"
                        cbxDIST.Text = "18 (ILS - R)"
                    Case "15nm OUT"
                        cbxDIST.Text = 15
                    Case "Cruise"
                        cbxDIST.Text = "No"
                    Case "10nm OUT"
                        cbxDIST.Text = 10
                    Case "7nm"
                        cbxDIST.Text = 7
                    Case "4nm"
                        cbxDIST.Text = 4
                    Case "Take Off"
                        cbxDIST.Text = "No"
                    Case "HOLD Left"
                        cbxDIST.Text = "HOLD L"
                    Case "HOLD Right"
                        cbxDIST.Text = "HOLD R"
                    Case "Left Downwind 45º"
                        cbxDIST.Text = "L Downwind"
                    Case "Right Downwind 45º"
                        cbxDIST.Text = "R Downwind"
                End Select
                ' Label362 is only set when a preset is clicked while a runway is selected;
                ' otherwise it keeps its earlier text.
                txtALTIN.Text = Label362.Text
            End If
            If CheckBox132.Checked = True And Label367.Text <> "" Then
                Try
                    ' The column-8 value is scaled, offset and read back as hex, so its decimal
                    ' digits become hex digits. "110.30" gives 11030, then 1030, then 0x1030 =
                    ' 4144.
                    Dim hex As Integer = Label367.Text * 100
                    hex = Math.Truncate(hex - 10000)
                    ' Any conversion or parse failure is swallowed, and nav1freq keeps its value.
                    nav1freq.Value = Short.Parse(hex, NumberStyles.AllowHexSpecifier)
                Catch ex As Exception

                End Try
            End If
            ' Copies the selected runway's elevation into the class-level rwyalt2.
            rwyalt2 = lblRWYALT.Text
        End If
        ' Gate start: position comes from the gates table (column 1 airport, column 9 gate name,
        ' columns 4 and 5 latitude and longitude), converted the same way as for runways.
        If ICAO.Text <> "" And GATE.Text <> "" And RadioButton19.Checked Then
            Dim igate As Integer = 0
            Dim x As Integer = 0
            For igate = 0 To igates - 1
                If gates(igate, 1) = ICAO.Text Then
                    If gates(igate, 9) = GATE.Text Then
                        cbxDECIMAL.Text = "No"
                        '-----Latitude-------------------
                        If gates(igate, 4) < 0 Then
                            ComboBox4.Text = "S"
                            txtLATin.Text = Fix(-gates(igate, 4))
                            txtLAT1in.Text = ((-gates(igate, 4) + Fix(gates(igate, 4))) * 60)
                        Else
                            ComboBox4.Text = "N"
                            txtLATin.Text = Fix(gates(igate, 4))
                            txtLAT1in.Text = ((gates(igate, 4) - Fix(gates(igate, 4))) * 60)
                        End If
                        '-----Longitude------------------
                        If gates(igate, 5) < 0 Then
                            ComboBox5.Text = "W"
                            txtLONGin.Text = Fix(-gates(igate, 5))
                            txtLONG1in.Text = ((-gates(igate, 5) + Fix(gates(igate, 5))) * 60)
                        Else
                            ComboBox5.Text = "E"
                            txtLONGin.Text = Fix(gates(igate, 5))
                            txtLONG1in.Text = ((gates(igate, 5) - Fix(gates(igate, 5))) * 60)
                        End If

                    End If
                End If
            Next
            ' The gates rows give no heading here, so the heading of the runway last chosen in RWY
            ' is used, via Label365. With no runway chosen, this label may be blank or left over
            ' from an earlier airport.
            txtHDGin.Text = Label365.Text
            igate = 0
            x = 0
            ' igate is reused as a runway index. Setting it to irunways ends the loop after the
            ' first runway of this airport, so that runway's elevation plus 6 becomes the
            ' altitude.
            For igate = 0 To irunways - 1
                If runways(igate, 1) = ICAO.Text Then
                    txtALTIN.Text = runways(igate, 5) + 6
                    igate = irunways
                End If
            Next
            ' A gate start is always on the ground with distance mode off, and chkgear is cleared;
            ' any position preset is ignored.
            cbxDIST.Text = "No"
            chkGND.Checked = True
            chkgear.Checked = False
        End If
        ' Runs whether or not either branch applied.
        TabControl14.SelectedTab = TabPage50
    End Sub

    Private Sub ICAO_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ICAO.KeyPress
        ' Opens the list on every keystroke so matching codes stay visible while typing.
        ICAO.DroppedDown = True
    End Sub
    Private Sub ICAO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICAO.SelectedIndexChanged
        ' The placeholder text works as a "not found" marker: it is replaced only if an airports
        ' row matches, and otherwise becomes "N/A" below.
        Label368.Text = "Searching ..."
        ' Both lists are rebuilt from scratch for the new code. Duplicate rows in the tables show
        ' up as duplicate entries.
        RWY.Items.Clear()
        Dim i As Integer = 0
        Dim x As Integer = 0
        For i = 0 To irunways - 1
            If runways(i, 1) = ICAO.Text Then
                RWY.Items.Add(runways(i, 2))
            End If
        Next
        '------------Gates debug addItem----------------
        GATE.Items.Clear()
        i = 0
        x = 0
        For i = 0 To igates - 1
            If gates(i, 1) = ICAO.Text Then
                GATE.Items.Add(gates(i, 9))
            End If
        Next
        i = 0
        x = 0
        ' No early exit, so the last matching airport row sets the name.
        For i = 0 To iairports - 1
            If airports(i, 1) = ICAO.Text Then
                Label368.Text = airports(i, 2).ToString.ToUpper
            End If
        Next
        If Label368.Text = "Searching ..." Then Label368.Text = "N/A"
    End Sub

    Private Sub RWY_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RWY.SelectedIndexChanged
        ' Copies the selected runway's elevation (column 5), heading (column 6) and column-8 value
        ' into the labels that the preset handlers and OK read later.
        If ICAO.Text <> "" And RWY.Text <> "" Then
            Dim irwy As Integer = 0
            Dim x As Integer = 0
            For irwy = 0 To irunways - 1
                If runways(irwy, 1) = ICAO.Text Then
                    If runways(irwy, 2) = RWY.Text Then
                        lblRWYALT.Text = (runways(irwy, 5))
                        Label365.Text = (runways(irwy, 6))
                        Label367.Text = (runways(irwy, 8))
                    End If
                End If
            Next
        End If
    End Sub
    Private Sub GATE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GATE.SelectedIndexChanged
        ' Choosing a gate switches to gate-start mode on its own.
        If GATE.Text <> "" Then RadioButton19.Checked = True
    End Sub
    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged, RadioButton20.CheckedChanged
        ' The runway list stays on for a gate start: OK takes the gate's heading from the runway.
        GATE.Enabled = Not RadioButton20.Checked
    End Sub

    ''' <summary>
    ''' Each of the four explicit preset handlers raises one picture's border, clears the other
    ''' eleven, records the preset name and sets the preset altitude.
    ''' </summary>
    Sub picturebox41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox41.Click
        PictureBox44.BorderStyle = BorderStyle.None
        PictureBox45.BorderStyle = BorderStyle.None
        PictureBox43.BorderStyle = BorderStyle.None
        PictureBox42.BorderStyle = BorderStyle.None
        PictureBox41.BorderStyle = BorderStyle.Fixed3D
        PictureBox40.BorderStyle = BorderStyle.None
        PictureBox39.BorderStyle = BorderStyle.None
        PictureBox38.BorderStyle = BorderStyle.None
        PictureBox37.BorderStyle = BorderStyle.None
        PictureBox36.BorderStyle = BorderStyle.None
        PictureBox35.BorderStyle = BorderStyle.None
        PictureBox30.BorderStyle = BorderStyle.None
        lblPOS.Text = "18nm, LT intercept"
        ' With a String operand, + here adds numbers: "432" + 3000 gives 3432. lblRWYALT therefore
        ' has to hold a number when a runway is selected.
        If RWY.Text <> "" Then Label362.Text = lblRWYALT.Text + 3000
        chkGND.Checked = False
    End Sub
    Sub PictureBox38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox38.Click
        PictureBox44.BorderStyle = BorderStyle.None
        PictureBox45.BorderStyle = BorderStyle.None
        PictureBox43.BorderStyle = BorderStyle.None
        PictureBox42.BorderStyle = BorderStyle.None
        PictureBox41.BorderStyle = BorderStyle.None
        PictureBox40.BorderStyle = BorderStyle.None
        PictureBox39.BorderStyle = BorderStyle.None
        PictureBox38.BorderStyle = BorderStyle.Fixed3D
        PictureBox37.BorderStyle = BorderStyle.None
        PictureBox36.BorderStyle = BorderStyle.None
        PictureBox35.BorderStyle = BorderStyle.None
        PictureBox30.BorderStyle = BorderStyle.None
        lblPOS.Text = "18nm, RT intercept"
        If RWY.Text <> "" Then Label362.Text = lblRWYALT.Text + 3000
        chkGND.Checked = False
    End Sub
    Sub PictureBox45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox45.Click
        PictureBox44.BorderStyle = BorderStyle.None
        PictureBox45.BorderStyle = BorderStyle.Fixed3D
        PictureBox43.BorderStyle = BorderStyle.None
        PictureBox42.BorderStyle = BorderStyle.None
        PictureBox41.BorderStyle = BorderStyle.None
        PictureBox40.BorderStyle = BorderStyle.None
        PictureBox39.BorderStyle = BorderStyle.None
        PictureBox38.BorderStyle = BorderStyle.None
        PictureBox37.BorderStyle = BorderStyle.None
        PictureBox36.BorderStyle = BorderStyle.None
        PictureBox35.BorderStyle = BorderStyle.None
        PictureBox30.BorderStyle = BorderStyle.None
        lblPOS.Text = "15nm OUT"
        If RWY.Text <> "" Then Label362.Text = lblRWYALT.Text + 3000
        chkGND.Checked = False
    End Sub
    Sub picturebox37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox37.Click
        PictureBox44.BorderStyle = BorderStyle.None
        PictureBox45.BorderStyle = BorderStyle.None
        PictureBox43.BorderStyle = BorderStyle.None
        PictureBox42.BorderStyle = BorderStyle.None
        PictureBox41.BorderStyle = BorderStyle.None
        PictureBox40.BorderStyle = BorderStyle.None
        PictureBox39.BorderStyle = BorderStyle.None
        PictureBox38.BorderStyle = BorderStyle.None
        PictureBox37.BorderStyle = BorderStyle.Fixed3D
        PictureBox36.BorderStyle = BorderStyle.None
        PictureBox35.BorderStyle = BorderStyle.None
        PictureBox30.BorderStyle = BorderStyle.None
        lblPOS.Text = "Cruise"
        ' Cruise sits 10000 above runway elevation instead of 3000.
        If RWY.Text <> "" Then Label362.Text = lblRWYALT.Text + 10000 'leave alt. stuff here to relieve clutter
        chkGND.Checked = False
    End Sub
    ''' <summary>
    ''' The other presets: finals on a 3° path (about 300 ft per nm), the take-off and hold points
    ''' on the ground at runway level, the downwind entries at 1500 ft above it.
    ''' </summary>
    Sub PictureBox30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox30.Click, PictureBox35.Click, PictureBox36.Click, PictureBox39.Click, PictureBox40.Click, PictureBox42.Click, PictureBox43.Click, PictureBox44.Click
        ' Array order matters: the first eight entries match the handler's own boxes and index the
        ' name and offset tables below. The last four entries are there only so that their borders
        ' get cleared.
        Dim boxes() As PictureBox = {PictureBox30, PictureBox35, PictureBox36, PictureBox39, PictureBox40, PictureBox42, PictureBox43, PictureBox44, PictureBox37, PictureBox38, PictureBox41, PictureBox45}
        For Each box In boxes
            box.BorderStyle = IIf(box Is sender, BorderStyle.Fixed3D, BorderStyle.None)
        Next
        ' sender is always one of the eight handled boxes, so i ranges from 0 to 7.
        Dim i As Integer = Array.IndexOf(boxes, sender)
        lblPOS.Text = New String() {"10nm OUT", "7nm", "4nm", "Take Off", "HOLD Left", "HOLD Right", "Left Downwind 45º", "Right Downwind 45º"}(i)
        ' Example: PictureBox39 is index 3, so the preset is "Take Off" at runway elevation + 6,
        ' and PictureBox43 (index 6) is "Left Downwind 45º" at + 1500.
        If RWY.Text <> "" Then Label362.Text = lblRWYALT.Text + New Integer() {3000, 2100, 1200, 6, 6, 6, 1500, 1500}(i)
        ' Only indices 3 to 5 (Take Off and the two holds) start on the ground; every other preset
        ' clears chkGND.
        chkGND.Checked = (i >= 3 And i <= 5)
    End Sub
End Class
