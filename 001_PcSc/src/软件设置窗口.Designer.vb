<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 软件设置窗口
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.标签1 = New System.Windows.Forms.Label()
        Me.运行命令文本框 = New System.Windows.Forms.TextBox()
        Me.修改按钮 = New System.Windows.Forms.Button()
        Me.标签2 = New System.Windows.Forms.Label()
        Me.热键框A = New System.Windows.Forms.TextBox()
        Me.热键框B = New System.Windows.Forms.TextBox()
        Me.提示标签 = New System.Windows.Forms.Label()
        Me.正式版标签 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '标签1
        '
        Me.标签1.AutoSize = True
        Me.标签1.Location = New System.Drawing.Point(12, 17)
        Me.标签1.Name = "标签1"
        Me.标签1.TabIndex = 0
        Me.标签1.Text = "运行命令："
        '
        '运行命令文本框
        '
        Me.运行命令文本框.Location = New System.Drawing.Point(90, 14)
        Me.运行命令文本框.Name = "运行命令文本框"
        Me.运行命令文本框.ReadOnly = True
        Me.运行命令文本框.Size = New System.Drawing.Size(150, 21)
        Me.运行命令文本框.TabIndex = 1
        '
        '修改按钮
        '
        Me.修改按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.修改按钮.Location = New System.Drawing.Point(250, 12)
        Me.修改按钮.Name = "修改按钮"
        Me.修改按钮.Size = New System.Drawing.Size(75, 23)
        Me.修改按钮.TabIndex = 2
        Me.修改按钮.Text = "修改"
        Me.修改按钮.UseVisualStyleBackColor = True
        '
        '标签2
        '
        Me.标签2.AutoSize = True
        Me.标签2.Location = New System.Drawing.Point(12, 52)
        Me.标签2.Name = "标签2"
        Me.标签2.TabIndex = 3
        Me.标签2.Text = "热键："
        '
        '热键框A
        '
        Me.热键框A.Location = New System.Drawing.Point(90, 49)
        Me.热键框A.Name = "热键框A"
        Me.热键框A.Size = New System.Drawing.Size(70, 21)
        Me.热键框A.TabIndex = 4
        '
        '热键框B
        '
        Me.热键框B.Location = New System.Drawing.Point(170, 49)
        Me.热键框B.Name = "热键框B"
        Me.热键框B.Size = New System.Drawing.Size(70, 21)
        Me.热键框B.TabIndex = 5
        '
        '提示标签
        '
        Me.提示标签.AutoSize = True
        Me.提示标签.ForeColor = System.Drawing.Color.Red
        Me.提示标签.Location = New System.Drawing.Point(12, 84)
        Me.提示标签.Name = "提示标签"
        Me.提示标签.TabIndex = 6
        Me.提示标签.Text = "试用版不能设置热键"
        '
        '正式版标签
        '
        Me.正式版标签.AutoSize = True
        Me.正式版标签.ForeColor = System.Drawing.Color.Blue
        Me.正式版标签.Location = New System.Drawing.Point(170, 84)
        Me.正式版标签.Name = "正式版标签"
        Me.正式版标签.TabIndex = 7
        Me.正式版标签.Text = "注册正式版后可用"
        '
        '软件设置窗口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 112)
        Me.Controls.Add(Me.标签1)
        Me.Controls.Add(Me.运行命令文本框)
        Me.Controls.Add(Me.修改按钮)
        Me.Controls.Add(Me.标签2)
        Me.Controls.Add(Me.热键框A)
        Me.Controls.Add(Me.热键框B)
        Me.Controls.Add(Me.提示标签)
        Me.Controls.Add(Me.正式版标签)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "软件设置窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "软件设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 标签1 As System.Windows.Forms.Label
    Friend WithEvents 运行命令文本框 As System.Windows.Forms.TextBox
    Friend WithEvents 修改按钮 As System.Windows.Forms.Button
    Friend WithEvents 标签2 As System.Windows.Forms.Label
    Friend WithEvents 热键框A As System.Windows.Forms.TextBox
    Friend WithEvents 热键框B As System.Windows.Forms.TextBox
    Friend WithEvents 提示标签 As System.Windows.Forms.Label
    Friend WithEvents 正式版标签 As System.Windows.Forms.Label
End Class
