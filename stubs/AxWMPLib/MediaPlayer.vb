' Stands in for the Windows Media Player control (AxWMPLib.AxWindowsMediaPlayer and WMPLib.IWMPControls):
' it keeps the player's state (file, playing/paused/stopped, position), shows it and reports it on
' standard output, and plays no sound.

Namespace WMPLib
    Public Interface IWMPControls
        Sub play()
        Sub pause()
        Sub [stop]()
        Property currentPosition As Double
    End Interface
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly player As New PlayerControls(Me)
        Private urlValue As String = ""
        ''' <summary>
        ''' Only stored here, and the drawn text stays the same whatever it holds, unlike the real
        ''' control, where uiMode chooses which player controls are shown.
        ''' </summary>
        Public Property uiMode As String = "full"
        Public Property Ctlenabled As Boolean = True

        ' As the player starts a file once it is given (autoStart).
        Public Property URL As String
            Get
                Return urlValue
            End Get
            Set(value As String)
                urlValue = If(value, "")
                If urlValue = "" Then player.stop() Else player.Start()
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return player
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, player.State & " " & System.IO.Path.GetFileName(urlValue), Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter)
        End Sub

        Private Class PlayerControls
            Implements WMPLib.IWMPControls
            Private ReadOnly owner As AxWindowsMediaPlayer
            Private position As Double, startedAt As Date
            Friend State As String = "Stopped"

            Friend Sub New(owner As AxWindowsMediaPlayer)
                Me.owner = owner
            End Sub

            Friend Sub Start()
                position = 0
                Change("Playing")
            End Sub

            Public Sub play() Implements WMPLib.IWMPControls.play
                If owner.urlValue <> "" AndAlso State <> "Playing" Then Change("Playing")
            End Sub

            Public Sub pause() Implements WMPLib.IWMPControls.pause
                If State = "Playing" Then position = currentPosition : Change("Paused")
            End Sub

            Public Sub [stop]() Implements WMPLib.IWMPControls.stop
                position = 0
                If State <> "Stopped" Then Change("Stopped")
            End Sub

            ' Seconds into the file; it runs on while playing.
            Public Property currentPosition As Double Implements WMPLib.IWMPControls.currentPosition
                Get
                    ' Has no end: with no media length, the position keeps growing while the state
                    ' stays Playing, whereas the real player stops at the end of the file.
                    Return position + If(State = "Playing", (Date.Now - startedAt).TotalSeconds, 0)
                End Get
                Set(value As Double)
                    position = value
                    startedAt = Date.Now
                End Set
            End Property

            Private Sub Change(newState As String)
                startedAt = Date.Now
                State = newState
                Console.WriteLine("MEDIA: " & newState & " " & owner.urlValue & " at " & position.ToString("0.0", System.Globalization.CultureInfo.InvariantCulture) & " s")
                owner.Invalidate()
            End Sub
        End Class
    End Class
End Namespace
