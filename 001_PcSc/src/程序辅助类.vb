' Shared helpers behind the main window: they toggle the service state stored in the INI file,
' refresh the daily statistics labels, and show message boxes that are also read aloud. Each
' toggle writes 服务状态 and then calls 监控明细, which rereads that value along with the other settings
' to rebuild the labels. The message helpers share one flow: 移动窗口位置 places the dialog, 朗读消息 pauses
' the media player and starts asynchronous speech on MyVoice1, and after the box returns 停止朗读消息
' purges the speech and resumes the player.
Imports System.Drawing.Text
Imports Microsoft.Win32

Public Class 程序辅助类

    Private Shared WithEvents MyVoice As New SpeechLib.SpVoice
    Private Shared WithEvents MyVoice1 As New SpeechLib.SpVoice   '该对象用于朗读弹窗消息

    ''' <summary>
    ''' Flips the INI value 服务状态 and the btn12 caption together, choosing the branch from the
    ''' current caption, then refreshes the labels so lbl10 reflects the new value.
    ''' </summary>
    Public Shared Sub 启动或暂停服务()
        If sfzc Then
            If 主窗口.btn12.Text = "暂停服务" Then
                VelraTix.程序.写INI("设置", "服务状态", "正常", 配置文件路径)
                主窗口.btn12.Text = "启动服务"
            Else
                VelraTix.程序.写INI("设置", "服务状态", "暂停", 配置文件路径)
                主窗口.btn12.Text = "暂停服务"
            End If
        Else
            ' 监控时长 is counted in seconds, so 1800 is the same 30-minute limit that 监控明细 shows.
            ' Past it, when sfzc is false, the state is forced to 暂停 and the registration window
            ' opens modally instead of toggling.
            If Not (sfzc) And (监控时长 >= 1800) Then
                弹出消息("暂停服务须在注册后才能进行，请先注册")
                VelraTix.程序.写INI("设置", "服务状态", "暂停", 配置文件路径)
                主窗口.btn12.Text = "暂停服务"
                移动窗口位置()
                软件注册窗口.ShowDialog()
            ElseIf Not sfzc And (监控时长 < 1800) And 主窗口.btn12.Text = "暂停服务" Then
                VelraTix.程序.写INI("设置", "服务状态", "正常", 配置文件路径)
                主窗口.btn12.Text = "启动服务"
            ElseIf Not sfzc And (监控时长 < 1800) And 主窗口.btn12.Text = "启动服务" Then
                VelraTix.程序.写INI("设置", "服务状态", "暂停", 配置文件路径)
                主窗口.btn12.Text = "暂停服务"
            End If
        End If

        监控明细()

    End Sub

    '该过程用于禁止状态统计，并更新状态
    Public Shared Sub 监控明细()
        Dim 当天禁止, 当天警告, 统计时点 As String
        Dim 空闲时长, 禁止数量 As Integer
        Dim 监控文件, 监控文件类型, 警告图片, 空闲统计 As String
        Dim 账户禁止次数, 禁止程序次数, 上网禁止次数, 应用禁止次数 As String

        统计时点 = Format(Now, "yyyy-MM-dd")  '当前时点
        空闲时长 = Val(VelraTix.程序.读INI("设置", "空闲时长", "", 配置文件路径))  '一天的总空闲时长
        当天禁止 = PcAPI.文件相关.解密(VelraTix.程序.读INI("设置", "当天禁止", "", 配置文件路径))
        当天警告 = PcAPI.文件相关.解密(VelraTix.程序.读INI("设置", "当天警告", "", 配置文件路径))  '当天是否出现过风险
        监控文件 = 当天禁止 & "监控禁止" & 统计时点 & "禁止"
        监控文件类型 = 当天禁止 & "监控禁止" & 统计时点 & "禁止大小"
        警告图片 = 当天禁止 & "修真禁止" & 统计时点
        账户禁止次数 = 当天禁止 & "账户禁止" & 统计时点 & "账户次数"  '禁止账户发生了多少次
        禁止程序次数 = 当天禁止 & "程序禁止" & 统计时点 & "程序次数"  '禁止程序发生了多少次
        上网禁止次数 = 当天禁止 & "程序禁止" & 统计时点 & "上网次数"  '禁止上网发生了多少次
        应用禁止次数 = 当天禁止 & "应用禁止" & 统计时点 & "应用次数"  '禁止应用发生了多少次
        空闲统计 = 当天禁止 & "空闲统计" & 统计时点 & "空闲时长"


        '显示各项禁止次数详情
        Try
            主窗口.lbl13.Text = PcAPI.监控统计.文件大小(监控文件, 监控文件类型) '文件容量
            主窗口.lbl17.Text = PcAPI.监控统计.图片数量(警告图片)
            主窗口.lbl14.Text = PcAPI.监控统计.次数统计(账户禁止次数)
            主窗口.lbl18.Text = PcAPI.监控统计.次数统计(禁止程序次数)
            主窗口.lbl15.Text = PcAPI.监控统计.次数统计(上网禁止次数)
            主窗口.lbl19.Text = PcAPI.监控统计.次数统计(应用禁止次数)

            ' Both values must be positive, which also avoids dividing by zero. Example: 空闲时长
            ' 28800 and 空闲总时间 7200 give (1 - 0.25) * 100 = "75.00%".
            If 空闲时长 > 0 And PcAPI.监控统计.空闲总时间(空闲统计) > 0 Then
                主窗口.lbl16.Text = Format((1 - PcAPI.监控统计.空闲总时间(空闲统计) / 空闲时长) * 100, "0.00") & "%"  '空闲时长为0时剔除报错
            Else
                主窗口.lbl16.Text = "服务未启动"
            End If

            主窗口.lbl20.Text = PcAPI.监控统计.空闲总时间(空闲统计) \ (3600) & "时" & (PcAPI.监控统计.空闲总时间(空闲统计) Mod (3600)) \ (60) & "分" & PcAPI.监控统计.空闲总时间(空闲统计) Mod (60) & "秒"

        Catch ex As Exception

        End Try

        ' Any decrypted value other than "正常", including an empty one, shows the risk text.
        If 当天警告 = "正常" Then
            主窗口.lbl8.Text = "正常"
        Else
            主窗口.lbl8.Text = "检测到风险"
        End If

        If sfzc Then
            主窗口.lbl9.Text = "\||||||本次已监控" & 监控时长 \ (3600) & "时" & (监控时长 Mod (3600)) \ (60) & "分"  '统计已监控时长
        Else
            ' Example: 监控时长 1000 gives 30 - 16 = 14 minutes left. At 2000 it gives 33 - 30 = 3,
            ' shown as overtime.
            If 30 - 监控时长 \ (60) > 0 Then
                主窗口.lbl9.Text = "试用剩余" & 30 - 监控时长 \ (60) & "分钟"
            Else
                主窗口.lbl9.Text = "试用剩余" & 监控时长 \ (60) - 30 & "已超时"  '统计已超过时长
            End If
        End If

        ' Only indices 1 to 9 are set, each to 1 when its INI switch reads "正常". Index 0 stays 0.
        Dim 禁止状态(9) As Integer

        If VelraTix.程序.读INI("设置", "禁止安装", "", 配置文件路径) = "正常" Then
            禁止状态(1) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止卸载", "", 配置文件路径) = "正常" Then
            禁止状态(2) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止清理", "", 配置文件路径) = "正常" Then
            禁止状态(3) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止查看", "", 配置文件路径) = "正常" Then
            禁止状态(4) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止修改", "", 配置文件路径) = "正常" Then
            禁止状态(5) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止凭据", "", 配置文件路径) = "正常" Then
            禁止状态(6) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止格式", "", 配置文件路径) = "正常" Then
            禁止状态(7) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止新建", "", 配置文件路径) = "正常" Then
            禁止状态(8) = 1
        End If
        If VelraTix.程序.读INI("设置", "禁止运行", "", 配置文件路径) = "正常" Then
            禁止状态(9) = 1
        End If

        ' gjkz is a shared field that is overwritten here on every refresh.
        gjkz = VelraTix.程序.读INI("设置", "拦截程序", "", 配置文件路径)
        禁止数量 = PcAPI.各种禁止.禁止项目数(gjkz)

        服务状态 = VelraTix.程序.读INI("设置", "服务状态", "", 配置文件路径)
        If 服务状态 = "正常" Then
            ' The total is the nine flags plus the item count from 拦截程序. It reaches 20 only when
            ' all nine flags are set and 禁止数量 is 11, and 0 shows the same text as a stopped
            ' service.
            Select Case (禁止状态(1) + 禁止状态(2) + 禁止状态(3) + 禁止状态(4) + 禁止状态(5) + 禁止状态(6) + 禁止状态(7) + 禁止状态(8) + 禁止状态(9) + 禁止数量)
                Case 0
                    主窗口.lbl10.Text = "服务未启动"
                Case 20
                    主窗口.lbl10.Text = "服务正常"
                Case Else
                    主窗口.lbl10.Text = "一共禁用" & (禁止状态(1) + 禁止状态(2) + 禁止状态(3) + 禁止状态(4) + 禁止状态(5) + 禁止状态(6) + 禁止状态(7) + 禁止状态(8) + 禁止状态(9) + 禁止数量) & "项"
            End Select
        Else
            主窗口.lbl10.Text = "服务未启动"
        End If


    End Sub


    '获取当前激活窗体的位置，并告知窗体管理模块
    Public Shared Sub 移动窗口位置()
        Dim TheHwnd As Int32
        Dim rect As New RECT
        TheHwnd = GetForegroundWindow()
        GetWindowRect(TheHwnd, rect)

        ' OperatingSystem.ToString begins with "Microsoft Windows NT ", which is 21 characters, so
        ' characters 22 to 24 are the leading version digits.
        Dim 系统版本 As String = Mid(Environment.OSVersion.ToString, 22, 3)

        ' When the version starts with "6.3", no centring request is sent at all.
        If 系统版本 <> "6.3" Then
            Call VelraTix.窗体.在父窗口中间(rect.Left, rect.Right, rect.Top, rect.Bottom)
        End If

    End Sub


    Public Shared Sub 朗读消息(ByVal nr As String)

        If VelraTix.系统.版本() <> "6.3" Then

            ' Pausing the player keeps it from playing over the speech. 停止朗读消息 resumes it whenever
            ' its state is paused.
            If 启动窗口.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                启动窗口.AxWindowsMediaPlayer1.Ctlcontrols.pause()
            End If

            Try
                MyVoice1.Rate = 0             '语速
                MyVoice1.Volume = 100          '音量
                ' The async flag makes Speak return at once, so the caller's modal box appears
                ' while the text is still being read.
                Dim flag As SpeechLib.SpeechVoiceSpeakFlags = SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync
                MyVoice1.Speak("修真通知: " & nr, flag)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Public Shared Sub 弹出消息(ByVal nr As String)

        Dim 标题 As String
        If sfzc Then
            标题 = "修真通知"
        Else
            标题 = "试用通知"
        End If

        移动窗口位置()
        Call 朗读消息(nr)
        ' For an OK-only box the result is Ok, so speech is normally stopped here when the box
        ' closes.
        Dim 点击 As MsgBoxResult = MsgBox(nr, MsgBoxStyle.Information, 标题)

        If 点击 = MsgBoxResult.Ok Then
            停止朗读消息()
        End If

    End Sub

    Public Shared Sub 弹出是否消息(ByVal nr As String)
        Dim 标题 As String
        If sfzc Then
            标题 = "修真通知"
        Else
            标题 = "试用通知"
        End If

        移动窗口位置()
        Call 朗读消息(nr)
        Dim 点击 As MsgBoxResult = MsgBox(nr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, 标题)

        If 点击 = MsgBoxResult.Yes Then
            ' Terminates every process named explorer, then stops the speech. Both answers end the
            ' speech.
            Call 重启资源管理器()
            停止朗读消息()
        Else
            停止朗读消息()
        End If
    End Sub

    Public Shared Sub 重启资源管理器()
        Dim ps As Process() = Process.GetProcessesByName("explorer")
        For Each e As Process In ps
            e.Kill()
        Next
    End Sub

    Public Shared Sub 弹出不带叹号消息(ByVal nr As String)
        Dim 标题 As String
        If sfzc Then
            标题 = "修真通知"
        Else
            标题 = "试用通知"
        End If

        移动窗口位置()
        Call 朗读消息(nr)
        Dim 点击 As MsgBoxResult = MsgBox(nr, MsgBoxStyle.OkOnly, 标题)
        If 点击 = MsgBoxResult.Ok Then
            停止朗读消息()
        End If
    End Sub

    Public Shared Sub 暂停朗读消息()
        Try
            MyVoice1.Pause()
        Catch ex As Exception

        End Try

    End Sub

    Public Shared Sub 恢复朗读消息()
        Try
            MyVoice1.Resume()
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub 停止朗读消息()
        If 启动窗口.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            启动窗口.AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If

        Try
            ' Speaking an empty string with the purge flag discards queued and current speech on
            ' MyVoice1. It does not affect MyVoice.
            MyVoice1.Speak("", SpeechLib.SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)   '停止用户的语音消息的发布
        Catch ex As Exception

        End Try
    End Sub


    Public Shared Sub 播放焦点声音()
        ' The sound helpers play only while sfkqyx is true.
        If sfkqyx Then
            VelraTix.鼠标.获得焦点声音()
        End If
    End Sub
    Public Shared Sub 播放按下声音()
        If sfkqyx Then
            VelraTix.鼠标.鼠标按下声音()
        End If
    End Sub


End Class
