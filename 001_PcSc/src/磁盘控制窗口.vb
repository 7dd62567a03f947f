''' <summary>
''' Form for drive and USB storage restrictions. On load, it shows two registry values in its two
''' check boxes and fills the drive list from an INI entry. The check boxes call the USB
''' enable/disable and read-only routines of VelraTix.限制. The cancel button blanks the INI entry,
''' reloads the list and calls 显示磁盘. The add and lock buttons open other dialogs modally.
''' </summary>
Public Class 磁盘控制窗口
    Dim 磁盘次方 As Integer

    Private Sub 磁盘控制窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub 磁盘控制窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim 是USB As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "UsbStorShowIcon", Nothing)
        ' Only the value 4 ticks the box. An absent value (Nothing) does not equal 4, so the box
        ' stays unchecked.
        If 是USB = 4 Then
            复选框1.Checked = True
        End If

        Dim 是只读 As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\StorageDevicePolicies", "WriteProtect", Nothing)
        If 是只读 = 1 Then
            复选框2.Checked = True
        End If
        加载设置()

        ' The custom cursor is applied only when the file exists. Otherwise the default cursor is
        ' kept.
        If IO.File.Exists(Application.StartupPath & "\Data\cur.cur") Then
            Dim 光标句柄 As IntPtr
            光标句柄 = LoadCursorFromFile(Application.StartupPath & "\Data\cur.cur")
            Me.Cursor = New Cursor(光标句柄)
        End If
    End Sub

    '这句代码用于加载ini文件
    Public Sub 加载设置()
        Dim a As String
        磁盘列表.Items.Clear()
        a = VelraTix.程序.读INI(指令各位编码节, 禁用盘符列表, "", 配置文件路径)

        Dim str As String, strs() As String, int() As Integer
        Dim i As Integer
        Dim 列表项 As ListViewItem
        str = a
        ' The stored list is "|"-separated with a trailing "|". For example, "D: 8|E: 16|" splits
        ' into 3 pieces, so this is 2 and the loop reads only the 2 real entries.
        Dim 分割序号 As Integer = str.Split("|").Length - 1
        ' Slots 0 to 26 allow at most 27 entries.
        ReDim int(26)
        ReDim strs(26)
        For i = 0 To 分割序号 - 1
            strs(i) = Strings.Left(Split(a, "|")(i), 2)
            ' Each entry's first two characters become the drive column, and from the fourth
            ' character on it is a number. "E: 16" gives "E:" and 16.
            int(i) = Mid(Split(a, "|")(i), 4, Split(a, "|")(i).Length)
            磁盘次方 = 磁盘次方 + int(i)
            列表项 = New ListViewItem
            列表项.Text = i + 1
            列表项.SubItems.Add(strs(i))
            列表项.SubItems.Add("Storage Device")
            Me.磁盘列表.Items.Add(列表项)
        Next i

        ' An empty entry means nothing is stored yet, so the button reads "添加"; otherwise it reads
        ' "修改".
        If a = "" Then
            添加按钮.Text = "添加"
        Else
            添加按钮.Text = "修改"

        End If

    End Sub

    Private Sub 添加按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加按钮.Click
        程序辅助类.移动窗口位置()
        添加磁盘窗口.ShowDialog()

    End Sub

    Private Sub 取消按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消按钮.Click

        ' Blanking the entry before reloading empties the list and resets the button to "添加".
        VelraTix.程序.写INI(指令各位编码节, 禁用盘符列表, "", 配置文件路径)
        加载设置()
        VelraTix.限制.显示磁盘()

    End Sub

    Private Sub 加锁按钮_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 加锁按钮.Click
        程序辅助类.移动窗口位置()
        文件加锁窗口.ShowDialog()

    End Sub

    Private Sub 复选框1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 复选框1.Click
        If 复选框1.Checked = True Then
            VelraTix.限制.禁用USB接口()

        Else
            VelraTix.限制.启用USB接口()
        End If
        程序辅助类.弹出是否消息("设置成功，重启后生效")

    End Sub

    Private Sub 复选框2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 复选框2.Click
        If 复选框2.Checked = True Then
            VelraTix.限制.设置USB只读()
        Else
            VelraTix.限制.解除USB只读()
        End If

        程序辅助类.弹出是否消息("设置成功，重启后生效")

    End Sub

    Private Sub 磁盘列表_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles 磁盘列表.ItemCheck
        ' A message appears only when the state really changes, not when it is set to its current
        ' value.
        If (e.NewValue = CheckState.Checked) And (e.CurrentValue <> CheckState.Checked) Then
            MsgBox("已勾选:" & 磁盘列表.Items(e.Index).Text)
        ElseIf (e.NewValue = CheckState.Unchecked) And (e.CurrentValue <> CheckState.Unchecked) Then
            MsgBox("已取消勾选:" & 磁盘列表.Items(e.Index).Text)
        End If
    End Sub

#Region "顶部控件"

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As EventArgs) _
        Handles 添加按钮.MouseEnter, _
        取消按钮.MouseEnter, _
        加锁按钮.MouseEnter


        程序辅助类.播放焦点声音()


    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As MouseEventArgs) _
        Handles 添加按钮.MouseDown, _
        取消按钮.MouseDown, _
        加锁按钮.MouseDown
        程序辅助类.播放按下声音()

    End Sub

#End Region

End Class
