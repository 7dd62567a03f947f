' Edits a list of executable names kept one per line in 程序监控.txt beside the program, along with an
' on/off flag stored in the INI file. Load reads the flag and the list. A single click handler
' then dispatches on each button's Tag: 2 browses for a name, 3 adds it, 4 removes the selection,
' 1 closes without saving, and 0 saves and closes. The checkbox enables Panel1 both at load and
' whenever it is toggled. Reading and writing both use file number 1, so each FileOpen must stay
' paired with its FileClose.
Imports VelraTix
Imports PcAPI

Public Class 程序监控窗口
    Private Sub 程序监控窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub 程序监控窗口_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        复选框1.Checked = 程序.读INI("客户端", "复选框", "False", 配置文件路径)
        If 复选框1.Checked = True Then
            Panel1.Enabled = True

        Else
            Panel1.Enabled = False
        End If
        ' Opening a missing file for Input would fail, so the file's existence is checked first.
        If IO.File.Exists(Application.StartupPath & "\程序监控.txt") Then
        Else
            文件相关.创建文件(Application.StartupPath)
        End If
        Dim FilePath As String
        Dim strData As String
        FilePath = Application.StartupPath & "\程序监控.txt"
        strData = ""
        列表框.Items.Clear()
        FileOpen(1, FilePath, OpenMode.Input)
        Do While Not EOF(1)
            ' Save writes one entry per line, so each line is read back whole, commas included.
            strData = LineInput(1)
            列表框.Items.Add(strData)
            ' Keeps the form responsive while a long list is read.
            My.Application.DoEvents()
        Loop
        FileClose(1)
        ' The custom cursor is optional and is applied only when clock.bin is present.
        If IO.File.Exists(Application.StartupPath & "\clock.bin") Then
            Dim my_Cursor As IntPtr = LoadCursorFromFile(Application.StartupPath & "\clock.bin")
            Me.Cursor = New Cursor(my_Cursor)
            框架1.Cursor = New Cursor(my_Cursor)
        Else
        End If
    End Sub
#Region "按钮"
    Private Sub 按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 添加按钮.Click, 删除按钮.Click, 打开按钮.Click, 取消按钮.Click, 确定按钮.Click
        ' Tag is read late-bound and matched against integer cases, so each button's Tag must hold
        ' its case number.
        Select Case sender.tag
            Case 0
                程序.写INI("客户端", "复选框", 复选框1.Checked, 配置文件路径)
                If 复选框1.Checked = True Then
                    If IO.File.Exists(Application.StartupPath & "\程序监控.txt") Then
                    Else
                        文件相关.创建文件(Application.StartupPath)
                    End If
                    Dim FilePath As String
                    Dim strData As String
                    FilePath = Application.StartupPath & "\程序监控.txt"
                    ' Output mode truncates the file, so the whole list is rewritten. This happens
                    ' only while the checkbox is ticked; when it is unticked, the flag is still
                    ' saved but list edits are discarded.
                    FileOpen(1, FilePath, OpenMode.Output)
                    For i As Integer = 0 To 列表框.Items.Count - 1
                        strData = 列表框.Items(i)
                        ' Writes one entry per line, matching the LineInput read on load.
                        Print(1, strData & vbCrLf)
                    Next
                    FileClose(1)
                Else
                End If
                TextBox1.Text = ""
                ' Runs whether or not the list was saved.
                Call 程序辅助类.监控明细()
                Me.Close()
            Case 1
                TextBox1.Text = ""
                Me.Close()
            Case 2
                Call 程序辅助类.移动窗口位置()
                OpenFileDialog1.InitialDirectory = "C:\Users\Administrator\Desktop"
                OpenFileDialog1.Title = "选择要屏蔽的程序"
                OpenFileDialog1.Filter = "程序文件(*.exe)|*.exe"
                If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Only fills the text box; the Tag 3 button must still be pressed to add the
                    ' name.
                    TextBox1.Text = 文件.有后缀的文件名(OpenFileDialog1.FileName)
                End If
            Case 3
                If TextBox1.Text = "" Then
                    程序辅助类.弹出消息("添加程序的名称不能为空")
                Else
                    Dim 后缀 As String
                    后缀 = Strings.Right(TextBox1.Text, 4)
                    ' ".exe" passes in any letter case; text shorter than four characters is
                    ' compared whole, and duplicates are not checked.
                    If 后缀.ToLower = ".exe" Then
                        列表框.Items.Add(TextBox1.Text)
                        程序辅助类.弹出消息("添加程序成功")
                    Else
                        程序辅助类.弹出消息("必须为可执行的程序")
                    End If
                End If
                TextBox1.Text = ""
            Case 4
                列表框.Items.Remove(列表框.SelectedItem)
        End Select
    End Sub
#End Region
    Private Sub 复选框1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复选框1.CheckedChanged
        If 复选框1.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Disabling delete with no selection keeps the Tag 4 case from running without a selected
    ''' item.
    ''' </summary>
    Private Sub 列表框_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表框.SelectedIndexChanged
        If 列表框.SelectedIndex = -1 Then
            删除按钮.Enabled = False
        Else
            删除按钮.Enabled = True
        End If
    End Sub
#Region "声音"
    ''' <summary>
    ''' Plays a sound when the pointer enters any of the five buttons; pressing one plays a separate
    ''' sound.
    ''' </summary>
    Private Sub 控件获得焦点(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.MouseEnter, 打开按钮.MouseEnter, 添加按钮.MouseEnter, 删除按钮.MouseEnter, 确定按钮.MouseEnter
        Call 程序辅助类.播放焦点声音()
    End Sub
    Private Sub 控件鼠标单击(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 取消按钮.MouseDown, 打开按钮.MouseDown, 添加按钮.MouseDown, 删除按钮.MouseDown, 确定按钮.MouseDown
        Call 程序辅助类.播放按下声音()
    End Sub
#End Region
End Class
