Partial Public Class 系统
    '窗体.程序类名 与 窗体.程序名 互查的程序：程序名与窗口类名
    Public Class 计算器
        Public Const 程序名 As String = "计算器"
        Public Const 类名 As String = "CalcFrame"
    End Class
    Public Class 信事通讯
        Public Const 程序名 As String = "信事通讯"
        Public Const 类名 As String = "ChattingWindow"
    End Class
    Public Class 通达信
        Public Const 程序名 As String = "通达信"
        Public Const 类名 As String = "TdxW_MainFrame_Class"
    End Class
    Public Class 同花顺
        Public Const 程序名 As String = "同花顺"
        Public Const 类名 As String = "HexinMainWindowClass"
    End Class
    Public Class 网易云
        Public Const 程序名 As String = "网易云"
        Public Const 类名 As String = "MUSIC_CLASS_1"
    End Class
End Class
