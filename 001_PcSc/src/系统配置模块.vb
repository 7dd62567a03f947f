' Holds the Win32 API declarations and the global settings and state that the program's other
' modules read and write, plus the shared skin engine instance. 設置皮肤 applies a skin file through
' that single engine instance.
Imports System.Reflection
Imports System.IO

Module 系统配置模块
    '热键
    Public Declare Auto Function RegisterHotKey Lib "user32.dll" (ByVal hwnd As System.IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean
    ''' <summary>
    ''' The Alias maps this differently cased name to the real user32 entry point, because export
    ''' names are matched exactly.
    ''' </summary>
    Public Declare Auto Function UnRegisterHotKey Lib "user32.dll" Alias "UnregisterHotKey" (ByVal hwnd As System.IntPtr, ByVal id As Integer) As Boolean
    '得到目前窗口标题的文字长度
    Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As IntPtr) As Integer
    '取得目前使用窗体的指标
    Public Declare Function GetForegroundWindow Lib "user32" Alias "GetForegroundWindow" () As Integer
    '获取窗体的位置
    Public Declare Function GetWindowRect Lib "user32" Alias "GetWindowRect" (ByVal hWnd As Integer, ByRef lpRect As RECT) As Integer
    ''' <summary>
    ''' Passed ByRef to GetWindowRect, so the field order must stay Left, Top, Right, Bottom to
    ''' match the Win32 RECT layout; width is Right minus Left.
    ''' </summary>
    Public Structure RECT
        Dim Left As Integer
        Dim Top As Integer
        Dim Right As Integer
        Dim Bottom As Integer
    End Structure
    '仿真键盘
    Public Declare Sub keybd_event Lib "user32" Alias "keybd_event" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    '发送消息到指定窗体
    Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' The LPStr marshalling matches the ANSI ShellExecuteA entry point; a return value above 32
    ''' means success.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpOperation As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFile As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpParameters As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    '皮肤设置
    Public Declare Function LoadCursorFromFile Lib "user32" Alias "LoadCursorFromFileA" (ByVal lpFileName As String) As IntPtr

    Public cpuid As String
    '是否测试
    Public sfzc As Boolean
    Public sfbh As String '是否屏蔽
    Public sfds As String '是否定时
    Public sysj As Integer '剩余时间

    Public sysjA As Integer '判定上网结构10分钟
    Public sysjB As Integer '判定上网时间10分钟   

    Public fwzt As String '判断操作是 监控、限制 、下板、联网
    Public sftz As Boolean = False '是否通知
    Public gjkz As String '是否管机控制
    Public lxkxsj As Integer '离线控制时间


    Public sfkqyx As Boolean '离线控制开关状态
    Public 服务状态 As String

    Public 监控时长 As Integer

    ''' <summary>
    ''' Computed once when the module first loads, so a startup path of C:\App gives
    ''' C:\App\config.ini.
    ''' </summary>
    Public 配置文件路径 As String = System.Windows.Forms.Application.StartupPath + "\config.ini"
    '-------应用SkinH_Net.dll-----------    
    Public xtlj As String
    ''' <summary>
    ''' Created at module load and shared by every caller.
    ''' </summary>
    Public SkinH_Net As New SkinSharp.SkinH_Net
    Public 皮肤文件 As String
    ''' <summary>
    ''' Returns Nothing when no manifest resource has exactly this name; the caller owns the
    ''' returned stream.
    ''' </summary>
    Public Function GetEmbeddedResource(ByVal strname As String) As Stream
        Return Assembly.GetExecutingAssembly().GetManifestResourceStream(strname)

    End Function
    ''' <summary>
    ''' Attaches the skin file first, then sets Aero on the same instance; the result is 0 in every
    ''' case.
    ''' </summary>
    Public Function 设置皮肤(ByVal 皮肤路径 As String, ByVal Aero As Boolean)
        SkinH_Net.AttachEx(皮肤路径, "")
        SkinH_Net.SetAero(Aero)
        Return 0
    End Function
End Module
