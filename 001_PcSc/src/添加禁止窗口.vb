' Dialog that takes one window-title string and appends it to the list box on 监控设置窗口, closing
' after OK either way. Load applies a cursor from the file named by 程序文件.注册表文件 when that file
' exists and sets up the prompt text; both buttons play sounds on hover and press.
Imports System.IO
Imports VelraTix

Public Class 添加禁止窗口

    Private Sub 添加禁止窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub 添加禁止窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If File.Exists(Application.StartupPath + 程序文件.注册表文件) Then
            Dim 光标句柄 As IntPtr = LoadCursorFromFile(Application.StartupPath + 程序文件.注册表文件)
            Me.Cursor = New Cursor(光标句柄)
            Me.框架1.Cursor = New Cursor(光标句柄)
        End If
        ' If the version check returns "False", the hint is real text; OK skips it when left
        ' unedited.
        If 系统.版本() <> "False" Then
            窗体.设置水印文本(TextBox1, "输入窗体标题文本")
        Else
            TextBox1.Text = "输入窗体标题文本"
            TextBox1.Focus()
        End If
    End Sub

    Private Sub 确定按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 确定按钮.Click
        ' Empty text and the unedited prompt are skipped, so OK then acts like cancel; any other
        ' text is added even if the list already holds it.
        If TextBox1.Text <> "" And TextBox1.Text <> "输入窗体标题文本" Then
           监控设置窗口.列表框.Items.Add(TextBox1.Text)
            TextBox1.Text = ""
        End If
        Me.Close()
    End Sub
    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 确定按钮.MouseEnter, 取消按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 确定按钮.MouseDown, 取消按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub
End Class
