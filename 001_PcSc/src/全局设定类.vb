''' <summary>
''' 界面统一使用的字体。
''' </summary>
Public Class 全局设定类
    Public Const 应用程序字体源 As String = "宋体"
End Class

''' <summary>
''' 程序目录下的附属文件（相对 Application.StartupPath）。
''' </summary>
Public Class 程序文件
    Public Const 注册表文件 As String = "\注册表.cur"
End Class

Module 配置常量模块
    '空闲监控窗口的配置节
    Public Const 配置组 As String = "设置"
    '禁用的磁盘：添加磁盘窗口写在 [设置] 磁盘=，磁盘控制窗口从同一处读回
    Public Const 指令各位编码节 As String = "设置"
    Public Const 禁用盘符列表 As String = "磁盘"
    Public Const 无Cursor文件 As String = "\无.cur"
End Module
