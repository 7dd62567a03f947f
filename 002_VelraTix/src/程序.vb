Imports System.IO
Imports System.Text

''' <summary>
''' INI 读写、结束进程、建立快捷方式。INI 是 UTF-8 文本，节名和键名不分大小写。
''' </summary>
Public Module 程序
    ''' <summary>
    ''' 读取 节 中 键 的值；文件、节或键不存在时返回默认值。
    ''' </summary>
    Public Function 读INI(ByVal 节 As String, ByVal 键 As String, ByVal 默认值 As String, ByVal 文件路径 As String) As String
        Dim 行() As String = 读取行(文件路径)
        Dim 位置 As Integer = 查找(行, 节, 键)
        If 位置 < 0 Then Return 默认值
        Return 行(位置).Substring(行(位置).IndexOf("=") + 1).Trim()
    End Function

    ''' <summary>
    ''' 写入 节 中 键 的值：键已存在则替换，否则加在该节末尾（没有该节就新建），其余内容不变。
    ''' </summary>
    Public Sub 写INI(ByVal 节 As String, ByVal 键 As String, ByVal 值 As String, ByVal 文件路径 As String)
        Dim 行 As New List(Of String)(读取行(文件路径))
        Dim 位置 As Integer = 查找(行, 节, 键)
        If 位置 >= 0 Then
            行(位置) = 键 & "=" & 值
        Else
            位置 = 查找(行, 节, Nothing)
            If 位置 < 0 Then
                行.Add("[" & 节 & "]")
                位置 = 行.Count - 1
            End If
            '跳过本节已有的行
            Do While 位置 + 1 < 行.Count AndAlso Not 行(位置 + 1).Trim().StartsWith("[")
                位置 += 1
            Loop
            行.Insert(位置 + 1, 键 & "=" & 值)
        End If
        File.WriteAllLines(文件路径, 行, Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' 返回 节 中 键 所在的行号；键为 Nothing 时返回节头的行号；找不到返回 -1。
    ''' </summary>
    Private Function 查找(ByVal 行 As IList(Of String), ByVal 节 As String, ByVal 键 As String) As Integer
        Dim 在节中 As Boolean = False
        For i As Integer = 0 To 行.Count - 1
            Dim s As String = 行(i).Trim()
            If s.StartsWith("[") AndAlso s.EndsWith("]") Then
                在节中 = String.Equals(s.Substring(1, s.Length - 2).Trim(), 节, StringComparison.OrdinalIgnoreCase)
                If 在节中 AndAlso 键 Is Nothing Then Return i
            ElseIf 在节中 AndAlso 键 IsNot Nothing AndAlso s.Contains("=") AndAlso String.Equals(s.Substring(0, s.IndexOf("=")).Trim(), 键, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Function 读取行(ByVal 文件路径 As String) As String()
        If Not File.Exists(文件路径) Then Return New String() {}
        Return File.ReadAllLines(文件路径, Encoding.UTF8)
    End Function

    ''' <summary>
    ''' 结束所有名为 程序名 的进程；程序名带不带 ".exe" 都可以。
    ''' </summary>
    Public Sub 结束进程(ByVal 程序名 As String)
        For Each 进程 As Process In Process.GetProcessesByName(Path.GetFileNameWithoutExtension(程序名))
            进程.Kill()
        Next
    End Sub

    ''' <summary>
    ''' 在 目录 中建立快捷方式 名称.lnk，指向 目标（Shell Link 格式：文件头加上本地路径的 LinkInfo）。
    ''' </summary>
    Public Sub 指定目录快捷方式(ByVal 名称 As String, ByVal 目录 As String, ByVal 目标 As String)
        Dim 路径() As Byte = Encoding.Default.GetBytes(目标 & ChrW(0))
        Using 写 As New BinaryWriter(File.Create(目录 & 名称 & ".lnk"))
            '文件头 76 字节：大小、CLSID、HasLinkInfo、属性、三个时间、文件大小、图标、正常显示、热键与保留字节
            写.Write(&H4C)
            写.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
            写.Write(2)
            写.Write(0)
            写.Write(New Byte(23) {})
            写.Write(0)
            写.Write(0)
            写.Write(1)
            写.Write(New Byte(11) {})
            'LinkInfo：28 字节的头、17 字节的卷信息（固定磁盘、无卷标）、本地路径、空的公共后缀
            写.Write(28 + 17 + 路径.Length + 1)
            写.Write(28)
            写.Write(1)
            写.Write(28)
            写.Write(28 + 17)
            写.Write(0)
            写.Write(28 + 17 + 路径.Length)
            写.Write(17) : 写.Write(3) : 写.Write(0) : 写.Write(16) : 写.Write(CByte(0))
            写.Write(路径)
            写.Write(CByte(0))
            '结束块
            写.Write(0)
        End Using
    End Sub
End Module
