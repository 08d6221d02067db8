' Builds a METAR-style weather line from the form's manual weather fields, shows details for a
' METAR picked from a list, and owner-draws the headers of several tab controls in black with gold
' or white text. Both METAR handlers write the finished text to lblMETAR and copy it to Label332,
' so the two labels always show the same report. The list handler also reads the shared airports2
' table (iairports2 rows) and the UTCtime value to name the airport and compute the report's age.
' The tab handlers run once per header each time a tab control repaints; TabControl12 forces a
' repaint when its selection changes so the gold highlight moves.
Imports System.Math
Imports System.Net.Sockets
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports InTheHand.Net.Bluetooth
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Imports FSUIPC
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Xml.XPath
Imports System.Drawing.Text

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses on the DrawItem handler below can bind to this
    ''' control.
    ''' </summary>
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl


#Region "CODE JOYCOMPILATION OF CODE"

    'CLOSE PREV METAR
    Private Sub Button180_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button180.Click
        ' The report is assembled left to right in a fixed token order: station, time, AUTO, wind,
        ' visibility, sky cover with base, temperature/dew point, then altimeter; each block
        ' appends its own leading space.
        Dim szMetar As String
        Dim szSkyConditions As String
        Dim szSkyAltitude As String
        Dim varSkyAltitudeRound As Double
        Dim varSkyAltitudeRounded As Integer
        Dim varAltDial As Double
        Dim varTempDaySpread As Short
        Dim varTempDewSpread As Short
        Dim varWindDirShort As Short
        Dim varWindSpdShort As Short
        Dim varWindGustShort As Short
        Dim varVisibility As Double

        ' A blank ICAO box makes the station token the literal word Global instead of an airport
        ' code.
        If txtICAO.Text <> "" Then 'if an ICAO code is set then use local/manual ICAO
            szMetar = txtICAO.Text
        Else 'if not set to Global
            szMetar = "Global"
        End If


        ' Each part is zero-padded to two digits, so day 5, hour 7, minute 3 gives "050703Z".
        szMetar = szMetar & " " & fszuluday.Value.ToString("d2") & fszuluhour.Value.ToString("d2") & fszuluminute.Value.ToString("d2") & "Z" 'get zulu day, hh, mm
        szMetar = szMetar + " AUTO" 'add "AUTO" to metar

        'DIR
        If txtW1SPD.Text = "0" Then 'if no wind
            ' Only the exact text "0" in the speed box selects the calm token; any other zero form
            ' goes through the numeric branches.
            szMetar = szMetar + " 00000KT"
        ElseIf txtW1GUST.Text = "0" Then 'if no gust
            ' Direction is padded to three digits and speed to at least two, so 90 at 5 knots
            ' becomes "09005KT"; Int16 conversion throws on non-numeric or out-of-range text.
            varWindDirShort = Convert.ToInt16(txtW1DIR.Text)
            varWindSpdShort = Convert.ToInt16(txtW1SPD.Text)
            szMetar = szMetar + " " & varWindDirShort.ToString("d3") & varWindSpdShort.ToString("d2") & "KT"
        Else 'if gust
            varWindDirShort = Convert.ToInt16(txtW1DIR.Text)
            varWindSpdShort = Convert.ToInt16(txtW1SPD.Text)
            varWindGustShort = Convert.ToInt16(txtW1GUST.Text)
            ' The gust follows a G between speed and KT, for example 270 at 12 gusting 25 gives
            ' "27012G25KT".
            szMetar = szMetar + " " & varWindDirShort.ToString("d3") & varWindSpdShort.ToString("d2") & "G" & varWindGustShort.ToString("d2") & "KT"
        End If

        'VISIBILITY
        varVisibility = txtV1RANGE.Text
        ' The chain rounds the visibility down to the nearest reportable step: quarter miles below
        ' 2, whole miles from 2 to 9, and 10SM for anything at or above 10. For example 0.6 gives
        ' "1/2SM" and 2.9 gives "2SM".
        If varVisibility < 0.25 Then
            ' Anything under a quarter mile, including zero or negative input, is reported with
            ' the M (less than) prefix.
            szMetar = szMetar + " M1/4SM"
        ElseIf varVisibility = 0.25 Then
            szMetar = szMetar + " 1/4SM"
        ElseIf varVisibility < 0.5 Then
            szMetar = szMetar + " 1/4SM"
        ElseIf varVisibility = 0.5 Then
            szMetar = szMetar + " 1/2SM"
        ElseIf varVisibility < 0.75 Then
            szMetar = szMetar + " 1/2SM"
        ElseIf varVisibility = 0.75 Then
            szMetar = szMetar + " 3/4SM"
        ElseIf varVisibility < 1 Then
            szMetar = szMetar + " 3/4SM"
        ElseIf varVisibility = 1 Then
            szMetar = szMetar + " 1SM"
        ElseIf varVisibility < 1.25 Then
            szMetar = szMetar + " 1SM"
        ElseIf varVisibility = 1.25 Then
            szMetar = szMetar + " 1 1/4SM"
        ElseIf varVisibility < 1.5 Then
            szMetar = szMetar + " 1 1/4SM"
        ElseIf varVisibility = 1.5 Then
            szMetar = szMetar + " 1 1/2SM"
        ElseIf varVisibility < 1.75 Then
            szMetar = szMetar + " 1 1/2SM"
        ElseIf varVisibility = 1.75 Then
            szMetar = szMetar + " 1 3/4SM"
        ElseIf varVisibility < 2 Then
            szMetar = szMetar + " 1 3/4SM"
        ElseIf varVisibility < 3 Then
            szMetar = szMetar + " 2SM"
        ElseIf varVisibility < 4 Then
            szMetar = szMetar + " 3SM"
        ElseIf varVisibility < 5 Then
            szMetar = szMetar + " 4SM"
        ElseIf varVisibility < 6 Then
            szMetar = szMetar + " 5SM"
        ElseIf varVisibility < 7 Then
            szMetar = szMetar + " 6SM"
        ElseIf varVisibility < 8 Then
            szMetar = szMetar + " 7SM"
        ElseIf varVisibility < 9 Then
            szMetar = szMetar + " 8SM"
        ElseIf varVisibility < 10 Then
            szMetar = szMetar + " 9SM"
        ElseIf varVisibility >= 10 Then
            szMetar = szMetar + " 10SM"
        End If

        'SKY CONDITIONS
        szSkyConditions = txtC1COV.Text
        ' Coverage is chosen from the eighths wording in txtC1COV; text that matches none of these
        ' cases adds no cover token but still reaches the base-altitude step below.
        Select Case szSkyConditions
            Case "None"
                szMetar = szMetar + " CLR"
            Case "Few(1/8)"
                szMetar = szMetar + " FEW"
            Case "Few(2/8)"
                szMetar = szMetar + " FEW"
            Case "Scattered(3/8)"
                szMetar = szMetar + " SCT"
            Case "Scattered(4/8)"
                szMetar = szMetar + " SCT"
            Case "Broken(5/8)"
                szMetar = szMetar + " BKN"
            Case "Broken(6/8)"
                szMetar = szMetar + " BKN"
            Case "Broken(7/8)"
                szMetar = szMetar + " BKN"
            Case "Overcast(8/8)"
                szMetar = szMetar + " OVC"
        End Select

        'SKY ALTITUDE
        If txtC1COV.Text <> "None" Then
            ' The base is appended with no space so it joins the cover token, as METAR expects.
            szSkyAltitude = txtC1LOW.Text
            szSkyAltitude = szSkyAltitude.Replace(",", "")
            varSkyAltitudeRound = szSkyAltitude
            ' The altitude in feet has its thousands separators removed, is divided by 100 and
            ' floored to hundreds of feet, then padded to three digits: "3,450" becomes 34.5, then
            ' 34, giving "BKN034".
            varSkyAltitudeRound = varSkyAltitudeRound / 100
            varSkyAltitudeRounded = Floor(varSkyAltitudeRound)
            szMetar = szMetar + varSkyAltitudeRounded.ToString("d3")
        End If

        'TEMP
        'DEW POINT
        If Convert.ToInt16(txtT1DAY.Text) < 0 Then
            ' Negative values are written as M plus the absolute value, so -3 / -8 becomes
            ' "M03/M08"; Int16 conversion throws on text that is not a whole number.
            varTempDaySpread = -Convert.ToInt16(txtT1DAY.Text)
            szMetar = szMetar + " M" & varTempDaySpread.ToString("d2") + "/"
        Else
            varTempDaySpread = Convert.ToInt16(txtT1DAY.Text)
            szMetar = szMetar + " " & varTempDaySpread.ToString("d2") + "/"
        End If
        ' The dew point joins the temperature after the slash with no space, using the same
        ' M-prefix rule.
        If Convert.ToInt16(txtT1DEW.Text) < 0 Then
            varTempDewSpread = -Convert.ToInt16(txtT1DEW.Text)
            szMetar = szMetar + "M" & varTempDewSpread.ToString("d2")
        Else
            varTempDewSpread = Convert.ToInt16(txtT1DEW.Text)
            szMetar = szMetar + varTempDewSpread.ToString("d2")
        End If

        'PRESSURE
        varAltDial = TextBox91.Text
        ' The altimeter in inches is scaled by 100 and formatted with no decimals, so 29.92
        ' becomes "A2992"; the F0 format rounds rather than truncates.
        varAltDial = varAltDial * 100
        szMetar = szMetar + " A" + varAltDial.ToString("f0")

        ' Label332 mirrors lblMETAR, so both must be updated together.
        lblMETAR.Text = szMetar
        Label332.Text = lblMETAR.Text

    End Sub

    'MANAGES METAR DETAILS INFO
    Private Sub lbMETARSl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbMETARSl.SelectedIndexChanged
        Dim szMetar As String
        Dim varMetarcode As Integer
        Dim arrMetar() As String
        Dim varMetarHour As Object
        Dim varMetarMins As Object
        Dim varMetarTotalMinutes As Object
        Dim varUTCTotalMinutes As Object
        Dim varTimeDiff As Object

        ' Does nothing when the selection is cleared, which also happens briefly while the
        ' selection moves between items.
        If lbMETARSl.SelectedItems.Count > 0 Then
            lblMETAR.Text = lbMETARSl.SelectedItems.Item(0).Text
            Label332.Text = lblMETAR.Text

            ' The flight category is read back from the item's text colour, so the colouring used
            ' when the list was filled must stay in step with these cases. A colour outside the
            ' five listed leaves TextBox110 showing its previous value; Cyan is shown as N/A in
            ' white.
            Select Case lbMETARSl.SelectedItems.Item(0).ForeColor
                Case Color.LawnGreen
                    TextBox110.Text = "VFR"
                    TextBox110.ForeColor = Color.LawnGreen
                Case Color.DeepSkyBlue
                    TextBox110.Text = "MVFR"
                    TextBox110.ForeColor = Color.DeepSkyBlue
                Case Color.Red
                    TextBox110.Text = "IFR"
                    TextBox110.ForeColor = Color.Red
                Case Color.Magenta
                    TextBox110.Text = "LIFR"
                    TextBox110.ForeColor = Color.Magenta
                Case Color.Cyan
                    TextBox110.Text = "N/A"
                    TextBox110.ForeColor = Color.White
            End Select

            ' The report is split on single spaces: token 0 must be the station code and token 1
            ' the DDHHMMZ time group that the age calculation relies on.
            arrMetar = Split(lblMETAR.Text, " ")
            ' szMetar starts as the station code and is overwritten only when an airport row
            ' matches, so comparing it afterwards shows whether any match was found.
            szMetar = arrMetar(0)

            'GET AIRPORT NAMES
            For varMetarcode = 0 To iairports2 - 1 'for each airport
                ' Column 1 of airports2 holds the code compared with the station and column 3 the
                ' display name. The loop does not stop at the first hit, so if several rows match,
                ' the last one wins.
                If airports2(varMetarcode, 1) = arrMetar(0) Then
                    Label323.Text = airports2(varMetarcode, 3) 'put airport name in name rectangle
                    szMetar = airports2(varMetarcode, 3)
                    ' Abbreviated words in the name are expanded for display only; szMetar keeps
                    ' the unexpanded name.
                    Label323.Text = Replace(Label323.Text, "Intl", "International")
                    Label323.Text = Replace(Label323.Text, "Regl", "Regional")
                    Label323.Text = Replace(Label323.Text, "Meml", "Memorial")
                End If
            Next
            ' With no matching airport, the name label falls back to the raw station code.
            If szMetar = arrMetar(0) Then
                Label323.Text = szMetar
            End If

            'CALCULATE TIME DIFF
            varMetarHour = Convert.ToInt16(arrMetar(1).Substring(2, 2))
            varMetarMins = Convert.ToInt16(arrMetar(1).Substring(4, 2))
            varMetarTotalMinutes = (varMetarHour * 60) + varMetarMins

            varUTCTotalMinutes = (UTCtime.Hour * 60) + UTCtime.Minute

            varTimeDiff = varUTCTotalMinutes - varMetarTotalMinutes
            ' A report from before midnight UTC gives a negative difference, which is fixed by
            ' adding a day of minutes: report 2350, now 0010 gives 10 - 1430 = -1420, plus 1440 =
            ' 20 minutes.
            If varTimeDiff < 0 Then
                varUTCTotalMinutes = varUTCTotalMinutes + 1440
                varTimeDiff = varUTCTotalMinutes - varMetarTotalMinutes
            End If

            ' Ages over an hour are split into whole hours and remaining minutes, so 135 shows as
            ' "2 h 15 min"; exactly 60 still shows as "60 min".
            If varTimeDiff > 60 Then
                TextBox111.Text = Math.Truncate(varTimeDiff / 60) & " h " & Math.Round(((varTimeDiff / 60) - Math.Truncate(varTimeDiff / 60)) * 60) & " min"
            Else
                TextBox111.Text = varTimeDiff & " min"
            End If

            ' Age colour bands: up to 10 minutes green, up to 30 blue, up to 59 orange, and 60 or
            ' more red.
            Select Case varTimeDiff
                Case Is <= 10
                    TextBox111.ForeColor = Color.LawnGreen
                Case Is <= 30
                    TextBox111.ForeColor = Color.DeepSkyBlue
                Case Is <= 59
                    TextBox111.ForeColor = Color.Orange
                Case Is >= 60
                    TextBox111.ForeColor = Color.Red
            End Select
        End If
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        ' Header painting happens in two layers: a strip beside the headers is filled black on a
        ' separate Graphics from CreateGraphics, then this header's own bounds are filled black
        ' through the event's Graphics and its text is drawn on top.
        Dim g As Graphics = e.Graphics
        Dim br As SolidBrush
        Dim textX As Integer
        Dim textY As Integer

        br = New SolidBrush(Color.Black)
        ' The strip starts at the right edge of the last tab header and has the header height, so
        ' it blackens the empty band to the right of all headers; the index requires at least one
        ' tab page.
        Dim tabRect As Rectangle = TabControl1.GetTabRect(TabControl1.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Right, tabRect.Top)
        backRect.Location = backLocation
        Dim backSize As New Size((TabControl1.Right - TabControl1.Left) - 1, tabRect.Height)
        backRect.Size = backSize
        ' Painting through CreateGraphics goes straight to the control's surface instead of the
        ' clipped event Graphics, which lets it reach the area outside the current header.
        Using bg As Graphics = TabControl1.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        br.Dispose()
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        Dim tabtext As String = tc.TabPages(e.Index).Text
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        ' Text sits one pixel in from the left and is centred vertically: bounds height 20 and
        ' text height 14 give a top offset of 3. Assigning the result to an Integer rounds any
        ' half-pixel.
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        ' A second black mask is placed from TabControl1's own Left and Top, shifted 18 left and
        ' up by the header height less 3, and sized from GENERAL plus 5 by 4 pixels.
        Dim masks As New RectangleF(TabControl1.Left - 18, (TabControl1.Top - tabRect.Height) + 3, GENERAL.Width + 5, GENERAL.Height + 4)
        g.FillRectangle(Brushes.Black, masks)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' The selected page's header text is drawn in gold and all others in white, both on black.
        If TabControl1.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl12_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl12.DrawItem
        Dim br As New SolidBrush(Color.Black)
        Dim g As Graphics
        Dim textX As Integer
        Dim textY As Integer
        ' Unlike TabControl1, the black strip here starts at the bottom of the last tab header and
        ' runs down the control's full height at that header's width.
        Dim tabRect As Rectangle = TabControl12.GetTabRect(TabControl12.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Left, tabRect.Top + tabRect.Height)
        backRect.Location = backLocation
        Dim backSize As New Size(tabRect.Width, TabControl12.Height)
        backRect.Size = backSize

        ' Fill the entire backRect with black
        Using bg As Graphics = TabControl12.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        ' clean up
        br.Dispose()
        ' overdraw the tab header from 1st to 2nd to last
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        g = e.Graphics
        Dim tabtext As String = tc.TabPages(e.Index).Text
        ' Text position is computed the same way as in the TabControl1 handler: one pixel in,
        ' centred vertically within the header bounds.
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' The gold highlight depends on SelectedIndex at paint time, which is why the selection
        ' handler below invalidates this control.
        If TabControl12.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub

    ' Redraws the headers so the gold text follows the selected page.
    Private Sub TabControl12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl12.SelectedIndexChanged
        TabControl12.Invalidate()
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl13_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl13.DrawItem
        Dim br As New SolidBrush(Color.Black)
        Dim g As Graphics
        Dim textX As Integer
        Dim textY As Integer
        ' Same strip below the last header as TabControl12, sized from this control's own last
        ' header and height.
        Dim tabRect As Rectangle = TabControl13.GetTabRect(TabControl13.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Left, tabRect.Top + tabRect.Height)
        backRect.Location = backLocation
        Dim backSize As New Size(tabRect.Width, TabControl13.Height)
        backRect.Size = backSize

        ' Fill the entire backRect with black
        Using bg As Graphics = TabControl13.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        ' clean up
        br.Dispose()
        ' overdraw the tab header from 1st to 2nd to last
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        g = e.Graphics
        Dim tabtext As String = tc.TabPages(e.Index).Text
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' Selected header is drawn in gold, all others in white.
        If TabControl13.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl14_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl14.DrawItem
        Dim br As New SolidBrush(Color.Black)
        Dim g As Graphics
        Dim textX As Integer
        Dim textY As Integer
        ' Same strip below the last header, here sized from TabControl14.
        Dim tabRect As Rectangle = TabControl14.GetTabRect(TabControl14.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Left, tabRect.Top + tabRect.Height)
        backRect.Location = backLocation
        Dim backSize As New Size(tabRect.Width, TabControl14.Height)
        backRect.Size = backSize

        ' Fill the entire backRect with black
        Using bg As Graphics = TabControl14.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        ' clean up
        br.Dispose()
        ' overdraw the tab header from 1st to 2nd to last
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        g = e.Graphics
        Dim tabtext As String = tc.TabPages(e.Index).Text
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' Selected header is drawn in gold, all others in white.
        If TabControl14.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl15_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl15.DrawItem
        Dim br As New SolidBrush(Color.Black)
        Dim g As Graphics
        Dim textX As Integer
        Dim textY As Integer
        ' Same strip below the last header, here sized from TabControl15.
        Dim tabRect As Rectangle = TabControl15.GetTabRect(TabControl15.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Left, tabRect.Top + tabRect.Height)
        backRect.Location = backLocation
        Dim backSize As New Size(tabRect.Width, TabControl15.Height)
        backRect.Size = backSize

        ' Fill the entire backRect with black
        Using bg As Graphics = TabControl15.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        ' clean up
        br.Dispose()
        ' overdraw the tab header from 1st to 2nd to last
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        g = e.Graphics
        Dim tabtext As String = tc.TabPages(e.Index).Text
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' Selected header is drawn in gold, all others in white.
        If TabControl15.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub


    'TAB SPECIAL DRAWING
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl2.DrawItem
        Dim br As New SolidBrush(Color.Black)
        Dim g As Graphics
        Dim textX As Integer
        Dim textY As Integer
        ' Same strip below the last header, here sized from TabControl2.
        Dim tabRect As Rectangle = TabControl2.GetTabRect(TabControl2.TabPages.Count - 1)
        Dim backRect As New Rectangle()
        Dim backLocation As New Point(tabRect.Left, tabRect.Top + tabRect.Height)
        backRect.Location = backLocation
        Dim backSize As New Size(tabRect.Width, TabControl2.Height)
        backRect.Size = backSize

        ' Fill the entire backRect with black
        Using bg As Graphics = TabControl2.CreateGraphics()
            bg.FillRectangle(br, backRect)
        End Using

        ' clean up
        br.Dispose()
        ' overdraw the tab header from 1st to 2nd to last
        Dim tabRect2 As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height() - 2)

        Dim tc As TabControl = CType(sender, TabControl)
        g = e.Graphics
        Dim tabtext As String = tc.TabPages(e.Index).Text
        Dim ts As SizeF = g.MeasureString(tabtext, tc.Font)
        textX = e.Bounds.Left + 1
        textY = e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2)

        g.FillRectangle(Brushes.Black, e.Bounds)

        ' Selected header is drawn in gold, all others in white.
        If TabControl2.SelectedIndex = e.Index Then
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.Gold, textX, textY)
        Else
            g.FillRectangle(Brushes.Black, e.Bounds)
            g.DrawString(tabtext, tc.Font, Brushes.White, textX, textY)
        End If
    End Sub

    'TAB SPECIAL DRAWING
    Private Sub TabControl16_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl16.DrawItem
        ' Paints only the header's own bounds, with no background strip, using the same black
        ' fill, one-pixel indent, vertical centring and gold/white colouring as the handlers
        ' above.
        Dim tabtext As String = TabControl16.TabPages(e.Index).Text
        Dim ts As SizeF = e.Graphics.MeasureString(tabtext, TabControl16.Font)
        e.Graphics.FillRectangle(Brushes.Black, e.Bounds)
        e.Graphics.DrawString(tabtext, TabControl16.Font, If(TabControl16.SelectedIndex = e.Index, Brushes.Gold, Brushes.White), e.Bounds.Left + 1, e.Bounds.Top + ((e.Bounds.Height - ts.Height) / 2))
    End Sub

#End Region

End Class
