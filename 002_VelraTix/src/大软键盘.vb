''' <summary>
''' 大型软键盘：按键把字符写进句柄为 kjjb 的文本框，最多写到 zfcd 个字符。
''' </summary>
Public Class 大软键盘
    Inherits Form

    Public kjjb As IntPtr
    Public zfcd As Integer
    Private 大写 As Boolean
    Private ReadOnly 按键行() As String = {"1234567890", "qwertyuiop", "asdfghjkl", "zxcvbnm"}

    Public Sub New()
        Me.Text = "软键盘"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.ClientSize = New Size(1170, 389)
        For 行 As Integer = 0 To 按键行.Length - 1
            For 列 As Integer = 0 To 按键行(行).Length - 1
                添加按键(按键行(行)(列), My.Resources.Resource1.key_1, 10 + 行 * 30 + 列 * 100, 10 + 行 * 95, 90)
            Next
        Next
        添加按键("大小写", My.Resources.Resource1.key_2, 860, 295, 145)
        添加按键("退格", My.Resources.Resource1.key_2, 1015, 295, 145)
        添加按键("关闭", My.Resources.Resource1.key_3, 1015, 200, 145)
    End Sub

    Private Sub 添加按键(ByVal 文字 As String, ByVal 图片 As Image, ByVal 左 As Integer, ByVal 顶 As Integer, ByVal 宽 As Integer)
        Dim 按键 As New Button
        按键.Text = 文字
        按键.BackgroundImage = 图片
        按键.BackgroundImageLayout = ImageLayout.Stretch
        按键.Font = New Font("宋体", 16.0!)
        按键.SetBounds(左, 顶, 宽, 85)
        AddHandler 按键.Click, AddressOf 按键_Click
        Me.Controls.Add(按键)
    End Sub

    Private Sub 按键_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim 目标 As TextBox = TryCast(Control.FromHandle(kjjb), TextBox)
        Dim 文字 As String = CType(sender, Button).Text
        Select Case 文字
            Case "关闭"
                Me.Close()
            Case "大小写"
                大写 = Not 大写
                For Each 按键 As Control In Me.Controls
                    If 按键.Text.Length = 1 Then 按键.Text = If(大写, 按键.Text.ToUpper(), 按键.Text.ToLower())
                Next
            Case "退格"
                If 目标 IsNot Nothing AndAlso 目标.Text.Length > 0 Then 目标.Text = 目标.Text.Substring(0, 目标.Text.Length - 1)
            Case Else
                If 目标 IsNot Nothing AndAlso 目标.Text.Length < zfcd Then 目标.Text &= 文字
        End Select
    End Sub
End Class
