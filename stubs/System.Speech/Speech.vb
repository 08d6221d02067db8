' Stands in for System.Speech (speech synthesis and recognition): speech is written to standard
' output, and EmulateRecognize plays the microphone's part against the loaded SRGS grammars.
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.Xml

Namespace System.Speech.Synthesis
    ''' <summary>
    ''' Unlike System.Speech, whose SynthesizerState also has Paused, this stub's enum has only
    ''' Ready and Speaking.
    ''' </summary>
    Public Enum SynthesizerState
        Ready
        Speaking
    End Enum

    Public Class VoiceInfo
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    Public Class InstalledVoice
        Friend Sub New(info As VoiceInfo)
            VoiceInfo = info
        End Sub
        Public ReadOnly Property VoiceInfo As VoiceInfo
    End Class

    Public Class SpeechSynthesizer
        Private Const VoiceName As String = "Console Voice"
        Private busyUntil As Date = Date.MinValue
        Private rateValue As Integer, volumeValue As Integer = 100

        ' One voice, whatever the culture asked for.
        Public Function GetInstalledVoices(Optional culture As CultureInfo = Nothing) As ReadOnlyCollection(Of InstalledVoice)
            Return New ReadOnlyCollection(Of InstalledVoice)({New InstalledVoice(New VoiceInfo(VoiceName))})
        End Function

        Public Sub SelectVoice(name As String)
            If name <> VoiceName Then Throw New ArgumentException("No installed voice is named '" & name & "'.", "name")
        End Sub

        ''' <summary>
        ''' This returns as soon as the line is written and leaves the busy time behind State
        ''' untouched, where System.Speech blocks until the text has been spoken.
        ''' </summary>
        Public Sub Speak(textToSpeak As String)
            Console.WriteLine("SPEAK: " & textToSpeak)
        End Sub

        ' Queues the text: the synthesizer reads Speaking for as long as the words would take at this Rate (180 a minute at 0).
        Public Sub SpeakAsync(textToSpeak As String)
            Console.WriteLine("SPEAK: " & textToSpeak)
            Dim words = textToSpeak.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries).Length
            busyUntil = If(busyUntil > Date.Now, busyUntil, Date.Now).AddSeconds(words / 3.0 * Math.Pow(3, -rateValue / 10.0))
        End Sub

        Public Sub SpeakAsyncCancelAll()
            If State = SynthesizerState.Speaking Then Console.WriteLine("SPEAK CANCELLED")
            busyUntil = Date.MinValue
        End Sub

        Public ReadOnly Property State As SynthesizerState
            Get
                Return If(Date.Now < busyUntil, SynthesizerState.Speaking, SynthesizerState.Ready)
            End Get
        End Property

        Public Property Rate As Integer
            Get
                Return rateValue
            End Get
            Set(value As Integer)
                If value < -10 OrElse value > 10 Then Throw New ArgumentOutOfRangeException("value")
                rateValue = value
            End Set
        End Property

        Public Property Volume As Integer
            Get
                Return volumeValue
            End Get
            Set(value As Integer)
                If value < 0 OrElse value > 100 Then Throw New ArgumentOutOfRangeException("value")
                volumeValue = value
            End Set
        End Property
    End Class
End Namespace

