' Wraps Windows desktop utilities in shared members: forced power-off, logoff and reboot;
' hibernate and lock through shell commands; hardware identifiers read over WMI; idle time;
' weekday and timestamp conversion; a message-pumping delay; and a spoken time announcement built
' from embedded sound clips. Power-off, logoff and reboot all end in DoExitWin, which enables a
' privilege on the process token and then calls ExitWindowsEx. When a warning is requested, these
' actions first run a one-second WinForms timer for 30 ticks and chime through 播放当声. Three further
' timers play chimes, and shared count fields decide how many. Command text, WMI names, resource
' names and date units come from exnYuFjoV by numeric key.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports StringHost.StringLookup
Imports System.Management
Imports System.Math

Public Class 系统
    ''' <summary>
    ''' Filled in by GetLastInputInfo; cbSize must hold the structure size (8 bytes for two
    ''' Integers) before the call.
    ''' </summary>
    Private Structure LASTINPUTINFO
        Public cbSize As Integer
        Public dwTime As Integer
    End Structure

    <DllImport("kernel32.dll", EntryPoint:="GetCurrentProcess", ExactSpelling:=True)>
    Friend Shared Function GetCurrentProcess() As IntPtr
    End Function
    Friend Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal h As IntPtr,
    ByVal acc As Integer, ByRef phtok As IntPtr) As Boolean
    <DllImport("advapi32.dll", EntryPoint:="LookupPrivilegeValue", SetLastError:=True)>
    Friend Shared Function LookupPrivilegeValue(ByVal host As String,
    ByVal name As String, ByRef pluid As Long) As Boolean
    End Function
    Friend Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal htok As IntPtr,
    ByVal disall As Boolean, ByRef newst As TokPriv1Luid, ByVal len As Integer, ByVal prev As IntPtr,
    ByVal relen As IntPtr) As Boolean
    Friend Declare Function ExitWindowsEx Lib "user32.dll" (ByVal flg As Integer, ByVal rea As Integer) As Boolean
    Friend Declare Function CloseHandle Lib "kernel32.dll" (ByVal h As IntPtr) As Boolean
    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize")>
    Private Shared Function SetProcessWorkingSetSize(ByVal process As IntPtr, ByVal minSize As Integer, ByVal maxSize As Integer) As Integer
    End Function
    ''' <summary>
    ''' Pack 1 gives 16 bytes with no padding: a 4-byte count, an 8-byte LUID and 4-byte attributes,
    ''' for exactly one privilege entry.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Friend Structure TokPriv1Luid
        Public Count As Integer
        Public Luid As Long
        Public Attr As Integer
    End Structure
    Const SE_PRIVILEGE_ENABLED As Integer = &H2
    Const TOKEN_QUERY As Integer = &H8
    Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
    ''' <summary>
    ''' Action flags are combined with EWX_FORCE by Or, e.g. EWX_POWEROFF Or EWX_FORCE = &amp;H8 Or
    ''' &amp;H4 = &amp;HC.
    ''' </summary>
    Const EWX_LOGOFF As Integer = &H0
    Const EWX_SHUTDOWN As Integer = &H1
    Const EWX_REBOOT As Integer = &H2
    Const EWX_FORCE As Integer = &H4
    Const EWX_POWEROFF As Integer = &H8
    ''' <summary>
    ''' Opens this process's token with adjust and query rights, then looks up the LUID of the
    ''' privilege whose name comes from the lookup string and enables it as the only entry. It then
    ''' asks Windows to end the session with flg and closes the token handle. Each call's result
    ''' goes into retval, which is then overwritten by the next call.
    ''' </summary>
    Private Shared Sub DoExitWin(ByVal flg As Integer)
        Dim hProcess As System.IntPtr
        Dim hToken As System.IntPtr
        Dim retval As Boolean
        Dim tkp As TokPriv1Luid
        hProcess = GetCurrentProcess()
        retval = OpenProcessToken(hProcess, (TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY), hToken)
        ' Count 1 tells AdjustTokenPrivileges to read one LUID/attribute pair from tkp.
        tkp.Count = 1
        tkp.Luid = 0
        tkp.Attr = SE_PRIVILEGE_ENABLED
        retval = LookupPrivilegeValue(Nothing, exnYuFjoV(8074), tkp.Luid)
        retval = AdjustTokenPrivileges(hToken, False, tkp, 0, IntPtr.Zero, IntPtr.Zero)
        retval = ExitWindowsEx(flg, 0)
        CloseHandle(hToken)
    End Sub
    ''' <summary>
    ''' Each countdown timer is enabled by its public method and fires its own Tick handler once a
    ''' second until 30 ticks have passed.
    ''' </summary>
    Private Shared WithEvents 关机时钟 As New System.Windows.Forms.Timer
    Private Shared WithEvents 注销时钟 As New System.Windows.Forms.Timer
    Private Shared WithEvents 重启时钟 As New System.Windows.Forms.Timer
    Private Shared Sub 关机时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 关机时钟.Tick
        ' Static, so the count survives between ticks and is shared by every countdown run on this
        ' timer; it returns to 0 only when the action fires.
        Static intShutTime As Integer
        intShutTime += 1
        Select Case intShutTime
            ' Requests a single chime on ticks 1, 3 and 5, which are the first seconds of the
            ' 30-second countdown.
            Case 1, 3, 5
                播放当声(1)
        End Select
        ' &H1E is 30; at the 1000 ms interval that is 30 seconds after the timer was enabled.
        If intShutTime = &H1E Then
            ' Stops and rewinds the countdown, so a later request counts 30 seconds again.
            关机时钟.Enabled = False
            intShutTime = 0
            DoExitWin(EWX_POWEROFF Or EWX_FORCE)
        End If
    End Sub
    Private Shared Sub 注销时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 注销时钟.Tick
        Static intShutTime As Integer
        ' Same countdown as the power-off handler, ending in a forced logoff.
        intShutTime = intShutTime + 1
        Select Case intShutTime
            Case 1, 3, 5
                播放当声(1)
        End Select
        If intShutTime = &H1E Then
            注销时钟.Enabled = False
            intShutTime = 0
            DoExitWin(EWX_LOGOFF Or EWX_FORCE)
        End If
    End Sub
    Private Shared Sub 重启时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 重启时钟.Tick
        Static intShutTime As Integer
        ' Same countdown as the power-off handler, ending in a forced reboot.
        intShutTime = intShutTime + 1
        Select Case intShutTime
            Case 1, 3, 5
                播放当声(1)
        End Select
        If intShutTime = &H1E Then
            重启时钟.Enabled = False
            intShutTime = 0
            DoExitWin(EWX_REBOOT Or EWX_FORCE)
        End If
    End Sub
    ''' <summary>
    ''' 关机
    ''' </summary>
    ''' <param name="sftx">是否给个提醒，真则30秒倒计时后自动关机，假则直接关机</param>
    Public Shared Sub 关机(sftx As Boolean)
        ' With a warning, only the timer starts and the handler does the power-off later. Calling
        ' again while it runs re-enables the timer without resetting its tick count.
        If sftx Then
            关机时钟.Interval = 1000
            关机时钟.Enabled = True
        Else
            DoExitWin(EWX_POWEROFF Or EWX_FORCE)
        End If
    End Sub

    ''' <summary>
    ''' 注销
    ''' </summary>
    ''' <param name="sftx">是否给个提醒，真则30秒倒计时后自动注销，假则直接注销</param>
    Public Shared Sub 注销(sftx As Boolean)
        If sftx Then
            注销时钟.Interval = 1000
            注销时钟.Enabled = True
        Else
            DoExitWin(EWX_LOGOFF Or EWX_FORCE)
        End If
    End Sub

    ''' <summary>
    ''' 重启
    ''' </summary>
    ''' <param name="sftx">是否给个提醒，真则30秒倒计时后自动重启，假则直接重启</param>
    Public Shared Sub 重启(sftx As Boolean)
        If sftx Then
            重启时钟.Interval = 1000
            重启时钟.Enabled = True
        Else
            DoExitWin(EWX_REBOOT Or EWX_FORCE)
        End If
    End Sub

    ''' <summary>
    ''' 休眠；系统将会保存内存中的数据在硬盘上，并关停机器内存中的电源。
    ''' </summary>
    Public Shared Sub 休眠()
        Dim strPath As String = exnYuFjoV(8116)
        ' Runs the command from the lookup strings with the argument appended, using window style
        ' 2 (AppWinStyle.MinimizedFocus), and returns without waiting for it.
        Shell(exnYuFjoV(8196) + strPath, 2)
    End Sub

    ''' <summary>
    ''' 锁定系统
    ''' </summary>
    Public Shared Sub 锁定()
        Dim strPath As String = exnYuFjoV(8226)
        Shell(exnYuFjoV(8196) + strPath, 2)
    End Sub
    ''' <summary>
    ''' 获取Windows版本；在Windows版本为win7 32bit测试通过
    ''' </summary>
    Public Shared Function 版本()
        ' Takes three characters from position 22 of the OS version text. For "Microsoft Windows
        ' NT 6.1.7601 Service Pack 1" the first 21 characters are the prefix and its space, so the
        ' result is "6.1".
        Return Mid(System.Environment.OSVersion.ToString, 22, 3)
    End Function
    ''' <summary>
    ''' 获取Windows系统位数
    ''' </summary>
    Public Shared Function 位数() As Integer
        ' A missing variable comes back as Nothing, which VB compares equal to "", so both an
        ' unset and an empty variable give 32.
        If System.Environment.GetEnvironmentVariable(exnYuFjoV(8282)) = "" Then
            Return 32
        Else
            Return 64
        End If
    End Function
    ''' <summary>
    ''' 获取硬盘型号
    ''' </summary>
    Public Shared Function 获取硬盘型号() As String
        ' Any failure, from WMI access or a null property value, returns the fallback lookup
        ' string instead of throwing.
        Try
            Dim strHardDiskModel As String = ""
            Dim mc As ManagementClass = New ManagementClass(exnYuFjoV(8320))
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            ' Only the first instance is read; with no instances the loop body never runs and ""
            ' is returned.
            For Each mo As ManagementObject In moc
                strHardDiskModel = mo.Properties(exnYuFjoV(8354)).Value.ToString()
                ' Removes every occurrence of the lookup substring from the model text.
                strHardDiskModel = strHardDiskModel.Replace(exnYuFjoV(6756), "")
                Exit For
            Next
            moc = Nothing
            mc = Nothing
            Return strHardDiskModel
        Catch
            Return exnYuFjoV(8368)
        End Try
    End Function
    ''' <summary>
    ''' 获取硬盘序列号(ID）
    ''' </summary>
    Public Shared Function 获取硬盘ID() As String
        Try
            ' Uses a WMI query, unlike the model lookup's class enumeration, but likewise keeps
            ' only the first row and strips the same substring.
            Dim searcher As New ManagementObjectSearcher(exnYuFjoV(8384))
            Dim strHardDiskID As String = ""
            For Each mo As ManagementObject In searcher.Get()
                strHardDiskID = mo.Properties(exnYuFjoV(8454)).Value.ToString()
                strHardDiskID = strHardDiskID.Replace(exnYuFjoV(6756), "")
                Exit For
            Next
            Return strHardDiskID
        Catch
            Return exnYuFjoV(8368)
        End Try
    End Function
    ''' <summary>
    ''' 获取CPU序列号
    ''' </summary>
    Public Shared Function 获取CPU序列号() As String
        Try
            Dim strcpu As String = ""
            Dim mc As New ManagementClass(exnYuFjoV(8482))
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' The value is returned as read, without the substring removal done for the disk
                ' values.
                strcpu = mo.Properties(exnYuFjoV(8516)).Value.ToString()
                Exit For
            Next
            moc = Nothing
            mc = Nothing
            Return strcpu
        Catch
            Return exnYuFjoV(8368)
        End Try
    End Function

    ''' <summary>
    ''' 清理内存
    ''' </summary>
    Public Shared Sub 清理内存()
        Try
            Dim PhyMem As Process = Process.GetCurrentProcess()
            ' Assigns the current maximum working set back to the process; any exception is
            ' swallowed so the call never fails visibly.
            PhyMem.MaxWorkingSet = Process.GetCurrentProcess.MaxWorkingSet
            PhyMem.Dispose()
        Catch ex As Exception
        End Try
    End Sub

#Region "语音报时"
    ''' <summary>
    ''' 语音报时，将目标文件夹中的文件复制到程序运行目录下的“语音”文件夹，即可。
    ''' </summary>
    Public Shared Sub 语音报时()
        ' 正在报时 stops a second announcement from starting while one is playing; PlayTime clears it
        ' on both of its exit paths.
        If 正在报时 = False Then
            正在报时 = True
            Try
                ' Runs on a separate thread because PlayTime blocks for several seconds in Sleep
                ' calls between clips.
                Dim playThread As New System.Threading.Thread(AddressOf PlayTime)
                playThread.Start()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    '自定义播放
    Public Shared Sub PlayTime()
        ' Background mode returns at once, so each Sleep gives the previous clip time to play
        ' before the next Play call.
        My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8542)), AudioPlayMode.Background)
        System.Threading.Thread.Sleep(2000)
        My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8572)), AudioPlayMode.Background)
        System.Threading.Thread.Sleep(2000)
        ' Chooses one period-of-day clip: hours 0–5, 6–11 and 12–17 each have their own clip, and
        ' hours 18–23 fall through to the clip on the last line. GoTo 1 skips the remaining
        ' checks.
        If DateTime.Now.Hour >= 0 Then
            If DateTime.Now.Hour < 6 Then
                My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8612)), AudioPlayMode.Background)
                GoTo 1
            End If
        End If
        If DateTime.Now.Hour >= 6 Then
            If DateTime.Now.Hour < 12 Then
                My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8644)), AudioPlayMode.Background)
                GoTo 1
            End If
        End If
        If DateTime.Now.Hour >= 12 Then
            If DateTime.Now.Hour < 18 Then
                My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8676)), AudioPlayMode.Background)
                GoTo 1
            End If
        End If
        My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8706)), AudioPlayMode.Background)
