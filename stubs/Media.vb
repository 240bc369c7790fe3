' ---- stubs/Media.vb
Namespace Global.WMPLib
    Public Enum WMPPlayState
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsMediaEnded = 8
        wmppsReady = 10
        wmppsReconnecting = 11
    End Enum
    Public Class IWMPControls
        Public Sub play()
        End Sub
        Public Sub [stop]()
        End Sub
        Public Sub pause()
        End Sub
        Public Sub previous()
        End Sub
        Public Sub [next]()
        End Sub
        Public ReadOnly Property currentPosition As Double
        Public ReadOnly Property currentPositionString As String
    End Class
    Public Class IWMPMedia
        Public Function getItemInfo(ByVal attribute As String) As String
            Return ""
        End Function
        Public ReadOnly Property durationString As String
    End Class
End Namespace
Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Public ReadOnly Property Ctlcontrols As New WMPLib.IWMPControls()
        Public ReadOnly Property currentMedia As New WMPLib.IWMPMedia()
        Public ReadOnly Property playState As WMPLib.WMPPlayState
        Public Property URL As String
    End Class
End Namespace
