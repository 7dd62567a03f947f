Imports Microsoft.Win32

Public Class 对话框测试
    Inherits 测试基类

    <Fact>
    Public Sub 密码设置_保存加密的新用户名和密码_此后以它们登录()
        Dim 设置 As New PcSc.密码设置窗口
        设置.Show()
        Assert.False(设置.框架1.Enabled)
        设置.新用户名框.Text = "张三"
        设置.新密码框.Text = "mm123"
        设置.再次输入框.Text = "mm123"
        Assert.Equal({"10290"}, 弹窗(Sub() 设置.确定按钮.PerformClick()))
        Assert.Equal("张三", PcAPI.程序.读取用户名())
        Assert.Equal("mm123", PcAPI.程序.读取密码())
        Assert.DoesNotContain("mm123", IO.File.ReadAllText(配置))
        Dim 登录 As New PcSc.登录窗口
        登录.Show()
        登录.原用户名框.Text = "张三"
        登录.原始密码框.Text = "mm123"
        登录.登录系统()
        Assert.True(窗口.主窗口.Visible)
    End Sub

    <Fact>
    Public Sub 密码设置_原密码不对或两次新密码不同_不保存()
        PcAPI.程序.写入用户名("张三")
        PcAPI.程序.写入密码("旧密码")
        Dim 设置 As New PcSc.密码设置窗口
        设置.Show()
        设置.原用户名框.Text = "张三"
        设置.原始密码框.Text = "错"
        设置.新用户名框.Text = "李四"
        设置.新密码框.Text = "新"
        设置.再次输入框.Text = "新"
        Assert.Equal({"10222"}, 弹窗(Sub() 设置.确定按钮.PerformClick()))
        设置.原始密码框.Text = "旧密码"
        设置.再次输入框.Text = "另一个"
        Assert.Equal({"10256"}, 弹窗(Sub() 设置.确定按钮.PerformClick()))
        Assert.Equal("旧密码", PcAPI.程序.读取密码())
        Assert.Equal("张三", PcAPI.程序.读取用户名())
    End Sub

    <Fact>
    Public Sub 定时设置_保存间隔任务与锁机密码_重开显示_拖动分针改时间()
        删去键("定时配置", "间隔配置", "睡眠配置") '初次运行：配置里还没有这些键
        Dim 定时 As New PcSc.定时设置窗口B
        定时.Show()
        Assert.False(定时.复选框2.Checked)
        定时.复选框2.Checked = True
        触发(定时, "复选框_Click", 定时.复选框2)
        定时.任务框2.Text = "睡眠"
        Assert.True(定时.分组4.Enabled)
        定时.延时分文本框.Value = 2
        定时.延时秒文本框.Value = 5
        定时.提示文本框.Text = "午休"
        定时.密码文本框.Text = "mm"
        定时.可调时钟1.设置时间(#1/2/2026 8:00:00 AM#)
        触发(定时.可调时钟1, "可调时钟_MouseDown", 参数:=New MouseEventArgs(MouseButtons.Left, 1, 125, 50, 0))
        触发(定时.可调时钟1, "可调时钟_MouseMove", 参数:=New MouseEventArgs(MouseButtons.Left, 0, 227, 127, 0))
        Assert.Equal(#1/2/2026 8:15:00 AM#, 定时.时间文本框.Value)
        定时.确定按钮.PerformClick()
        Assert.True(定时.IsDisposed)
        Assert.Equal("True|125|睡眠|", 读("设置", "间隔配置"))
        Assert.Equal("False|08:15:00|关机|", 读("设置", "定时配置"))
        Assert.Equal("午休|" & PcAPI.文件相关.加密("mm") & "|", 读("设置", "锁机密码"))
        定时 = New PcSc.定时设置窗口B
        定时.Show()
        Assert.True(定时.复选框2.Checked)
        Assert.Equal("睡眠", 定时.任务框2.Text)
        Assert.Equal(2D, 定时.延时分文本框.Value)
        Assert.Equal(5D, 定时.延时秒文本框.Value)
        Assert.Equal("午休", 定时.提示文本框.Text)
        定时.Close()
    End Sub

    <Fact>
    Public Sub 定时设置_延时少于30秒_重置为30秒并提示_不保存间隔()
        Dim 定时 As New PcSc.定时设置窗口B
        定时.Show()
        定时.延时分文本框.Value = 0
        定时.延时秒文本框.Value = 10
        Assert.Equal({"你输入的延时时间太短,已重置为最小时间！"}, 弹窗(Sub() 定时.确定按钮.PerformClick()))
        Assert.Equal(30D, 定时.延时秒文本框.Value)
        Assert.Equal("False|1800|关机|", 读("设置", "间隔配置"))
        定时.Close()
    End Sub

    <Fact>
    Public Sub 高级控制_禁用任务管理器切换策略_重开显示保存的值()
        删去键("AdvancedSet") '初次运行：配置里还没有这些键
        Dim 高级 As New PcSc.高级控制窗口
        高级.Show()
        Assert.True(高级.Visible) '载入时出错的窗口不会显示
        高级.复选框10.Checked = True
        高级.确定按钮.PerformClick()
        Assert.Equal("0,0,0,0,0,0,0,0,0,1,0,", 读("Control", "AdvancedSet"))
        Dim 策略 = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Assert.Equal(1, Registry.GetValue(策略, "DisableTaskMgr", Nothing))
        高级 = New PcSc.高级控制窗口
        高级.Show()
        Assert.True(高级.复选框10.Checked)
        高级.复选框10.Checked = False
        高级.确定按钮.PerformClick()
        Assert.Equal(0, Registry.GetValue(策略, "DisableTaskMgr", Nothing))
    End Sub

    <Fact>
    Public Sub 磁盘控制_USB开关写入策略_重开后复选框随之()
        Dim 磁盘 As New PcSc.磁盘控制窗口
        磁盘.Show()
        磁盘.复选框1.Checked = True
        磁盘.复选框2.Checked = True
        Assert.Equal({"设置成功，重启后生效", "设置成功，重启后生效"}, 弹窗(Sub()
                                                                    触发(磁盘, "复选框1_Click", 磁盘.复选框1)
                                                                    触发(磁盘, "复选框2_Click", 磁盘.复选框2)
                                                                End Sub, DialogResult.No))
        磁盘.Close()
        磁盘 = New PcSc.磁盘控制窗口
        磁盘.Show()
        Assert.True(磁盘.复选框1.Checked)
        Assert.True(磁盘.复选框2.Checked)
        磁盘.复选框1.Checked = False
        磁盘.复选框2.Checked = False
        弹窗(Sub()
               触发(磁盘, "复选框1_Click", 磁盘.复选框1)
               触发(磁盘, "复选框2_Click", 磁盘.复选框2)
           End Sub, DialogResult.No)
        磁盘.Close()
        磁盘 = New PcSc.磁盘控制窗口
        磁盘.Show()
        Assert.False(磁盘.复选框1.Checked)
        Assert.False(磁盘.复选框2.Checked)
        磁盘.Close()
    End Sub

    <Fact>
    Public Sub 添加磁盘_写入所选磁盘与隐藏掩码_磁盘控制窗口列出它们()
        Dim 控制 = 窗口.磁盘控制窗口
        控制.Show()
        Dim 弹出 = 弹窗(Sub() 控制.添加按钮.PerformClick(), 处理:=
            Sub(窗)
                '本机的盘符不定，换成两块固定磁盘
                Dim 列表 = CType(窗, PcSc.添加磁盘窗口).磁盘列表
                列表.Items.Clear()
                列表.Items.Add("D:\").Checked = True
                列表.Items.Add("F:\").Checked = True
                CType(窗, PcSc.添加磁盘窗口).确定按钮.PerformClick()
            End Sub)
        Assert.Equal({"添加磁盘窗口"}, 弹出)
        Assert.Equal("D:\8|F:\32|", 读("设置", "磁盘"))
        Dim 资源管理器策略 = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Assert.Equal(40, Registry.GetValue(资源管理器策略, "NoDrives", Nothing))
        Assert.Equal({"D:", "F:"}, 控制.磁盘列表.Items.Cast(Of ListViewItem).Select(Function(项) 项.SubItems(1).Text))
        Assert.Equal("修改", 控制.添加按钮.Text)
        触发(控制, "取消按钮_Click")
        Assert.Equal("", 读("设置", "磁盘"))
        Assert.Equal(0, 控制.磁盘列表.Items.Count)
        Assert.Equal(0, Registry.GetValue(资源管理器策略, "NoDrives", Nothing))
        控制.Close()
    End Sub

    <Fact>
    Public Sub 文件加锁_加锁与解锁都走到设置权限_并提示()
        Dim 文件 = IO.Path.Combine(程序目录, "加锁测试.txt")
        IO.File.WriteAllText(文件, "内容")
        Dim 加锁 As New PcSc.文件加锁窗口
        加锁.Show()
        触发(加锁, "控件完成拖放", 参数:=New DragEventArgs(New DataObject(DataFormats.FileDrop, {文件}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Assert.Equal(文件, 加锁.TextBox1.Text)
        Dim 加锁消息 = 弹窗(Sub() 加锁.加锁按钮.PerformClick())
        Dim 解锁消息 = 弹窗(Sub() 加锁.解锁按钮.PerformClick())
        Assert.Equal("文件已加锁(加锁后将不能再编辑),要想解锁需要打开本程序.", 加锁消息.Last())
        Assert.Equal("文件已解锁,可以对文件执行任何操作.", 解锁消息.Last())
        Assert.All(加锁消息.Concat(解锁消息).Where(Function(m) Not m.StartsWith("文件已")), Sub(m) Assert.StartsWith("设置权限错误！", m))
        加锁.Close()
    End Sub

    <Fact>
    Public Sub 监控设置_添加禁止窗口加入列表_确定后写入play_ini()
        删去键("h1", "h2") '初次运行：配置里还没有这些键
        Dim 监控 = 窗口.监控设置窗口
        监控.Show()
        监控.复选框2.Checked = True
        触发(监控, "复选框2_Click", 监控.复选框2)
        Assert.True(监控.Panel1.Enabled)
        弹窗(Sub() 监控.添加按钮.PerformClick(), 处理:=
            Sub(窗)
                CType(窗, PcSc.添加禁止窗口).TextBox1.Text = "记事本"
                CType(窗, PcSc.添加禁止窗口).确定按钮.PerformClick()
            End Sub)
        Assert.Equal({"记事本"}, 监控.列表框.Items.Cast(Of String))
        '写不进 play.ini 时提示，窗口留着，列表不丢
        Dim 列表文件 = IO.Path.Combine(程序目录, "play.ini")
        IO.File.Delete(列表文件)
        IO.Directory.CreateDirectory(列表文件)
        Assert.StartsWith("保存失败！原因：", 弹窗(Sub() 监控.确定按钮.PerformClick()).Single())
        Assert.False(监控.IsDisposed)
        IO.Directory.Delete(列表文件)
        监控.确定按钮.PerformClick()
        Assert.Equal({"记事本"}, IO.File.ReadAllLines(IO.Path.Combine(程序目录, "play.ini")))
        Assert.Equal("True", 读("set", "h2"))
        监控 = 窗口.监控设置窗口
        监控.Show()
        Assert.Equal({"记事本"}, 监控.列表框.Items.Cast(Of String))
        监控.Close()
    End Sub

    <Fact>
    Public Sub 程序监控_只收exe程序_确定后写入程序监控_txt()
        删去键("复选框") '初次运行：配置里还没有这些键
        Dim 监控 As New PcSc.程序监控窗口
        监控.Show()
        监控.复选框1.Checked = True
        监控.TextBox1.Text = "qq.exe"
        Assert.Equal({"添加程序成功"}, 弹窗(Sub() 监控.添加按钮.PerformClick()))
        监控.TextBox1.Text = "说明.txt"
        Assert.Equal({"必须为可执行的程序"}, 弹窗(Sub() 监控.添加按钮.PerformClick()))
        监控.确定按钮.PerformClick()
        Assert.Equal({"qq.exe"}, IO.File.ReadAllLines(IO.Path.Combine(程序目录, "程序监控.txt")))
        Assert.Equal("True", 读("客户端", "复选框"))
        监控 = New PcSc.程序监控窗口
        监控.Show()
        Assert.Equal({"qq.exe"}, 监控.列表框.Items.Cast(Of String))
        监控.Close()
    End Sub

    <Fact>
    Public Sub 文件监视_保存单个文件夹模式_过滤按钮打开路径过滤窗口()
        删去键("沉鱼落雁", "松赞干布", "一意孤行") '初次运行：配置里还没有这些键
        Dim 监视 As New PcSc.文件监视窗口
        监视.Show()
        Assert.Equal(3, 监视.视图列表框.LargeImageList.Images.Count)
        Assert.Equal({"路径过滤窗口"}, 弹窗(Sub()
                                               监视.复选框2.Checked = True
                                               监视.过滤按钮.PerformClick()
                                           End Sub))
        监视.单选框1.Checked = True
        监视.路径文本框.Text = 程序目录
        监视.确定按钮.PerformClick()
        Assert.True(监视.IsDisposed)
        Assert.Equal("四二", 读("交流辩论", "心高气傲"))
        Assert.Equal(程序目录, 读("交流辩论", "青出于蓝"))
        Assert.Equal("True", 读("交流辩论", "松赞干布"))
        监视 = New PcSc.文件监视窗口
        监视.Show()
        Assert.True(监视.单选框1.Checked)
        Assert.True(监视.过滤按钮.Enabled)
        Assert.Equal(程序目录, 监视.路径文本框.Text)
        Assert.Empty(弹窗(Sub() 监视.确定按钮.PerformClick()))
        Assert.True(监视.IsDisposed)
    End Sub

    <Fact>
    Public Sub 路径过滤_添加过滤窗口加入路径_确定后写入白名单()
        删去键("禁止接收白名单中以外的其它路径", "只接受白名单路径中的") '初次运行：配置里还没有这些键
        Dim 过滤 = 窗口.路径过滤窗口
        过滤.Show()
        过滤.复选框2.Checked = True
        弹窗(Sub() 过滤.添加按钮.PerformClick(), 处理:=
            Sub(窗)
                CType(窗, PcSc.添加过滤窗口).TextBox1.Text = "/tmp/安全"
                CType(窗, PcSc.添加过滤窗口).确定按钮.PerformClick()
            End Sub)
        过滤.确定按钮.PerformClick()
        Assert.Equal({"/tmp/安全"}, IO.File.ReadAllLines(IO.Path.Combine(程序目录, "白名单设置.安全接收")))
        Assert.Equal("True", 读("Setting", "只接受白名单路径中的"))
    End Sub

    <Fact>
    Public Sub 空闲监控_保存所选时间_重开显示()
        Dim 空闲 As New PcSc.空闲监控窗口
        空闲.Show()
        Assert.Equal("30", 空闲.下拉列表框.Text)
        空闲.下拉列表框.SelectedItem = "60"
        空闲.确定按钮.PerformClick()
        Assert.Equal("60", 读("设置", "空闲监控时间"))
        空闲 = New PcSc.空闲监控窗口
        空闲.Show()
        Assert.Equal("60", 空闲.下拉列表框.Text)
        空闲.Close()
    End Sub

    <Fact>
    Public Sub 记录设置_保存界面色彩分组_重开选中它()
        删去键("指定界面色彩") '初次运行：配置里还没有这些键
        Dim 记录 As New PcSc.记录设置窗口
        记录.Show()
        Assert.False(记录.Panel1.Enabled)
        记录.复选框4.Checked = True
        记录.单选框6.Checked = True
        记录.确定按钮.PerformClick()
        Assert.Equal("郁郁葱葱橙", 读("界面设置", "分组"))
        记录 = New PcSc.记录设置窗口
        记录.Show()
        Assert.True(记录.Panel1.Enabled)
        Assert.True(记录.单选框6.Checked)
        记录.Close()
    End Sub

    <Fact>
    Public Sub 软件设置_修改运行命令_新建快捷方式_删除旧的_保存加密的名称()
        Dim 目录 = IO.Path.Combine(程序目录, "系统目录") & "/"
        IO.Directory.CreateDirectory(目录)
        PcSc.xtlj = 目录
        Dim 设置 = 窗口.软件设置窗口
        设置.Show()
        Assert.False(设置.热键框A.Enabled)
        Assert.True(设置.提示标签.Visible)
        '没改动的提示文字不当作命令
        Assert.Equal({"修改命令窗口", "命令不能为空！"}, 弹窗(Sub() 设置.修改按钮.PerformClick(), 处理:=
            Sub(窗)
                CType(窗, PcSc.修改命令窗口).新命令文本框.Text = "最好不要超过20个汉字.."
                CType(窗, PcSc.修改命令窗口).确定按钮.PerformClick()
                窗.Close()
            End Sub))
        For Each 命令 As String In {"pcsc", "guanli"}
            Dim 弹出 = 弹窗(Sub() 设置.修改按钮.PerformClick(), 处理:=
                Sub(窗)
                    CType(窗, PcSc.修改命令窗口).新命令文本框.Text = 命令
                    CType(窗, PcSc.修改命令窗口).确定按钮.PerformClick()
                End Sub)
            Assert.Equal({"修改命令窗口", "修改成功！"}, 弹出)
            Assert.Equal(命令, 设置.运行命令文本框.Text)
        Next
        Assert.False(IO.File.Exists(目录 & "pcsc.lnk"))
        Dim 快捷方式 = IO.File.ReadAllBytes(目录 & "guanli.lnk")
        Assert.Equal(&H4C, 快捷方式(0))
        Assert.Contains(Application.ExecutablePath, Text.Encoding.Default.GetString(快捷方式))
        Assert.Equal(PcAPI.文件相关.加密("guanli"), 读("配置文件", "快捷方式文件名"))
        设置.Close()
        设置 = 窗口.软件设置窗口
        设置.Show()
        Assert.Equal("guanli", 设置.运行命令文本框.Text)
        设置.Close()
    End Sub
End Class
