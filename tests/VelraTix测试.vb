Imports System.Drawing
Imports Microsoft.Win32
Imports VelraTix

Public Class VelraTix测试
    Inherits 测试基类

    Private Shared Function 找控件(ByVal 容器 As Control, ByVal 名称 As String) As Control
        Return 容器.Controls.Find(名称, True).First()
    End Function

    <Fact>
    Public Sub 程序_INI缺键给默认值_改写保留其他键_各节互不影响()
        Dim 文件 = IO.Path.Combine(程序目录, "测试.ini")
        IO.File.Delete(文件)
        Assert.Equal("默认", 程序.读INI("甲", "键", "默认", 文件))
        程序.写INI("甲", "键", "一", 文件)
        程序.写INI("乙", "键", True, 文件)
        程序.写INI("甲", "另", 2, 文件)
        程序.写INI("甲", "键", "三", 文件)
        Assert.Equal("三", 程序.读INI("甲", "键", "", 文件))
        Assert.Equal("2", 程序.读INI("甲", "另", "", 文件))
        Assert.Equal("True", 程序.读INI("乙", "键", "", 文件))
        Assert.Equal("默认", 程序.读INI("丙", "键", "默认", 文件))
        Assert.Equal({"[甲]", "键=三", "另=2", "[乙]", "键=True"}, IO.File.ReadAllLines(文件))
    End Sub

    <Fact>
    Public Sub 屏幕_锁屏_限制键盘任务管理器和鼠标_密码解锁后恢复()
        Dim 策略 = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\"
        屏幕.锁屏("休息一下", "mm", 0)
        Dim 锁屏 = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "锁屏")
        Assert.Equal(1, Registry.GetValue(策略 & "Explorer", "NoWinKeys", Nothing))
        Assert.Equal(1, Registry.GetValue(策略 & "System", "DisableTaskMgr", Nothing))
        Assert.False(Cursor.Clip.IsEmpty)
        Dim 密码框 = CType(找控件(锁屏, "密码框1"), 密码框)
        密码框.Text = "错"
        Assert.Equal({"您输入的解锁密码错误！"}, 弹窗(Sub() CType(找控件(锁屏, "Button1"), Button).PerformClick()))
        Assert.Equal("", 密码框.Text)
        Dim 资源管理器 = IO.Path.Combine(程序目录, "explorer")
        IO.File.Copy("/bin/sleep", 资源管理器, True)
        Dim 进程 = Process.Start(资源管理器, "30")
        密码框.Text = "mm"
        CType(找控件(锁屏, "Button1"), Button).PerformClick()
        Assert.True(锁屏.IsDisposed)
        Assert.Equal(0, Registry.GetValue(策略 & "Explorer", "NoWinKeys", Nothing))
        Assert.Equal(0, Registry.GetValue(策略 & "System", "DisableTaskMgr", Nothing))
        Assert.Equal(Screen.PrimaryScreen.Bounds, Cursor.Clip)
        Assert.True(进程.WaitForExit(5000))
    End Sub

    <Fact>
    Public Sub 屏幕_锁屏_随机码乘888加123456强制解锁()
        屏幕.锁屏("休息一下", "mm", 0)
        Dim 锁屏 = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "锁屏")
        CType(找控件(锁屏, "CheckBox1"), CheckBox).Checked = True
        Dim 随机码 = CInt(找控件(锁屏, "TextBox2").Text)
        找控件(锁屏, "TextBox3").Text = CStr(随机码 + 1)
        Assert.Equal({"您的随机码计算有误！"}, 弹窗(Sub() CType(找控件(锁屏, "Button2"), Button).PerformClick()))
        找控件(锁屏, "TextBox3").Text = CStr(随机码 * 888 + 123456)
        CType(找控件(锁屏, "Button2"), Button).PerformClick()
        Assert.True(锁屏.IsDisposed)
    End Sub

    <Fact>
    Public Sub 屏幕_画矩形_按下到抬起的区域写入接收控件()
        Dim 左 As New TextBox, 顶 As New TextBox, 宽 As New TextBox, 高 As New TextBox
        屏幕.画矩形("请拖出区域", "区域", "宋体", 12, Color.Red, 左, 顶, 宽, 高)
        Dim 遮掩 = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "5432")
        Dim 图片框 = 遮掩.Controls.OfType(Of PictureBox).Single()
        Dim 鼠标事件 = Sub(名称 As String) GetType(Control).GetMethod(名称, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(图片框, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Cursor.Position = New Point(100, 80)
        鼠标事件("OnMouseDown")
        Cursor.Position = New Point(300, 230)
        Dim 开始 = Now
        While (Now - 开始).TotalMilliseconds < 300
            Application.DoEvents()
        End While
        鼠标事件("OnMouseUp")
        Assert.Equal({"100", "80", "201", "151"}, {左.Text, 顶.Text, 宽.Text, 高.Text})
        Assert.True(遮掩.IsDisposed)
    End Sub

    <Fact>
    Public Sub 屏幕_截图得不到桌面_保存图片按隐藏的编码器名找不到编码器()
        Assert.Null(屏幕.截图())
        Dim 目录 = IO.Path.Combine(程序目录, "图片")
        屏幕.保存图片(New Bitmap(10, 10), 5, 5, 90, 目录, "图", ".jpg")
        Assert.True(IO.Directory.Exists(目录))
        Assert.Empty(IO.Directory.GetFiles(目录))
    End Sub

    <Fact>
    Public Sub 屏幕_设置与恢复分辨率_替身下静静返回()
        屏幕.设置分辨率(800, 600)
        屏幕.恢复分辨率()
    End Sub

    <Fact>
    Public Sub 窗体_程序名与类名互查_活动窗口为空()
        Assert.Equal("CalcFrame", 窗体.程序类名(系统.计算器.程序名))
        Assert.Equal("HexinMainWindowClass", 窗体.程序类名(系统.同花顺.程序名))
        Assert.Equal("", 窗体.程序类名(系统.网易云.程序名))
        Assert.Equal(系统.计算器.程序名, 窗体.程序名("CalcFrame"))
        Assert.Equal(系统.信事通讯.程序名, 窗体.程序名("ChattingWindow"))
        Assert.Equal(系统.网易云.程序名, 窗体.程序名("MUSIC_CLASS_1"))
        Assert.Equal(系统.网易云.程序名, 窗体.程序名("MUSIC_CLASS_9"))
        Assert.Equal("记事本", 窗体.程序名("Notepad"))
        Assert.Equal("", 窗体.程序名("未知"))
        Assert.Equal("", 窗体.活动窗口标题())
        Assert.Equal("", 窗体.活动窗口类名())
    End Sub

    <Fact>
    Public Sub 文件_复制移动删除_名称大小与数量()
        Dim 目录 = IO.Path.Combine(程序目录, "文件测试")
        If IO.Directory.Exists(目录) Then IO.Directory.Delete(目录, True)
        IO.Directory.CreateDirectory(目录 & "/子")
        Dim 源 = 目录 & "\b.tar.gz"
        IO.File.WriteAllText(源, "12345")
        Assert.True(文件.复制文件(源, 目录 & "/子/c.txt"))
        Assert.False(文件.复制文件(源, 目录 & "/子/c.txt"))
        Assert.True(文件.移动文件(目录 & "/子/c.txt", 目录 & "/子/d.txt"))
        Assert.Equal(2, 文件.文件数量(目录))
        Assert.Equal("b.tar.gz", 文件.有后缀的文件名(源))
        Assert.Equal("b", 文件.无后缀的文件名(源))
        Assert.Equal(".gz", 文件.文件扩展名(源))
        Assert.Equal(5L, 文件.文件大小(源))
        Assert.Equal(10L, New 文件().文件夹大小(目录))
        Assert.Equal(IO.File.GetLastWriteTime(源), 文件.最近写入时间(源))
        Assert.True(文件.删除文件(目录 & "/子/d.txt"))
        Assert.False(文件.删除文件(目录 & "/子/d.txt"))
        Assert.Equal(0L, 文件.文件大小(目录 & "/子/d.txt"))
        Assert.Equal("", 文件.浏览文件或文件夹(0, "选择"))
    End Sub

    <Fact>
    Public Sub 网络_从本机服务器取得并保存网页图片()
        Dim 端口 = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        端口.Start()
        Dim 地址 = "127.0.0.1:" & CType(端口.LocalEndpoint, Net.IPEndPoint).Port & "/"
        端口.Stop()
        Dim 图片 As New IO.MemoryStream
        Call New Bitmap(7, 3).Save(图片, Imaging.ImageFormat.Png)
        Using 服务器 As New Net.HttpListener
            服务器.Prefixes.Add("http://" & 地址)
            服务器.Start()
            Dim 应答 = Sub()
                         For i As Integer = 1 To 2
                             Dim 上下文 = 服务器.GetContext()
                             上下文.Response.OutputStream.Write(图片.ToArray(), 0, CInt(图片.Length))
                             上下文.Response.Close()
                         Next
                     End Sub
            Dim 线程 As New Threading.Thread(应答)
            线程.Start()
            Assert.Equal(New Size(7, 3), 网络.获取网页图片(地址 & "a.png").Size)
            Dim 保存 = IO.Path.Combine(程序目录, "网页图片.png")
            Assert.True(网络.保存网页图片(地址 & "a.png", 保存))
            Assert.Equal(图片.ToArray(), IO.File.ReadAllBytes(保存))
            线程.Join()
        End Using
        Assert.False(网络.保存网页图片(地址 & "a.png", IO.Path.Combine(程序目录, "网页图片.png")))
        'https 地址照原样请求：本机的端口收到连接
        Dim 监听 As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        监听.Start()
        Dim 连接 = 监听.AcceptTcpClientAsync()
        连接.ContinueWith(Sub(t) t.Result.Close())
        Assert.False(网络.保存网页图片("https://127.0.0.1:" & CType(监听.LocalEndpoint, Net.IPEndPoint).Port & "/a.png", IO.Path.Combine(程序目录, "网页图片.png")))
        Assert.True(连接.IsCompleted)
        监听.Stop()
    End Sub

    <Fact>
    Public Sub 密法_加密后总能用同一密钥解密()
        For i As Integer = 1 To 200
            For Each 文本 As String In {"管理员密码", "Admin123!", "混合 text 12"}
                Assert.Equal(文本, 密法.解密(密法.加密(文本, "钥匙key"), "钥匙key"))
            Next
        Next
        Assert.Equal("", 密法.解密(密法.加密("管理员密码", "keyA"), "keyB"))
    End Sub

    <Fact>
    Public Sub 摄像头_替身下没有摄像头_打开关闭不出错()
        Assert.False(摄像头.有摄像头())
        摄像头.摄像头_avicap32(New PictureBox)
        摄像头.关闭摄像头()
    End Sub

    <Fact>
    Public Sub 图形图像_旋转_剪裁限在图内()
        Dim 图 As New Bitmap(4, 2)
        图.SetPixel(0, 0, Color.Red)
        Dim 框 As New PictureBox With {.Image = 图}
        图形图像.图像旋转或翻转(框, 7)
        Dim 转后 = CType(框.Image, Bitmap)
        Assert.Equal(New Size(2, 4), 转后.Size)
        Assert.Equal(Color.Red.ToArgb(), 转后.GetPixel(1, 0).ToArgb())
        图形图像.图像旋转或翻转(框, 15)
        Assert.Equal(Color.Red.ToArgb(), CType(框.Image, Bitmap).GetPixel(0, 3).ToArgb())
        Dim 剪裁 = GetType(图形图像).GetMethod("KiCut", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim 结果 = CType(剪裁.Invoke(Nothing, {New Bitmap(100, 50), 80, 10, 50, 50}), Bitmap)
        Assert.Equal(New Size(20, 40), 结果.Size)
        Assert.Null(剪裁.Invoke(Nothing, {New Bitmap(100, 50), 100, 0, 5, 5}))
    End Sub

    <Fact>
    Public Sub 可调时钟与LED字体_在窗体上画出()
        Dim 窗 As New Form With {.ClientSize = New Size(400, 300)}
        Dim 时钟 As New 可调时钟
        Dim LED As New LED字体 With {.Size = New Size(40, 20), .Location = New Point(300, 0)}
        窗.Controls.Add(时钟)
        窗.Controls.Add(LED)
        窗.Show()
        时钟.设置时间(#3:00:00 AM#)
        Dim 表 = CType(时钟.BackgroundImage, Bitmap)
        '三点：时针指向右方，围绕表盘中心
        Assert.Equal(Color.Black.ToArgb(), 表.GetPixel(127 + 40, 127).ToArgb())
        Assert.NotEqual(Color.Black.ToArgb(), 表.GetPixel(127, 127 - 40).ToArgb())
        '上午白色表盘，下午灰色表盘
        Assert.Equal(Color.White.ToArgb(), 表.GetPixel(70, 180).ToArgb())
        时钟.设置时间(#3:00:00 PM#)
        Assert.Equal(Color.FromArgb(217, 217, 217).ToArgb(), CType(时钟.BackgroundImage, Bitmap).GetPixel(70, 180).ToArgb())
        '按住分针拖到正下方是 30 分，拖到正左方是 45 分
        Dim 调到 As New List(Of DateTime)
        AddHandler 时钟.时间调整, Sub(新时间) 调到.Add(新时间)
        时钟.允许用户调整 = True
        时钟.Size = New Size(255, 255) '与表盘一样大，不随窗体的字体缩放
        触发(时钟, "可调时钟_MouseDown", 参数:=New MouseEventArgs(MouseButtons.Left, 1, 125, 57, 0))
        触发(时钟, "可调时钟_MouseMove", 参数:=New MouseEventArgs(MouseButtons.Left, 0, 127, 187, 0))
        触发(时钟, "可调时钟_MouseMove", 参数:=New MouseEventArgs(MouseButtons.Left, 0, 67, 127, 0))
        Assert.Equal({#3:30:00 PM#.TimeOfDay, #3:45:00 PM#.TimeOfDay}, 调到.Select(Function(时) 时.TimeOfDay))
        Dim 字 As New Bitmap(6, 4)
        字.SetPixel(1, 1, Color.FromArgb(255, 230, 10, 10))
        LED.传入图像 = 字
        Dim 灯 = CType(LED.BackgroundImage, Bitmap)
        Assert.Equal(Color.FromArgb(255, 255, 60, 60).ToArgb(), 灯.GetPixel(2, 2).ToArgb())
        Assert.Equal(Color.FromArgb(255, 15, 15, 15).ToArgb(), 灯.GetPixel(0, 0).ToArgb())
        '有灯落在控件外时，之前画好的灯照样显示
        Dim 宽字 As New Bitmap(200, 4)
        宽字.SetPixel(3, 0, Color.Lime)
        宽字.SetPixel(150, 1, Color.Lime)
        LED.传入图像 = 宽字
        Assert.Equal(Color.FromArgb(255, 50, 255, 50).ToArgb(), CType(LED.BackgroundImage, Bitmap).GetPixel(6, 0).ToArgb())
        窗.Close()
    End Sub

    <Fact>
    Public Sub 右键菜单_添加后删除文件菜单()
        右键菜单.在所有文件上("测试菜单", "echo 你好")
        Assert.Equal("cmd.exe /k echo 你好", Registry.ClassesRoot.OpenSubKey("*\shell\测试菜单\command").GetValue(""))
        右键菜单.删除文件菜单("测试菜单")
        Assert.Null(Registry.ClassesRoot.OpenSubKey("*\shell\测试菜单"))
        右键菜单.添加复制文件路径()
        Assert.Equal("复制文件路径", Registry.ClassesRoot.OpenSubKey("*\shell\复制文件路径").GetValue(""))
        右键菜单.删除复制文件路径()
        Assert.Null(Registry.ClassesRoot.OpenSubKey("*\shell\复制文件路径"))
    End Sub

    <Fact>
    Public Sub 系统_隐藏字符串的编号_与替身返回的0()
        Dim 星期编号 = {9250, 9190, 9200, 9210, 9220, 9230, 9240}
        Assert.Equal(CStr(星期编号(Now.DayOfWeek)), 系统.星期())
        Assert.Equal("8368", 系统.获取CPU序列号())
        Assert.Equal(32, 系统.位数())
        Assert.Equal(Mid(Environment.OSVersion.ToString, 22, 3), 系统.版本())
        Assert.Throws(Of InvalidCastException)(Sub() 系统.时间戳转标准时间(0, 8))
        Assert.True(Math.Abs(DateDiff(DateInterval.Second, Now, 系统.时间戳转标准时间("非数字", 8))) < 5)
        Assert.Equal(0, 系统.获取空闲时间())
        系统.关机(False)
        系统.注销(False)
        系统.重启(False)
        Dim 开始 = Now
        系统.延时(200)
        Assert.True((Now - 开始).TotalMilliseconds >= 200)
    End Sub

    <Fact>
    Public Sub 系统_语音报时用到的每个声音都已嵌入_报时播放到结束()
        Dim 名称 As New List(Of String) From {"8542", "8572", "8612", "8644", "8676", "8706", "8790", "8826", "8858", "8890", "8922", "8954", "8986", "9018", "9050", "9082", "9112"}
        For 时 As Integer = 0 To 12
            名称.Add(If(时 < 10, "8736", "8770") & 时 & "8758")
        Next
        For Each 资源 In 名称
            Assert.NotNull(GetType(系统).Assembly.GetManifestResourceStream(资源))
        Next
        系统.PlayTime()
        鼠标.获得焦点声音()
        鼠标.鼠标按下声音()
    End Sub

    <Fact>
    Public Sub 密码框设计器_设计时把内部文本框以DSTextBox开放()
        Using 设计面 As New ComponentModel.Design.DesignSurface(GetType(UserControl))
            Dim 宿主 = CType(设计面.GetService(GetType(ComponentModel.Design.IDesignerHost)), ComponentModel.Design.IDesignerHost)
            Dim 框 = CType(宿主.CreateComponent(GetType(密码框)), 密码框)
            Assert.IsType(Of DSTextBoxDesigner)(宿主.GetDesigner(框))
            Assert.Equal("DSTextBox", 框.TB.Site.Name)
            Assert.Same(框.TextBox, 框.TB)
            '设计器不显示 FilterAttributes 中的属性
            Dim 属性 = ComponentModel.TypeDescriptor.GetProperties(框)
            Assert.Null(属性("Size"))
            Assert.NotNull(属性("TextBoxWidth"))
        End Using
    End Sub
End Class
