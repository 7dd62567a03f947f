' Lets the user register the software by typing a code that must equal 加密 applied to the machine
' code shown in the form, which the load handler fills from cpuid. One click handler serves six
' buttons and tells them apart by TabIndex. On a match it writes the code to the current user's
' registry, sets the shared flag sfzc and unlocks controls on 软件设置窗口 and 主窗口. Button hover and
' press events only play sounds.
Imports PcAPI.文件相关

Public Class 软件注册窗口

    Private Sub 软件注册窗口_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub 软件注册窗口_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        机器码文本框.Text = cpuid

        ' The custom cursor is optional: it loads only when Cursor1.cur sits in the startup
        ' folder, and the form and 框架1 share the one handle.
        If System.IO.File.Exists(Application.StartupPath & "\Cursor1.cur") Then
            Dim hcursor As IntPtr = LoadCursorFromFile(Application.StartupPath & "\Cursor1.cur")
            Me.Cursor = New Cursor(hcursor)
            框架1.Cursor = New Cursor(hcursor)
        End If
    End Sub

    Private Sub 按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 确定按钮.Click, 取消按钮.Click, 帮助按钮.Click, 复制按钮.Click, 链接按钮.Click, 验证码按钮.Click
        ' The buttons are told apart only by TabIndex, so changing the tab order in the designer
        ' changes what each button does.
        Select Case sender.TabIndex
            Case 0
                注册码文本框.Text = ""
                Me.Close()
            Case 1
                注册码文本框.Text = ""
                Me.Close()
            Case 2
                ShellExecute(Me.Handle, "open", Application.StartupPath & "\帮助文件.htm", vbNullString, vbNullString, 5)
            Case 3
                System.Diagnostics.Process.Start("https://shop.example")
            Case 4
                ' A clipboard failure is swallowed, so the user then sees no success message and
                ' no error.
                Try
                    Clipboard.SetText(机器码文本框.Text)
                    程序辅助类.弹出消息("机器码复制成功！")
                Catch ex As Exception
                End Try

            Case 5
                验证码按钮.Enabled = False
                验证码按钮.Text = "验证中.."
                ' Once sfzc is True, later clicks only warn and never rewrite the registry.
                If sfzc = True Then
                    注册码文本框.Text = ""
                    验证码按钮.Enabled = True
                    验证码按钮.Text = "验证注册码"
                    程序辅助类.弹出消息("警告：已完成软件注册，窗口即将关闭！")
                Else
                    ' This is an exact, case-sensitive string comparison with 加密 of the displayed
                    ' machine code.
                    If 注册码文本框.Text = 加密(机器码文本框.Text) Then
                        Dim reg(2) As Microsoft.Win32.RegistryKey
                        reg(0) = Microsoft.Win32.Registry.CurrentUser
                        reg(1) = reg(0).OpenSubKey("software\NTxby", True)
                        reg(2) = reg(1).GetValue("pcca")
                        ' The pcca subkey under software\NTxby is created on first registration
                        ' and reused after that.
                        If IsNothing(reg(2)) Then reg(2) = reg(1).CreateSubKey("pcca")
                        reg(2).SetValue("ip", 加密(机器码文本框.Text))
                        reg(1).Close()
                        ' Setting sfzc lets the other forms and later clicks treat the software as
                        ' registered without reading the registry again.
                        sfzc = True
                        注册码文本框.Text = ""
                        验证码按钮.Enabled = True
                        验证码按钮.Text = "验证注册码"
                        软件设置窗口.热键框A.Enabled = True
                        软件设置窗口.热键框B.Enabled = True
                        软件设置窗口.提示标签.Visible = False
                        软件设置窗口.正式版标签.Visible = False

                        主窗口.Text = ""
                        主窗口.btn14.Visible = False
                        主窗口.lbl11.Text = "您的软件已经完成注册 ~"
                        主窗口.lbl12.Text = "版本号：" & My.Application.Info.Version.ToString
                        程序辅助类.弹出消息("注册完成，软件已正式激活，感谢您的使用！")
                        Me.Close()
                    Else
                        注册码文本框.Text = ""
                        验证码按钮.Enabled = True
                        验证码按钮.Text = "验证注册码"
                        程序辅助类.弹出消息("注册码错误，请您检查后再试！")
                    End If
                End If
        End Select
    End Sub

    Private Sub 标签_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 标签4.Click, 标签5.Click
        ' The two labels are also dispatched by TabIndex, using 0 and 1.
        Select Case sender.TabIndex
            Case 0
                ShellExecute(Me.Handle, "open", "https://shop.example", vbNullString, vbNullString, 5)
            Case 1
                ShellExecute(Me.Handle, "open", "service@shop.example", vbNullString, vbNullString, 5)
        End Select
    End Sub

    ''' <summary>
    ''' This runs on MouseEnter, not on keyboard focus.
    ''' </summary>
    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 确定按钮.MouseEnter, 取消按钮.MouseEnter, 帮助按钮.MouseEnter, 复制按钮.MouseEnter, 链接按钮.MouseEnter, 验证码按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub
    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 确定按钮.MouseDown, 取消按钮.MouseDown, 帮助按钮.MouseDown, 复制按钮.MouseDown, 链接按钮.MouseDown, 验证码按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub
End Class
