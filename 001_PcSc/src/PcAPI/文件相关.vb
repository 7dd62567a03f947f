Imports System.Security.Cryptography
Imports System.Text

Namespace Global.PcAPI
    ''' <summary>
    ''' 配置文本的加密与解密，以及几个对话框要读的数据文件。
    ''' 加密是确定的：同一文本总得到同一密文，软件注册窗口以此比对注册码。
    ''' </summary>
    Public Class 文件相关
        Private Shared ReadOnly 密钥() As Byte = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes("PcAPI.文件相关"))

        Public Shared Function 加密(ByVal 文本 As String) As String
            Dim 字节() As Byte = Encoding.UTF8.GetBytes(文本)
            Using 算法 As New AesManaged With {.Key = 密钥, .IV = 密钥}
                Return Convert.ToBase64String(算法.CreateEncryptor().TransformFinalBlock(字节, 0, 字节.Length))
            End Using
        End Function

        ''' <summary>
        ''' 只认 加密 得到的密文；其他文本（包括空文本）都返回 ""。
        ''' </summary>
        Public Shared Function 解密(ByVal 文本 As String) As String
            Try
                Dim 字节() As Byte = Convert.FromBase64String(文本)
                Using 算法 As New AesManaged With {.Key = 密钥, .IV = 密钥}
                    Dim 明文 As String = Encoding.UTF8.GetString(算法.CreateDecryptor().TransformFinalBlock(字节, 0, 字节.Length))
                    If 加密(明文) = 文本 Then Return 明文
                End Using
            Catch ex As Exception
            End Try
            Return ""
        End Function

        ''' <summary>
        ''' 在目录中建立还不存在的 play.ini、程序监控.txt 和 白名单设置.安全接收（空文件）。
        ''' </summary>
        Public Shared Sub 创建文件(ByVal 目录 As String)
            For Each 文件名 As String In {"play.ini", "程序监控.txt", "白名单设置.安全接收"}
                If Not IO.File.Exists(目录 & "\" & 文件名) Then IO.File.WriteAllText(目录 & "\" & 文件名, "")
            Next
        End Sub
    End Class
End Namespace
