Imports Microsoft.Win32

Public Class 主窗口测试
    Inherits 测试基类

    <Fact>
    Public Sub 启动_读出机器码与注册状态_每秒累加监控时长()
        Dim 启动 = 窗口.启动窗口
        触发(启动, "启动窗口_Load")
        Assert.Equal(VelraTix.系统.获取CPU序列号(), PcSc.cpuid)
        Assert.False(PcSc.sfzc)
        Assert.NotNull(Registry.CurrentUser.OpenSubKey("software\NTxby"))
        Dim 开始 = Now
        While PcSc.监控时长 < 2 AndAlso (Now - 开始).TotalSeconds < 5
            Application.DoEvents()
        End While
        Assert.Equal(2, PcSc.监控时长)
        启动.监控时钟.Stop()
    End Sub

    <Fact>
    Public Sub 监控明细_按配置和当天的统计文件填写主窗口()
        Dim 前缀 = IO.Path.Combine(程序目录, "统计_")
        Dim 今天 = Format(Now, "yyyy-MM-dd")
        VelraTix.程序.写INI("设置", "当天禁止", PcAPI.文件相关.加密(前缀), 配置)
        VelraTix.程序.写INI("设置", "当天警告", PcAPI.文件相关.加密("正常"), 配置)
        VelraTix.程序.写INI("设置", "空闲时长", 3600, 配置)
        VelraTix.程序.写INI("设置", "服务状态", "正常", 配置)
        VelraTix.程序.写INI("设置", "拦截程序", "2|1|2|1|1|1|1|1|1|1|1", 配置)
        IO.File.WriteAllText(前缀 & "监控禁止" & 今天 & "禁止", "0123456789")
        IO.File.WriteAllText(前缀 & "监控禁止" & 今天 & "禁止大小", "01234")
        IO.File.WriteAllLines(前缀 & "账户禁止" & 今天 & "账户次数", {"1", "2", "", "3"})
        IO.File.WriteAllLines(前缀 & "空闲统计" & 今天 & "空闲时长", {"600", "300"})
        IO.Directory.CreateDirectory(前缀 & "修真禁止" & 今天)
        IO.File.WriteAllText(IO.Path.Combine(前缀 & "修真禁止" & 今天, "1.jpg"), "")
        PcSc.监控时长 = 300
        Dim 主 = 窗口.主窗口
        主.Show()
        Assert.Equal("正常", 主.lbl8.Text)
        Assert.Equal("试用剩余25分钟", 主.lbl9.Text)
        Assert.Equal("一共禁用2项", 主.lbl10.Text)
        Assert.Equal("15", 主.lbl13.Text)
        Assert.Equal("3", 主.lbl14.Text)
        Assert.Equal("0", 主.lbl15.Text)
        Assert.Equal("75.00%", 主.lbl16.Text)
        Assert.Equal("1", 主.lbl17.Text)
        Assert.Equal("0时15分0秒", 主.lbl20.Text)
        Assert.Equal("启动服务", 主.btn12.Text)
    End Sub

    <Fact>
    Public Sub 未注册_试用期内_服务在暂停与正常之间切换()
        PcSc.监控时长 = 1799
        Dim 主 = 窗口.主窗口
        主.Show()
        Assert.Equal("暂停服务", 主.btn12.Text)
        主.btn12.PerformClick()
        Assert.Equal("启动服务", 主.btn12.Text)
        Assert.Equal("正常", 读("设置", "服务状态"))
        Assert.Equal("服务未启动", 主.lbl10.Text)
        主.btn12.PerformClick()
        Assert.Equal("暂停服务", 主.btn12.Text)
        Assert.Equal("暂停", 读("设置", "服务状态"))
    End Sub

    <Fact>
    Public Sub 未注册_试用满1800秒_强制暂停_提示后打开注册窗口()
        VelraTix.程序.写INI("设置", "服务状态", "正常", 配置)
        PcSc.监控时长 = 1800
        Dim 主 = 窗口.主窗口
        主.Show()
        Assert.Equal("启动服务", 主.btn12.Text)
        Dim 弹出 = 弹窗(Sub() 主.btn12.PerformClick())
        Assert.Equal({"暂停服务须在注册后才能进行，请先注册", "软件注册窗口"}, 弹出)
        Assert.Equal("暂停服务", 主.btn12.Text)
        Assert.Equal("暂停", 读("设置", "服务状态"))
        Assert.Equal("试用剩余0已超时", 主.lbl9.Text)
    End Sub

    <Fact>
    Public Sub 注册窗口_显示并复制机器码_帮助与链接_错误的注册码被拒绝()
        Dim 主 = 窗口.主窗口
        主.Show()
        Dim 注册 As PcSc.软件注册窗口 = Nothing
        Dim 弹出 = 弹窗(Sub() 主.btn14.PerformClick(), 处理:=
            Sub(窗)
                注册 = CType(窗, PcSc.软件注册窗口)
                Assert.Equal(PcSc.cpuid, 注册.机器码文本框.Text)
                注册.复制按钮.PerformClick()
                '帮助与两个链接标签交给 ShellExecute，静静返回
                注册.帮助按钮.PerformClick()
                触发(注册, "标签_Click", 注册.标签4)
                触发(注册, "标签_Click", 注册.标签5)
                注册.注册码文本框.Text = "错误的注册码"
                注册.验证码按钮.PerformClick()
                注册.取消按钮.PerformClick()
            End Sub)
        Assert.Equal({"软件注册窗口", "机器码复制成功！", "注册码错误，请您检查后再试！"}, 弹出)
        Assert.Equal(PcSc.cpuid, Clipboard.GetText())
        Assert.False(PcSc.sfzc)
        Assert.True(主.btn14.Visible)
        Assert.True(注册.IsDisposed)
    End Sub

    <Fact>
    Public Sub 弹出消息_朗读消息_朗读时暂停音乐_关闭后恢复()
        窗口.启动窗口.播放背景音乐()
        Dim 播放器 = 窗口.启动窗口.AxWindowsMediaPlayer1
        Dim 语音 = CType(GetType(PcSc.程序辅助类).GetProperty("MyVoice1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), SpeechLib.SpVoice)
        Dim 朗读中 As String = Nothing
        Dim 音乐 As WMPLib.WMPPlayState
        Dim 弹出 = 弹窗(Sub() PcSc.程序辅助类.弹出消息("测试消息"), 消息时:=
            Sub()
                朗读中 = 语音.朗读文本
                音乐 = 播放器.playState
            End Sub)
        Assert.Equal({"测试消息"}, 弹出)
        Assert.Equal("修真通知: 测试消息", 朗读中)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, 音乐)
        Assert.Equal("", 语音.朗读文本)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, 播放器.playState)
    End Sub
End Class
