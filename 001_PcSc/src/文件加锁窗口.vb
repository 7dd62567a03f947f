' A form that takes one file or folder path, from a browse dialog or by dragging onto the form or
' text box, and shows it in TextBox1. Choosing a path enables the lock button, the unlock button
' and the check box. Locking passes the path to 设置文件访问权限 with "1". Unlocking passes it with "0",
' and when the box is ticked and the path lacks the marker text, TransFiles also walks everything
' beneath it. Buttons play sounds on hover and press, and the form disposes itself once closed.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports VelraTix.文件
Public Class 文件加锁窗口

    ''' <summary>
    ''' 窗体关闭.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 文件加锁窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyClass.FormClosed
        ' After Dispose this instance cannot be shown again, so callers must create a new form
        ' each time.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 窗体加载.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 文件加锁窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Load

        ' 改变窗体鼠标指针
        If IO.File.Exists(Application.StartupPath + "\mouse\普通选择.ani") Then
            Dim c_Handle As IntPtr
            ' The native handle from LoadCursorFromFile becomes the form cursor only when the .ani
            ' file exists; otherwise the default cursor stays.
            c_Handle = LoadCursorFromFile(Application.StartupPath + "\mouse\普通选择.ani")
            Me.Cursor = New Cursor(c_Handle)
        End If

    End Sub
    ''' <summary>
    ''' 加锁按钮.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 加锁按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 加锁按钮.Click
        ' An empty path is ignored without any message.
        If TextBox1.Text <> "" Then

            ' "1" sets the locked state; every unlock path below passes "0".
            VelraTix.文件.设置文件访问权限(TextBox1.Text, "1")

            程序辅助类.弹出消息("文件已加锁(加锁后将不能再编辑),要想解锁需要打开本程序.")
        End If
    End Sub

    ''' <summary>
    ''' 解锁按钮.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 解锁按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 解锁按钮.Click
        If TextBox1.Text <> "" Then
            If 复选框1.Checked Then
                ' A path containing the marker text is unlocked on its own even with the box
                ' ticked; any other path also has its whole tree unlocked.
                If TextBox1.Text.Contains("（加密文件解密)") Then
                    '加密文件解密
                    VelraTix.文件.设置文件访问权限(TextBox1.Text, "0")
                Else '批量解密
                    VelraTix.文件.设置文件访问权限(TextBox1.Text, "0")
                    ' For a plain file path, GetDirectories throws inside TransFiles and the
                    ' exception is swallowed, so only the file itself changes.
                    TransFiles(TextBox1.Text)
                End If
            Else '只解密主文件夹下的文件
                VelraTix.文件.设置文件访问权限(TextBox1.Text, "0")
            End If
            程序辅助类.弹出消息("文件已解锁,可以对文件执行任何操作.")
        End If
    End Sub

    ''' <summary>
    ''' Recursion is depth-first. Each subfolder's contents are handled before the subfolder itself,
    ''' then the folder's own files. For C:\a holding b\c.txt and d.txt, after the caller sets C:\a
    ''' the order is c.txt, b, d.txt. Each level has its own Try, so a failure skips the rest of
    ''' that folder but the parent continues.
    ''' </summary>
    Private Sub TransFiles(ByVal strDirect As String)

        If strDirect IsNot Nothing Then
            Try
                Dim tmp As System.IO.DirectoryInfo ' 枚举文件夹
                Dim objFileDir As New System.IO.DirectoryInfo(strDirect)
                For Each tmp In objFileDir.GetDirectories
                    TransFiles(tmp.FullName)
                    VelraTix.文件.设置文件访问权限(tmp.FullName, "0")
                Next
                Dim tmpFile As System.IO.FileInfo ' 枚举文件
                For Each tmpFile In objFileDir.GetFiles
                    VelraTix.文件.设置文件访问权限(tmpFile.FullName, "0")
                Next
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' 浏览文件.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 浏览按钮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 浏览按钮.Click
        程序辅助类.移动窗口位置()
        '不唤出提示信息
        Dim msg As String = 浏览文件或文件夹(CInt(Me.Handle()), "")
        ' The sentinel text "弹出消息" means access was refused; an empty result leaves the text box
        ' and buttons unchanged.
        If (msg = "弹出消息") Then

            TextBox1.Text = ""
            程序辅助类.弹出消息("抱歉！您没有对该文件的访问权限.")
        ElseIf msg <> "" Then

            TextBox1.Text = msg
            解锁按钮.Enabled = True
            加锁按钮.Enabled = True
            复选框1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' 关闭窗体.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 关闭按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 关闭按钮.Click
        ' Close raises FormClosed, whose handler disposes the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 帮助按钮.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 帮助按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 帮助按钮.Click
        ' 显示文件加锁的帮助
        程序辅助类.弹出消息("常见问题" & vbCrLf & "1.为什么不能进行加锁和解锁？" & vbCrLf & "您没有文件的访问权限，请以管理员身份在打开本程序！")
    End Sub

    ''' <summary>
    ''' 获得焦点.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 浏览按钮.MouseEnter, 解锁按钮.MouseEnter, 加锁按钮.MouseEnter, 帮助按钮.MouseEnter, 关闭按钮.MouseEnter
        ' 播放音效.
        程序辅助类.播放焦点声音()
    End Sub

    ''' <summary>
    ''' 单击事件.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 浏览按钮.MouseDown, 解锁按钮.MouseDown, 加锁按钮.MouseDown, 帮助按钮.MouseDown, 关闭按钮.MouseDown
        ' 播放音效.
        程序辅助类.播放按下声音()
    End Sub

    ''' <summary>
    ''' 控件完成拖放.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 控件完成拖放(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyClass.DragDrop, TextBox1.DragDrop

        ' 画面中被拖入文件的路径名.
        Dim arr As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

        ' When several items are dropped, each one overwrites TextBox1, so only the last path is
        ' kept.
        For Each path As String In arr
            TextBox1.Text = path
            解锁按钮.Enabled = True
            加锁按钮.Enabled = True
            复选框1.Enabled = True
        Next

    End Sub

    ''' <summary>
    ''' 控件拖入对象.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 控件拖入对象(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyClass.DragEnter, TextBox1.DragEnter
        ' 判断鼠标状态,格式为.Move,鼠标变为可放置或拖动图标.
        If e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
            ' Without this effect the drop is refused. Data that is not a file drop leaves the
            ' effect unset, so DragDrop never fires for it.
            e.Effect = DragDropEffects.All
        End If
    End Sub

End Class
