''' <summary>
''' 限制鼠标的活动区域，播放鼠标音效（嵌入的声音资源）。
''' </summary>
Public Class 鼠标
    Public Shared Sub 活动区域(ByVal 左 As Integer, ByVal 顶 As Integer, ByVal 右 As Integer, ByVal 底 As Integer)
        Cursor.Clip = Rectangle.FromLTRB(左, 顶, 右, 底)
    End Sub
    Public Shared Sub 解除限制()
        Cursor.Clip = Rectangle.Empty
    End Sub

    Public Shared Sub 获得焦点声音()
        播放("获得焦点声音")
    End Sub
    Public Shared Sub 鼠标按下声音()
        播放("鼠标按下声音")
    End Sub
    Private Shared Sub 播放(ByVal 资源名 As String)
        My.Computer.Audio.Play(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(资源名), AudioPlayMode.Background)
    End Sub
End Class
