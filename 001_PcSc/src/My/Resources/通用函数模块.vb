Namespace My.Resources
    ''' <summary>
    ''' 隐藏字符串的查找：按编号取回的就是该编号本身的文本。
    ''' </summary>
    Friend Module 通用函数模块
        Friend Function GetString(ByVal id As Integer) As String
            Return CStr(id)
        End Function
    End Module
End Namespace
