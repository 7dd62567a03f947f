' Edits three scheduled power actions stored in config.ini under section 设置: a fixed time of day
' (定时配置), a repeating interval (间隔配置) and a sleep interval (睡眠配置), each saved as
' "enabled|value|task|". 加载定时设置 splits these strings into the check boxes, time picker,
' minute/second boxes and task boxes. 确定按钮_Click joins the controls back into the same format,
' writes them and puts the derived remaining seconds into 系统配置模块. Each check box enables its own
' group, and 分组4 (lock hint and password) is enabled only while some checked task is 睡眠. The time
' picker and the adjustable clock 可调时钟1 copy their values to each other through events.
Imports INI = VelraTix.程序

Public Class 定时设置窗口B
    ''' <summary>
    ''' config.ini 随程序带的三项设置；配置里还没有这些键时读作它们。
    ''' </summary>
    Private Const 定时配置默认 As String = "False|00:00:00|关机|"
    Private Const 间隔配置默认 As String = "False|1800|关机|"
    Private Const 睡眠配置默认 As String = "False|1800|睡眠|"

    ''' <summary>
    ''' 窗体关闭时释放窗体所占的系统资源
    ''' </summary>
    ''' <param name="sender">无用可忽略</param>
    ''' <param name="e">无用可忽略</param>
    ''' <remarks>无用可忽略</remarks>
    Private Sub 定时设置窗口B_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 定时设置窗口B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        加载定时设置()
        ' Loads a cursor from 辅助.inf in the program folder and applies it to the form and 框架1, but
        ' only when that file exists.
        If System.IO.File.Exists(Application.StartupPath & "\辅助.inf") Then
            Dim hcursor As IntPtr = LoadCursorFromFile(Application.StartupPath & "\辅助.inf")
            Me.Cursor = New Cursor(hcursor)
            框架1.Cursor = New Cursor(hcursor)
        End If
    End Sub

    ''' <summary>
    ''' 加载定时设置
    ''' </summary>
    Public Sub 加载定时设置()
        Dim BJPW_SZ, BJPW_PW, BJPW_TW As String
        Dim dspz, jgpz, sjpz As String
        Dim srz(), crz() As String

        ' Each key holds "enabled|value|task|". A missing key reads as the value config.ini ships
        ' with, so indexes 1 and 2 below always exist.
        dspz = INI.读INI("设置", "定时配置", 定时配置默认, 配置文件路径)
        jgpz = INI.读INI("设置", "间隔配置", 间隔配置默认, 配置文件路径)
        sjpz = INI.读INI("设置", "睡眠配置", 睡眠配置默认, 配置文件路径)

        ' Field 0 is the enabled flag, written from a Boolean as "True" or "False", so it is
        ' lower-cased and trimmed before being compared with "true". Field 1 of the interval
        ' strings is seconds, split below into minutes and seconds, so 1800 becomes 30 min 0 s.
        srz = Split(dspz, "|")
        crz = Split(jgpz, "|")
        BJPW_PW = Split(sjpz, "|")(0)
        BJPW_SZ = srz(0)
        BJPW_TW = crz(0)

        复选框1.Checked = (BJPW_SZ.ToLower.Trim = "true")
        复选框2.Checked = (BJPW_TW.ToLower.Trim = "true")
        复选框3.Checked = (BJPW_PW.ToLower.Trim = "true")

        时间文本框.Value = Now.ToString("yyyy-MM-dd") & " " & Split(dspz, "|")(1)
        任务框1.Text = Split(dspz, "|")(2)
        延时分文本框.Value = Split(jgpz, "|")(1) \ 60
        延时秒文本框.Value = Split(jgpz, "|")(1) Mod 60
        任务框2.Text = Split(jgpz, "|")(2)

        延时分文本框A.Value = Split(sjpz, "|")(1) \ 60
        延时秒文本框A.Value = Split(sjpz, "|")(1) Mod 60
        任务框3.Text = Split(sjpz, "|")(2)

        分组1.Enabled = 复选框1.Checked
        分组2.Enabled = 复选框2.Checked
        分组3.Enabled = 复选框3.Checked

        ' An unchecked entry shows an empty task box, and for the fixed-time entry the clock is
        ' also disabled.
        If 复选框1.Checked Then
            任务框1.Text = Split(dspz, "|")(2)
            可调时钟1.Enabled = True
        Else
            任务框1.Text = ""
            可调时钟1.Enabled = False
        End If

        If 复选框2.Checked Then
            任务框2.Text = Split(jgpz, "|")(2)
        Else
            任务框2.Text = ""
        End If

        If 复选框3.Checked Then
            任务框3.Text = Split(sjpz, "|")(2)
        Else
            任务框3.Text = ""
        End If

        ' 分组4 needs at least one checked entry whose task is 睡眠, so the password is only asked for
        ' when a sleep action will run.
        If 复选框1.Checked = False And 复选框2.Checked = False And 复选框3.Checked = False Then
            分组4.Enabled = False
        Else
            If (复选框1.Checked = True And 任务框1.Text = "睡眠") Or (复选框2.Checked = True And 任务框2.Text = "睡眠") Or (复选框3.Checked = True And 任务框3.Text = "睡眠") Then
                分组4.Enabled = True
            Else
                分组4.Enabled = False
            End If
        End If

        提示文本框.Text = Split(INI.读INI("设置", "锁机密码", "", 配置文件路径), "|")(0)

    End Sub

    ''' <summary>
    ''' Saves the fixed-time entry, then the interval entry, then the sleep entry, stopping early
    ''' when an interval is under 30 seconds. It then stores the remaining times and, when 分组4 is
    ''' enabled, the lock password, and only closes the form when every step passes.
    ''' </summary>
    Private Sub 确定按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定按钮.Click

        Dim BJPW_SZ, BJPW_PW, BJPW_TW As String
        Dim ecfg, sspz, icfg As String
        Dim rox As Integer
        Dim ret As Integer
        Dim risj As String
        ' The stored entries are read only to get their task names, which refill any task box
        ' cleared by an unchecked box.
        ecfg = INI.读INI("设置", "定时配置", 定时配置默认, 配置文件路径)
        icfg = INI.读INI("设置", "间隔配置", 间隔配置默认, 配置文件路径)
        sspz = INI.读INI("设置", "睡眠配置", 睡眠配置默认, 配置文件路径)
        BJPW_SZ = Split(ecfg, "|")(2)
        BJPW_TW = Split(icfg, "|")(2)
        BJPW_PW = Split(sspz, "|")(2)
        Dim tz_sj As Date = Me.时间文本框.Value
        ' Only the time of day is stored; 加载定时设置 and 定时剩余时间 put today's date in front of it.
        risj = tz_sj.ToString("HH:mm:ss")

        ' Total seconds from the minute and second boxes; for example, 2 min 15 s gives 135.
        ret = CInt(Me.延时分文本框.Value * 60 + Me.延时秒文本框.Value)
        rox = CInt(Me.延时分文本框A.Value * 60 + Me.延时秒文本框A.Value)
        ' An unchecked entry has an empty task box, so the previously saved task is written back
        ' with it and the task is not lost.
        If Me.任务框1.Text = "" Then Me.任务框1.Text = BJPW_SZ
        If Me.任务框2.Text = "" Then Me.任务框2.Text = BJPW_TW
        If Me.任务框3.Text = "" Then Me.任务框3.Text = BJPW_PW

        INI.写INI("设置", "定时配置", 复选框1.Checked & "|" & risj & "|" & Me.任务框1.Text & "|", 配置文件路径)
        ' The fixed-time entry has already been written at this point. For 0 min 20 s the seconds
        ' box becomes 30 and the method exits before the interval entry is saved, so the user must
        ' press OK again.
        If ret < 30 Then
            Me.延时秒文本框.Value = 30 : 程序辅助类.弹出消息("你输入的延时时间太短,已重置为最小时间！") : Exit Sub
        End If

        INI.写INI("设置", "间隔配置", 复选框2.Checked & "|" & ret & "|" & Me.任务框2.Text & "|", 配置文件路径)
        ' On this exit the fixed-time and interval entries are already saved, but the sleep entry
        ' is not.
        If rox < 30 Then
            Me.延时秒文本框A.Value = 30 : 程序辅助类.弹出消息("你输入的延时时间太短,已重置为最小时间！") : Exit Sub
        End If

        INI.写INI("设置", "睡眠配置", 复选框3.Checked & "|" & rox & "|" & Me.任务框3.Text & "|", 配置文件路径)
        系统配置模块.sysjA = 定时剩余时间()
        系统配置模块.sysjB = 间隔剩余时间()
        系统配置模块.lxkxsj = Split(INI.读INI("设置", "睡眠配置", "", 配置文件路径), "|")(1)
        ' When the password check fails, the three entries and the 系统配置模块 values are already
        ' written; only the password save and the form close are skipped.
        If Me.分组4.Enabled Then
            If Not Me.提示文本框.Text = "" And Not Me.密码文本框.Text = "" Then
                ' Saved as "hint|encrypted password|"; 加载定时设置 later shows field 0 as the hint. The
                ' password box is then cleared so the plain text does not stay in the form.
                INI.写INI("设置", "锁机密码", Me.提示文本框.Text & "|" & PcAPI.文件相关.加密(Me.密码文本框.Text) & "|", 配置文件路径)
                Me.密码文本框.Text = ""
                Call 程序辅助类.监控明细()
            Else
                程序辅助类.弹出消息("请完整填写密码信息")
                Exit Sub
            End If
        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' 定时执行剩余时间
    ''' </summary>
    ''' <remarks>此方法调用不会更新系统剩余时间(系统变量),只返回一个根据目前的时间计算出来的时间差(秒)</remarks>
    Public Function 定时剩余时间() As Integer
        Dim day As Date
        ' A stored time of exactly 00:00:00 means the coming midnight, so tomorrow's date is used;
        ' any other time is taken as today.
        If Split(INI.读INI("设置", "定时配置", "", 配置文件路径), "|")(1) = "00:00:00" Then
            day = DateAdd("d", 1, Now.ToString("yyyy-MM-dd"))
        Else
            day = Now.ToString("yyyy-MM-dd")
        End If

        Dim endtime, shuzu As String
        ' This read has an empty default and indexes field 1, so it needs 定时配置 to be written
        ' first, as 确定按钮_Click does. For example, at 22:00 with 23:30 stored the result is 5400; a
        ' time already past today gives a negative number.
        shuzu = Split(INI.读INI("设置", "定时配置", "", 配置文件路径), "|")(1)
        endtime = day & " " & shuzu

        定时剩余时间 = DateDiff("s", Now, endtime)
    End Function
    ''' <summary>
    ''' 间隔执行剩余时间
    ''' </summary>
    ''' <remarks>此方法调用不会更新系统剩余时间(系统变量),只返回配置中的间隔时间(秒)</remarks>
    Public Function 间隔剩余时间() As Integer
        间隔剩余时间 = Split(INI.读INI("设置", "间隔配置", "", 配置文件路径), "|")(1)
    End Function
    Private Sub 取消按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.Click
        Me.Close()
    End Sub

    Private Sub 框架1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 框架1.Enter

    End Sub

    Private Sub 分组4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 分组4.Paint

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    ''' <summary>
    ''' sftz is true only while the pointer is over the clock, which controls whether picker changes
    ''' are sent back to it.
    ''' </summary>
    Private Sub 可调时钟1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 可调时钟1.MouseEnter
        sftz = True
    End Sub

    Private Sub 可调时钟1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 可调时钟1.MouseLeave
        sftz = False
    End Sub

    Private Sub 可调时钟1_时间调整(ByVal Dt As Date) Handles 可调时钟1.时间调整
        时间文本框.Value = Dt
    End Sub

    ''' <summary>
    ''' Picker changes reach the clock only while sftz is set; the clock's 时间调整 event updates the
    ''' picker in either case.
    ''' </summary>
    Private Sub 时间文本框_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 时间文本框.ValueChanged
        If sftz Then
            可调时钟1.设置时间(时间文本框.Value)
        End If
    End Sub

    Private Sub 复选框_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复选框3.Click, 复选框2.Click, 复选框1.Click
        Dim config, configD, configZ As String
        ' Each box is identified by its TabIndex (0, 1 or 2 for boxes 1, 2 and 3), so changing the
        ' tab order changes which entry a click updates.
        Select Case sender.TabIndex
            Case 0
                config = INI.读INI("设置", "定时配置", 定时配置默认, 配置文件路径)
                If 复选框1.Checked Then
                    可调时钟1.Enabled = True
                    任务框1.Text = Split(config, "|")(2)
                    分组1.Enabled = True
                Else
                    可调时钟1.Enabled = False
                    任务框1.Text = ""
                    分组1.Enabled = False
                End If
            Case 1
                configD = INI.读INI("设置", "间隔配置", 间隔配置默认, 配置文件路径)
                If 复选框2.Checked Then
                    任务框2.Text = Split(configD, "|")(2)
                    分组2.Enabled = True
                Else
                    任务框2.Text = ""
                    分组2.Enabled = False
                End If
            Case 2
                configZ = INI.读INI("设置", "睡眠配置", 睡眠配置默认, 配置文件路径)
                If 复选框3.Checked Then
                    任务框3.Text = Split(configZ, "|")(2)
                    分组3.Enabled = True
                Else
                    任务框3.Text = ""
                    分组3.Enabled = False
                End If
        End Select

        ' Re-applies the 分组4 rule from 加载定时设置 after the clicked entry is updated.
        If 复选框1.Checked = False And 复选框2.Checked = False And 复选框3.Checked = False Then
            分组4.Enabled = False
        Else
            If (复选框1.Checked = True And 任务框1.Text = "睡眠") Or (复选框2.Checked = True And 任务框2.Text = "睡眠") Or (复选框3.Checked = True And 任务框3.Text = "睡眠") Then
                分组4.Enabled = True
            Else
                分组4.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler tests only the task text and not the check boxes; unchecked entries have empty
    ''' task boxes, so they never count.
    ''' </summary>
    Private Sub 任务框_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 任务框1.SelectedIndexChanged, 任务框2.SelectedIndexChanged, 任务框3.SelectedIndexChanged
        If (任务框1.Text = "睡眠") Or (任务框2.Text = "睡眠") Or (任务框3.Text = "睡眠") Then
            分组4.Enabled = True
        Else
            分组4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Plays the hover sound for both buttons; 控件鼠标单击 plays the press sound on mouse down.
    ''' </summary>
    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取消按钮.MouseEnter, 确定按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 确定按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub
End Class
