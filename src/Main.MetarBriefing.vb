' Reads the METAR shown in lblMETAR when Button178 is clicked and rebuilds it as a spoken-style
' briefing in txtVoiceText2. The handler splits the report on spaces and walks the tokens once,
' filling separate strings for time, wind, visibility, sky, weather, temperature, dew point and
' altimeter. It then swaps the digit 9 for "niner" in the numeric parts and joins everything in a
' fixed order. Airport name and elevation come from the shared airports2 table, and elevation,
' altimeter and temperature feed a density-altitude remark. Depending on CheckBox130, CheckBox131
' and Timer2, a copy of the report is written to msg, the briefing is spoken through p_objSynth,
' and the report is logged to lbWARNINGS.
Imports System.Math
Imports FSUIPC
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Management
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.ServiceProcess
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports InTheHand.Net.Bluetooth
Imports Microsoft.Win32
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Fonts
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Web.Mail
Imports System.Security.Permissions
Imports System.Media
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports AxWMPLib
Imports WMPLib
Imports System.Threading.Thread

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All the work happens in this one handler, in a fixed order: choose the station code, look up
    ''' the airport, parse the tokens, build the sentence, then run the optional outputs. Parsing is
    ''' positional. Each token is tested against every rule, and single-value fields such as
    ''' visibility, temperature or altimeter are overwritten by later matches, while sky and weather
    ''' append. The order of tokens in the report therefore decides what is spoken.
    ''' </summary>
    Private Sub Button178_Click(sender As Object, e As EventArgs) Handles Button178.Click
        ' When no METAR text is shown, everything is skipped, including speech, the msg copy and
        ' the log entry.
        If lblMETAR.Text <> "" Then
            ' mda ends up holding the density altitude rounded outward to a hundred. It is read
            ' only when the calculation in the Try block below finishes.
            Dim mda As Double
            ' prop only mirrors the IsNumeric result for the last four-character token tested.
            Dim prop As Boolean
            ' Splitting on a single space keeps empty strings where spaces are doubled. An empty
            ' token matches none of the tests below, so in effect it is skipped.
            Dim adsplit() As String = Split(lblMETAR.Text, " ")
            Dim airport As String
            ' The station override is taken only when TextBox92 holds exactly four characters.
            ' Otherwise the first token of the report is used.
            If TextBox92.Text <> "" And TextBox92.Text.Length = 4 Then
                airport = TextBox92.Text
            Else
                airport = adsplit(0)
            End If
            ' icao keeps the chosen code for the token loop, while airport and aptname are
            ' rewritten below for speech.
            Dim icao As String = airport
            Dim aptname As String = airport
            ' metr later receives the raw altimeter token, such as A2992 or Q1013. elev and tempc
            ' stay empty when the airport or the temperature is not found, and an empty value
            ' makes the density step throw, which drops the remark.
            Dim metr As String = ""
            Dim elev As String = ""
            Dim tempc As String = ""
            ' Scans the first iairports2 rows of airports2, comparing column 1 with the code;
            ' column 3 supplies the name and column 6 the elevation. There is no early exit, so if
            ' a code appears in several rows the last of them wins.
            For ia = 0 To iairports2 - 1
                If airports2(ia, 1) = airport Then
                    aptname = airports2(ia, 3)
                    ' elev stays as text here and is converted only in the density calculation.
                    elev = airports2(ia, 6)
                    ' Abbreviation expansion is a plain case-sensitive substring replace, so
                    ' "Intl" becomes "International" wherever it occurs in the name.
                    aptname = Replace(aptname, "Intl", "International")
                    aptname = Replace(aptname, "Regl", "Regional")
                    aptname = Replace(aptname, "Meml", "Memorial")
                End If
            Next
            ' A name of exactly GLOB, whether it came from the table or from an unmatched code,
            ' becomes an empty name. That also makes the comparison below fail, so the spelling
            ' step is skipped.
            If aptname = "GLOB" Then aptname = ""
            ' If aptname still equals the code, no table row matched, and the code is spelled out
            ' with one phonetic word per character: KXYZ becomes "kilo x-ray yankee zulu ". Only
            ' the first four characters are read, and Substring needs at least four to exist. A
            ' character outside uppercase A to Z, such as a digit, adds no word.
            If aptname = airport Then
                ' airport is cleared here and reused to collect the spelled words.
                airport = ""
                ' Each of the four positions is compared with all 26 uppercase letters. At most
                ' one comparison matches per position, so each position adds zero or one word, in
                ' order.
                If aptname.Substring(0, 1) = "A" Then airport = airport & "alpha "
                If aptname.Substring(0, 1) = "B" Then airport = airport & "bravo "
                If aptname.Substring(0, 1) = "C" Then airport = airport & "charlie "
                If aptname.Substring(0, 1) = "D" Then airport = airport & "delta "
                If aptname.Substring(0, 1) = "E" Then airport = airport & "echo "
                If aptname.Substring(0, 1) = "F" Then airport = airport & "foxtrot "
                If aptname.Substring(0, 1) = "G" Then airport = airport & "golf "
                If aptname.Substring(0, 1) = "H" Then airport = airport & "hotel "
                If aptname.Substring(0, 1) = "I" Then airport = airport & "india "
                If aptname.Substring(0, 1) = "J" Then airport = airport & "juliet "
                If aptname.Substring(0, 1) = "K" Then airport = airport & "kilo "
                If aptname.Substring(0, 1) = "L" Then airport = airport & "leema "
                If aptname.Substring(0, 1) = "M" Then airport = airport & "mike "
                If aptname.Substring(0, 1) = "N" Then airport = airport & "november "
                If aptname.Substring(0, 1) = "O" Then airport = airport & "oscar "
                If aptname.Substring(0, 1) = "P" Then airport = airport & "pap "
                If aptname.Substring(0, 1) = "Q" Then airport = airport & "quebec "
                If aptname.Substring(0, 1) = "R" Then airport = airport & "romeo "
                If aptname.Substring(0, 1) = "S" Then airport = airport & "sierra "
                If aptname.Substring(0, 1) = "T" Then airport = airport & "tango "
                If aptname.Substring(0, 1) = "U" Then airport = airport & "uniform "
                If aptname.Substring(0, 1) = "V" Then airport = airport & "victor "
                If aptname.Substring(0, 1) = "W" Then airport = airport & "whiskey "
                If aptname.Substring(0, 1) = "X" Then airport = airport & "x-ray "
                If aptname.Substring(0, 1) = "Y" Then airport = airport & "yankee "
                If aptname.Substring(0, 1) = "Z" Then airport = airport & "zulu "
                If aptname.Substring(1, 1) = "A" Then airport = airport & "alpha "
                If aptname.Substring(1, 1) = "B" Then airport = airport & "bravo "
                If aptname.Substring(1, 1) = "C" Then airport = airport & "charlie "
                If aptname.Substring(1, 1) = "D" Then airport = airport & "delta "
                If aptname.Substring(1, 1) = "E" Then airport = airport & "echo "
                If aptname.Substring(1, 1) = "F" Then airport = airport & "foxtrot "
                If aptname.Substring(1, 1) = "G" Then airport = airport & "golf "
                If aptname.Substring(1, 1) = "H" Then airport = airport & "hotel "
                If aptname.Substring(1, 1) = "I" Then airport = airport & "india "
                If aptname.Substring(1, 1) = "J" Then airport = airport & "juliet "
                If aptname.Substring(1, 1) = "K" Then airport = airport & "kilo "
                If aptname.Substring(1, 1) = "L" Then airport = airport & "leema "
                If aptname.Substring(1, 1) = "M" Then airport = airport & "mike "
                If aptname.Substring(1, 1) = "N" Then airport = airport & "november "
                If aptname.Substring(1, 1) = "O" Then airport = airport & "oscar "
                If aptname.Substring(1, 1) = "P" Then airport = airport & "pap "
                If aptname.Substring(1, 1) = "Q" Then airport = airport & "quebec "
                If aptname.Substring(1, 1) = "R" Then airport = airport & "romeo "
                If aptname.Substring(1, 1) = "S" Then airport = airport & "sierra "
                If aptname.Substring(1, 1) = "T" Then airport = airport & "tango "
                If aptname.Substring(1, 1) = "U" Then airport = airport & "uniform "
                If aptname.Substring(1, 1) = "V" Then airport = airport & "victor "
                If aptname.Substring(1, 1) = "W" Then airport = airport & "whiskey "
                If aptname.Substring(1, 1) = "X" Then airport = airport & "x-ray "
                If aptname.Substring(1, 1) = "Y" Then airport = airport & "yankee "
                If aptname.Substring(1, 1) = "Z" Then airport = airport & "zulu "
                If aptname.Substring(2, 1) = "A" Then airport = airport & "alpha "
                If aptname.Substring(2, 1) = "B" Then airport = airport & "bravo "
                If aptname.Substring(2, 1) = "C" Then airport = airport & "charlie "
                If aptname.Substring(2, 1) = "D" Then airport = airport & "delta "
                If aptname.Substring(2, 1) = "E" Then airport = airport & "echo "
                If aptname.Substring(2, 1) = "F" Then airport = airport & "foxtrot "
                If aptname.Substring(2, 1) = "G" Then airport = airport & "golf "
                If aptname.Substring(2, 1) = "H" Then airport = airport & "hotel "
                If aptname.Substring(2, 1) = "I" Then airport = airport & "india "
                If aptname.Substring(2, 1) = "J" Then airport = airport & "juliet "
                If aptname.Substring(2, 1) = "K" Then airport = airport & "kilo "
                If aptname.Substring(2, 1) = "L" Then airport = airport & "leema "
                If aptname.Substring(2, 1) = "M" Then airport = airport & "mike "
                If aptname.Substring(2, 1) = "N" Then airport = airport & "november "
                If aptname.Substring(2, 1) = "O" Then airport = airport & "oscar "
                If aptname.Substring(2, 1) = "P" Then airport = airport & "pap "
                If aptname.Substring(2, 1) = "Q" Then airport = airport & "quebec "
                If aptname.Substring(2, 1) = "R" Then airport = airport & "romeo "
                If aptname.Substring(2, 1) = "S" Then airport = airport & "sierra "
                If aptname.Substring(2, 1) = "T" Then airport = airport & "tango "
                If aptname.Substring(2, 1) = "U" Then airport = airport & "uniform "
                If aptname.Substring(2, 1) = "V" Then airport = airport & "victor "
                If aptname.Substring(2, 1) = "W" Then airport = airport & "whiskey "
                If aptname.Substring(2, 1) = "X" Then airport = airport & "x-ray "
                If aptname.Substring(2, 1) = "Y" Then airport = airport & "yankee "
                If aptname.Substring(2, 1) = "Z" Then airport = airport & "zulu "
                If aptname.Substring(3, 1) = "A" Then airport = airport & "alpha "
                If aptname.Substring(3, 1) = "B" Then airport = airport & "bravo "
                If aptname.Substring(3, 1) = "C" Then airport = airport & "charlie "
                If aptname.Substring(3, 1) = "D" Then airport = airport & "delta "
                If aptname.Substring(3, 1) = "E" Then airport = airport & "echo "
                If aptname.Substring(3, 1) = "F" Then airport = airport & "foxtrot "
                If aptname.Substring(3, 1) = "G" Then airport = airport & "golf "
                If aptname.Substring(3, 1) = "H" Then airport = airport & "hotel "
                If aptname.Substring(3, 1) = "I" Then airport = airport & "india "
                If aptname.Substring(3, 1) = "J" Then airport = airport & "juliet "
                If aptname.Substring(3, 1) = "K" Then airport = airport & "kilo "
                If aptname.Substring(3, 1) = "L" Then airport = airport & "leema "
                If aptname.Substring(3, 1) = "M" Then airport = airport & "mike "
                If aptname.Substring(3, 1) = "N" Then airport = airport & "november "
                If aptname.Substring(3, 1) = "O" Then airport = airport & "oscar "
                If aptname.Substring(3, 1) = "P" Then airport = airport & "pap "
                If aptname.Substring(3, 1) = "Q" Then airport = airport & "quebec "
                If aptname.Substring(3, 1) = "R" Then airport = airport & "romeo "
                If aptname.Substring(3, 1) = "S" Then airport = airport & "sierra "
                If aptname.Substring(3, 1) = "T" Then airport = airport & "tango "
                If aptname.Substring(3, 1) = "U" Then airport = airport & "uniform "
                If aptname.Substring(3, 1) = "V" Then airport = airport & "victor "
                If aptname.Substring(3, 1) = "W" Then airport = airport & "whiskey "
                If aptname.Substring(3, 1) = "X" Then airport = airport & "x-ray "
                If aptname.Substring(3, 1) = "Y" Then airport = airport & "yankee "
                If aptname.Substring(3, 1) = "Z" Then airport = airport & "zulu "
                ' From here on aptname holds the spelled form; for example, an unmatched EGKK
                ' gives "echo golf kilo kilo ".
                aptname = airport
            End If
            ' Each field starts empty and is filled by the token loop. Every field except weather
            ' is joined into the sentence even when empty, so a missing group leaves only its
            ' spoken label.
            Dim day As String = ""
            Dim dirspeed As String = ""
            Dim dir As String = ""
            Dim gusts As String = ""
            Dim visib As String = ""
            Dim vis As String = ""
            Dim sky As String = ""
            Dim temp As String = ""
            Dim dew As String = ""
            Dim alt As String = ""
            ' typ defaults to a plain observation and is replaced by AUTO, AO1, AO2 or COR.
            ' Because each match overwrites it, the last such token in the report wins.
            Dim typ As String = "weather observation"
            Dim weather As String = ""
            ' remarks latches True and is never reset, so once it is set, every later token is
            ' ignored.
            Dim remarks As Boolean = False
            ' Single pass over all tokens, in which each token runs through every test below
            ' rather than stopping at the first match.
            For i = 0 To adsplit.Length - 1
                ' The test on alt also ends parsing one token after the altimeter group, because
                ' alt is filled later in the same iteration. The RMK or TEMPO token itself is
                ' excluded as well, since the flag is set before the checks.
                If adsplit(i) = "RMK" Or adsplit(i) = "TEMPO" Or alt <> "" Then remarks = True 'ignore METAR following RMK or TEMPO words!!!
                ' The type checks sit before the remarks test. As a result, AO1 or AO2 appearing
                ' after RMK still switch typ to an automated observation.
                If adsplit(i) = "AUTO" Then typ = "automated weather observation"
                If adsplit(i) = "AO1" Then typ = "automated weather observation"
                If adsplit(i) = "AO2" Then typ = "automated weather observation"
                If adsplit(i) = "COR" Then typ = "corrected weather observation"
                ' Only a token equal to icao is skipped. When TextBox92 supplies a different code,
                ' the report's own first token is not equal to icao and goes through the tests.
                If adsplit(i) <> icao Then
                    If remarks = False Then
                        ' Time group: any seven-character token containing Z, such as 121853Z.
                        ' Substring(2,5) gives 1853Z, dropping the last character gives 1853, and
                        ' three inserts give "1 8 5 3". The two leading digits are not kept.
                        If adsplit(i).Contains("Z") Then 'time
                            If adsplit(i).Length = 7 Then
                                day = adsplit(i)
                                day = day.Substring(2, 5)
                                day = day.Substring(0, day.Length - 1)
                                day = day.Insert(1, " ")
                                day = day.Insert(3, " ")
                                day = day.Insert(5, " ")
                            End If
                        End If
                        ' Wind is read by fixed position: three direction digits, two speed
                        ' digits, then an optional G followed by two gust digits, ending in KT.
                        If adsplit(i).Contains("KT") Then  'wind
                            If adsplit(i).Length > 4 Then
                                ' For 27015G25KT, dirspeed becomes "2 7 0 ,at: ", dir (which holds
                                ' the speed digits) becomes "1 5", and gusts becomes ", peak
                                ' gusts: 2 5". For VRB05KT the result is "variable at: " with
                                ' speed "0 5".
                                If adsplit(i).Contains("VRB") = False Then
                                    If adsplit(i).Contains("00000KT") = False Then
                                        ' Only the first three characters are taken as the
                                        ' direction and spaced one digit apart. ",at: " is
                                        ' appended so that the speed digits follow it in the
                                        ' sentence.
                                        dirspeed = adsplit(i).Substring(0, 3)
                                        dirspeed = dirspeed.Insert(1, " ")
                                        dirspeed = dirspeed.Insert(3, " ")
                                        dirspeed = dirspeed & " ,at: "
                                    Else
                                        dirspeed = "calm"
                                    End If
                                Else
                                    dirspeed = "variable at: "
                                End If
                                ' A speed of 00 leaves dir empty, so for 00000KT nothing follows
                                ' "calm".
                                If adsplit(i).Substring(3, 2) = "00" Then
                                Else
                                    dir = adsplit(i).Substring(3, 2)
                                    dir = dir.Insert(1, " ")
                                End If
                                ' Any G in the token counts as a gust marker, and the gust digits
                                ' are always read from positions 6 and 7.
                                If adsplit(i).Contains("G") Then
                                    gusts = adsplit(i).Substring(6, 2)
                                    gusts = gusts.Insert(1, " ")
                                    gusts = gusts.Insert(0, ", peak gusts: ")
                                End If
                            End If
                        End If
                        ' A one-character token is remembered as a whole-mile prefix for a
                        ' following fractional visibility, as in "1 1/2SM". vis is never cleared,
                        ' so it applies to any later fraction.
                        If adsplit(i).Length = 1 Then vis = adsplit(i)
                        ' A four-character token that IsNumeric accepts is taken as a metre
                        ' visibility. For example, 0800 gives "0800 meters", with the digits not
                        ' spaced.
                        If adsplit(i).Length = 4 Then  'visibility
                            Dim numeric As Boolean = IsNumeric(adsplit(i))
                            prop = numeric
                            If prop = True Then
                                ' visib is overwritten, not appended, so the last token that
                                ' qualifies as a visibility decides the spoken value.
                                visib = adsplit(i)
                                visib = visib & " meters"
                            End If
                        End If
                        ' 9999 and CAVOK give "6 or more". This test runs after the numeric one,
                        ' so 9999 does not remain "9999 meters".
                        If adsplit(i) = "9999" Or adsplit(i) = "CAVOK" Then visib = "6 or more"
                        If adsplit(i) = "9999NDV" Then visib = "6 or more, no directional variation"
                        ' Statute-mile visibility drops the SM suffix. A two-digit whole value is
                        ' spaced, so 10SM gives "1 0", while 3SM gives "3".
                        If adsplit(i).Contains("SM") Then  'visibility
                            visib = adsplit(i)
                            If adsplit(i).Contains("/") = False Then
                                visib = visib.Substring(0, visib.Length - 2)
                                If visib.Length = 2 Then
                                    visib = visib.Insert(1, " ")
                                Else
                                End If
                            Else
                                ' Fractions are spelled only for the listed forms. 11/2SM gives
                                ' "one and a half", 1/2SM "one half", and M1/4SM "less than: one
                                ' quarter". Any other fraction, such as 1/16, stays as written.
                                ' With vis set to "1" and the token 1/2SM, the result is "1 and
                                ' one half".
                                visib = visib.Substring(0, visib.Length - 2)
                                If visib.Length = 4 Then
                                    If visib = "11/4" Then visib = "one and a quarter"
                                    If visib = "11/2" Then visib = "one and a half"
                                    If visib = "13/4" Then visib = "one and three quarters"
                                    If visib = "M1/4" Then visib = "less than: one quarter"
                                Else
                                    If visib = "1/4" Then visib = "one quarter"
                                    If visib = "1/2" Then visib = "one half"
                                    If visib = "3/4" Then visib = "three quarters"
                                End If
                                If vis <> "" Then visib = vis & " and " & visib
                            End If
                        End If
                        ' CLR and CAVOK assign "clear", replacing any layers already collected.
                        ' Cloud layers and NSC append instead, so several layers are spoken in
                        ' report order.
                        If adsplit(i) = "CLR" Or adsplit(i) = "CAVOK" Then  'sky
                            sky = "clear"
                        Else
                            ' For a cloud layer, characters 3, 4 and 5 are the height digits, read
                            ' one by one. FEW025 gives " few: 2 thousand 5 hundred, ", BKN100
                            ' gives " broken: 1 zero thousand , ", and OVC008 gives " overcast: 8
                            ' hundred, ". A / in place of the first digit is spoken as " not
                            ' available". The token needs at least six characters.
                            If adsplit(i).Contains("FEW") Then
                                sky = sky & " few: "
                                Dim a1 As String = adsplit(i).Substring(3, 1)
                                Dim a2 As String = adsplit(i).Substring(4, 1)
                                Dim a3 As String = adsplit(i).Substring(5, 1)
                                If a1 = "/" Then
                                    sky = sky & " not available, "
                                Else
                                    If a1 = "0" Then
                                    Else
                                        sky = sky & a1
                                        sky = sky & " "
                                    End If
                                    If a2 = "0" Then
                                        If a1 = "0" Then
                                        Else
                                            sky = sky & "zero thousand "
                                        End If
                                    Else
                                        sky = sky & a2
                                        sky = sky & " thousand "
                                    End If
                                    If a3 = "0" Then
                                        sky = sky & ", "
                                    Else
                                        sky = sky & a3
                                        sky = sky & " hundred, "
                                    End If
                                    ' A TCU or CB anywhere in the token adds the cloud type after
                                    ' the height. This is skipped when the height is reported with
                                    ' /.
                                    If adsplit(i).Contains("TCU") Then sky = sky & " towering cumulus, "
                                    If adsplit(i).Contains("CB") Then sky = sky & " cumulonimbus, "
                                End If
                            End If
                            ' Scattered layers use the same digit reading; SCT030 gives "
                            ' scattered: 3 thousand , ".
                            If adsplit(i).Contains("SCT") Then
                                sky = sky & " scattered: "
                                Dim a1 As String = adsplit(i).Substring(3, 1)
                                Dim a2 As String = adsplit(i).Substring(4, 1)
                                Dim a3 As String = adsplit(i).Substring(5, 1)
                                If a1 = "/" Then
                                    sky = sky & " not available, "
                                Else
                                    If a1 = "0" Then
                                    Else
                                        sky = sky & a1
                                        sky = sky & " "
                                    End If
                                    If a2 = "0" Then
                                        If a1 = "0" Then
                                        Else
                                            sky = sky & "zero thousand "
                                        End If
                                    Else
                                        sky = sky & a2
                                        sky = sky & " thousand "
                                    End If
                                    If a3 = "0" Then
                                        sky = sky & ", "
                                    Else
                                        sky = sky & a3
                                        sky = sky & " hundred, "
                                    End If
                                    If adsplit(i).Contains("TCU") Then sky = sky & " towering cumulus, "
                                    If adsplit(i).Contains("CB") Then sky = sky & " cumulonimbus, "
                                End If
                            End If
                            If adsplit(i).Contains("BKN") Then
                                sky = sky & " broken: "
                                Dim a1 As String = adsplit(i).Substring(3, 1)
                                Dim a2 As String = adsplit(i).Substring(4, 1)
                                Dim a3 As String = adsplit(i).Substring(5, 1)
                                If a1 = "/" Then
                                    sky = sky & " not available, "
                                Else
                                    If a1 = "0" Then
                                    Else
                                        sky = sky & a1
                                        sky = sky & " "
                                    End If
                                    If a2 = "0" Then
                                        If a1 = "0" Then
                                        Else
                                            sky = sky & "zero thousand "
                                        End If
                                    Else
                                        sky = sky & a2
                                        sky = sky & " thousand "
                                    End If
                                    If a3 = "0" Then
                                        sky = sky & ", "
                                    Else
                                        sky = sky & a3
                                        sky = sky & " hundred, "
                                    End If
                                    If adsplit(i).Contains("TCU") Then sky = sky & " towering cumulus, "
                                    If adsplit(i).Contains("CB") Then sky = sky & " cumulonimbus, "
                                End If
                            End If
                            If adsplit(i).Contains("OVC") Then
                                sky = sky & " overcast: "
                                Dim a1 As String = adsplit(i).Substring(3, 1)
                                Dim a2 As String = adsplit(i).Substring(4, 1)
                                Dim a3 As String = adsplit(i).Substring(5, 1)
                                If a1 = "/" Then
                                    sky = sky & " not available, "
                                Else
                                    If a1 = "0" Then
                                    Else
                                        sky = sky & a1
                                        sky = sky & " "
                                    End If
                                    If a2 = "0" Then
                                        If a1 = "0" Then
                                        Else
                                            sky = sky & "zero thousand "
                                        End If
                                    Else
                                        sky = sky & a2
                                        sky = sky & " thousand "
                                    End If
                                    If a3 = "0" Then
                                        sky = sky & ", "
                                    Else
                                        sky = sky & a3
                                        sky = sky & " hundred, "
                                    End If
                                    If adsplit(i).Contains("TCU") Then sky = sky & " towering cumulus, "
                                    If adsplit(i).Contains("CB") Then sky = sky & " cumulonimbus, "
                                End If
                            End If
                            ' Vertical visibility has a two-letter prefix, so its digits sit one
                            ' position earlier, at 2, 3 and 4. For example, VV002 gives " vertical
                            ' visibility: 2 hundred, ".
                            If adsplit(i).Contains("VV") Then
                                sky = sky & " vertical visibility: "
                                Dim a1 As String = adsplit(i).Substring(2, 1)
                                Dim a2 As String = adsplit(i).Substring(3, 1)
                                Dim a3 As String = adsplit(i).Substring(4, 1)
                                If a1 = "/" Then
                                    sky = sky & " not available, "
                                Else
                                    If a1 = "0" Then
                                    Else
                                        sky = sky & a1
                                        sky = sky & " "
                                    End If
                                    If a2 = "0" Then
                                        If a1 = "0" Then
                                        Else
                                            sky = sky & "zero thousand "
                                        End If
                                    Else
                                        sky = sky & a2
                                        sky = sky & " thousand "
                                    End If
                                    If a3 = "0" Then
                                        sky = sky & ", "
                                    Else
                                        sky = sky & a3
                                        sky = sky & " hundred, "
                                    End If
                                    If adsplit(i).Contains("TCU") Then sky = sky & " towering cumulus, "
                                    If adsplit(i).Contains("CB") Then sky = sky & " cumulonimbus, "
                                End If
                            End If
                            If adsplit(i) = "NSC" Then sky = sky & " no significant clouds, "
                        End If
                        ' Every token containing / sets temp and tempc, including fractional
                        ' visibilities and cloud groups with /, so the value that survives comes
                        ' from the last such token. M05/M10 gives temp "minus 0 5" and tempc
                        ' "-05"; 15/10 gives "1 5" and "15".
                        If adsplit(i).Contains("/") Then  'temperature and dew point
                            If adsplit(i).Substring(0, 1) = "M" Then
                                temp = "minus "
                                temp = temp & adsplit(i).Substring(1, 1)
                                temp = temp & " "
                                temp = temp & adsplit(i).Substring(2, 1)
                                ' tempc keeps the signed digits without spaces because CDbl reads
                                ' it in the density calculation, while temp is the spaced spoken
                                ' form.
                                tempc = "-"
                                tempc = tempc & adsplit(i).Substring(1, 1)
                                tempc = tempc & adsplit(i).Substring(2, 1)
                            Else
                                temp = adsplit(i).Substring(0, 1)
                                temp = temp & " "
                                temp = temp & adsplit(i).Substring(1, 1)
                                tempc = adsplit(i).Substring(0, 1)
                                tempc = tempc & adsplit(i).Substring(1, 1)
                            End If
                        End If
                        If adsplit(i).Contains("/") Then
                            ' Six-character visibilities such as "M1/4SM", "1/16SM" and "11/2SM" go
                            ' to the short-token branch; the temperature group later sets dew.
                            If adsplit(i).Length > 5 And Not adsplit(i).EndsWith("SM") Then
                                ' In the long form, the minus sign of the dew point is looked for
                                ' first at index 4 or 5, then at index 3, and the two digits after
                                ' it are read. M05/M10 has M at index 4 and gives "minus 1 0".
                                ' 15/M03 has M at index 3 and gives "minus 0 3". M05/03 has no M
                                ' in those places and gives "0 3".
                                If adsplit(i).Substring(4, 1) = "M" Or adsplit(i).Substring(5, 1) = "M" Then
                                    If adsplit(i).Substring(4, 1) = "M" Then
                                        dew = "minus "
                                        dew = dew & adsplit(i).Substring(5, 1)
                                        dew = dew & " "
                                        dew = dew & adsplit(i).Substring(6, 1)
                                    Else
                                        dew = "minus "
                                        dew = dew & adsplit(i).Substring(6, 1)
                                        dew = dew & " "
                                        dew = dew & adsplit(i).Substring(7, 1)
                                    End If
                                ElseIf adsplit(i).Substring(3, 1) = "M" Then
                                    dew = "minus "
                                    dew = dew & adsplit(i).Substring(4, 1)
                                    dew = dew & " "
                                    dew = dew & adsplit(i).Substring(5, 1)
                                Else
                                    dew = adsplit(i).Substring(4, 1)
                                    dew = dew & " "
                                    dew = dew & adsplit(i).Substring(5, 1)
                                End If
                            Else
                                ' In the short form, 15/10 gives dew "1 0" from indexes 3 and 4.
                                ' 1/2SM has M at index 4 and M1/4SM starts with M, so both leave
                                ' dew unchanged. The token must have at least five characters
                                ' here.
                                If adsplit(i).Substring(4, 1) = "M" Then
                                ElseIf adsplit(i).Substring(0, 1) = "M" Then
                                Else
                                    dew = adsplit(i).Substring(3, 1)
                                    dew = dew & " "
                                    dew = dew & adsplit(i).Substring(4, 1)
                                End If
                            End If
                        End If
                        ' Altimeter: a five-character token containing A or Q, holding none of RA,
                        ' SA, VA or SQ, and not CAVOK. A2992 gives alt "2 9 9 2" and Q1013 gives
                        ' "1 0 1 3". The length check keeps out words such as AUTO.
                        If adsplit(i).Contains("A") = True Or adsplit(i).Contains("Q") = True Then  'altimeter
                            Dim al As String = adsplit(i)
                            ' In Visual Basic, "\n" is the two characters backslash and n, not a
                            ' line break, so only that literal text is removed.
                            al = Replace(al, "\n", "")
                            If al.Contains("RA") = False And al.Contains("SA") = False And al.Contains("VA") = False And al.Contains("SQ") = False Then
                                If al <> "CAVOK" Then
                                    If al.Length = 5 Then
                                        ' metr takes the token before it is trimmed, keeping the A
                                        ' or Q letter that selects the conversion in the density
                                        ' step.
                                        alt = al
                                        metr = al
                                        alt = alt.Substring(1, alt.Length - 1)
                                        alt = alt.Insert(1, " ")
                                        alt = alt.Insert(3, " ")
                                        alt = alt.Insert(5, " ")
                                    End If
                                End If
                            End If
                        End If
                        ' Weather groups are matched by substring on the whole token, each test on
                        ' its own, so one token can add several phrases, and the order of the
                        ' tests fixes the phrase order. A leading - or + first adds " ,light " or
                        ' " ,heavy "; for example, +TSRA adds " ,heavy  thunderstorm and rain, ".
                        If adsplit(i).Contains("RA") = True Then 'precipitation
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            ' For rain, SH is tested before TS and TS before FZ, so -SHRA gives "
                            ' ,light  rain showers, ".
                            If adsplit(i).Contains("SH") = False Then
                                If adsplit(i).Contains("TS") = False Then
                                    If adsplit(i).Contains("FZ") = False Then
                                        weather = weather & " rain, "
                                    Else
                                        weather = weather & " freezing rain, "
                                    End If
                                Else
                                    weather = weather & " thunderstorm and rain, "
                                End If
                            Else
                                weather = weather & " rain showers, "
                            End If
                        End If
                        ' Drizzle takes the same intensity prefix, and FZDZ gives " freezing
                        ' drizzle, ".
                        If adsplit(i).Contains("DZ") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("FZ") = False Then
                                weather = weather & " drizzle, "
                            Else
                                weather = weather & " freezing drizzle, "
                            End If
                        End If
                        ' Snow descriptors are tested in the order DR, TS, BL, SH, and VC matters
                        ' only together with BL. BLSN gives " blowing snow, " and VCBLSN gives "
                        ' blowing snow in the vicinity, ".
                        If adsplit(i).Contains("SN") = True Then 'snow
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("DR") = False Then
                                If adsplit(i).Contains("TS") = False Then
                                    If adsplit(i).Contains("BL") = False Then
                                        If adsplit(i).Contains("SH") = False Then
                                            weather = weather & " snow, "
                                        Else
                                            weather = weather & " snow showers, "
                                        End If
                                    Else
                                        If adsplit(i).Contains("VC") = False Then
                                            weather = weather & " blowing snow, "
                                        Else
                                            weather = weather & " blowing snow in the vicinity, "
                                        End If
                                    End If
                                Else
                                    weather = weather & " thunderstorm and snow, "
                                End If
                            Else
                                weather = weather & " low drifting snow, "
                            End If
                        End If
                        ' Mist carries its intensity inside its own phrase: -BR gives " ,light
                        ' mist, " and plain BR gives " ,mist, ".
                        If adsplit(i).Contains("BR") = True Then 'mist
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light mist, "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy mist, "
                            Else
                                weather = weather & " ,mist, "
                            End If
                        End If
                        ' Fog descriptors are tested in the order MI, PR, BC, FZ, VC. For example,
                        ' BCFG gives " patches of fog, " and VCFG gives " fog in the vicinity, ".
                        If adsplit(i).Contains("FG") = True Then 'fog
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("MI") = False Then
                                If adsplit(i).Contains("PR") = False Then
                                    If adsplit(i).Contains("BC") = False Then
                                        If adsplit(i).Contains("FZ") = False Then
                                            If adsplit(i).Contains("VC") = False Then
                                                weather = weather & " fog, "
                                            Else
                                                weather = weather & " fog in the vicinity, "
                                            End If
                                        Else
                                            weather = weather & " freezing fog, "
                                        End If
                                    Else
                                        weather = weather & " patches of fog, "
                                    End If
                                Else
                                    weather = weather & " partial fog, "
                                End If
                            Else
                                weather = weather & " shallow fog, "
                            End If
                        End If
                        ' These are exact matches, so a combined group such as TSRA does not add a
                        ' separate thunderstorm phrase here.
                        If adsplit(i) = "TS" Then weather = weather & " thunderstorm, "
                        If adsplit(i) = "VCTS" Then weather = weather & " thunderstorm in the vicinity, "
                        If adsplit(i) = "VCSH" Then weather = weather & " showers in the vicinity, "
                        ' Dust tests DR before BL and checks VC only under BL, the same pattern as
                        ' snow.
                        If adsplit(i).Contains("DU") = True Then 'Widespread dust
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("DR") = False Then
                                If adsplit(i).Contains("BL") = False Then
                                    weather = weather & " widespread dust, "
                                Else
                                    If adsplit(i).Contains("VC") = False Then
                                        weather = weather & " blowing dust, "
                                    Else
                                        weather = weather & " blowing dust in the vicinity, "
                                    End If
                                End If
                            Else
                                weather = weather & " low drifting dust, "
                            End If
                        End If
                        ' Sand follows the dust pattern. Tokens containing SA are also kept out of
                        ' the altimeter test above.
                        If adsplit(i).Contains("SA") = True Then 'sand
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("DR") = False Then
                                If adsplit(i).Contains("BL") = False Then
                                    weather = weather & " sand, "
                                Else
                                    If adsplit(i).Contains("VC") = False Then
                                        weather = weather & " blowing sand, "
                                    Else
                                        weather = weather & " blowing sand in the vicinity, "
                                    End If
                                End If
                            Else
                                weather = weather & " low drifting sand, "
                            End If
                        End If
                        If adsplit(i) = "BLPY" Then weather = weather & " blowing spray, "
                        ' Ice pellets, small hail and hail share one pattern, in which SH is
                        ' tested before TS.
                        If adsplit(i).Contains("PL") = True Then 'ice pellets
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("SH") = False Then
                                If adsplit(i).Contains("TS") = False Then
                                    weather = weather & " ice pellets, "
                                Else
                                    weather = weather & " thunderstorm and ice pellets, "
                                End If
                            Else
                                weather = weather & " ice pellet showers, "
                            End If
                        End If
                        ' For example, SHGS gives " small hail or snow pellet showers, ".
                        If adsplit(i).Contains("GS") = True Then 'small hail
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("SH") = False Then
                                If adsplit(i).Contains("TS") = False Then
                                    weather = weather & " small hail or snow pellets, "
                                Else
                                    weather = weather & " thunderstorm and small hail or snow pellets, "
                                End If
                            Else
                                weather = weather & " small hail or snow pellet showers, "
                            End If
                        End If
                        If adsplit(i).Contains("GR") = True Then 'hail
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("SH") = False Then
                                If adsplit(i).Contains("TS") = False Then
                                    weather = weather & " hail, "
                                Else
                                    weather = weather & " thunderstorm and hail, "
                                End If
                            Else
                                weather = weather & " hail showers, "
                            End If
                        End If
                        ' Snow grains, ice crystals, unknown precipitation, smoke, volcanic ash
                        ' and haze take only the intensity prefix and a fixed phrase, with no
                        ' descriptor tests.
                        If adsplit(i).Contains("SG") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " snow grains, "
                        End If
                        If adsplit(i).Contains("IC") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " ice crystals, "
                        End If
                        If adsplit(i).Contains("UP") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " unknown precipitation, "
                        End If
                        If adsplit(i).Contains("FU") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " smoke, "
                        End If
                        ' Tokens containing VA are also kept out of the altimeter test above.
                        If adsplit(i).Contains("VA") = True Then 'volcanic ash
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " volcanic ash, "
                        End If
                        If adsplit(i).Contains("HZ") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            weather = weather & " haze, "
                        End If
                        ' PO adds the in-the-vicinity wording when the token also contains VC; DS
                        ' below does the same.
                        If adsplit(i).Contains("PO") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("VC") = False Then
                                weather = weather & " dust or sand whirls, "
                            Else
                                weather = weather & " dust or sand whirls in the vicinity, "
                            End If
                        End If
                        ' SQ adds its phrase without an intensity prefix. Tokens containing SQ are
                        ' also kept out of the altimeter test.
                        If adsplit(i).Contains("SQ") = True Then
                            weather = weather & " squall, "
                        End If
                        ' The sand storm forms are exact matches, so the intensity is part of the
                        ' compared text.
                        If adsplit(i) = "SS" Then weather = weather & " sand storm, "
                        If adsplit(i) = "-SS" Then weather = weather & " light sand storm, "
                        If adsplit(i) = "+SS" Then weather = weather & " heavy sand storm, "
                        If adsplit(i) = "VCSS" Then weather = weather & " sand storm in the vicinity, "
                        If adsplit(i).Contains("DS") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " ,heavy "
                            End If
                            If adsplit(i).Contains("VC") = False Then
                                weather = weather & " dust storm, "
                            Else
                                weather = weather & " dust storm in the vicinity, "
                            End If
                        End If
                        ' For FC, a leading + selects " tornado or water spout, " in place of "
                        ' funnel cloud, ", with no intensity word added.
                        If adsplit(i).Contains("FC") = True Then
                            Dim rain As String = adsplit(i)
                            If rain.Substring(0, 1) = "-" Then
                                weather = weather & " ,light "
                            ElseIf rain.Substring(0, 1) = "+" Then
                                weather = weather & " tornado or water spout, "
                            Else
                                weather = weather & " funnel cloud, "
                            End If
                        End If
                    End If 'remarks exist
                End If 'icao exist
            Next
            ' After parsing, every 9 in the numeric fields becomes "niner"; alt "2 9 9 2" becomes
            ' "2 niner niner 2". weather, typ and aptname are not changed.
            day = Replace(day, "9", "niner")
            dirspeed = Replace(dirspeed, "9", "niner")
            dir = Replace(dir, "9", "niner")
            gusts = Replace(gusts, "9", "niner")
            visib = Replace(visib, "9", "niner")
            sky = Replace(sky, "9", "niner")
            temp = Replace(temp, "9", "niner")
            dew = Replace(dew, "9", "niner")
            alt = Replace(alt, "9", "niner")
            ' noerror records whether the density calculation finished. Any exception in the
            ' block, for example CDbl on an empty elev or tempc, clears it, and the remark is then
            ' left out.
            Dim noerror As Boolean = True
            Dim dens As Double
            Try
                ' A metr without A is treated as a Q group: its digits are multiplied by
                ' 0.029529983, so Q1013 gives about 29.914. That puts it on the same scale as the
                ' A branch, where A2992 becomes "29.92" by inserting a point after two digits. An
                ' empty metr makes Substring throw, which lands in the Catch.
                If metr.Contains("A") = False Then
                    metr = metr.Substring(1, metr.Length - 1)
                    Dim a As Double = CDbl(metr)
                    dens = a * 0.029529983
                Else
                    metr = metr.Substring(1, metr.Length - 1)
                    metr = metr.Insert(2, ".")
                    Dim a As Double = CDbl(metr)
                    dens = a
                End If
                ' Worked case with elevation 1000, Q1013 and temperature 25: dens is about
                ' 29.9139, pr is (29.92 - 29.9139) * 1000 + 1000, about 1006.1, tm is 15 - 1.98 *
                ' 1006.1 / 1000, about 13.01, and mda is 1006.1 + 118.8 * (25 - 13.01), about
                ' 2430.8.
                Dim b As Double = CDbl(elev)
                Dim pr As Double = (29.92 - dens) * 1000 + b
                Dim te As Double = CDbl(tempc)
                Dim tm As Double = 15 - 1.98 * pr / 1000
                mda = pr + 118.8 * (te - tm)
                ' Positive results go up to the next hundred and others go down to the next
                ' hundred, so 2430.8 gives 100 * Floor(24.308 + 1) = 2500. An exact hundred still
                ' moves one step: 2400 gives 2500 and -200 gives -300. A result of 0 takes the
                ' else branch and gives -100.
                If mda > 0 Then
                    mda = 100 * Math.Floor(mda / 100 + 1)
                Else
                    mda = 100 * System.Math.Ceiling(mda / 100 - 1)
                End If
            Catch ex As Exception
                noerror = False
            End Try
            ' The four assemblies differ only in whether gusts and weather are included. gusts
            ' already starts with ", peak gusts: ", and the weather list is placed between
            ' visibility and sky condition only when it is not empty.
            If gusts <> "" Then
                If weather <> "" Then
                    txtVoiceText2.Text = aptname & ", " & typ & ": " & day & " zulu, ooind: " & dirspeed & dir & gusts & ", visibility: " & visib & ", " & weather & ", sky condition: " & sky & ", temperature: " & temp & " celsius, dew point: " & dew & " celsius, altimeter: " & alt
                Else
                    txtVoiceText2.Text = aptname & ", " & typ & ": " & day & " zulu, ooind: " & dirspeed & dir & gusts & ", visibility: " & visib & ", sky condition: " & sky & ", temperature: " & temp & " celsius, dew point: " & dew & " celsius, altimeter: " & alt
                End If
            Else
                If weather <> "" Then
                    txtVoiceText2.Text = aptname & ", " & typ & ": " & day & " zulu, ooind: " & dirspeed & dir & ", visibility: " & visib & ", " & weather & ", sky condition: " & sky & ", temperature: " & temp & " celsius, dew point: " & dew & " celsius, altimeter: " & alt
                Else
                    txtVoiceText2.Text = aptname & ", " & typ & ": " & day & " zulu, ooind: " & dirspeed & dir & ", visibility: " & visib & ", sky condition: " & sky & ", temperature: " & temp & " celsius, dew point: " & dew & " celsius, altimeter: " & alt
                End If
            End If
            ' The remark is added only when the calculation above finished. Because mda is already
            ' a multiple of 100, Math.Round leaves it unchanged.
            If noerror = True Then txtVoiceText2.Text = txtVoiceText2.Text & ". Remarks: density altitude: " & Math.Round(mda)
            Dim messa As String = ""
            ' Drops the first four characters and the last character of lblMETAR, then puts
            ' TextBox92's text in front. With TextBox92 set to "KLGA", "KJFK 121851Z 27015KT"
            ' becomes "KLGA 121851Z 27015K". Substring needs lblMETAR to hold at least five
            ' characters. TextBox92 is used here whatever its length.
            Dim stupid As String = lblMETAR.Text
            stupid = stupid.Substring(4, stupid.Length - 5)
            stupid = TextBox92.Text & stupid
            ' With a TextBox92 entry the rewritten report is used; otherwise lblMETAR is used as
            ' it is. In both cases it is written only when CheckBox130 is ticked.
            If TextBox92.Text <> "" Then
                Dim charArray1 As Char() = stupid.ToCharArray
                If CheckBox130.Checked = True Then
                    ' Text of up to 126 characters is written to msg.Value whole. Longer text is
                    ' cut to its first 126 characters by the loop, which copies indices 0 through
                    ' 125, so a 200-character report loses its last 74. dispmsg.Value is set to
                    ' -20 either way.
                    If charArray1.Length <= 126 Then
                        msg.Value = stupid
                        dispmsg.Value = -20
                    Else
                        Dim cindex As Integer = 0
                        Do
                            messa = messa & charArray1(cindex)
                            cindex += 1
                        Loop Until cindex > 125
                        msg.Value = messa
                        dispmsg.Value = -20
                    End If
                End If
            Else
                ' Same 126-character limit, applied to the unmodified label text.
                Dim charArray1 As Char() = lblMETAR.Text.ToCharArray
                If CheckBox130.Checked = True Then
                    If charArray1.Length <= 126 Then
                        msg.Value = lblMETAR.Text
                        dispmsg.Value = -20
                    Else
                        Dim cindex As Integer = 0
                        Do
                            messa = messa & charArray1(cindex)
                            cindex += 1
                        Loop Until cindex > 125
                        msg.Value = messa
                        dispmsg.Value = -20
                    End If
                End If
            End If
            ' Speech runs only when CheckBox131 is ticked, using the voice named in cmbInstalled,
            ' and SpeakAsync returns without waiting for the speech to finish. Any exception, such
            ' as a voice name that SelectVoice rejects, is caught and ignored, leaving the
            ' briefing in txtVoiceText2 unspoken.
            Try
                If CheckBox131.Checked = True Then
                    p_objSynth.SelectVoice(cmbInstalled.Text)
                    p_objSynth.SpeakAsync(txtVoiceText2.Text)
                End If
            Catch ex As Exception
            End Try
            ' While Timer2 runs, the raw report is logged after a time of p * loginterval / 1000
            ' shown with one decimal. For example, p of 250 and loginterval of 200 give "50.0 s: "
            ' before the report.
            If Timer2.Enabled = True Then
                lbWARNINGS.Items.Add(((p * loginterval) / 1000).ToString("f1") & " s: " & lblMETAR.Text)
            End If
        End If
    End Sub
End Class
