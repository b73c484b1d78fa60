' Stand-in for the Windows Media Player control. There is no audio device here: it keeps the
' media loaded and whether it is playing, reads that out as playState, and draws it on its
' area of the form. A WAV file stops playing after its length; other media play until stopped.
' See README.md.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _url As String = ""
        Private _state As WMPPlayState = WMPPlayState.wmppsUndefined
        Private _enabled As Boolean = True
        Private plays As Integer
        Private WithEvents ending As New Timer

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
                ending.Stop()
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

        Private Sub ending_Tick(sender As Object, e As EventArgs) Handles ending.Tick
            ending.Stop()
            SetState(WMPPlayState.wmppsStopped)
        End Sub

        ''' <summary>The length of a PCM WAV file from its header (byte rate at 28, data from 44); 0 otherwise.</summary>
        Private Shared Function WaveSeconds(path As String) As Double
            If Not path.EndsWith(".wav", StringComparison.OrdinalIgnoreCase) OrElse Not IO.File.Exists(path) Then Return 0
            Using reader As New IO.BinaryReader(IO.File.OpenRead(path))
                If reader.BaseStream.Length < 44 Then Return 0
                reader.BaseStream.Seek(28, IO.SeekOrigin.Begin)
                Dim byteRate As Integer = reader.ReadInt32()
                Return If(byteRate > 0, (reader.BaseStream.Length - 44) / byteRate, 0)
            End Using
        End Function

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
                Dim seconds As Double = WaveSeconds(player._url)
                player.ending.Stop()
                If seconds > 0 Then player.ending.Interval = Math.Max(1, CInt(seconds * 1000)) : player.ending.Start()
            End Sub

            Public Sub [stop]() Implements IWMPControls.stop
                player.ending.Stop()
                If player._url <> "" Then player.SetState(WMPPlayState.wmppsStopped)
            End Sub
        End Class
    End Class

End Namespace
