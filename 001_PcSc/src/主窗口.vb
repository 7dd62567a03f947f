Public Class 主窗口

    Private Sub 主窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl12.Text = "版本号：" & My.Application.Info.Version.ToString
        If sfzc Then
            Me.Text = ""
            btn14.Visible = False
            lbl11.Text = "您的软件已经完成注册 ~"
        End If
        ' The caption shows the current state: "启动服务" while 服务状态 is 正常, otherwise "暂停服务".
        If VelraTix.程序.读INI("设置", "服务状态", "", 配置文件路径) = "正常" Then
            btn12.Text = "启动服务"
        Else
            btn12.Text = "暂停服务"
        End If
        程序辅助类.监控明细()
        刷新时钟.Start()
    End Sub

    Private Sub 主窗口_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '关闭主窗口即结束程序
        启动窗口.Close()
    End Sub

    Private Sub 刷新时钟_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 刷新时钟.Tick
        程序辅助类.监控明细()
    End Sub

    Private Sub btn12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn12.Click
        程序辅助类.启动或暂停服务()
    End Sub

    ''' <summary>
    ''' Tag picks the dialog: 0 password, 1 timer, 2 advanced, 3 disks, 4 program monitor, 5 monitor
    ''' settings, 6 file watch, 7 idle monitor, 8 interface, 9 software settings, 10 registration.
    ''' </summary>
    Private Sub 按钮_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btn10.Click, btn14.Click
        程序辅助类.移动窗口位置()
        Select Case sender.Tag
            Case 0
                密码设置窗口.ShowDialog()
            Case 1
                定时设置窗口B.ShowDialog()
            Case 2
                高级控制窗口.ShowDialog()
            Case 3
                磁盘控制窗口.ShowDialog()
            Case 4
                程序监控窗口.ShowDialog()
            Case 5
                监控设置窗口.ShowDialog()
            Case 6
                文件监视窗口.ShowDialog()
            Case 7
                空闲监控窗口.ShowDialog()
            Case 8
                记录设置窗口.ShowDialog()
            Case 9
                软件设置窗口.ShowDialog()
            Case 10
                软件注册窗口.ShowDialog()
        End Select
    End Sub

    Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.MouseEnter, btn2.MouseEnter, btn3.MouseEnter, btn4.MouseEnter, btn5.MouseEnter, btn6.MouseEnter, btn7.MouseEnter, btn8.MouseEnter, btn9.MouseEnter, btn10.MouseEnter, btn12.MouseEnter, btn14.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub

    Private Sub 控件鼠标单击(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn1.MouseDown, btn2.MouseDown, btn3.MouseDown, btn4.MouseDown, btn5.MouseDown, btn6.MouseDown, btn7.MouseDown, btn8.MouseDown, btn9.MouseDown, btn10.MouseDown, btn12.MouseDown, btn14.MouseDown
        程序辅助类.播放按下声音()
    End Sub
End Class
