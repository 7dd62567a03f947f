' Wraps Win32 calls in shared helpers that move the foreground window, read its title and class
' name, and map class names to program names. Other helpers change window styles for dragging,
' click-through, color-key transparency, cue-banner text and a DWM glass frame. Positioning
' happens in two steps: a public setter stores coordinates in the shared fields and enables a
' one-shot timer. That timer's Tick handler then measures whatever window is in the foreground,
' clamps the target to the primary screen and moves it. Because the fields are shared, a second
' setter call before the tick overwrites the first. The two keyboard timers also read the same 左,
' 顶 and 顶2.
Imports System.Windows.Forms
Public Class 窗体
    ''' <summary>
    ''' 左 and 顶 are read by all three tick handlers, 右 and 底 only by the Timer1 handler, and 顶2 is
    ''' the fallback top that the keyboard handlers use when the window would run past the screen
    ''' bottom.
    ''' </summary>
    Dim Shared 左, 右, 顶, 底, 高, 顶2 As Integer
    Shared WithEvents Timer1 As New Timer '移动窗口 的定时器'
    Shared WithEvents Timer2 As New Timer '移动小型软键盘 定时器'
    Shared WithEvents Timer3 As New Timer ' 移动大型软键盘 定时器'

#Region "API函数声明"
    Private Declare Function GetClassName Lib "USER32" Alias "GetClassNameA" (ByVal hWnd As Integer, ByVal lpClassName As String, ByVal nMaxCount As Integer) As Integer
    Private Declare Function GetWindowText Lib "USER32" Alias "GetWindowTextA" (ByVal hwnd As IntPtr, ByVal lpString As String, ByVal cch As Integer) As Integer
    Private Declare Function GetWindowTextLength Lib "USER32" Alias "GetWindowTextLengthA" (ByVal hwnd As IntPtr) As Integer
    Private Declare Function GetForegroundWindow Lib "USER32" () As Integer
    Private Declare Function SetWindowPos Lib "USER32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function GetWindowRect Lib "USER32" (ByVal hWnd As Integer, ByRef lpRect As RECT) As Integer
    Private Declare Function ReleaseCapture Lib "USER32" () As Boolean
    Private Declare Function GetWindowLong Lib "USER32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Private Declare Function SetWindowLong Lib "USER32" Alias "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Private Declare Function SetLayeredWindowAttributes Lib "USER32" (ByVal hWnd As Integer, ByVal crKey As Integer, ByVal bAlpha As Byte, ByVal dwFlags As Integer) As Integer
    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr,
        ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    ''' <summary>
    ''' The first four fields follow the Win32 RECT layout, which GetWindowRect and GetClientRect
    ''' fill in.
    ''' </summary>
    Public Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
        Public Left_Renamed As Integer
        Public Right_Renamed As Integer
    End Structure

#End Region
#Region "设置窗体 -> 定位 -> 在父窗口中间 ； 在文本框附近"

    ' 在父窗口中间
    '------使用Timer定时器 Timer1------'
    Public Shared Sub 在父窗口中间(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
        左 = left
        右 = right
        顶 = top
        底 = bottom
        ' The timer acts as a one-shot: its handler disables it after one tick, so each call moves
        ' the foreground window once, about 10 ms later.
        Timer1.Enabled = True
        Timer1.Interval = 10
    End Sub

    '移动窗口这个函数也可以移动其它窗口
    Private Shared Sub 移动窗口() Handles Timer1.Tick
        Dim scrW, scrH, w, h, winW, winH, x, y As Integer
        scrW = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        scrH = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim r As New RECT
        ' The target is the foreground window at tick time, not necessarily a window of this
        ' program; a zero handle skips the move but still stops the timer.
        Dim i As Integer = GetForegroundWindow()
        If Not (i = 0) Then
            GetWindowRect(i, r)
            winW = r.Right - r.Left
            winH = r.Bottom - r.Top
            w = 右 - 左
            h = 底 - 顶
            ' Centers the window in the stored rectangle, e.g. left 100, right 900, top 50, bottom
            ' 650 with a 400x300 window gives w 800, h 600, x = 100 + (400 - 200) = 300, y = 50 +
            ' (300 - 150) = 200.
            x = 左 + (w \ 2 - winW \ 2)
            y = 顶 + (h \ 2 - winH \ 2)
            ' Clamps so the whole window stays on the primary screen; the right and bottom checks
            ' run last, so a window larger than the screen ends at a negative x or y.
            If x < 0 Then x = 0
            If y < 0 Then y = 0
            If x > scrW - winW Then x = scrW - winW
            If y > scrH - winH Then y = scrH - winH
            ' Flags 5 combine SWP_NOSIZE and SWP_NOZORDER, so only the position changes and the
            ' zero cx, cy are ignored.
            SetWindowPos(i, 0, x, y, 0, 0, 5)
        End If
        Timer1.Enabled = False
    End Sub


    ' 在文本框附近
    '------使用Timer定时器 Timer2------
    Public Shared Sub 在文本框附近A(ByVal left As Integer, ByVal top As Integer, ByVal height As Integer) '小键盘
        高 = height
        左 = left
        顶 = top + 高
        顶2 = top - 110 + 27
        Timer2.Enabled = True
        Timer2.Interval = 10
    End Sub
    Private Shared Sub 移动小软键盘() Handles Timer2.Tick
        Dim scrW, scrH, winW, winH, x, y As Integer
        scrW = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        scrH = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim r As New RECT
        Dim i As Integer = GetForegroundWindow()
        If Not (i = 0) Then
            GetWindowRect(i, r)
            winW = r.Right - r.Left
            winH = r.Bottom - r.Top
            x = 左 - 32
            ' The vertical offset below the box depends on the string value of 系统.版本, adding 32 or
            ' 28 pixels.
            If 系统.版本 = "False" Then
                y = 顶 + 32
            Else
                y = 顶 + 28
            End If
            If x < 0 Then x = 0
            If y < 0 Then y = 0
            If x > scrW - winW Then x = scrW - winW
            ' When the keyboard would extend past the screen bottom it flips to 顶2 above the text
            ' box; no further clamp is applied after the flip.
            If y > scrH - winH Then
                If 系统.版本 = "False" Then
                    y = 顶2
                Else
                    y = 顶2 - 4
                End If

            End If

            SetWindowPos(i, 0, x, y, 0, 0, 5)
        End If
        Timer2.Enabled = False
    End Sub
    Private Shared Sub 移动大软键盘() Handles Timer3.Tick
        Dim scrW, scrH, winW, winH, x, y As Integer
        scrW = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        scrH = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim r As New RECT
        Dim i As Integer = GetForegroundWindow()
        If Not (i = 0) Then
            GetWindowRect(i, r)
            winW = r.Right - r.Left
            winH = r.Bottom - r.Top
            ' Uses the left edge that 在文本框附近B already shifted, so this handler adds only the
            ' vertical offset.
            x = 左
            y = 顶 + 35
            If x < 0 Then x = 0
            If y < 0 Then y = 0
            If x > scrW - winW Then x = scrW - winW
            ' The same flip as the small keyboard, but 顶2 is used unchanged regardless of version.
            If y > scrH - winH Then y = 顶2
            SetWindowPos(i, 0, x, y, 0, 0, 5)
        End If
        Timer3.Enabled = False
    End Sub
    Public Shared Sub 在文本框附近B(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) '大型软键盘
        高 = height
        左 = left - (1170 - width) / 2
        顶 = top + 高
        顶2 = top - 415 + 26
        Timer3.Enabled = True
        Timer3.Interval = 10
    End Sub

#End Region
#Region "窗体信息 -> 窗体标题； 窗体类名"
    Public Shared Function 活动窗口标题() As String ' 获得活动窗口标题
        Dim activeWinTitle As String = ""
        Try
            Dim 活动窗口 As Integer = GetForegroundWindow()
            ' The buffer holds the title plus one slot for the terminating null, which is dropped
            ' afterwards; an empty title gives a one-character buffer and the function returns "".
            Dim barText As String = Space(GetWindowTextLength(活动窗口) + 1)
            Call GetWindowText(活动窗口, barText, barText.Length)
            If barText.Length - 1 > 0 Then
                activeWinTitle = Left(barText, barText.Length - 1)
            End If
        Catch ex As Exception

        End Try
        ' Any exception is swallowed, so callers get "" both for a failure and for a window with
        ' no title.
        Return activeWinTitle
    End Function
    Public Shared Function 活动窗口类名() As String ' 获得活动窗口类名
        Dim activeWinClass As String = ""
        Try
            Dim 活动窗口 As Integer = GetForegroundWindow()
            Dim className As String = Space(100)
            Call GetClassName(活动窗口, className, 100)
            ' Keeps all but the last character of the right-trimmed 100-character buffer; if two
            ' or fewer characters remain after trimming, the result is "".
            If Len(RTrim(className)) - 1 > 0 Then
                activeWinClass = Left(className, Len(RTrim(className)) - 1)
            End If
        Catch ex As Exception

        End Try
        Return activeWinClass

    End Function
#End Region
#Region "窗体信息 -> 程序类名； 程序名"
    Public Shared Function 程序类名(ByVal exeName As String) As String ' 获取程序类名
        Dim v As String = ""
        ' Only four program names are recognised; any other name, including an empty one, yields
        ' "".
        Select Case exeName
            Case 系统.计算器.程序名
                v = "CalcFrame"
            Case 系统.信事通讯.程序名
                v = "ChattingWindow"
            Case 系统.通达信.程序名
                v = "TdxW_MainFrame_Class"
            Case 系统.同花顺.程序名
                v = "HexinMainWindowClass"
            Case Else
                v = ""
        End Select
        Return v
    End Function

    Public Shared Function 程序名(ByVal ClassName As String) As String ' 获取程序名（通过程序类名）
        Dim exeName As String
        ' Cases are tested top-down and the first match wins, so several class names can map to
        ' one program and unknown classes give "".
        Select Case ClassName
            Case 系统.计算器.类名
                exeName = 系统.计算器.程序名
            Case 系统.信事通讯.类名
                exeName = 系统.信事通讯.程序名
            Case 系统.通达信.类名
                exeName = 系统.通达信.程序名
            Case 系统.同花顺.类名
                exeName = 系统.同花顺.程序名
            Case "Notepad", "NOTEPAD_CLASS_2"
                exeName = "记事本"
            Case 系统.网易云.类名, "MUSIC_CLASS_2", "MUSIC_CLASS_3", "MUSIC_CLASS_4", "MUSIC_CLASS_5", "MUSIC_CLASS_6", "MUSIC_CLASS_7", "MUSIC_CLASS_8", "MUSIC_CLASS_9"
                exeName = 系统.网易云.程序名
            Case "OTHER_CLASS_1", "OTHER_CLASS_2"
                exeName = "OTHER_PROGRAM"
            Case Else
                exeName = ""
        End Select
        Return exeName
    End Function
#End Region
#Region "鼠标拖动任意窗体 ; 鼠标拖动任意控件 ; 鼠标穿透窗体"
    ' 判断控件是否存在某个属性
    Private Shared Function 存在属性(ByVal CT As Control, ByVal 属性名称 As String) As Boolean
        Dim t As Type
        Dim p As Reflection.PropertyInfo
        Try
            t = CT.GetType()
            ' The match is case-insensitive and ignores surrounding spaces on both names, e.g. "
            ' text " matches Text; any reflection error is printed and reported as False.
            For Each p In t.GetProperties()
                If p.Name.ToLower().Trim() = 属性名称.ToLower().Trim() Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Return False
        End Try
    End Function
    ' 在基窗体所有部分都可以进行拖拽  用法：将此代码拷贝到窗体运行，然后把窗体标题栏隐藏，无边框
    Public Shared Sub 鼠标任意位置拖动窗体(ByVal ctm As Form, ByVal sftd As Boolean)
        If sftd = True Then
            ' Releasing the mouse capture and then sending WM_SYSCOMMAND with 0xF012 (SC_MOVE plus
            ' HTCAPTION) starts the system move loop, as if the user had pressed on a title bar.
            ' The drag then follows the mouse while the button is held.
            ReleaseCapture()
            SendMessage(ctm.Handle, &H112, &HF012, 0)
        End If
    End Sub
    ' 在基窗体所有空间都可以进行拖拽 
    Public Shared Sub 鼠标拖动控件(ByVal kjm As Control, ByVal sftd As Boolean)
        If sftd = True Then
            ' Same move loop as for forms, applied to the control's own window handle.
            ReleaseCapture()
            SendMessage(kjm.Handle, &H112, &HF012, 0)
        End If
    End Sub
    Public Shared Sub 鼠标穿透(ByVal ct As Form, ByVal sfct As Boolean)
        Try
            If sfct Then
                ' Adds WS_EX_LAYERED and WS_EX_TRANSPARENT to the extended style (index -20) while
                ' keeping the other bits, so mouse input falls through to windows underneath.
                SetWindowLong(ct.Handle, -20, GetWindowLong(ct.Handle, -20) Or &H80000 Or &H20)
            Else
                ' Clears only the layered and transparent bits added above.
                SetWindowLong(ct.Handle, -20, GetWindowLong(ct.Handle, -20) And Not (&H80000 Or &H20))
            End If
        Catch ex As Exception

        End Try

    End Sub

    '1.加载窗体自动窗体设置为图形窗体:总共只需要两句代码
    Public Shared Sub 设置图形窗体(ByVal ctm As Form)
        ' This replaces the whole extended style with WS_EX_LAYERED alone rather than adding to
        ' it. The next call uses LWA_COLORKEY with key 0, so pixels of that color become
        ' transparent.
        SetWindowLong(ctm.Handle, -20, &H80000)
        SetLayeredWindowAttributes(ctm.Handle, 0, 0, 1)
    End Sub
#End Region
#Region "文本框 -> 添水印"
    Public Shared Sub 设置水印文本(ByVal wbk As TextBox, ByVal ts As String)
        Try
            ' The major version is the text before the first dot of 系统.版本(); a non-numeric value
            ' throws, and the empty Catch leaves the text box unchanged.
            Dim xtbb As Integer = Split(系统.版本(), ".")(0)
            ' EM_SETCUEBANNER with wParam 0 shows the hint only while the box is empty and
            ' unfocused.
            If xtbb >= 6 Then SendMessage(wbk.Handle, &H1501, 0, ts)
        Catch
        End Try
    End Sub
    Public Shared Sub 清除水印文本(ByVal wbk As TextBox)
        Try
            Dim xtbb As Integer = Split(系统.版本(), ".")(0)
            ' Sending an empty string as the cue banner removes the hint set by 设置水印文本.
            If xtbb >= 6 Then SendMessage(wbk.Handle, &H1501, 0, String.Empty)
        Catch
        End Try
    End Sub
#End Region
#Region "窗体 -> 磨砂透明效果"
    ''' <summary>
    ''' Field order matches the DWM MARGINS layout: left, right, top, bottom widths.
    ''' </summary>
    Private Structure MARGINS
        Public m_Left As Integer
        Public m_Right As Integer
        Public m_Top As Integer
        Public m_Bottom As Integer
    End Structure

    Private Declare Function DwmIsCompositionEnabled Lib "dwmapi.dll" (ByRef enabledptr As Integer) As Integer
    Private Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (ByVal hwnd As Integer, ByRef margin As MARGINS) As Integer
    Private Declare Function CreateSolidBrush Lib "gdi32.dll" (ByVal crColor As Integer) As Integer
    Private Declare Function SelectObject Lib "gdi32.dll" (ByVal hdc As Integer, ByVal hObject As Integer) As Integer
    Private Declare Function GetClientRect Lib "user32.dll" (ByVal hwnd As Integer, ByRef lpRect As RECT) As Integer
    Private Declare Function FillRect Lib "user32.dll" (ByVal hdc As Integer, ByRef lpRect As RECT, ByVal hBrush As Integer) As Integer
    Private Declare Function DeleteObject Lib "gdi32.dll" (ByVal hObject As Integer) As Integer
    Private Declare Function SetLayeredWindowAttributesByColor Lib "USER32" Alias "SetLayeredWindowAttributes" (ByVal hwnd As Integer, ByVal crey As Integer, ByVal bAlpha As Byte, ByVal dwFlags As Integer) As Integer

    '透明色
    Private Shared m_transparencyKey As Integer
    Private Shared Sub OnFormLoad(ByVal WindowHandle As Integer)
        '透明色
        m_transparencyKey = RGB(255, 255, 1)
        '设置透明色
        SetWindowLong(WindowHandle, -20, GetWindowLong(WindowHandle, -20) Or &H80000)
        ' Any pixel painted in the key color becomes fully transparent; alpha 0 is ignored with
        ' flag 1.
        SetLayeredWindowAttributesByColor(WindowHandle, m_transparencyKey, 0, 1)
        Dim bEnabled As Integer
        Dim frameMargins As MARGINS
        '再将阴影为－1的整个窗体扩展到窗口客户区。 Extend the frame across the whole form.
        frameMargins.m_Left = -1
        frameMargins.m_Bottom = -1
        frameMargins.m_Right = -1
        frameMargins.m_Top = -1
        'DWM是否可用
        DwmIsCompositionEnabled(bEnabled)
        '可用的话，再扩展到整个窗体
        If bEnabled Then
            DwmExtendFrameIntoClientArea(WindowHandle, frameMargins)
        End If
    End Sub
    Private Shared Sub OnFormPaint(ByVal whdc As Integer, ByVal wndh As Integer)
        Dim hBrush As Integer
        Dim hOldBrush As Integer
        Dim rcf As RECT

        '创建透明色填充区域,创建我们之前设置为透明色的区域，将其填充为透明色。
        hBrush = CreateSolidBrush(m_transparencyKey)
        ' The old brush is selected back before DeleteObject, because a GDI object must not be
        ' deleted while it is still selected into a DC.
        hOldBrush = SelectObject(whdc, hBrush)
        GetClientRect(wndh, rcf)
        FillRect(whdc, rcf, hBrush)
        SelectObject(whdc, hOldBrush)
        DeleteObject(hBrush)
    End Sub
    Public Shared Sub 设置窗体为磨砂透明效果(ByVal ct As Form)
        ' OnFormLoad must run first, because OnFormPaint fills with m_transparencyKey, which the
        ' load step assigns.
        OnFormLoad(ct.Handle)
        ' The fill is drawn once through a window DC outside any paint cycle, so it lasts only
        ' until the form next repaints that area.
        Dim hdc As Integer = GetDC(ct.Handle)
        OnFormPaint(hdc, ct.Handle)
        ReleaseDC(ct.Handle, hdc)
    End Sub
    Private Declare Function GetDC Lib "USER32" (ByVal hwnd As Integer) As Integer
    Private Declare Function ReleaseDC Lib "USER32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
#End Region


End Class
