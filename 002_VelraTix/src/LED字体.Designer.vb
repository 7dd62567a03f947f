<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LED字体
    Inherits System.Windows.Forms.UserControl

    ''' <summary> 
    ''' 必需的设计器变量。
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary> 
    ''' 清理所有正在使用的资源。
    ''' </summary>
    ''' <param name="disposing">如果应释放托管资源，为 true；否则为 false。</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'LED字体
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Name = "LED字体"
        Me.ResumeLayout(False)

    End Sub

End Class
