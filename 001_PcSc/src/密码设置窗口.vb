''' <summary>
''' Lets the user change the stored user name and password. On load it reads the current values
''' through PcAPI.程序, disables 框架1 when both are empty, and applies a cursor file if one exists. The
''' OK handler checks the old name, then the old password, then that both new fields are filled and
''' the repeat matches, before writing both values and closing. Button hover and press play sounds.
''' </summary>
Public Class 密码设置窗口

    Private 原名称 As String
    Private 原密码 As String

    Private Sub 密码设置窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 密码设置窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '获取原密码和用户名
        原名称 = PcAPI.程序.读取用户名()
        原密码 = PcAPI.程序.读取密码()
        ' 框架1 is disabled only when both stored values are empty; if just one is empty it stays
        ' enabled.
        If 原名称 = "" And 原密码 = "" Then
            框架1.Enabled = False
        End If

        '修改鼠标指针样式
        If IO.File.Exists(Application.StartupPath & My.Resources.通用函数模块.GetString(3778)) = True Then
            ' One handle is loaded and shared by the three Cursor objects below.
            Dim 图标 As IntPtr = 系统配置模块.LoadCursorFromFile(Application.StartupPath & My.Resources.通用函数模块.GetString(3778))
            Me.Cursor = New Cursor(图标)
            框架1.Cursor = New Cursor(图标)
            框架2.Cursor = New Cursor(图标)
        End If
    End Sub

    Private Sub 确定按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定按钮.Click
        ' Checks run in this order, and each failure clears and focuses only its own box, then
        ' exits.
        If 原用户名框.Text <> 原名称 Then
            原用户名框.Text = ""
            原用户名框.Focus()
            程序辅助类.弹出消息(My.Resources.通用函数模块.GetString(10188))
            Exit Sub
        ElseIf 原始密码框.Text <> 原密码 Then
            原始密码框.Text = ""
            原始密码框.Focus()
            程序辅助类.弹出消息(My.Resources.通用函数模块.GetString(10222))
            Exit Sub
        ElseIf 新用户名框.Text <> "" And 新密码框.Text <> "" Then
            If 再次输入框.Text <> 新密码框.Text Then
                再次输入框.Text = ""
                再次输入框.Focus()
                程序辅助类.弹出消息(My.Resources.通用函数模块.GetString(10256))
                Exit Sub
            Else
                PcAPI.程序.写入用户名(新用户名框.Text)
                PcAPI.程序.写入密码(新密码框.Text)
                原用户名框.Text = ""
                原始密码框.Text = ""
                新用户名框.Text = ""
                新密码框.Text = ""
                再次输入框.Text = ""
                原用户名框.Enabled = True
                原始密码框.Enabled = True
                程序辅助类.弹出消息(My.Resources.通用函数模块.GetString(10290))
                ' Closing raises FormClosed, which disposes the form.
                Me.Close()
            End If
        Else
            程序辅助类.弹出消息(My.Resources.通用函数模块.GetString(10316))
        End If
    End Sub

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取消按钮.MouseEnter, 确定按钮.MouseEnter
        '播放焦点声音
        Call 程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 确定按钮.MouseDown
        '播放按下声音
        Call 程序辅助类.播放按下声音()
    End Sub

End Class
