Namespace Global.PcAPI
    ''' <summary>
    ''' 程序辅助类.监控明细 用到的当天统计；文件或目录不存在时都算 0。
    ''' </summary>
    Public Class 监控统计
        ''' <summary>
        ''' 监控文件与其记录文件的总字节数。
        ''' </summary>
        Public Shared Function 文件大小(ByVal 文件 As String, ByVal 记录文件 As String) As Long
            Return VelraTix.文件.文件大小(文件) + VelraTix.文件.文件大小(记录文件)
        End Function

        Public Shared Function 图片数量(ByVal 目录 As String) As Integer
            If Not IO.Directory.Exists(目录) Then Return 0
            Return VelraTix.文件.文件数量(目录)
        End Function

        ''' <summary>
        ''' 记录文件中每个非空行算一次。
        ''' </summary>
        Public Shared Function 次数统计(ByVal 文件 As String) As Integer
            If Not IO.File.Exists(文件) Then Return 0
            Return IO.File.ReadAllLines(文件).Count(Function(行) 行.Trim() <> "")
        End Function

        ''' <summary>
        ''' 记录文件中每行是一段空闲的秒数，返回总秒数。
        ''' </summary>
        Public Shared Function 空闲总时间(ByVal 文件 As String) As Integer
            If Not IO.File.Exists(文件) Then Return 0
            Return IO.File.ReadAllLines(文件).Sum(Function(行) CInt(Val(行)))
        End Function
    End Class
End Namespace