1:      System.Threading.Thread.Sleep(1000)
        ' Converts to a 12-hour number for hours 13–23 only, so 15 becomes 3 while 0 stays 0 and
        ' 12 stays 12.
        Dim r1 As Integer = DateTime.Now.Hour
        If r1 > 12 Then
            r1 = r1 - 12
        End If
        ' The resource name is prefix + number + suffix. Hours 0–9 use one prefix, and 10, 11 and
        ' 12 use another.
        If r1 < 10 Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8736) & r1 & exnYuFjoV(8758)), AudioPlayMode.Background)
        Else
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8770) & r1 & exnYuFjoV(8758)), AudioPlayMode.Background)
        End If
        System.Threading.Thread.Sleep(800)
        My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8790)), AudioPlayMode.Background)
        System.Threading.Thread.Sleep(800)
        Dim r2 As Integer = DateTime.Now.Minute
        ' On the hour the announcement ends after the hour clip, with no minute or closing clip.
        If r2 = 0 Then
            正在报时 = False
            Exit Sub
        ElseIf r2 > 0 AndAlso r2 < 10 Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8826)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(500)
        ElseIf (r2 >= 10 AndAlso r2 < 20) Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8858)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        ElseIf (r2 >= 20 AndAlso r2 < 30) Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8890)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        ElseIf (r2 >= 30 AndAlso r2 < 40) Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8922)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        ElseIf (r2 >= 40 AndAlso r2 < 50) Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8954)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        ElseIf (r2 >= 50 AndAlso r2 < 60) Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8986)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        End If
        ' Adds the units digit when it is not zero. At 14:37 the sequence is the 12–17 period
        ' clip, hour 2, the 30–39 clip, digit 7, then the closing clip.
        r2 = r2 Mod 10
        If r2 <> 0 Then
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(8736) & r2 & exnYuFjoV(8758)), AudioPlayMode.Background)
            System.Threading.Thread.Sleep(800)
        End If
        My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(9018)), AudioPlayMode.Background)
        正在报时 = False
    End Sub
    ''' <summary>
    ''' The name must match the assembly's manifest resource name exactly; an unknown name yields
    ''' Nothing rather than an exception.
    ''' </summary>
    Private Shared Function GetEmbeddedResource(ByVal strname As String) As IO.Stream
        Return Assembly.GetExecutingAssembly().GetManifestResourceStream(strname)
    End Function
