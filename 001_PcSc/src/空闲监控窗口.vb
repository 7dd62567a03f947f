' Loads the idle-monitor time from the INI config into the dropdown and writes it back only on
' confirm. A custom cursor is applied when its file exists, and hovering or pressing either button
' plays a feedback sound.
Imports VelraTix.程序

Public Class 空闲监控窗口

    Private Sub 空闲监控窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 空闲监控窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.下拉列表框.Text = 读INI(配置组, "空闲监控时间", "", 配置文件路径)

        ' Without the cursor file, the form and frame keep their default cursors.
        If System.IO.File.Exists(Application.StartupPath & 无Cursor文件) Then
            Dim 光标路径 As String = Application.StartupPath & 无Cursor文件
            Dim 获取的光标 As IntPtr = LoadCursorFromFile(光标路径)
            Me.Cursor = New Cursor(获取的光标)
            Me.框架1.Cursor = New Cursor(获取的光标)
        End If
    End Sub

    Private Sub 按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取消按钮.Click, 确定按钮.Click
        ' A Tag of 0 saves then closes, 1 closes without saving, and any other Tag leaves the
        ' window open.
        Select Case sender.Tag
            Case 0
                写INI(配置组, "空闲监控时间", 下拉列表框.Text, 配置文件路径)
                Me.Close()
            Case 1
                Me.Close()
        End Select
    End Sub

    Private Sub 控件获得焦点(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定按钮.MouseEnter, 取消按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 确定按钮.MouseDown, 取消按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub

End Class
