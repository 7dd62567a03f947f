Public Class 登录测试
    Inherits 测试基类

    <Fact>
    Public Sub 初次以空框登录_显示主窗口并播放背景音乐()
        Dim 登录 As New PcSc.登录窗口
        登录.Show()
        登录.登录系统()
        Assert.True(窗口.主窗口.Visible)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, 窗口.启动窗口.AxWindowsMediaPlayer1.playState)
    End Sub

    <Fact>
    Public Sub 输错_提示剩余次数_第四次隐藏登录窗口()
        Dim 登录 As New PcSc.登录窗口
        登录.Show()
        Dim 消息 = 弹窗(Sub()
                          For i As Integer = 1 To 3
                              登录.原始密码框.Text = "错"
                              登录.登录系统()
                          Next
                          登录.原用户名框.Text = "错"
                          登录.登录系统()
                      End Sub)
        Assert.Equal({"密码错误,您还有3次机会!", "密码错误,您还有2次机会!", "密码错误,您还有1次机会!", "密码错误3次,系统自动关闭!"}, 消息)
        Assert.False(登录.Visible)
        Assert.False(窗口.主窗口.Visible)
    End Sub

    <Fact>
    Public Sub 切换账户打开大软键盘_按键写入密码框_最多16个字符()
        Dim 登录 As New PcSc.登录窗口
        登录.Show()
        触发(登录, "Lbl3_Click")
        Dim 键盘 As VelraTix.大软键盘 = Application.OpenForms.OfType(Of VelraTix.大软键盘)().Single()
        Dim 按键 = Function(文字 As String) 键盘.Controls.Cast(Of Button)().Single(Function(b) b.Text = 文字)
        '按键互不重叠，都在键盘之内；密码框里的文本框保持设计器给的宽度（169，框宽 190，随字体一起缩放）
        Dim 全部 = 键盘.Controls.Cast(Of Control)().ToList()
        Assert.All(全部, Sub(键) Assert.True(键盘.ClientRectangle.Contains(键.Bounds), 键.Text))
        Assert.DoesNotContain(全部, Function(键) 全部.Any(Function(另一个) 另一个 IsNot 键 AndAlso 另一个.Bounds.IntersectsWith(键.Bounds)))
        Dim 框 = 登录.原始密码框
        Assert.InRange(框.TextBox.Width, 框.Width * 169 \ 190 - 1, 框.Width * 169 \ 190 + 1)
        按键("a").PerformClick()
        按键("大小写").PerformClick()
        按键("B").PerformClick()
        按键("7").PerformClick()
        Assert.Equal("aB7", 登录.原始密码框.Text)
        按键("退格").PerformClick()
        For i As Integer = 1 To 20
            按键("1").PerformClick()
        Next
        Assert.Equal("aB" & New String("1"c, 14), 登录.原始密码框.Text)
        按键("关闭").PerformClick()
        Assert.True(键盘.IsDisposed)
    End Sub
End Class
