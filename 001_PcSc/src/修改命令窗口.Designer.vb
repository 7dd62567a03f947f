<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 修改命令窗口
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
        Me.确定按钮 = New System.Windows.Forms.Button
        Me.取消按钮 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.新命令文本框 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(12, 60)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(61, 23)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(122, 60)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(61, 23)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "新命令（仅限于字母）："
        '
        '新命令文本框
        '
        Me.新命令文本框.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.新命令文本框.Location = New System.Drawing.Point(12, 33)
        Me.新命令文本框.MaxLength = 20
        Me.新命令文本框.Name = "新命令文本框"
        Me.新命令文本框.Size = New System.Drawing.Size(173, 23)
        Me.新命令文本框.TabIndex = 10
        '
        '修改命令窗口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(197, 93)
        Me.Controls.Add(Me.新命令文本框)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "修改命令窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改快捷命令"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 新命令文本框 As System.Windows.Forms.TextBox
End Class
