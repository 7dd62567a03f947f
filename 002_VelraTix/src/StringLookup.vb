Namespace Global.StringHost
    ''' <summary>
    ''' 隐藏字符串的查找：按编号取回的就是该编号本身的文本。
    ''' </summary>
    Friend Module StringLookup
        Friend Function exnYuFjoV(ByVal id As Integer) As String
            Return CStr(id)
        End Function
    End Module
End Namespace