Namespace System.Speech.Recognition
    Public Enum AudioState
        Stopped
        Silence
        Speech
    End Enum

    ''' <summary>
    ''' System.Speech also has Single (0); this stub keeps only Multiple, and RecognizeAsync ignores
    ''' the mode it is given.
    ''' </summary>
    Public Enum RecognizeMode
        Multiple = 1
    End Enum

    Public Class RecognitionResult
        Friend Sub New(text As String)
            Me.Text = text
        End Sub
        Public ReadOnly Property Text As String
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits EventArgs
        Friend Sub New(result As RecognitionResult)
            Me.Result = result
        End Sub
        Public ReadOnly Property Result As RecognitionResult
    End Class

    Public Class AudioStateChangedEventArgs
        Inherits EventArgs
        Friend Sub New(state As AudioState)
            AudioState = state
        End Sub
        Public ReadOnly Property AudioState As AudioState
    End Class

    Public Class RecognizeCompletedEventArgs
        Inherits ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(cancelled As Boolean)
            MyBase.New(Nothing, cancelled, Nothing)
        End Sub
    End Class

    ' An SRGS XML grammar: read when loaded into an engine, expanded into the set of phrases it accepts.
    Public Class Grammar
        Private ReadOnly path As String
        Friend Phrases As List(Of String)

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Friend Sub Load()
            Dim doc As New XmlDocument()
            doc.Load(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
            Dim rules As New Dictionary(Of String, XmlElement)
            For Each r In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)().Where(Function(x) x.LocalName = "rule")
                rules(r.GetAttribute("id")) = r
            Next
            Dim root = doc.DocumentElement.GetAttribute("root")
            Phrases = Expand(If(root = "", rules.Values.First(), rules(root)), rules, 0).Where(Function(s) s <> "").ToList()
        End Sub

        ' Every word sequence a node accepts: items and rules in sequence, one-of as alternatives, #rulerefs followed.
        Private Function Expand(n As XmlNode, rules As Dictionary(Of String, XmlElement), depth As Integer) As List(Of String)
            If depth > 100 Then Throw New FormatException("The grammar's rules refer to each other without end.")
            If n.NodeType = XmlNodeType.Text OrElse n.NodeType = XmlNodeType.CDATA Then
                Return New List(Of String) From {String.Join(" ", n.Value.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries))}
            End If
            Dim e = TryCast(n, XmlElement), res As New List(Of String) From {""}
            If e Is Nothing Then Return res
            Select Case e.LocalName
                Case "tag", "example", "meta", "metadata", "lexicon"
                    Return res
                Case "one-of"
                    res.Clear()
                    For Each c In e.ChildNodes.OfType(Of XmlElement)()
                        res.AddRange(Expand(c, rules, depth + 1))
                    Next
                Case "ruleref"
                    Dim uri = e.GetAttribute("uri")
                    If uri.StartsWith("#") Then
                        res = Expand(rules(uri.Substring(1)), rules, depth + 1)
                    ElseIf e.GetAttribute("special") = "" Then
                        Throw New NotSupportedException("Only rules of the same grammar can be referred to: " & uri)
                    End If
                Case Else
                    For Each c As XmlNode In e.ChildNodes
                        Dim parts = Expand(c, rules, depth + 1)
                        res = (From a In res From b In parts Select (a & " " & b).Trim()).ToList()
                    Next
            End Select
            ' Any other repeat value expands the element exactly once, so repeat="2" or "1-3"
            ' accepts a single occurrence, unlike SRGS.
            If e.GetAttribute("repeat").StartsWith("0") Then res.Add("")
            Return res.Distinct().ToList()
        End Function
    End Class

    Public Class SpeechRecognitionEngine
        Private ReadOnly grammars As New List(Of Grammar)
        Private hasInput As Boolean, running As Boolean, state As AudioState = AudioState.Stopped

        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)
        Public Event AudioStateChanged As EventHandler(Of AudioStateChangedEventArgs)
        Public Event RecognizeCompleted As EventHandler(Of RecognizeCompletedEventArgs)

        Public ReadOnly Property AudioState As AudioState
            Get
                Return state
            End Get
        End Property

        Public Sub LoadGrammar(grammar As Grammar)
            grammar.Load()
            grammars.Add(grammar)
        End Sub

        ' The microphone is the caller of EmulateRecognize.
        Public Sub SetInputToDefaultAudioDevice()
            hasInput = True
        End Sub

        Public Sub RecognizeAsync(mode As RecognizeMode)
            If Not hasInput Then Throw New InvalidOperationException("No audio input is set.")
            If running Then Throw New InvalidOperationException("Recognition is already running.")
            running = True
            SetState(AudioState.Silence)
        End Sub

        Public Sub RecognizeAsyncCancel()
            Finish(True)
        End Sub

        Public Sub RecognizeAsyncStop()
            Finish(False)
        End Sub

        Private Sub Finish(cancelled As Boolean)
            If Not running Then Return
            running = False
            SetState(AudioState.Stopped)
            RaiseEvent RecognizeCompleted(Me, New RecognizeCompletedEventArgs(cancelled))
        End Sub

        Private Sub SetState(value As AudioState)
            state = value
            RaiseEvent AudioStateChanged(Me, New AudioStateChangedEventArgs(value))
        End Sub

        ' Recognizes the text as if spoken: a phrase of a loaded grammar (case ignored) raises SpeechRecognized with the grammar's wording.
        Public Function EmulateRecognize(inputText As String) As RecognitionResult
            Dim said = String.Join(" ", inputText.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries))
            For Each g In grammars
                Dim phrase = g.Phrases.FirstOrDefault(Function(p) String.Equals(p, said, StringComparison.OrdinalIgnoreCase))
                If phrase IsNot Nothing Then
                    Dim result As New RecognitionResult(phrase)
                    RaiseEvent SpeechRecognized(Me, New SpeechRecognizedEventArgs(result))
                    Return result
                End If
            Next
            ' No match only returns Nothing here, where System.Speech also raises
            ' SpeechRecognitionRejected.
            Return Nothing
        End Function
    End Class
End Namespace
