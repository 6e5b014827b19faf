' Stand-in for Windows Media Player's ActiveX control (AxWMPLib and WMPLib), which needs COM and
' is not on this machine. It draws no video. Ctlcontrols.play() reports what the real player
' reports for a video that plays to its end: state 3 (playing) at once, then, after a short pause
' and on the UI thread, state 8 (media ended). Only the members the forms use are here.
Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event PlayStateChange(sender As Object, e As _WMPOCXEvents_PlayStateChangeEvent)

        Public Property OcxState As AxHost.State
        Public Property uiMode As String
        Public Property URL As String
        Public Property stretchToFit As Boolean
        Public ReadOnly Property settings As New WMPLib.PlayerSettings
        Public ReadOnly Property Ctlcontrols As WMPLib.PlayerControls

        ' How long the "video" lasts before the player reports its end.
        Private WithEvents fineVideo As New Timer With {.Interval = 1500}

        Public Sub New()
            BackColor = Color.Black
            Ctlcontrols = New WMPLib.PlayerControls(Me)
        End Sub

        Friend Sub Avvia()
            fineVideo.Stop()
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(3))
            fineVideo.Start()
        End Sub

        Public Sub close()
            fineVideo.Stop()
        End Sub

        Private Sub FineVideo_Tick(sender As Object, e As EventArgs) Handles fineVideo.Tick
            fineVideo.Stop()
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(8))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace WMPLib
    Public Class PlayerSettings
        Public Property volume As Integer
        Public Property mute As Boolean
    End Class

    Public Class PlayerControls
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.Avvia()
        End Sub

        Public Sub [stop]()
            player.close()
        End Sub
    End Class
End Namespace
