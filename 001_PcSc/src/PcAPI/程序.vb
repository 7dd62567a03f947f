Namespace Global.PcAPI.程序
    ''' <summary>
    ''' 登录用的用户名和密码，加密后存在 config.ini 的 [账户] 节；初次使用时两者都为空。
    ''' </summary>
    Public Module 账户模块
        Public Function 读取用户名() As String
            Return 文件相关.解密(VelraTix.程序.读INI("账户", "用户名", "", PcSc.配置文件路径))
        End Function
        Public Function 读取密码() As String
            Return 文件相关.解密(VelraTix.程序.读INI("账户", "密码", "", PcSc.配置文件路径))
        End Function
        Public Sub 写入用户名(ByVal 用户名 As String)
            VelraTix.程序.写INI("账户", "用户名", 文件相关.加密(用户名), PcSc.配置文件路径)
        End Sub
        Public Sub 写入密码(ByVal 密码 As String)
            VelraTix.程序.写INI("账户", "密码", 文件相关.加密(密码), PcSc.配置文件路径)
        End Sub
    End Module
End Namespace
