' Loads a colour-scheme switch and a chosen scheme group from the INI settings file into 复选框4 and
' 单选框5–8, and writes them back when 确定按钮 is clicked. 复选框4 enables or disables Panel1 both at load
' and whenever it changes. After saving, 程序辅助类.监控明细 runs before the window closes.
Imports VelraTix.程序
Imports System.IO

Public Class 记录设置窗口

    Private Sub 记录设置窗口_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '关闭窗口后,释放资源
        Me.Dispose()
    End Sub

    Private Sub 记录设置窗口_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        界面加载设置()

        ' The cursor file is optional, and one loaded handle is shared by the form and 框架3.
        If File.Exists(Application.StartupPath & "\鼠标.cur") Then
            Dim h As IntPtr = LoadCursorFromFile(Application.StartupPath & "\鼠标.cur")
            Me.Cursor = New System.Windows.Forms.Cursor(h)
            框架3.Cursor = New System.Windows.Forms.Cursor(h)
        End If
    End Sub


    Private Sub 确定按钮_Click(sender As Object, e As EventArgs) Handles 确定按钮.Click

        写INI("界面设置", "指定界面色彩", 复选框4.Checked, 配置文件路径)

        ' The group is saved only when the switch is on, so turning it off keeps the previously
        ' stored group in the file.
        If 复选框4.Checked Then
            ' When 单选框5 to 单选框7 are all unchecked, 单选框8's text is stored as the fallback.
            If 单选框5.Checked Then
                写INI("界面设置", "分组", 单选框5.Text, 配置文件路径)
            ElseIf 单选框6.Checked Then
                写INI("界面设置", "分组", 单选框6.Text, 配置文件路径)
            ElseIf 单选框7.Checked Then
                写INI("界面设置", "分组", 单选框7.Text, 配置文件路径)
            Else
                写INI("界面设置", "分组", 单选框8.Text, 配置文件路径)
            End If
        End If

        程序辅助类.监控明细()

        Close()
    End Sub


    Private Sub 复选框4_CheckedChanged(sender As Object, e As EventArgs) Handles 复选框4.CheckedChanged
        If 复选框4.Checked Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If
    End Sub


    '界面加载设置
    Private Sub 界面加载设置()

        复选框4.Checked = 读INI("界面设置", "指定界面色彩", "False", 配置文件路径)

        If 复选框4.Checked Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If

        Dim sk As String = 读INI("界面设置", "分组", "", 配置文件路径)
        ' An empty or unrecognised value matches no case and leaves the radio buttons as they
        ' were.
        Select Case sk
            Case "浅草淡葱花绿"
                单选框5.Checked = True
            Case "郁郁葱葱橙"
                单选框6.Checked = True
            Case "乌金静静流茶黄"
                单选框7.Checked = True
            Case "秋阳大道绿"
                单选框8.Checked = True
        End Select

    End Sub


    Private Sub 控件获得焦点(sender As Object, e As EventArgs) Handles 取消按钮.MouseEnter, 确定按钮.MouseEnter
        程序辅助类.播放焦点声音()
    End Sub


    Private Sub 控件鼠标单击(sender As Object, e As MouseEventArgs) Handles 取消按钮.MouseDown, 确定按钮.MouseDown
        程序辅助类.播放按下声音()
    End Sub

End Class
