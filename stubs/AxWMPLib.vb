' 替身：Windows Media Player 控件 AxWMPLib.AxWindowsMediaPlayer（播放设备，此处不出声）。
' 播放状态随 Ctlcontrols 的 play、pause、stop 变化。
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control

        Public Property URL As String = ""
        Public ReadOnly Property Ctlcontrols As 播放控制 = New 播放控制
        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return Ctlcontrols.状态
            End Get
        End Property

        Public Class 播放控制
            Friend 状态 As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
            Public Sub play()
                状态 = WMPLib.WMPPlayState.wmppsPlaying
            End Sub
            Public Sub pause()
                状态 = WMPLib.WMPPlayState.wmppsPaused
            End Sub
            Public Sub [stop]()
                状态 = WMPLib.WMPPlayState.wmppsStopped
            End Sub
        End Class
    End Class
End Namespace
