Option Explicit On



Imports System.IO
Imports System.Management
Imports System.Net

Public Class 网络
    Public Shared Function 是否联网() As Boolean
        ' When the ping fails, or the host name cannot be resolved offline, no Return runs, so the
        ' function yields the default False.
        Try
            If My.Computer.Network.Ping("velratix.been.net.cn") Then
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function
    Public Shared Function 获取网页图片(ByVal sUrl As String) As System.Drawing.Bitmap
        If Not sUrl.ToLower.StartsWith("http://") AndAlso Not sUrl.ToLower.StartsWith("https://") Then
            sUrl = "http://" + sUrl
        End If
        ' The image is copied so that the response can be closed.
        Using 响应 As WebResponse = WebRequest.Create(sUrl).GetResponse, 原图 As New System.Drawing.Bitmap(响应.GetResponseStream)
            Return New System.Drawing.Bitmap(原图)
        End Using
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
            If Not sUrl.ToLower.StartsWith("http://") AndAlso Not sUrl.ToLower.StartsWith("https://") Then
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
