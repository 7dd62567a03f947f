' A dialog for renaming the launch shortcut, which accepts only letters, backspace and control
' keys in its text box. On confirm it reads the old shortcut name from the INI file and decrypts
' it. It then deletes that .lnk file in the xtlj folder, creates a new shortcut to this executable
' and stores the encrypted new name. Finally it updates the settings window's command box.
Imports VelraTix
Imports PcAPI

Public Class 修改命令窗口
    Dim KeyAscii As Integer
    ''关闭窗体事件
    Private Sub 修改命令窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    ''窗体加载时触发事件
    Private Sub 修改命令窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(Application.StartupPath & "\res\cursor.ani") Then ''放制文件不存在引起的软件崩溃
            Dim hCursor As IntPtr = LoadCursorFromFile(Application.StartupPath & "\res\cursor.ani") ''加载光标文件
            Me.Cursor = New Cursor(hCursor) ''设置光标
        End If


        ' Any version value other than "False" gets a watermark; otherwise the hint is put in as
        ' real text, which is why the confirm handler rejects it.
        If 系统.版本 <> "False" Then      ''设置命令文本框的水印
            窗体.设置水印文本(新命令文本框, "最好不要超过20个汉字..")
            Exit Sub
        Else

            新命令文本框.Focus()        ''激活命令文本框
            新命令文本框.Text = "最好不要超过20个汉字.."
            新命令文本框.Focus()        ''激活命令文本框
        End If

    End Sub

    ''调整快捷菜单连接的文件
    Private Sub 确定按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定按钮.Click
        Dim xmz_jc As String = 文件相关.解密(程序.读INI("配置文件", "快捷方式文件名", "", 配置文件路径))
        Dim xmz As String = 新命令文本框.Text
        Dim tbml As String = Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".exe" ''程序路径
        ' An empty name, or the hint left unedited, stops here, before any shortcut or setting changes.
        If xmz = "" Or xmz = "最好不要超过20个汉字.." Then
            Call 程序辅助类.弹出消息("命令不能为空！")
            Exit Sub
        End If

        Try


            ' The old shortcut is removed first, and the INI is rewritten only after the new one
            ' is created, so a failed creation leaves the stored name unchanged.
            If IO.File.Exists(xtlj & xmz_jc & ".lnk") Then
                IO.File.Delete(xtlj & xmz_jc & ".lnk")
            End If
            程序.指定目录快捷方式(xmz, xtlj, Application.ExecutablePath) ''系统路径 & xmz & 快捷方式名

            程序.写INI("配置文件", "快捷方式文件名", 文件相关.加密(新命令文本框.Text), 配置文件路径)

            软件设置窗口.运行命令文本框.Text = xmz
            新命令文本框.Text = ""
            Call 程序辅助类.弹出消息("修改成功！")
            Me.Close()
        Catch ex As Exception
            Call 程序辅助类.弹出消息("修改失败！原因：" & ex.Message)
        End Try

    End Sub


    ''取消按钮
    Private Sub 取消按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.Click
        Me.Close()
    End Sub

    ''限制文本框只能输入英文，
    Private Sub 新命令文本框_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 新命令文本框.KeyPress
        KeyAscii = Asc(e.KeyChar)
        ' Keys are checked by character code: "A" (65) and "z" (122) pass, "1" (49) is dropped,
        ' and backspace (8) is let through.
        If (KeyAscii < 65 Or KeyAscii > 90) And (KeyAscii < 97 Or KeyAscii > 122) And KeyAscii <> 8 Then e.Handled = True

    End Sub

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取消按钮.MouseEnter, 确定按钮.MouseEnter
        Call 程序辅助类.播放焦点声音()
    End Sub
    ''单击
    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 确定按钮.MouseDown
        Call 程序辅助类.播放按下声音()
    End Sub
End Class
