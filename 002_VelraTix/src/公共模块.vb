''' <summary>
''' Shared flags visible to the whole project; all start False.
''' </summary>
Module 公共模块
    '定义变量
    Public ModuleFlagOne As Boolean = False
    Public ModuleFlagTwo As Boolean = False
    Public ModuleFlagThree As Boolean = False
End Module
