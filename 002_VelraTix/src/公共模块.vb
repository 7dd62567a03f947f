''' <summary>
''' Holds three global Boolean flags shared across the program, all initially False.
''' </summary>
Module 公共模块
    '定义变量
    Public 锁屏已打开 As Boolean = False
    Public 画矩形已打开 As Boolean = False
    Public 正在报时 As Boolean = False
End Module
