Option Explicit On



Imports System.IO
Imports System.Management
Imports System.Net

Public Class 网络
    Public Shared Function 是否联网() As Boolean
        ' When the ping fails, no Return runs, so the function yields the default False.
        If My.Computer.Network.Ping("velratix.been.net.cn") Then
            Return True
        End If
    End Function
    Public Shared Function 获取网页图片(ByVal sUrl As String) As System.Drawing.Bitmap
        If Not sUrl.ToLower.StartsWith("http://") Then
            sUrl = "http://" + sUrl
        End If
        Return New System.Drawing.Bitmap(WebRequest.Create(sUrl).GetResponse.GetResponseStream)
    End Function
    ''' <summary>
    ''' 保存网页图片到特定路径
    ''' </summary>
    ''' <param name="sUrl">图片地址</param>
    ''' <param name="sPath">保存地址</param>
    ''' <returns></returns>
    ''' <remarks>保存网页图片到特定路径</remarks>
    Public Shared Function 保存网页图片(ByVal sUrl As String, ByVal sPath As String) As Boolean
        Try
            If Not sUrl.ToLower.StartsWith("http://") Then
                sUrl = "http://" + sUrl
            End If
            Dim T_WebClet As New Net.WebClient
            T_WebClet.DownloadFile(sUrl, sPath)
            Return True
        Catch e As Exception
            ' Any download or path error is reported as False instead of thrown.
            Return False
        End Try
    End Function
End Class
