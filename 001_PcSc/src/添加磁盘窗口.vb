' Lists the ready fixed drives other than C:\ with check boxes, then saves and applies the user's
' choice. On load, a drive is pre-checked when its root name appears in the saved "磁盘" entry of
' the settings file. On confirm, the checked drives produce both the saved record and a bit mask
' passed to 隐藏磁盘. With nothing checked, the entry is cleared and 显示磁盘 is called instead. 磁盘控制窗口
' then reloads its settings.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class 添加磁盘窗口

    ''' <summary>
    ''' Disposing on close means this instance cannot be shown again.
    ''' </summary>
    Private Sub 添加磁盘窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 添加磁盘窗口_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        磁盘列表.Items.Clear()
        Dim lvg1 As New ListViewGroup

        lvg1.Header = "可用卷"
        lvg1.Name = "一组"

        Dim lvg2 As New ListViewGroup
        lvg2.Header = "不能用卷"
        lvg2.Name = "二组"

        Dim lvg3 As New ListViewGroup
        lvg3.Header = "只读设备"
        lvg3.Name = "三组"

        ' 将组添加到 listView 中: 
        磁盘列表.Groups.Add(lvg1)
        磁盘列表.LargeImageList = file_ilst
        ' The check is a substring test, so a record such as "D:\8|F:\32|" pre-checks D:\ and F:\.
        Dim 已选磁盘 As String = VelraTix.程序.读INI("设置", "磁盘", "", 配置文件路径)
        For Each drv As String In Directory.GetLogicalDrives()
            Dim driveInfo As New DriveInfo(drv)
            If driveInfo.IsReady AndAlso driveInfo.DriveType = DriveType.Fixed Then

                Dim lvi As New ListViewItem

                lvi.ImageIndex = 0
                lvi.Text = driveInfo.Name
                lvi.Group = lvg1
                ' C:\ is never listed, so it can never be checked or enter the mask.
                If lvi.Text <> ("C:\") Then
                    If 已选磁盘.Contains(lvi.Text) Then
                        lvi.Checked = True
                    End If
                    Me.磁盘列表.Items.Add(lvi)
                End If
            End If
        Next
        ' The custom cursor is used only when open.cur sits beside the executable.
        If File.Exists(Application.StartupPath & "\open.cur") Then
            Dim 光标句柄 As IntPtr = LoadCursorFromFile(Application.StartupPath & "\open.cur")
            Me.Cursor = New Cursor(光标句柄)
        End If
    End Sub
    Private Sub 确定按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定按钮.Click
        Dim text As String = ""
        Dim 磁盘记录 As String = ""
        Dim 磁盘位 As Integer
        Dim 隐藏掩码 As Integer = 0
        For i As Integer = 0 To Me.磁盘列表.CheckedItems.Count - 1
            text = Me.磁盘列表.CheckedItems(i).Text
            ' Each checked disk adds 2^(letter - A), the bit 隐藏磁盘 uses for that drive letter;
            ' checked D:\ and F:\ give 8 + 32 = 40.
            磁盘位 = 计算次方(Asc(text) - Asc("A"))
            磁盘记录 = 磁盘记录 & text & 磁盘位 & "|"
            隐藏掩码 += 磁盘位
        Next
        ' text keeps the last checked item's name, so it is non-empty exactly when at least one
        ' drive was checked.
        If text <> "" Then
            VelraTix.程序.写INI("设置", "磁盘", 磁盘记录, 配置文件路径)
            VelraTix.限制.隐藏磁盘(隐藏掩码)
        Else
            VelraTix.程序.写INI("设置", "磁盘", "", 配置文件路径)
            VelraTix.限制.显示磁盘()
        End If
        磁盘控制窗口.加载设置()
        程序辅助类.监控明细()
        Me.Close()
    End Sub
    ''' <summary>
    ''' 2 ^ N is computed as a Double and converted to Long; N = 3 gives 8.
    ''' </summary>
    Function 计算次方(ByVal N As Long) As Long
        Dim a As Long
        a = 2 ^ N
        Return a
    End Function

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 确定按钮.MouseEnter, 取消按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 确定按钮.MouseDown, 取消按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub

End Class
