''' <summary>
''' Shows a live camera preview inside a given control through the Video for Windows capture API.
''' 有摄像头 probes for a capture driver, 摄像头_avicap32 builds a capture window in the control and starts
''' the preview, and 关闭摄像头 disconnects and destroys that window. The window handle is kept in the
''' shared field hHwnd, so closing acts only on the window from the latest open, and opening twice
''' loses the earlier handle.
''' </summary>
Public Class 摄像头
    Private Declare Function SendMessage Lib "USER32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function SetWindowPos Lib "USER32" Alias "SetWindowPos" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function DestroyWindow Lib "USER32" Alias "DestroyWindow" (ByVal hndw As Integer) As Boolean
    Private Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    Private Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean
    Private Declare Function GetForegroundWindow Lib "USER32" Alias "GetForegroundWindow" () As Integer
    Private Declare Function PostMessage Lib "USER32" Alias "PostMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Shared iDevice As Integer = 0
    Private Shared hHwnd As Integer
    Private Shared hdl As Integer = GetForegroundWindow()
    Public Sub New()
    End Sub
    ''' <summary>
    ''' 检测存在的摄像头
    ''' </summary>
    ''' <returns>True or False</returns>
    Public Shared Function 有摄像头() As Boolean
        Dim n As Boolean
        Dim DriverName As String = Space(100)
        Dim DriverVersion As String = Space(100)
        Dim loopi As Integer = 0
        ' Driver index 0 is probed first, and a failure sets n to False, which ends the loop, so
        ' only index 0 is ever examined.
        Do
            n = capGetDriverDescriptionA(loopi, DriverName, 100, DriverVersion, 100)
            If n Then
                Return True
            End If
            loopi += 1
        Loop While n = True
        Return n
    End Function
    ''' <summary>
    ''' 打开摄像头
    ''' </summary>
    ''' <param name="kj">显示画面的控件</param>
    Public Shared Sub 摄像头_avicap32(ByVal kj As Control)
        ' &H50000000 is WS_CHILD Or WS_VISIBLE: a visible 640x480 child of kj, captioned with the
        ' device index.
        hHwnd = capCreateCaptureWindowA(CStr(iDevice), &H50000000, 0, 0, 640, 480, kj.Handle, 0)
        ' WM_CAP_DRIVER_CONNECT returns zero when no driver attaches, and then the window is
        ' destroyed.
        Dim i As Integer = SendMessage(hHwnd, &H400 + 10, iDevice, &H0)
        If i Then
            ' Turns scaling on, sets a 66 ms preview rate (about 15 frames per second), then turns
            ' preview on.
            SendMessage(hHwnd, &H400 + 53, -1, 0)
            SendMessage(hHwnd, &H400 + 52, 66, 0)
            SendMessage(hHwnd, &H400 + 50, -1, 0)
            ' Flags &H6 (SWP_NOMOVE Or SWP_NOZORDER) make this a pure resize, so the insert-after
            ' value 1 has no effect.
            SetWindowPos(hHwnd, 1, 0, 0, 640, 480, &H6)
        Else
            DestroyWindow(hHwnd)
        End If
    End Sub
    ''' <summary>
    ''' 关闭摄像头
    ''' </summary>
    Public Shared Sub 关闭摄像头()
        ' WM_CAP_DRIVER_DISCONNECT releases the driver before the window is destroyed.
        SendMessage(hHwnd, &H400 + 11, iDevice, 0)
        DestroyWindow(hHwnd)
    End Sub
End Class
