' Reads the space-separated weather report shown in lblMETAR and copies what it recognises into
' the form's wind, visibility, cloud-layer, temperature, pressure and precipitation controls. One
' click handler does all the work. It first runs Button126_Click, then walks the tokens left to
' right and tests each one against every group pattern by exact match, length, leading characters
' or substring. Local variables carry state from token to token: the whole-mile part of a split
' visibility, the cloud bases that decide which of three layer slots the next layer fills, and the
' pressure value, whose presence ends parsing. A RMK or TEMPO token also ends parsing.
Imports System
Imports System.Data.Odbc
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Data.OleDb
Imports System.DirectoryServices
Imports WMPLib
Imports System.IO.StringReader
Imports System.Net.Sockets
Imports System.Math
Imports System.Management
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens when lblMETAR is empty. Substring tests use String.Contains, which is
    ''' case-sensitive, so only upper-case codes are recognised. Every control written here is
    ''' written as text, with numbers converted implicitly.
    ''' </summary>
    Private Sub Button177_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button177.Click


        ' conv carries the visibility in statute miles from token to token and decides the
        ' TrackBar3 position. SpdUnits keeps the last one-character token as a whole-mile count.
        ' Succmetar only records whether a four-character token is numeric. metar is reused
        ' further down to collect a plain-language weather description.
        Dim array() As String, metar, metcode, metrmk, Visibility, wind, gstwind, SpdUnits, item, gsti As String, conv As Double, Succmetar As Boolean
        ' Clouds, cond and sclass hold the first, second and third cloud bases in feet, as text,
        ' once they are set. An empty value means that slot is still free, and this is how each
        ' new layer finds its place. Cover is the three-digit height taken from a layer token.
        Dim TempValue, DewValue, Pressure, Clouds, Cover, FCond, cond, sclass As String

        If lblMETAR.Text <> "" Then
            ' Button126_Click runs with the same sender before any token is read, so its effects
            ' on the form come before every value written below.
            Button126_Click(sender, New System.EventArgs)

            ' Splitting on a single space means that consecutive spaces give empty tokens. An
            ' empty token matches none of the patterns below, so it only triggers the per-token
            ' resets and the visibility track-bar update.
            array = Split(lblMETAR.Text, " ")
            metar = array(0)
            ' The first token is kept as metcode. Every token equal to it is skipped later, so it
            ' is never read as a wind, cloud or weather group.
            metcode = metar
            metrmk = metar
            gstwind = ""
            wind = ""
            gsti = ""
            Visibility = ""
            ' Because conv starts at 0, TrackBar3 sits at position 4 ('1/4 SM') for every token
            ' handled before a visibility group is found.
            conv = 0
            SpdUnits = ""
            Clouds = ""
            Cover = ""
            FCond = ""
            cond = ""
            sclass = ""

            TempValue = ""
            DewValue = ""
            Pressure = ""
            item = ""
            ' metar briefly held the first token and is cleared here. From now on it only collects
            ' the phrases that the weather checks append.
            metar = ""

            ' f latches to True and is never reset. Once it is set, every later token is ignored.
            Dim f As Boolean
            f = False
            Dim x As Integer
            ' Tokens are handled strictly in order, and several results depend on it: a
            ' one-character whole number must come before its fraction, cloud layers fill slots in
            ' the order they appear, and the pressure group cuts off whatever follows it.
            For x = 0 To array.Length - 1
                ' This test runs before the token is handled. The RMK or TEMPO token itself is
                ' therefore skipped, while the token that sets Pressure is still fully processed
                ' and only the tokens after it are dropped. For example, in 'Q1013 NOSIG' the
                ' pressure box is filled from Q1013 and NOSIG is ignored.
                If array(x) = "RMK" Or array(x) = "TEMPO" Or Pressure <> "" Then
                    f = True
                End If
                'Wind-----------------------------------------------------------------------------------
                If array(x) <> metcode Then
                    ' All parsing below sits inside this test, so once f is True no control is
                    ' changed at all, including the per-token resets.
                    If f = False Then


                        ' A wind group is any token longer than four characters that contains KT.
                        ' The direction is its first three characters and the speed is its fourth
                        ' and fifth. Example: 27015G25KT gives direction 270 and speed 15. Because
                        ' it contains G, it also gives gust 25, read from the seventh and eighth
                        ' characters.
                        If array(x).Contains("KT") Then
                            If array(x).Length > 4 Then
                                ' A VRB group leaves the direction box as it was but still has its
                                ' speed read, so VRB03KT only sets the speed to 03.
                                If Not array(x).Contains("VRB") Then
                                    ' A calm 00000KT writes zero speed and gust and leaves the
                                    ' direction box untouched.
                                    If Not array(x).Contains("00000KT") Then
                                        wind = array(x).Substring(0, 3)
                                        Me.txtW2DIR.Text = wind
                                    Else
                                        Me.txtW2SPD.Text = 0
                                        Me.txtW2GUST.Text = 0
                                    End If
                                End If
                                'Wind Speed
                                If array(x).Substring(3, 2) = "00" Then
                                    Me.txtW2SPD.Text = 0
                                    Me.txtW2GUST.Text = 0
                                Else
                                    gstwind = array(x).Substring(3, 2)
                                    Me.txtW2SPD.Text = gstwind

                                End If

                                'Wind Gust
                                If array(x).Contains("G") Then
                                    ' The fixed offset takes the gust from the two characters
                                    ' after a two-digit speed, which only lines up when G is the
                                    ' sixth character.
                                    gsti = array(x).Substring(6, 2)
                                    Me.txtW2GUST.Text = gsti
                                End If
                            End If
                        End If
                        ' These four resets sit outside the KT test, so they run on every
                        ' processed token, not only on the wind group.
                        Me.txtW2VAR.Text = 0
                        Me.txtW2ALT.Text = 10000
                        Me.TrackBar1.Value = 0
                        Me.TrackBar2.Value = 0


                        'Prevailing Visibility-----------------------------------------------------------------------
                        If array(x).Length = 1 Then
                            ' A one-character token is kept as the whole-mile part of a split
                            ' visibility such as '1 1/2SM'. It is added when the fraction token
                            ' arrives, and it stays set for any later fraction.
                            SpdUnits = array(x)
                        End If

                        ' A four-character numeric token is read as visibility in metres and
                        ' converted to statute miles, rounded to one decimal. For example, 4000 ×
                        ' 0.000621371 = 2.485, which rounds to 2.5.
                        If array(x).Length = 4 Then
                            If IsNumeric(array(x)) Then
                                Succmetar = True
                            Else
                                Succmetar = False
                            End If
                            If Succmetar = True Then
                                Visibility = array(x)
                                ' conv is a Double, so the numeric text converts implicitly. A
                                ' value of 0000 gives 0 miles, which puts the bar at position 4.
                                conv = Visibility
                                conv = conv * 0.000621371
                                conv = Math.Round(conv, 1)
                                'this is a "prevailing"
                            End If

                        End If

                        ' 9999 first passes the four-digit branch above, giving 6.2 miles, and is
                        ' then overridden here to 10 miles. CAVOK gets the same 10.
                        If array(x) = "9999" Or array(x) = "CAVOK" Then
                            Visibility = "6 or more"
                            conv = 10
                        End If
                        ' 9999NDV is not numeric, so it skips the metre branch and is set straight
                        ' to 10 miles with its own text.
                        If array(x) = "9999NDV" Then
                            Visibility = "6 or more, no directional variation"
                            conv = 10
                        End If
                        ' A statute-mile group loses its trailing SM. A whole value converts
                        ' directly, so 10SM gives conv 10. A fraction is matched against a fixed
                        ' set of texts, each giving a spoken phrase and a mile value.
                        If array(x).Contains("SM") Then
                            Visibility = array(x)
                            If Not array(x).Contains("/") Then
                                Visibility = Visibility.Substring(0, Visibility.Length - 2)
                                conv = Visibility
                            Else
                                Visibility = Visibility.Substring(0, Visibility.Length - 2)
                                ' The four-character fractions are the run-together mixed forms,
                                ' such as 11/4 for one and a quarter, plus M1/4 for less than a
                                ' quarter. Any fraction text not listed leaves conv at its
                                ' previous value and the visibility text as written.
                                If Visibility.Length = 4 Then
                                    If Visibility = "11/4" Then Visibility = "one and a quarter" : conv = 1.25
                                    If Visibility = "11/2" Then Visibility = "one and a half" : conv = 1.5
                                    If Visibility = "13/4" Then Visibility = "one and three quarters" : conv = 1.75
                                    If Visibility = "M1/4" Then
                                        Visibility = "less than: one quarter"
                                        conv = 0.25
                                    End If
                                Else
                                    ' Among three-character fractions, only 1/4, 1/2 and 3/4 are
                                    ' recognised.
                                    If Visibility = "1/4" Then
                                        Visibility = "one quarter"
                                        conv = 0.25
                                    End If
                                    If Visibility = "1/2" Then
                                        Visibility = "one half"
                                        conv = 0.5
                                    End If
                                    If Visibility = "3/4" Then
                                        Visibility = "three quarters"
                                        conv = 0.75
                                    End If
                                End If
                                ' When a one-character token came earlier, the whole number is
                                ' added as a number. For example, '1' followed by '1/2SM' gives
                                ' the text '1 and one half' and conv 1 + 0.5 = 1.5.
                                If Not SpdUnits = "" Then
                                    Visibility = SpdUnits + " and " + Visibility
                                    conv = SpdUnits + conv
                                End If
                            End If
                        End If
                        ' The first Case whose bound conv does not exceed wins, so conv maps to
                        ' the smallest listed bound at or above it: 2.5 falls to <= 3 and position
                        ' 12, and 10 falls to <= 20 and position 17. This runs on every processed
                        ' token with whatever conv currently holds. Values above 40 leave the bar
                        ' where it was.
                        Select Case conv
                            Case <= 0.25
                                TrackBar3.Value = 4

                            Case <= 0.5
                                TrackBar3.Value = 5

                            Case <= 0.75
                                TrackBar3.Value = 6

                            Case <= 1
                                TrackBar3.Value = 7

                            Case <= 1.25
                                TrackBar3.Value = 8

                            Case <= 1.5
                                TrackBar3.Value = 9

                            Case <= 1.75
                                TrackBar3.Value = 10

                            Case <= 2
                                TrackBar3.Value = 11

                            Case <= 3
                                TrackBar3.Value = 12

                            Case <= 5
                                TrackBar3.Value = 13

                            Case <= 9
                                TrackBar3.Value = 14

                            ' Every bound from 20 to 40 gives position 17, so this Select never
                            ' chooses positions 15 or 16.
                            Case <= 20
                                TrackBar3.Value = 17

                            Case <= 30
                                TrackBar3.Value = 17

                            Case <= 40
                                TrackBar3.Value = 17

                        End Select
                        ' The label is refreshed from the bar position after each token. Positions
                        ' 0 to 3, 15, 16 and 18 have labels even though the Select above only
                        ' produces 4 to 14 and 17.
                        If TrackBar3.Value = 0 Then Label145.Text = "1/64 SM"
                        If TrackBar3.Value = 1 Then Label145.Text = "1/32 SM"
                        If TrackBar3.Value = 2 Then Label145.Text = "1/16 SM"
                        If TrackBar3.Value = 3 Then Label145.Text = "1/8 SM"
                        If TrackBar3.Value = 4 Then Label145.Text = "1/4 SM"
                        If TrackBar3.Value = 5 Then Label145.Text = "1/2 SM"
                        If TrackBar3.Value = 6 Then Label145.Text = "3/4 SM"
                        If TrackBar3.Value = 7 Then Label145.Text = "1 SM"
                        If TrackBar3.Value = 8 Then Label145.Text = "1-1/4 SM"
                        If TrackBar3.Value = 9 Then Label145.Text = "1-1/2 SM"
                        If TrackBar3.Value = 10 Then Label145.Text = "1-3/4 SM"
                        If TrackBar3.Value = 11 Then Label145.Text = "2 SM"
                        If TrackBar3.Value = 12 Then Label145.Text = "3 SM"
                        If TrackBar3.Value = 13 Then Label145.Text = "5 SM"
                        If TrackBar3.Value = 14 Then Label145.Text = "10 SM"
                        If TrackBar3.Value = 15 Then Label145.Text = "20 SM"
                        If TrackBar3.Value = 16 Then Label145.Text = "30 SM"
                        If TrackBar3.Value = 17 Then Label145.Text = "40 SM"
                        If TrackBar3.Value = 18 Then Label145.Text = "Unlimited"



                        'Clouds Bases and Tops--------------------------------------------------------------------------------------------
                        If array(x) = "CLR" Or array(x) = "CAVOK" Then
                            ' CLR and CAVOK clear all three coverage boxes but leave the layer
                            ' heights and types as they were.
                            cbxC2COV.Text = "None"
                            cbxC2_1COV.Text = "None"
                            cbxC2_2COV.Text = "None"


                        Else
                            ' A layer token fills the first free slot: slot one while Clouds is
                            ' empty, slot two while cond is empty, and slot three otherwise. A
                            ' fourth layer therefore overwrites slot three. The coverage box is
                            ' chosen before this token's height is stored.
                            If array(x).Contains("FEW") Then
                                If Clouds = "" Then
                                    cbxC2COV.Text = "Few(2/8)"
                                ElseIf cond = "" Then
                                    cbxC2_1COV.Text = "Few(2/8)"
                                Else
                                    cbxC2_2COV.Text = "Few(2/8)"
                                End If

                                ' Characters four to six are the base in hundreds of feet, so
                                ' FEW025 gives 025 × 100 = 2500 ft. The token needs at least six
                                ' characters for these Substring calls.
                                Cover = array(x).Substring(3, 3)
                                FCond = array(x).Substring(4, 1)
                                TempValue = array(x).Substring(5, 1)

                                ' A /// height stores nothing, so the slot stays free and the next
                                ' layer's coverage writes into the same box.
                                If Cover = "///" Then
                                Else
                                    ' Each new layer lowers the top of the layer below it to 50 ft
                                    ' under its own base and gets a 30000 ft top itself. The first
                                    ' layer's top starts at 10000. Example: FEW010 BKN025 gives
                                    ' layer one 1000 to 2450 ft and layer two 2500 to 30000 ft.
                                    If Clouds = "" Then
                                        Clouds = Cover * 100
                                        Me.txtC2LOW.Text = Clouds
                                        Me.txtC2UP.Text = 10000
                                    ElseIf cond = "" Then
                                        cond = Cover * 100
                                        Me.txtC2_1LOW.Text = cond
                                        Me.txtC2UP.Text = cond - 50
                                        Me.txtC2_1UP.Text = 30000
                                    Else
                                        sclass = Cover * 100
                                        Me.txtC2_2LOW.Text = sclass
                                        Me.txtC2_1UP.Text = sclass - 50
                                        Me.txtC2_2UP.Text = 30000
                                    End If
                                    ' The type slot is tested after the height was stored, so it
                                    ' matches the coverage slot. On the first layer cond is still
                                    ' empty; on the second cond is set but sclass is not; on the
                                    ' third both are set. A CB anywhere in the token gives
                                    ' Thunderstorm, and anything else gives Cumulus.
                                    If array(x).Contains("CB") Then
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Thunderstorm"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Thunderstorm"
                                        Else
                                            cbxC2_2TYP.Text = "Thunderstorm"
                                        End If
                                    Else
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Cumulus"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Cumulus"
                                        Else
                                            cbxC2_2TYP.Text = "Cumulus"
                                        End If
                                    End If
                                End If
                            End If

                            ' Scattered layers use the same slot, height and type rules as FEW,
                            ' with only the coverage text differing.
                            If array(x).Contains("SCT") Then
                                If Clouds = "" Then
                                    cbxC2COV.Text = "Scattered(4/8)"
                                ElseIf cond = "" Then
                                    cbxC2_1COV.Text = "Scattered(4/8)"
                                Else
                                    cbxC2_2COV.Text = "Scattered(4/8)"
                                End If

                                ' The offsets match FEW, so SCT040 gives a base of 4000 ft.
                                Cover = array(x).Substring(3, 3)
                                FCond = array(x).Substring(4, 1)
                                TempValue = array(x).Substring(5, 1)

                                If Cover = "///" Then
                                Else
                                    If Clouds = "" Then
                                        Clouds = Cover * 100
                                        Me.txtC2LOW.Text = Clouds
                                        Me.txtC2UP.Text = 10000
                                    ElseIf cond = "" Then
                                        cond = Cover * 100
                                        Me.txtC2_1LOW.Text = cond
                                        Me.txtC2UP.Text = cond - 50
                                        Me.txtC2_1UP.Text = 30000
                                    Else
                                        sclass = Cover * 100
                                        Me.txtC2_2LOW.Text = sclass
                                        Me.txtC2_1UP.Text = sclass - 50
                                        Me.txtC2_2UP.Text = 30000
                                    End If
                                    If array(x).Contains("CB") Then
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Thunderstorm"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Thunderstorm"
                                        Else
                                            cbxC2_2TYP.Text = "Thunderstorm"
                                        End If
                                    Else
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Cumulus"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Cumulus"
                                        Else
                                            cbxC2_2TYP.Text = "Cumulus"
                                        End If
                                    End If
                                End If
                            End If

                            If array(x).Contains("BKN") Then
                                If Clouds = "" Then
                                    cbxC2COV.Text = "Broken(6/8)"
                                ElseIf cond = "" Then
                                    cbxC2_1COV.Text = "Broken(6/8)"
                                Else
                                    cbxC2_2COV.Text = "Broken(6/8)"
                                End If

                                ' As an example, BKN120 as the second layer gives a base of 12000
                                ' ft and lowers the first layer's top to 11950.
                                Cover = array(x).Substring(3, 3)
                                FCond = array(x).Substring(4, 1)
                                TempValue = array(x).Substring(5, 1)

                                If Cover = "///" Then
                                Else
                                    If Clouds = "" Then
                                        Clouds = Cover * 100
                                        Me.txtC2LOW.Text = Clouds
                                        Me.txtC2UP.Text = 10000
                                    ElseIf cond = "" Then
                                        cond = Cover * 100
                                        Me.txtC2_1LOW.Text = cond
                                        Me.txtC2UP.Text = cond - 50
                                        Me.txtC2_1UP.Text = 30000
                                    Else
                                        sclass = Cover * 100
                                        Me.txtC2_2LOW.Text = sclass
                                        Me.txtC2_1UP.Text = sclass - 50
                                        Me.txtC2_2UP.Text = 30000
                                    End If
                                    If array(x).Contains("CB") Then
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Thunderstorm"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Thunderstorm"
                                        Else
                                            cbxC2_2TYP.Text = "Thunderstorm"
                                        End If
                                    Else
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Cumulus"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Cumulus"
                                        Else
                                            cbxC2_2TYP.Text = "Cumulus"
                                        End If
                                    End If
                                End If
                            End If

                            ' Overcast layers follow the same pattern. OVC008CB in slot one gives
                            ' an 800 ft base and the Thunderstorm type.
                            If array(x).Contains("OVC") Then
                                If Clouds = "" Then
                                    cbxC2COV.Text = "Overcast(8/8)"
                                ElseIf cond = "" Then
                                    cbxC2_1COV.Text = "Overcast(8/8)"
                                Else
                                    cbxC2_2COV.Text = "Overcast(8/8)"
                                End If

                                Cover = array(x).Substring(3, 3)
                                FCond = array(x).Substring(4, 1)
                                TempValue = array(x).Substring(5, 1)

                                If Cover = "///" Then
                                Else
                                    If Clouds = "" Then
                                        Clouds = Cover * 100
                                        Me.txtC2LOW.Text = Clouds
                                        Me.txtC2UP.Text = 10000
                                    ElseIf cond = "" Then
                                        cond = Cover * 100
                                        Me.txtC2_1LOW.Text = cond
                                        Me.txtC2UP.Text = cond - 50
                                        Me.txtC2_1UP.Text = 30000
                                    Else
                                        sclass = Cover * 100
                                        Me.txtC2_2LOW.Text = sclass
                                        Me.txtC2_1UP.Text = sclass - 50
                                        Me.txtC2_2UP.Text = 30000
                                    End If
                                    If array(x).Contains("CB") Then
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Thunderstorm"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Thunderstorm"
                                        Else
                                            cbxC2_2TYP.Text = "Thunderstorm"
                                        End If
                                    Else
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Cumulus"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Cumulus"
                                        Else
                                            cbxC2_2TYP.Text = "Cumulus"
                                        End If
                                    End If
                                End If
                            End If
                            ' Vertical visibility is treated as an overcast layer. VV has only two
                            ' letters, so its height starts one character earlier: VV002 gives 200
                            ' ft.
                            If array(x).Contains("VV") Then
                                If Clouds = "" Then
                                    cbxC2COV.Text = "Overcast(8/8)"
                                ElseIf cond = "" Then
                                    cbxC2_1COV.Text = "Overcast(8/8)"
                                Else
                                    cbxC2_2COV.Text = "Overcast(8/8)"
                                End If

                                Cover = array(x).Substring(2, 3)
                                FCond = array(x).Substring(3, 1)
                                TempValue = array(x).Substring(4, 1)

                                If Cover = "///" Then
                                Else
                                    If Clouds = "" Then
                                        Clouds = Cover * 100
                                        Me.txtC2LOW.Text = Clouds
                                        Me.txtC2UP.Text = 10000
                                    ElseIf cond = "" Then
                                        cond = Cover * 100
                                        Me.txtC2_1LOW.Text = cond
                                        Me.txtC2UP.Text = cond - 50
                                        Me.txtC2_1UP.Text = 30000
                                    Else
                                        sclass = Cover * 100
                                        Me.txtC2_2LOW.Text = sclass
                                        Me.txtC2_1UP.Text = sclass - 50
                                        Me.txtC2_2UP.Text = 30000
                                    End If
                                    If array(x).Contains("CB") Then
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Thunderstorm"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Thunderstorm"
                                        Else
                                            cbxC2_2TYP.Text = "Thunderstorm"
                                        End If
                                    Else
                                        If cond = "" Then
                                            cbxC2TYP.Text = "Cumulus"
                                        ElseIf sclass = "" Then
                                            cbxC2_1TYP.Text = "Cumulus"
                                        Else
                                            cbxC2_2TYP.Text = "Cumulus"
                                        End If
                                    End If
                                End If
                            End If

                            ' NSC clears the three coverage boxes, like CLR, but leaves heights
                            ' and types in place.
                            If array(x) = "NSC" Then
                                cbxC2COV.Text = "None"
                                cbxC2_1COV.Text = "None"
                                cbxC2_2COV.Text = "None"
                            End If
                        End If

                        'Temperature
                        If array(x).Contains("/") Then
                            ' Any token containing a slash is read as a temperature pair, and only
                            ' the part before the slash is used. M05/M08 gives -05 and 18/12 gives
                            ' 18; the dew point is not read.
                            If array(x).Substring(0, 1) = "M" Then
                                FCond = array(x).Substring(1, 2)
                                Me.txtT2TEMP.Text = "-" + FCond
                            Else
                                FCond = array(x).Substring(0, 2)
                                Me.txtT2TEMP.Text = FCond
                            End If
                        End If

                        'Pressure
                        If Not array(x).Contains("A") And Not array(x).Contains("Q") Then
                        Else
                            ' Only tokens containing A or Q reach this branch.
                            item = array(x)
                            ' VB string literals have no escape sequences, so this removes the two
                            ' characters backslash and n, not a line break.
                            item = Replace(item, "\n", "")
                            ' Weather codes that contain A or Q (RA, SA, VA, SQ) and the CAVOK
                            ' word are kept out, so groups such as FZRA or BLSA are never taken as
                            ' pressure.
                            If Not item.Contains("RA") And Not item.Contains("SA") And Not item.Contains("VA") And Not item.Contains("SQ") Then
                                If item <> "CAVOK" Then
                                    ' Only five-character groups are read. The leading letter is
                                    ' dropped and the four digits are the value.
                                    If item.Length = 5 Then

                                        Pressure = item
                                        Pressure = Pressure.Substring(1, Pressure.Length - 1)
                                        ' Q values are hectopascals and are used as they stand. A
                                        ' values are hundredths of an inch of mercury, converted
                                        ' at 33.86 hPa per inch: A2992 gives 2992 × 33.86 / 100 =
                                        ' 1012.73, formatted to two decimals. Once Pressure is
                                        ' set, parsing stops from the next token on.
                                        If array(x).Contains("Q") Then Me.txtP2QNH.Text = Pressure Else Me.txtP2QNH.Text = (Pressure * 33.86 / 100).ToString("f2")
                                    End If
                                End If
                            End If

                        End If

                        'Rain(RA),Drizzle(DZ),Snow(SN),Grains(SG),Ice Crystals(IC),Sleet(SS),Hail(GR),Small Hail(GS),Unknown Precipitation(UP)
                        'Mist(BR),Fog(FG),Smoke(FU),?Dust(SA),Spray(BLPY),?Sand(DU),? Haze(HZ), ?Snow Storm,Dust Storm,Sand Storm, Blowing Snow,Volvanic Ash,Rain Showers
                        'DR = Drifting, BL = Blowing.
                        If Not array(x).Contains("RA") Then
                        Else
                            ' Intensity comes from the first character only: '-' gives Light, '+'
                            ' gives Very Heavy, and no sign gives Moderate. Each phenomenon below
                            ' is tested separately with Contains, so a token such as -RASN passes
                            ' several blocks. The last block to write the rate and type boxes
                            ' wins, which here is Snow.
                            item = array(x)

                            If item.Substring(0, 1) = "-" Then
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            ' The descriptor order is SH, then TS, then FZ, so +TSRA gives Very
                            ' Heavy and 'thunderstorm and rain'. Rain adds no intensity word to
                            ' the text.
                            If Not array(x).Contains("SH") Then
                                If Not array(x).Contains("TS") Then
                                    If Not array(x).Contains("FZ") Then
                                        metar &= " rain, "
                                        cbxC2PTYPE.Text = "Rain"
                                    Else
                                        metar &= " freezing rain, "
                                        cbxC2PTYPE.Text = "Rain"
                                    End If
                                Else
                                    metar &= " thunderstorm and rain, "
                                    cbxC2PTYPE.Text = "Rain"
                                End If
                            Else
                                metar &= " rain showers, "
                                cbxC2PTYPE.Text = "Rain"
                            End If
                        End If
                        If Not array(x).Contains("DZ") Then
                        Else
                            item = array(x)
                            ' Unlike rain, drizzle puts a light or heavy word into the text ahead
                            ' of its phrase. FZ selects freezing drizzle, and the type box is Rain
                            ' either way.
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            If Not array(x).Contains("FZ") Then

                                metar &= " drizzle, "
                                cbxC2PTYPE.Text = "Rain"
                            Else
                                metar &= " freezing drizzle, "
                                cbxC2PTYPE.Text = "Rain"
                            End If
                        End If
                        If Not array(x).Contains("SN") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If

                            ' Snow descriptors are checked in the order DR, TS, BL, SH. Blowing
                            ' snow with VC only adds text and leaves the type box as it was.
                            If Not array(x).Contains("DR") Then
                                If Not array(x).Contains("TS") Then
                                    If Not array(x).Contains("BL") Then
                                        If Not array(x).Contains("SH") Then
                                            metar &= " snow, "
                                            cbxC2PTYPE.Text = "Snow"
                                        Else
                                            metar &= " snow showers, "
                                            cbxC2PTYPE.Text = "Snow"
                                        End If
                                    Else
                                        If Not array(x).Contains("VC") Then
                                            metar &= " blowing snow, "
                                            cbxC2PTYPE.Text = "Snow"
                                        Else
                                            metar &= " blowing snow in the vicinity, "
                                        End If
                                    End If
                                Else
                                    metar &= " thunderstorm and snow, "
                                    cbxC2PTYPE.Text = "Snow"
                                End If
                            Else
                                metar &= " low drifting snow, "
                                cbxC2PTYPE.Text = "Snow"
                            End If
                        End If
                        ' Mist only adds text and never touches the precipitation boxes.
                        If Not array(x).Contains("BR") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light mist, "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy mist, "
                            Else
                                metar &= " ,mist, "
                            End If

                        End If
                        ' Fog adds a word only for '-' or '+'. Descriptors are checked in the
                        ' order MI, PR, BC, FZ, then VC, so FZFG gives 'freezing fog' and VCFG
                        ' gives 'fog in the vicinity'.
                        If Not array(x).Contains("FG") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            If Not array(x).Contains("MI") Then
                                If Not array(x).Contains("PR") Then
                                    If Not array(x).Contains("BC") Then
                                        If Not array(x).Contains("FZ") Then
                                            If Not array(x).Contains("VC") Then
                                                metar &= " fog, "
                                            Else
                                                metar &= " fog in the vicinity, "
                                            End If
                                        Else
                                            metar &= " freezing fog, "
                                        End If
                                    Else
                                        metar &= " patches of fog, "
                                    End If
                                Else
                                    metar &= " partial fog, "
                                End If
                            Else
                                metar &= " shallow fog, "
                            End If

                        End If

                        ' These three checks need the whole token to match. A TS inside a group
                        ' such as TSRA is handled by the rain block instead, as 'thunderstorm and
                        ' rain'.
                        If array(x) = "TS" Then
                            metar &= " thunderstorm, "
                        End If
                        If array(x) = "VCTS" Then
                            metar &= " thunderstorm in the vicinity, "
                        End If
                        If array(x) = "VCSH" Then
                            metar &= " showers in the vicinity, "
                        End If

                        ' DR takes precedence over BL, and VC matters only together with BL. BLDU
                        ' gives blowing dust, DRDU gives low drifting dust, and plain DU gives
                        ' widespread dust. None of these change the precipitation boxes.
                        If Not array(x).Contains("DU") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If

                            If Not array(x).Contains("DR") Then
                                If Not array(x).Contains("BL") Then
                                    metar &= " widespread dust, "
                                Else
                                    If Not array(x).Contains("VC") Then
                                        metar &= " blowing dust, "
                                    Else
                                        metar &= " blowing dust in the vicinity, "
                                    End If
                                End If
                            Else
                                metar &= " low drifting dust, "
                            End If
                        End If
                        ' Sand follows the same DR, BL and VC rules as dust and also only adds
                        ' text.
                        If Not array(x).Contains("SA") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If

                            If Not array(x).Contains("DR") Then
                                If Not array(x).Contains("BL") Then
                                    metar &= " sand, "
                                Else
                                    If Not array(x).Contains("VC") Then
                                        metar &= " blowing sand, "
                                    Else
                                        metar &= " blowing sand in the vicinity, "
                                    End If
                                End If
                            Else
                                metar &= " low drifting sand, "
                            End If
                        End If
                        ' Blowing spray is recognised only as the exact token BLPY.
                        If array(x) = "BLPY" Then
                            metar &= " blowing spray, "
                        End If

                        ' Ice pellets only add text. SH gives 'ice pellet showers' and TS gives
                        ' 'thunderstorm and ice pellets'.
                        If Not array(x).Contains("PL") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If

                            If Not array(x).Contains("SH") Then
                                If Not array(x).Contains("TS") Then
                                    metar &= " ice pellets, "
                                Else
                                    metar &= " thunderstorm and ice pellets, "
                                End If
                            Else
                                metar &= " ice pellet showers, "
                            End If
                        End If


                        ' Small hail sets the rate and a Snow type. SH takes precedence over TS.
                        If Not array(x).Contains("GS") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            If Not array(x).Contains("SH") Then
                                If Not array(x).Contains("TS") Then
                                    metar &= " small hail or snow pellets, "
                                    cbxC2PTYPE.Text = "Snow"
                                Else
                                    metar &= " thunderstorm and small hail or snow pellets, "
                                    cbxC2PTYPE.Text = "Snow"
                                End If
                            Else
                                metar &= " small hail or snow pellet showers, "
                                cbxC2PTYPE.Text = "Snow"
                            End If
                        End If

                        ' Hail is also typed as Snow, with the same SH-then-TS order as small
                        ' hail.
                        If Not array(x).Contains("GR") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            If Not array(x).Contains("SH") Then
                                If Not array(x).Contains("TS") Then
                                    metar &= " hail, "
                                    cbxC2PTYPE.Text = "Snow"
                                Else
                                    metar &= " thunderstorm and hail, "
                                    cbxC2PTYPE.Text = "Snow"
                                End If
                            Else
                                metar &= " hail showers, "
                                cbxC2PTYPE.Text = "Snow"
                            End If
                        End If

                        ' Snow grains take no descriptors, only an intensity, a phrase and the
                        ' Snow type.
                        If Not array(x).Contains("SG") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            metar &= " snow grains, "
                            cbxC2PTYPE.Text = "Snow"
                        End If
                        ' Ice crystals add an intensity word and a phrase but do not change the
                        ' precipitation boxes.
                        If Not array(x).Contains("IC") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            metar &= " ice crystals, "
                        End If
                        ' Unknown precipitation sets the rate and is typed as Rain.
                        If Not array(x).Contains("UP") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                                cbxC2PRATE.Text = "Light"
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                                cbxC2PRATE.Text = "Very Heavy"
                            Else
                                cbxC2PRATE.Text = "Moderate"
                            End If
                            metar &= " unknown precipitation, "
                            cbxC2PTYPE.Text = "Rain"
                        End If

                        ' Smoke, like the volcanic ash and haze checks below, only appends an
                        ' optional intensity word and its phrase.
                        If Not array(x).Contains("FU") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            metar &= " smoke, "
                        End If
                        If Not array(x).Contains("VA") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            metar &= " volcanic ash, "
                        End If


                        If Not array(x).Contains("HZ") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            metar &= " haze, "
                        End If

                        ' Dust or sand whirls add the vicinity wording when the token also holds
                        ' VC.
                        If Not array(x).Contains("PO") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            If Not array(x).Contains("VC") Then
                                metar &= " dust or sand whirls, "
                            Else
                                metar &= " dust or sand whirls in the vicinity, "
                            End If
                        End If

                        ' A squall adds its phrase with no intensity word, whatever sign the token
                        ' carries.
                        If Not array(x).Contains("SQ") Then
                        Else
                            metar &= " squall, "
                        End If

                        ' A sand storm is matched only as one of these four whole tokens, each
                        ' with its own phrase, and not through the leading-sign test used
                        ' elsewhere.
                        If array(x) = "SS" Then
                            metar &= " sand storm, "
                        End If
                        If array(x) = "-SS" Then
                            metar &= " light sand storm, "
                        End If
                        If array(x) = "+SS" Then
                            metar &= " heavy sand storm, "
                        End If
                        If array(x) = "VCSS" Then
                            metar &= " sand storm in the vicinity, "
                        End If

                        ' A dust storm takes an optional light or heavy word followed by its
                        ' phrase, with VC selecting the vicinity wording.
                        If Not array(x).Contains("DS") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " ,heavy "
                            End If
                            If Not array(x).Contains("VC") Then
                                metar &= " dust storm, "
                            Else
                                metar &= " dust storm in the vicinity, "
                            End If
                        End If


                        ' For FC the sign picks the phenomenon: '+' gives tornado or water spout
                        ' and no sign gives funnel cloud. '-' adds only the light word, with no
                        ' phenomenon phrase after it.
                        If Not array(x).Contains("FC") Then
                        Else
                            item = array(x)
                            If item.Substring(0, 1) = "-" Then
                                metar &= " ,light "
                            ElseIf item.Substring(0, 1) = "+" Then
                                metar &= " tornado or water spout, "
                            Else
                                metar &= " funnel cloud, "
                            End If
                        End If
                    End If
                End If

            Next
        End If
    End Sub
End Class
