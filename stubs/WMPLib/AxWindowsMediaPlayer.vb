' Stand-in for Windows Media Player's ActiveX control (AxWMPLib) and its interop (WMPLib), which
' need COM. It holds only what Turnero.Monitor.MonitorTurno and its designer use: it keeps the
' playlist that it is given, and play() sets the state to playing and raises PlayStateChange. It
' decodes and shows nothing.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.WMPLib
    Public Interface IWMPMedia
    End Interface

    Public Enum WMPPlayState
        wmppsUndefined
        wmppsPlaying
        wmppsMediaEnded
    End Enum
End Namespace

Namespace Global.AxWMPLib
    ''' <summary>
    ''' The real PlayStateChange arguments carry the new state in a newState field; this empty class
    ''' carries none, so handlers here can only read playState.
    ''' </summary>
    Public Class _WMPOCXEvents_PlayStateChangeEvent
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _estado As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public Event PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

        Public Sub New()
            Ctlcontrols = New Controles(Me)
        End Sub

        Public Property OcxState As AxHost.State
        Public ReadOnly Property currentPlaylist As New ListaReproduccion
        Public ReadOnly Property Ctlcontrols As Controles

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return _estado
            End Get
        End Property

        Public Function newMedia(url As String) As WMPLib.IWMPMedia
            Return New Medio(url)
        End Function

        Private Sub CambiarEstado(estado As WMPLib.WMPPlayState)
            _estado = estado
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Class ListaReproduccion
            Private ReadOnly _medios As New List(Of WMPLib.IWMPMedia)

            Public Sub appendItem(medio As WMPLib.IWMPMedia)
                _medios.Add(medio)
            End Sub
        End Class

        Public Class Controles
            Private ReadOnly _reproductor As AxWindowsMediaPlayer

            Friend Sub New(reproductor As AxWindowsMediaPlayer)
                _reproductor = reproductor
            End Sub

            ''' <summary>
            ''' Unlike the real player, the state then stays at playing: nothing here ever moves it
            ''' to wmppsMediaEnded.
            ''' </summary>
            Public Sub play()
                _reproductor.CambiarEstado(WMPLib.WMPPlayState.wmppsPlaying)
            End Sub
        End Class

        Private Class Medio
            Implements WMPLib.IWMPMedia

            Private ReadOnly _url As String

            Public Sub New(url As String)
                _url = url
            End Sub
        End Class
    End Class
End Namespace
