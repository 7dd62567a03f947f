Imports Microsoft.Win32

''' <summary>
''' 以 Windows 的策略值限制系统功能；启用、显示、解除时写回允许的值。
''' </summary>
Public Class 限制
    Private Const 系统策略 As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"
    Private Const 资源管理器策略 As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const USB存储 As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR"
    Private Const 存储策略 As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies"

    Public Shared Sub 禁用任务管理器()
        Registry.SetValue(系统策略, "DisableTaskMgr", 1, RegistryValueKind.DWord)
    End Sub
    Public Shared Sub 启用任务管理器()
        Registry.SetValue(系统策略, "DisableTaskMgr", 0, RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' 屏蔽 Windows 键及其组合键。
    ''' </summary>
    Public Shared Sub 禁用键盘特殊键()
        Registry.SetValue(资源管理器策略, "NoWinKeys", 1, RegistryValueKind.DWord)
    End Sub
    Public Shared Sub 启用键盘特殊键()
        Registry.SetValue(资源管理器策略, "NoWinKeys", 0, RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' 结束资源管理器进程，系统随即重新启动它，策略由此生效。
    ''' </summary>
    Public Shared Sub 重启资源管理器()
        程序.结束进程("explorer")
    End Sub

    ''' <summary>
    ''' 隐藏磁盘：位掩码的第 n 位对应第 n 个盘符（A 为第 0 位）。
    ''' </summary>
    Public Shared Sub 隐藏磁盘(ByVal 位掩码 As Integer)
        Registry.SetValue(资源管理器策略, "NoDrives", 位掩码, RegistryValueKind.DWord)
    End Sub
    Public Shared Sub 显示磁盘()
        Registry.SetValue(资源管理器策略, "NoDrives", 0, RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' 4 停用 USB 存储驱动，3 恢复按需启动；UsbStorShowIcon 记下同一状态供磁盘控制窗口读回。
    ''' </summary>
    Public Shared Sub 禁用USB接口()
        Registry.SetValue(USB存储, "Start", 4, RegistryValueKind.DWord)
        Registry.SetValue(USB存储, "UsbStorShowIcon", 4, RegistryValueKind.DWord)
    End Sub
    Public Shared Sub 启用USB接口()
        Registry.SetValue(USB存储, "Start", 3, RegistryValueKind.DWord)
        Registry.SetValue(USB存储, "UsbStorShowIcon", 3, RegistryValueKind.DWord)
    End Sub

    Public Shared Sub 设置USB只读()
        Registry.SetValue(存储策略, "WriteProtect", 1, RegistryValueKind.DWord)
    End Sub
    Public Shared Sub 解除USB只读()
        Registry.SetValue(存储策略, "WriteProtect", 0, RegistryValueKind.DWord)
    End Sub
End Class
