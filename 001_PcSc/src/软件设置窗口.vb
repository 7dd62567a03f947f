Public Class 软件设置窗口

    Private Sub 软件设置窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 软件设置窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        运行命令文本框.Text = PcAPI.文件相关.解密(VelraTix.程序.读INI("配置文件", "快捷方式文件名", "", 配置文件路径))
        '热键只在注册后可设置，软件注册窗口在注册时同样设置这几项
        热键框A.Enabled = sfzc
        热键框B.Enabled = sfzc
        提示标签.Visible = Not sfzc
        正式版标签.Visible = Not sfzc
    End Sub

    Private Sub 修改按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改按钮.Click
        程序辅助类.移动窗口位置()
        修改命令窗口.ShowDialog()
    End Sub

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 修改按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 修改按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub
End Class
