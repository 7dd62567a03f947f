' Login form that checks the typed username and password against values read from PcAPI.程序 and
' counts failed attempts in a field. On a match it closes itself, starts the background music and
' shows the main window. Once the failure count reaches three, the next wrong attempt hides the
' form.
Imports VelraTix

Public Class 登录窗口
    Private Sub 登录窗口_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.原用户名框.Text = ""
        Me.原始密码框.Text = ""
        ' Both boxes are cleared first so typed credentials do not stay in the controls.
        Me.Dispose()
    End Sub

    Private Sub 登录窗口_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The cursor file is optional; without it the default cursor stays.
        If IO.File.Exists(Application.StartupPath & "\cursor.ani") Then
            Dim hLoadCursor As IntPtr = LoadCursorFromFile(Application.StartupPath & "\cursor.ani")
            Me.Cursor = New Cursor(hLoadCursor)
            Me.框架1.Cursor = New Cursor(hLoadCursor)
        End If
    End Sub

    Private Sub 登录按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登录按钮.Click
        登录系统()
    End Sub
    ''' <summary>
    ''' Failed-attempt count. It starts at 0 and only ever grows.
    ''' </summary>
    Private 密码无效 As Integer
    Public Function 登录系统() As Integer
        Dim 用户名, 密码 As String
        用户名 = PcAPI.程序.读取用户名()
        密码 = PcAPI.程序.读取密码()
        ' Correct credentials are tested before the lockout branch, so a right answer is still
        ' accepted after three failures.
        If 原用户名框.Text = 用户名 And 原始密码框.Text = 密码 Then
            Me.Close()
            启动窗口.播放背景音乐()
            主窗口.Visible = True
        ElseIf 3 - 密码无效 < 1 Then
            程序辅助类.弹出消息("密码错误3次,系统自动关闭!")
            原用户名框.Text = ""
            原始密码框.Text = ""
            Me.Hide()
        ElseIf Not 原用户名框.Text = 用户名 And Not 原始密码框.Text = 密码 Then
            程序辅助类.弹出消息("用户名或密码错误,您还有" & 3 - 密码无效 & "次机会!")
            原用户名框.Text = ""
            原始密码框.Text = ""
            原用户名框.Focus()
            密码无效 += 1
        ElseIf 原用户名框.Text <> 用户名 Then
            程序辅助类.弹出消息("用户名错误,您还有" & 3 - 密码无效 & "次机会!")
            原用户名框.Text = ""
            原用户名框.Focus()
            密码无效 += 1
        ElseIf 原始密码框.Text <> 密码 Then
            程序辅助类.弹出消息("密码错误,您还有" & 3 - 密码无效 & "次机会!")
            原始密码框.Text = ""
            原始密码框.Focus()
            密码无效 += 1
        End If
        ' Returns the failure count so callers of 登录系统 can see it.
        Return 密码无效
    End Function

    Private Sub Lbl3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl3.Click
        Dim 键盘 As New 大软键盘
        键盘.kjjb = 原始密码框.TextBox.Handle
        键盘.zfcd = 16
        ' Screen position is the foreground window's rectangle plus the box offset, e.g. Left 200
        ' plus X 50 plus 10 gives 260.
        Dim 窗口矩形 As RECT
        Dim hWnd As Integer
        '你以弹出程序主窗口为父窗口
        hWnd = GetForegroundWindow()
        '获取父窗口相对于屏幕（0,0，为基点）边界
        GetWindowRect(hWnd, 窗口矩形)
        窗体.在文本框附近B(窗口矩形.Left + 原始密码框.Location.X + 10, _
                            窗口矩形.Top + 原始密码框.Location.Y + 3, _
                            原始密码框.Width, _
                            原始密码框.Height)
        键盘.Show()
    End Sub

    Private Sub 控件获得焦点(sender As System.Object, e As System.EventArgs) Handles 取消按钮.MouseEnter, 登录按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 登录按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub

End Class
