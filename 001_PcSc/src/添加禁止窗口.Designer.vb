<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加禁止窗口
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
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.框架1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.标签1 = New System.Windows.Forms.Label()
        Me.框架1.SuspendLayout()
        Me.SuspendLayout()
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font(全局设定类.应用程序字体源, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(348, 45)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(75, 28)
        Me.取消按钮.TabIndex = 11
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font(全局设定类.应用程序字体源, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(348, 11)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(75, 28)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.TextBox1)
        Me.框架1.Controls.Add(Me.标签1)
        Me.框架1.Location = New System.Drawing.Point(9, 2)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(328, 76)
        Me.框架1.TabIndex = 12
        Me.框架1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font(全局设定类.应用程序字体源, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(7, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(314, 23)
        Me.TextBox1.TabIndex = 13
        '
        '标签1
        '
        Me.标签1.AutoSize = True
        Me.标签1.Font = New System.Drawing.Font(全局设定类.应用程序字体源, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签1.Location = New System.Drawing.Point(6, 19)
        Me.标签1.Name = "标签1"
        Me.标签1.Size = New System.Drawing.Size(272, 17)
        Me.标签1.TabIndex = 4
        Me.标签1.Text = "请输入需要监视切换时不允许弹出的窗体标题文本"
        '
        '添加禁止窗口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(435, 86)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加禁止窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加禁止窗口"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 标签1 As System.Windows.Forms.Label
End Class
