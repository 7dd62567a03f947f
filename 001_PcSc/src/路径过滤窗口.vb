' Edits a whitelist of paths kept one per line in a file beside the program, plus two on/off
' settings saved through 读INI and 写INI. Loading reads the settings, creates the file if absent and
' fills the list from it. Confirming writes the settings and, only when 复选框2 is checked, rewrites
' the file from the list before calling 监控明细 and closing.
Imports VelraTix
Public Class 路径过滤窗口

    ''' <summary>
    ''' Disposing after close frees the form and its controls, so this instance cannot be shown
    ''' again.
    ''' </summary>
    Private Sub 路径过滤窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '关闭窗口
        Me.Dispose()
    End Sub

    Private Sub 路径过滤窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '读取配置
        复选框1.Checked = 读INI("Setting", "禁止接收白名单中以外的其它路径", "False", 配置文件路径)
        复选框2.Checked = 读INI("Setting", "只接受白名单路径中的", "False", 配置文件路径)
        '如果不是禁用就可用
        If 复选框2.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If
        '检测文件是否存在
        If System.IO.File.Exists(Application.StartupPath & "\白名单设置.安全接收") = True Then
        Else
            '不存在就创建一个
            PcAPI.文件相关.创建文件(Application.StartupPath)
        End If
        Dim FileName As String '文件的路径
        Dim filecontent As String '存放文本内容
        FileName = Application.StartupPath & "\白名单设置.安全接收"
        filecontent = "" '初始化为空

        列表框.Items.Clear() '清空列表
        ' File number 1 is fixed and is reused by the save branch. An empty file skips the loop
        ' and leaves the list empty.
        FileOpen(1, FileName, OpenMode.Input)
        Do Until EOF(1)
            ' The save branch writes one entry per line, so each line is read back whole.
            filecontent = LineInput(1)
            列表框.Items.Add(filecontent)
            My.Application.DoEvents() '释放控制权
        Loop
        FileClose(1)

        '加载光标
        If System.IO.File.Exists(Application.StartupPath & "\Cursor\小手.ani") = True Then
            Dim h_cur As IntPtr
            ' One cursor handle is shared by the form and 框架1.
            h_cur = LoadCursorFromFile(Application.StartupPath & "\Cursor\小手.ani")
            Me.Cursor = New Cursor(h_cur)

            框架1.Cursor = New Cursor(h_cur)
        End If
    End Sub

    Private Sub 按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.Click, 确定按钮.Click, 删除按钮.Click, 添加按钮.Click
        ' Each button's TabIndex selects its action: 0 saves and closes, 1 closes, 2 opens the add
        ' dialog and 3 removes an entry; any other TabIndex does nothing.
        Select Case sender.TabIndex
            Case 0
                '写入配置
                写INI("Setting", "禁止接收白名单中以外的其它路径", 复选框1.Checked, 配置文件路径)
                写INI("Setting", "只接受白名单路径中的", 复选框2.Checked, 配置文件路径)

                ' When 复选框2 is unchecked the file is left untouched, so adds and removals made
                ' here are not written.
                If 复选框2.Checked = True Then
                    Try
                        Dim x As String

                        '检测文件是否存在
                        If System.IO.File.Exists(Application.StartupPath & "\白名单设置.安全接收") = True Then
                        Else
                            '不存在就创建一个
                            PcAPI.文件相关.创建文件(Application.StartupPath)
                        End If
                        ' Output mode truncates the file, so removed entries vanish from it and an
                        ' empty list leaves an empty file.
                        FileOpen(1, Application.StartupPath & "\白名单设置.安全接收", OpenMode.Output) '打开文件
                        Dim i As Integer
                        For i = 0 To 列表框.Items.Count - 1 '循环读取列表
                            x = 列表框.Items(i)
                            Print(1, x & vbCrLf)  '写入文件
                        Next
                        FileClose(1)

                    Catch ex As System.Exception
                        ' The window stays open, so the list is not lost and can be saved again.
                        FileClose(1)
                        弹出消息("保存失败！原因：" & ex.Message)
                        ' Leaving here skips 监控明细 and closing, even though both settings were
                        ' already written.
                        Exit Sub
                    End Try
                End If

                监控明细()
                Me.Close()
            Case 1
                Me.Close()
            ' ShowDialog blocks this handler until the add window closes.
            Case 2
                移动窗口位置()
                添加过滤窗口.ShowDialog()
            Case 3
                列表框.Items.Remove(列表框.SelectedItem)
        End Select
    End Sub

    Private Sub 复选框2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复选框2.CheckedChanged
        '如果不是禁用就可用
        If 复选框2.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If
    End Sub

    Private Sub 列表框_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表框.SelectedIndexChanged
        ' SelectedIndex is -1 when no row is selected, so 删除按钮 works only on a selected entry.
        If 列表框.SelectedIndex = -1 Then
            删除按钮.Enabled = False
        Else
            删除按钮.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' All four buttons share this hover sound and the press sound below.
    ''' </summary>
    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 取消按钮.MouseEnter, 确定按钮.MouseEnter, 删除按钮.MouseEnter, 添加按钮.MouseEnter
        '播放焦点声音
        播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 确定按钮.MouseDown, 删除按钮.MouseDown, 添加按钮.MouseDown
        '播放点击声音
        播放按下声音()
    End Sub

End Class
