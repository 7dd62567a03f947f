Partial Public Class 可调时钟
    ''' <summary>
    ''' 按住选中的指针拖动：按鼠标所指的角度改时、分或秒，重画并引发 时间调整。
    ''' </summary>
    Private Sub 可调时钟_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If _SelLayer = 0 OrElse e.Button <> MouseButtons.Left Then Return
        '一圈 60 格，时针每 5 格一小时，上下午不变
        Dim 格 As Integer = CInt(Math.Floor(GetAng(e.Location) / 6)) Mod 60
        Select Case _SelLayer
            Case 1
                Dt = Dt.AddHours((Dt.Hour \ 12) * 12 + 格 \ 5 - Dt.Hour)
            Case 2
                Dt = Dt.AddMinutes(格 - Dt.Minute)
            Case 3
                Dt = Dt.AddSeconds(格 - Dt.Second)
        End Select
        MakeBg()
        RaiseEvent 时间调整(Dt)
    End Sub
End Class
