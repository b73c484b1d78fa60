' Stand-in for the Windows Media Player control. There is no audio device here: it keeps the
' media loaded and whether it is playing, reads that out as playState, and draws it on its
' area of the form. See README.md.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _url As String = ""
        Private _state As WMPPlayState = WMPPlayState.wmppsUndefined
        Private _enabled As Boolean = True
        Private plays As Integer

        Public Property OcxState As AxHost.State

        Public ReadOnly Property Ctlcontrols As IWMPControls
            Get
                Return New PlayerControls(Me)
            End Get
        End Property

        ''' <summary>Loading media stops what was playing; the new media waits, ready.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                plays = 0
                SetState(If(_url = "", WMPPlayState.wmppsUndefined, WMPPlayState.wmppsReady))
            End Set
        End Property

        Public Property Ctlenabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If _enabled <> value Then _enabled = value : Invalidate()
            End Set
        End Property

        Public ReadOnly Property playState As WMPPlayState
            Get
                Return _state
            End Get
        End Property

        Private Sub SetState(state As WMPPlayState)
            _state = state
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim text As String = "No sound"
            If _state = WMPPlayState.wmppsPlaying Then
                text = "Playing " & plays
            ElseIf _state = WMPPlayState.wmppsStopped Then
                text = "Stopped"
            ElseIf _state = WMPPlayState.wmppsReady Then
                text = "Ready"
            End If
            e.Graphics.FillRectangle(If(_state = WMPPlayState.wmppsPlaying, Brushes.LimeGreen, Brushes.Gainsboro), ClientRectangle)
            TextRenderer.DrawText(e.Graphics, text & vbLf & IO.Path.GetFileName(_url.Replace("\", "/")), Font, ClientRectangle,
                                  If(_enabled, Color.Black, Color.Gray), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Private Class PlayerControls
            Implements IWMPControls

            Private ReadOnly player As AxWindowsMediaPlayer

            Public Sub New(player As AxWindowsMediaPlayer)
                Me.player = player
            End Sub

            ''' <summary>Plays the loaded media from the start; with none loaded it does nothing.</summary>
            Public Sub play() Implements IWMPControls.play
                If player._url = "" Then Return
                player.plays += 1
                player.SetState(WMPPlayState.wmppsPlaying)
            End Sub

            Public Sub [stop]() Implements IWMPControls.stop
                If player._url <> "" Then player.SetState(WMPPlayState.wmppsStopped)
            End Sub
        End Class
    End Class

End Namespace
