Imports Microsoft.Win32

Public Class 启动窗口

    Private Sub 启动窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '机器码；HKCU\software\NTxby\pcca 的 ip 等于 加密(机器码) 时为已注册
        cpuid = VelraTix.系统.获取CPU序列号()
        Dim 注册表项 As RegistryKey = Registry.CurrentUser.CreateSubKey("software\NTxby")
        Dim 注册信息 As RegistryKey = 注册表项.OpenSubKey("pcca")
        sfzc = 注册信息 IsNot Nothing AndAlso CStr(注册信息.GetValue("ip", "")) = PcAPI.文件相关.加密(cpuid)
        注册表项.Close()

        sfkqyx = CBool(VelraTix.程序.读INI("设置", "开启音效", "True", 配置文件路径))
        '运行命令的快捷方式放在系统目录
        xtlj = Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\"
        监控时钟.Start()
    End Sub

    Private Sub 启动窗口_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
        登录窗口.ShowDialog()
        '取消登录或输错三次后结束程序
        If Not 主窗口.Visible Then Application.Exit()
    End Sub

    '程序运行期间每秒累加监控时长（试用期按它计算）
    Private Sub 监控时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 监控时钟.Tick
        监控时长 += 1
    End Sub

    Public Sub 播放背景音乐()
        AxWindowsMediaPlayer1.URL = Application.StartupPath & "\背景音乐.mp3"
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub
End Class
