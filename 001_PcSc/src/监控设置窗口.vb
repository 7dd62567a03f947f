' Edits two flags stored in the "set" section of the INI file at 配置文件路径, and a list kept one entry
' per line in play.ini beside the executable. Load fills the checkboxes and 列表框. Pressing the
' TabIndex 0 button writes both back, then calls 程序辅助类.监控明细 and closes the form. The list is
' saved, and Panel1 enabled, only while 复选框2 is checked.
Imports VelraTix
Imports PcAPI

Public Class 监控设置窗口

    Private Sub 监控设置窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' A missing key falls back to "False", so both boxes start cleared.
    ''' </summary>
    Private Sub 监控设置窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        复选框1.Checked = CBool(程序.读INI("set", "h1", "False", 配置文件路径))
        复选框2.Checked = CBool(程序.读INI("set", "h2", "False", 配置文件路径))


        ' 复选框2_Click applies the same rule, so the two must stay in step.
        If 复选框2.Checked Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If

        ' Input mode throws on a missing file, so play.ini is created first.
        If IO.File.Exists(Application.StartupPath & "\play.ini") = False Then
            文件相关.创建文件(Application.StartupPath)
        End If

        '载入禁止窗口信息
        Try
            Dim file As String = Application.StartupPath & "\play.ini"
            Dim data As String = ""
            列表框.Items.Clear()
            ' The save path also uses file number 1, and each handler closes it before returning.
            FileOpen(1, file, OpenMode.Input)
            Do Until EOF(1)
                ' Save writes one entry per line, so each line is read back whole, commas included.
                data = LineInput(1)
                列表框.Items.Add(data)
                My.Application.DoEvents()
            Loop
            FileClose(1)
        Catch ex As Exception
        End Try

        '设置鼠标指针
        If IO.File.Exists(Application.StartupPath & "\302.cur") Then
            Dim filename As String = Application.StartupPath & "\302.cur"
            ' One handle is wrapped twice, so the form and 框架1 show the same pointer.
            Dim curwait As System.IntPtr = LoadCursorFromFile(filename)
            Me.Cursor = New System.Windows.Forms.Cursor(curwait)
            Me.框架1.Cursor = New System.Windows.Forms.Cursor(curwait)
        End If

    End Sub

    Private Sub 按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.Click, 确定按钮.Click, 删除按钮.Click, 添加按钮.Click
        ' The action depends on the sender's TabIndex, so reordering tab stops changes what each
        ' button does.
        Dim 序号 As Object = sender.TabIndex
        If 序号 = 0 Then
            程序.写INI("set", "h1", CStr(复选框1.Checked), 配置文件路径)
            程序.写INI("set", "h2", CStr(复选框2.Checked), 配置文件路径)

            ' With 复选框2 cleared, play.ini keeps its old contents.
            If 复选框2.Checked Then
                Try
                    Dim data As String

                    If IO.File.Exists(Application.StartupPath & "\play.ini") = False Then
                        文件相关.创建文件(Application.StartupPath)
                    End If

                    ' Output mode truncates the file, so two items give exactly two CRLF-ended
                    ' lines, which Load reads back as two items.
                    FileOpen(1, Application.StartupPath & "\play.ini", OpenMode.Output)

                    Dim i As Integer
                    For i = 0 To 列表框.Items.Count - 1
                        data = 列表框.Items(i)
                        Print(1, data & vbCrLf)
                    Next
                    FileClose(1)
                Catch ex As Exception
                    ' The window stays open, so the list is not lost and can be saved again.
                    FileClose(1)
                    程序辅助类.弹出消息("保存失败！原因：" & ex.Message)
                    Exit Sub
                End Try
            End If
            程序辅助类.监控明细()
            ' This is reached only after a successful save.
            Me.Close()
        ElseIf 序号 = 1 Then
            Me.Close()
        ElseIf 序号 = 2 Then
            程序辅助类.移动窗口位置()
            添加禁止窗口.ShowDialog()
        ElseIf 序号 = 3 Then
            列表框.Items.Remove(列表框.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Handling Click rather than CheckedChanged means the assignment in Load does not fire this.
    ''' </summary>
    Private Sub 复选框2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复选框2.Click

        If 复选框2.Checked Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If

    End Sub

    Private Sub 列表框_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表框.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected.
        If Me.列表框.SelectedIndex = -1 Then
            删除按钮.Enabled = False
        Else
            删除按钮.Enabled = True
        End If
    End Sub

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 删除按钮.MouseEnter, 添加按钮.MouseEnter, 取消按钮.MouseEnter, 确定按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 删除按钮.MouseDown, 添加按钮.MouseDown, 取消按钮.MouseDown, 确定按钮.MouseDown

        程序辅助类.播放按下声音()

    End Sub
End Class