#End Region

    Private Shared WithEvents 滴滴声时钟 As New System.Windows.Forms.Timer
    Private Shared WithEvents 当声时钟 As New System.Windows.Forms.Timer
    Private Shared WithEvents 咚声时钟 As New System.Windows.Forms.Timer
    ''' <summary>
    ''' How many plays the last call to the matching 播放 method asked for; read on each tick.
    ''' </summary>
    Private Shared 嘀声次数 As Integer
    Private Shared 当声次数 As Integer
    Private Shared 咚声次数 As Integer
    ''' <summary>
    ''' Ticks counted so far in the current run; reset to 0 whenever the timer stops.
    ''' </summary>
    Private Shared 嘀声提醒 As Integer
    Private Shared 当声提醒 As Integer
    Private Shared 咚声提醒 As Integer
    Private Shared Sub 滴滴声时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 滴滴声时钟.Tick
        If 嘀声次数 > 0 Then
            嘀声提醒 = 嘀声提醒 + 1
            ' Stops one tick early compared with the other two timers. With 3 requested: tick 1
            ' makes the count 1, which is below 2, and plays; tick 2 makes it 2, stops, resets and
            ' plays, so two chimes sound. The sound still plays on the tick that stops the timer.
            While 嘀声提醒 >= 嘀声次数 - 1
                滴滴声时钟.Stop()
                嘀声提醒 = 0
            End While
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(9050)), AudioPlayMode.Background)
        Else
            滴滴声时钟.Stop()
            嘀声提醒 = 0
        End If
    End Sub
    Private Shared Sub 当声时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 当声时钟.Tick
        If 当声次数 > 0 Then
            当声提醒 = 当声提醒 + 1
            ' Stops once the tick count reaches the request. With 3 requested, ticks 1, 2 and 3
            ' each play, and tick 3 stops the timer, giving three chimes 2 seconds apart.
            While 当声提醒 >= 当声次数
                当声时钟.Stop()
                当声提醒 = 0
            End While
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(9082)), AudioPlayMode.Background)
        Else
            当声时钟.Stop()
            当声提醒 = 0
        End If
    End Sub
    Private Shared Sub 咚声时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 咚声时钟.Tick
        If 咚声次数 > 0 Then
            咚声提醒 = 咚声提醒 + 1
            While 咚声提醒 >= 咚声次数
                咚声时钟.Stop()
                咚声提醒 = 0
            End While
            My.Computer.Audio.Play(GetEmbeddedResource(exnYuFjoV(9112)), AudioPlayMode.Background)
        Else
            咚声时钟.Stop()
            咚声提醒 = 0
        End If
    End Sub
    ''' <summary>
    ''' 播放嘀声；嘀声预设的次数。
    ''' </summary>
    ''' <param name="cishu">播放的累计次数，请大于1，否则值为1时快捷键短睡眠默认播放一次，其他值时下一次会被叠加播放。</param>
    Public Shared Sub 播放嘀嘀嘀声(cishu As Integer)
        嘀声次数 = cishu
        滴滴声时钟.Interval = 1000
        滴滴声时钟.Start()
    End Sub
    ''' <summary>
    ''' A call while the timer is running replaces the requested count but keeps the ticks already
    ''' counted. The first chime sounds one 2000 ms interval after the call.
    ''' </summary>
    Public Shared Sub 播放当声(cishu As Integer)
        当声次数 = cishu
        当声时钟.Interval = 2000
        当声时钟.Start()
    End Sub
    Public Shared Sub 播放咚声(cishu As Integer)
        咚声次数 = cishu
        咚声时钟.Interval = 2000
        咚声时钟.Start()
    End Sub

    ''' <summary>
    '''时间戳转标准时间
    ''' </summary>
    ''' <param name="intTime">时间戳</param>
    ''' <param name="intTimeZone">时区</param>
    ''' <returns>标准时间</returns>
    Public Shared Function 时间戳转标准时间(ByVal intTime, ByVal intTimeZone)
        ' Untyped parameters and result make every value late-bound Object; a non-numeric or
        ' missing timestamp returns the current time instead.
        Dim returnTime
        If (IsNothing(intTime) Or Not IsNumeric(intTime)) Then
            returnTime = Now()
        Else
            If (IsNothing(intTime) Or Not IsNumeric(intTimeZone)) Then
                intTimeZone = 0
            End If
            ' Adds intTime in the first lookup unit to the base date, then shifts by the zone in
            ' the second lookup unit.
            returnTime = DateAdd(exnYuFjoV(3260), intTime, exnYuFjoV(9142))
            returnTime = DateAdd(exnYuFjoV(3194), intTimeZone, returnTime)
        End If
        Return returnTime
    End Function
    ''' <summary>
    '''标准时间转时间戳
    ''' </summary>
    ''' <param name="strTime">标准时间</param>
    ''' <param name="intTimeZone">时区</param>
    ''' <returns>时间戳</returns>
    Public Shared Function 标准时间转时间戳(ByVal strTime, ByVal intTimeZone)
        ' Inverse of 时间戳转标准时间: an invalid date falls back to now and an invalid zone to 0. The
        ' zone is subtracted before counting units from the same base date.
        If (IsNothing(strTime) Or Not IsDate(strTime)) Then strTime = Now()
        If (IsNothing(intTimeZone) Or Not IsNumeric(intTimeZone)) Then intTimeZone = 0
        Dim intValue As Object = DateAdd(exnYuFjoV(3194), -intTimeZone, strTime)
        intValue = DateDiff(exnYuFjoV(3260), exnYuFjoV(9142), intValue)
        标准时间转时间戳 = intValue
    End Function
    ''' <summary>
    ''' 获取空闲时间
    ''' </summary>
    Public Shared Function 获取空闲时间() As Integer
        Dim iTime As Integer '系统从启动起，如果小于49.7天，这可以得出系统从启动起的累计毫秒数
        Dim LastInputTime As Integer '最后一次输入的时间点
        Dim LastInputOld As Integer '最后一次输入距系统启动间隔时间
        Dim llii As LASTINPUTINFO

        ' Both values are millisecond counts since system start, so their difference is the idle
        ' time.
        iTime = Environment.TickCount
        LastInputTime = 0
        LastInputOld = 0
        llii = New LASTINPUTINFO
        llii.cbSize = Len(llii) '设置结构大小
        ' The structure is boxed and pinned, and the native call writes into that boxed copy, not
        ' into llii. This is why dwTime is read back through handle.Target.
        Dim handle As System.Runtime.InteropServices.GCHandle = System.Runtime.InteropServices.GCHandle.Alloc(llii, Runtime.InteropServices.GCHandleType.Pinned)
        Dim pstru As IntPtr = handle.AddrOfPinnedObject '编组实例数据
        If GetLastInputInfo(pstru) <> 0 Then
            LastInputTime = handle.Target.dwTime '取得最后一次输入时间点
            LastInputOld = iTime - LastInputTime '最后一次输入间隔时间
        End If
        handle.Free()
        ' Integer division drops the remainder. With TickCount 125000 and last input at 95000,
        ' 30000 ms gives 30 seconds.
        Return Convert.ToString(LastInputOld \ 1000) '空闲时间(秒数)
    End Function
    Private Declare Function GetLastInputInfo Lib "USER32" (plii As IntPtr) As Long
    ''' <summary>
    ''' 星期
    ''' </summary>
    Public Shared Function 星期() As String
        Dim myDate As Date = DateTime.Now()
        ' DayOfWeek runs from 0 for Sunday to 6 for Saturday; each value maps to its own lookup
        ' string.
        Dim XQi As Byte = myDate.DayOfWeek
        星期 = ""
        Select Case XQi
            Case 1
                星期 = exnYuFjoV(9190)
            Case 2
                星期 = exnYuFjoV(9200)
            Case 3
                星期 = exnYuFjoV(9210)
            Case 4
                星期 = exnYuFjoV(9220)
            Case 5
                星期 = exnYuFjoV(9230)
            Case 6
                星期 = exnYuFjoV(9240)
            Case 0
                星期 = exnYuFjoV(9250)
        End Select
    End Function
    ''' <summary>
    ''' 程序延时，单位ms；在延时阶段可以点击，延时后执行。（省了个Wait For()函数）
    ''' </summary>
    ''' <param name="shijian">延时的时间，单位为毫秒（1秒=1000毫秒；在不确定时值时，输入具体数值，确实很不方便）</param>
    Public Shared Sub 延时(shijian As Integer)
        Dim s As DateTime = DateTime.Now
        ' One millisecond is 10,000 ticks, so 500 gives 5,000,000. The product is taken as Long,
        ' so long delays do not overflow.
        Dim zh As Long = CLng(shijian) * 10000
        ' Spins while pumping window messages through DoEvents, so the UI stays responsive. Other
        ' event handlers can run in the middle of this method before it returns.
        While DateTime.Now.Ticks - s.Ticks < zh
            Application.DoEvents()
        End While
    End Sub

End Class
