' Builds two versions of an air traffic control clearance when Button1 is clicked, both from the
' form's fields: a plain text in txtVoiceText and a spelled-out spoken form in txtVoiceText2. The
' alphabet and number functions turn single characters into spoken words. Each field is added only
' when it is non-empty, in a fixed order: TextBox1, cleared-to, cleared, route or "as filed",
' altitude, expect, time, contact, frequency, squawk and remark. Button3 empties the clearance
' inputs so a new clearance can be typed in.
Partial Public Class ATC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its text starts both outputs, and Button3 leaves it untouched, so it carries over from one
    ''' clearance to the next.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents clearedATC As System.Windows.Forms.TextBox
    Friend WithEvents xpndrATC As System.Windows.Forms.TextBox
    Friend WithEvents freqATC As System.Windows.Forms.TextBox
    Friend WithEvents altintimeATC As System.Windows.Forms.TextBox
    Friend WithEvents expectedaltATC As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents clearedaltATC As System.Windows.Forms.TextBox
    Friend WithEvents routeATC As System.Windows.Forms.TextBox
    Friend WithEvents rmkATC As System.Windows.Forms.ComboBox
    Friend WithEvents controlATC As System.Windows.Forms.ComboBox
    Friend WithEvents clearedtoATC As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Decides whether TextBox1 is spelled out letter by letter in the spoken output or has its
    ''' letters copied as typed.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Rebuilds both outputs from scratch on every click. The order of the appends below is the
    ''' word order of the message, so moving a block reorders the spoken clearance. The plain box
    ''' always gets the raw field text, while the spoken box gets per-character words for most
    ''' fields.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both boxes are emptied first; without this, repeated clicks would keep extending the
        ' previous clearance.
        txtVoiceText.Text = ""
        txtVoiceText2.Text = ""
        txtVoiceText.Text = TextBox1.Text

        ' Each character is passed to both alphabet and number. A character matches at most one of
        ' them, so the other adds a bare space, which leaves gaps between words. For example, "N1"
        ' gives " november" followed by several spaces and then "one".
        If RadioButton1.Checked = True Then
            Dim array As [Char]() = TextBox1.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1

                txtVoiceText2.Text = txtVoiceText2.Text + " " + alphabet(array(i))
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
            Next
        Else

            ' Letters are copied unchanged and only non-letters go through number, because
            ' alphabet returns " " for anything that isn't a letter. "AB12" becomes "AB one two".
            Dim array As [Char]() = TextBox1.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1
                If alphabet(array(i)) <> " " Then
                    txtVoiceText2.Text = txtVoiceText2.Text + array(i)
                Else
                    txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
                End If
            Next
        End If

        ' The cleared-to text is copied word for word into both outputs and is never spelled.
        If Not clearedtoATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + "cleared to " + clearedtoATC.Text
        End If
        If Not clearedtoATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + ", " + "cleared to " + clearedtoATC.Text
        End If
        If Not clearedATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + " " + clearedATC.Text
        End If
        ' The cleared text is always spelled character by character, whatever state RadioButton1
        ' is in.
        If Not clearedATC.Text = "" Then
            Dim array As [Char]() = clearedATC.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " + alphabet(array(i))
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
            Next
        End If
        ' When CheckBox4 is checked, "as filed" is used in place of the route, and any text in
        ' routeATC is ignored.
        If CheckBox4.Checked = True Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + "as filed" & " "
            txtVoiceText2.Text = txtVoiceText2.Text + ", " + "as filed" & " "
        Else
            If Not routeATC.Text = "" Then
                txtVoiceText.Text = txtVoiceText.Text + ", " + "via " + routeATC.Text
            End If
            If Not routeATC.Text = "" Then
                txtVoiceText2.Text = txtVoiceText2.Text & ", " & "via "
                Dim array As [Char]() = routeATC.Text.ToCharArray
                For i As Integer = 0 To array.Length - 1
                    txtVoiceText2.Text = txtVoiceText2.Text + " " + alphabet(array(i))
                    txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
                    ' A character that is neither a letter, a digit nor "." (such as a space
                    ' between waypoints) gets a comma after it, so separators become pauses in the
                    ' spoken route.
                    If alphabet(array(i)) = " " And number(array(i)) = " " Then
                        txtVoiceText2.Text = txtVoiceText2.Text + ","
                    End If
                Next
            End If
        End If
        If Not clearedaltATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + "maintain " + clearedaltATC.Text
        End If
        ' The spoken altitude depends on the number of characters typed.
        If Not clearedaltATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + ", " + "maintain "

            Dim array As [Char]() = clearedaltATC.Text.ToCharArray
            ' Up to three characters are copied as typed. With four, the first character is
            ' followed by "000", then by the last three characters unless they are "000". So
            ' "5500" gives " 5000 500" and "5000" gives " 5000 ".
            If array.Length <= 3 Then
                txtVoiceText2.Text = txtVoiceText2.Text + " " + clearedaltATC.Text
            ElseIf array.Length = 4 Then
                txtVoiceText2.Text = txtVoiceText2.Text + " " + array(0)
                txtVoiceText2.Text = txtVoiceText2.Text + "000" + " "
                If array(1) & array(2) & array(3) <> "000" Then
                    For i As Integer = 1 To array.Length - 1
                        txtVoiceText2.Text = txtVoiceText2.Text + array(i)
                    Next
                End If

            Else
                ' Five or more characters: the first two are spoken as separate digit words
                ' followed by "thousand", then the rest is copied as typed unless positions 2 to 4
                ' are "000". So "12500" gives " one two thousand 500" and "10000" gives " one zero
                ' thousand".
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(0)) + " " + number(array(1))
                txtVoiceText2.Text = txtVoiceText2.Text + " " + "thousand"
                If array(2) & array(3) & array(4) <> "000" Then
                    txtVoiceText2.Text = txtVoiceText2.Text + " "
                    For i As Integer = 2 To array.Length - 1
                        txtVoiceText2.Text = txtVoiceText2.Text + array(i)
                    Next

                End If
            End If

        End If
        ' CheckBox3 adds only the word "expect". The expected altitude below is added on its own
        ' test, so either can appear without the other.
        If CheckBox3.Checked = True Then
            txtVoiceText.Text = txtVoiceText.Text + " " + "expect "
        End If
        If CheckBox3.Checked = True Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + "expect "
        End If
        If Not expectedaltATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + " " + expectedaltATC.Text
        End If
        ' Uses the same length rules as the cleared altitude above, so "3000" gives " 3000 " and
        ' "11500" gives " one one thousand 500".
        If Not expectedaltATC.Text = "" Then
            Dim array As [Char]() = expectedaltATC.Text.ToCharArray
            If array.Length <= 3 Then
                txtVoiceText2.Text = txtVoiceText2.Text + " " + expectedaltATC.Text
            ElseIf array.Length = 4 Then
                txtVoiceText2.Text = txtVoiceText2.Text + " " + array(0)
                txtVoiceText2.Text = txtVoiceText2.Text + "000" + " "
                If array(1) & array(2) & array(3) <> "000" Then
                    For i As Integer = 1 To array.Length - 1
                        txtVoiceText2.Text = txtVoiceText2.Text + array(i)
                    Next

                End If
            Else

                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(0)) + " " + number(array(1))
                txtVoiceText2.Text = txtVoiceText2.Text + " " + "thousand"
                If array(2) & array(3) & array(4) <> "000" Then
                    txtVoiceText2.Text = txtVoiceText2.Text + " "
                    For i As Integer = 2 To array.Length - 1
                        txtVoiceText2.Text = txtVoiceText2.Text + array(i)
                    Next

                End If
            End If
        End If
        ' The plain text reads "in N minutes". The spoken form reads each digit separately, so
        ' "10" gives " in  one zero minutes".
        If Not altintimeATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + " " + "in " + altintimeATC.Text + " " + "minutes"
        End If
        If Not altintimeATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + " in "
        End If
        If Not altintimeATC.Text = "" Then
            Dim array As [Char]() = altintimeATC.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
            Next
        End If
        If Not altintimeATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + " " + "minutes"
        End If
        ' The controller name is copied as typed into both outputs, ending in "on " so that the
        ' frequency follows it.
        If Not controlATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + "contact " + controlATC.Text + " " + "on "
        End If
        If Not controlATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + ", " + "contact " + controlATC.Text + " " + "on "
        End If
        If Not freqATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + " " + freqATC.Text
        End If
        ' Each frequency character goes through number, so "121.9" is spoken as " one two one
        ' point niner". Any letters typed here become bare spaces.
        If Not freqATC.Text = "" Then
            Dim array As [Char]() = freqATC.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
            Next
        End If

        If Not xpndrATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + "squawk " + xpndrATC.Text
        End If
        ' The transponder code is read digit by digit, so "7500" gives "squawk  seven five zero
        ' zero".
        If Not xpndrATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text & ", " & "squawk "
            Dim array As [Char]() = xpndrATC.Text.ToCharArray
            For i As Integer = 0 To array.Length - 1
                txtVoiceText2.Text = txtVoiceText2.Text + " " + number(array(i))
            Next
        End If
        ' The remark from the combo box is added word for word to both outputs.
        If Not rmkATC.Text = "" Then
            txtVoiceText.Text = txtVoiceText.Text + ", " + rmkATC.Text
        End If
        If Not rmkATC.Text = "" Then
            txtVoiceText2.Text = txtVoiceText2.Text + ", " + rmkATC.Text
        End If
    End Sub

    ''' <summary>
    ''' Empties or unchecks the clearance inputs only. TextBox1, RadioButton1 and both output boxes
    ''' keep their contents until the next Button1 click rebuilds the outputs.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        rmkATC.Text = ""
        clearedATC.Text = ""
        CheckBox4.Checked = False
        routeATC.Text = ""
        clearedaltATC.Text = ""
        CheckBox3.Checked = False
        expectedaltATC.Text = ""
        altintimeATC.Text = ""
        controlATC.Text = ""
        freqATC.Text = ""
        xpndrATC.Text = ""
        clearedtoATC.Text = ""


    End Sub

    ''' <summary>
    ''' Maps one letter of either case to its spelling-alphabet word and returns a single space for
    ''' anything else. Callers use that space as a test for "not a letter", so changing the fallback
    ''' value would break Button1_Click_1's letter checks and comma logic. The parameter and return
    ''' value are declared without types, so the Char that callers pass is compared as an Object
    ''' against each one-character string.
    ''' </summary>
    Public Function alphabet(ByVal letra)
        Select Case letra
            Case "a"
                Return "alpha"
            Case "b"
                Return "bravo"
            Case "c"
                Return "charlie"
            Case "d"
                Return "delta"
            Case "e"
                Return "echo"
            Case "f"
                Return "foxtrot"
            Case "g"
                Return "golf"
            Case "h"
                Return "hotel"
            Case "i"
                Return "india"
            Case "j"
                Return "juliet"
            Case "k"
                Return "kilo"
            Case "l"
                Return "lima"
            Case "m"
                Return "mike"
            Case "n"
                Return "november"
            Case "o"
                Return "oscar"
            Case "p"
                Return "papa"
            Case "q"
                Return "quebec"
            Case "r"
                Return "romeo"
            Case "s"
                Return "sierra"
            Case "t"
                Return "tango"
            Case "u"
                Return "uniform"
            Case "v"
                Return "victor"
            Case "w"
                Return "whiskey"
            Case "x"
                Return "xray"
            Case "y"
                Return "yankee"
            Case "z"
                Return "zulu"

            Case "A"
                Return "alpha"
            Case "B"
                Return "bravo"
            Case "C"
                Return "charlie"
            Case "D"
                Return "delta"
            Case "E"
                Return "echo"
            Case "F"
                Return "foxtrot"
            Case "G"
                Return "golf"
            Case "H"
                Return "hotel"
            Case "I"
                Return "india"
            Case "J"
                Return "juliet"
            Case "K"
                Return "kilo"
            Case "L"
                Return "lima"
            Case "M"
                Return "mike"
            Case "N"
                Return "november"
            Case "O"
                Return "oscar"
            Case "P"
                Return "papa"
            Case "Q"
                Return "quebec"
            Case "R"
                Return "romeo"
            Case "S"
                Return "sierra"
            Case "T"
                Return "tango"
            Case "U"
                Return "uniform"
            Case "V"
                Return "victor"
            Case "W"
                Return "whiskey"
            Case "X"
                Return "xray"
            Case "Y"
                Return "yankee"
            Case "Z"
                Return "zulu"
            Case Else
                Return " "
        End Select
    End Function

    ''' <summary>
    ''' Maps one digit to its spoken word, using "niner" for 9 and "point" for ".", and returns a
    ''' single space for any other character. The altitude code sends only the first two characters
    ''' through here, and callers combine this space with alphabet's to detect separator characters.
    ''' </summary>
    Public Function number(ByVal digito)

        Select Case digito
            Case "0"
                Return "zero"
            Case "1"
                Return "one"
            Case "2"
                Return "two"
            Case "3"
                Return "three"
            Case "4"
                Return "four"
            Case "5"
                Return "five"
            Case "6"
                Return "six"
            Case "7"
                Return "seven"
            Case "8"
                Return "eight"
            Case "9"
                Return "niner"
            Case "."
                Return "point"
            Case Else
                Return " "
        End Select

    End Function

End Class
