' 替身：Windows Media Player 的 COM 互操作类型 WMPLib（播放状态与区域按钮事件接口）。
Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Delegate Sub IWMPRegionalButtonEvents_onblurEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onfocusEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onclickEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_ondblclickEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onmousedownEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onmouseupEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onmousemoveEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onmouseoverEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onmouseoutEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onkeypressEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onkeydownEventHandler()
    Public Delegate Sub IWMPRegionalButtonEvents_onkeyupEventHandler()

    Public Interface IWMPRegionalButtonEvents
        Sub onblur()
        Sub onfocus()
        Sub onclick()
        Sub ondblclick()
        Sub onmousedown()
        Sub onmouseup()
        Sub onmousemove()
        Sub onmouseover()
        Sub onmouseout()
        Sub onkeypress()
        Sub onkeydown()
        Sub onkeyup()
    End Interface
End Namespace
