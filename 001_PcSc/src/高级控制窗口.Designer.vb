<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 高级控制窗口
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
        Me.复选框11 = New System.Windows.Forms.CheckBox()
        Me.复选框10 = New System.Windows.Forms.CheckBox()
        Me.复选框9 = New System.Windows.Forms.CheckBox()
        Me.复选框8 = New System.Windows.Forms.CheckBox()
        Me.复选框7 = New System.Windows.Forms.CheckBox()
        Me.复选框6 = New System.Windows.Forms.CheckBox()
        Me.复选框5 = New System.Windows.Forms.CheckBox()
        Me.复选框4 = New System.Windows.Forms.CheckBox()
        Me.复选框3 = New System.Windows.Forms.CheckBox()
        Me.复选框2 = New System.Windows.Forms.CheckBox()
        Me.复选框1 = New System.Windows.Forms.CheckBox()
        Me.框架1.SuspendLayout()
        Me.SuspendLayout()
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(235, 53)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(70, 30)
        Me.取消按钮.TabIndex = 10
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(235, 12)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(70, 30)
        Me.确定按钮.TabIndex = 10
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.复选框11)
        Me.框架1.Controls.Add(Me.复选框10)
        Me.框架1.Controls.Add(Me.复选框9)
        Me.框架1.Controls.Add(Me.复选框8)
        Me.框架1.Controls.Add(Me.复选框7)
        Me.框架1.Controls.Add(Me.复选框6)
        Me.框架1.Controls.Add(Me.复选框5)
        Me.框架1.Controls.Add(Me.复选框4)
        Me.框架1.Controls.Add(Me.复选框3)
        Me.框架1.Controls.Add(Me.复选框2)
        Me.框架1.Controls.Add(Me.复选框1)
        Me.框架1.Location = New System.Drawing.Point(12, 4)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(211, 322)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '复选框11
        '
        Me.复选框11.AutoSize = True
        Me.复选框11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框11.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框11.Location = New System.Drawing.Point(15, 292)
        Me.复选框11.Name = "复选框11"
        Me.复选框11.Size = New System.Drawing.Size(147, 21)
        Me.复选框11.TabIndex = 10
        Me.复选框11.Text = "禁止直接访问存储卡"
        Me.复选框11.UseVisualStyleBackColor = True
        '
        '复选框10
        '
        Me.复选框10.AutoSize = True
        Me.复选框10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框10.Location = New System.Drawing.Point(15, 264)
        Me.复选框10.Name = "复选框10"
        Me.复选框10.Size = New System.Drawing.Size(123, 21)
        Me.复选框10.TabIndex = 9
        Me.复选框10.Text = "禁用任务管理器"
        Me.复选框10.UseVisualStyleBackColor = True
        '
        '复选框9
        '
        Me.复选框9.AutoSize = True
        Me.复选框9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框9.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框9.Location = New System.Drawing.Point(15, 236)
        Me.复选框9.Name = "复选框9"
        Me.复选框9.Size = New System.Drawing.Size(159, 21)
        Me.复选框9.TabIndex = 8
        Me.复选框9.Text = "以最小权限运行程序"
        Me.复选框9.UseVisualStyleBackColor = True
        '
        '复选框8
        '
        Me.复选框8.AutoSize = True
        Me.复选框8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框8.Location = New System.Drawing.Point(15, 208)
        Me.复选框8.Name = "复选框8"
        Me.复选框8.Size = New System.Drawing.Size(147, 21)
        Me.复选框8.TabIndex = 7
        Me.复选框8.Text = "禁止输入重复密码"
        Me.复选框8.UseVisualStyleBackColor = True
        '
        '复选框7
        '
        Me.复选框7.AutoSize = True
        Me.复选框7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框7.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框7.Location = New System.Drawing.Point(15, 180)
        Me.复选框7.Name = "复选框7"
        Me.复选框7.Size = New System.Drawing.Size(135, 21)
        Me.复选框7.TabIndex = 6
        Me.复选框7.Text = "禁止用户登出"
        Me.复选框7.UseVisualStyleBackColor = True
        '
        '复选框6
        '
        Me.复选框6.AutoSize = True
        Me.复选框6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框6.Location = New System.Drawing.Point(15, 152)
        Me.复选框6.Name = "复选框6"
        Me.复选框6.Size = New System.Drawing.Size(123, 21)
        Me.复选框6.TabIndex = 5
        Me.复选框6.Text = "禁用运行命令"
        Me.复选框6.UseVisualStyleBackColor = True
        '
        '复选框5
        '
        Me.复选框5.AutoSize = True
        Me.复选框5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框5.Location = New System.Drawing.Point(15, 124)
        Me.复选框5.Name = "复选框5"
        Me.复选框5.Size = New System.Drawing.Size(171, 21)
        Me.复选框5.TabIndex = 4
        Me.复选框5.Text = "选择自动锁定使用时间"
        Me.复选框5.UseVisualStyleBackColor = True
        '
        '复选框4
        '
        Me.复选框4.AutoSize = True
        Me.复选框4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框4.Location = New System.Drawing.Point(15, 96)
        Me.复选框4.Name = "复选框4"
        Me.复选框4.Size = New System.Drawing.Size(123, 21)
        Me.复选框4.TabIndex = 3
        Me.复选框4.Text = "解除文件锁定"
        Me.复选框4.UseVisualStyleBackColor = True
        '
        '复选框3
        '
        Me.复选框3.AutoSize = True
        Me.复选框3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框3.Location = New System.Drawing.Point(15, 68)
        Me.复选框3.Name = "复选框3"
        Me.复选框3.Size = New System.Drawing.Size(147, 21)
        Me.复选框3.TabIndex = 2
        Me.复选框3.Text = "释放锁屏更改密码"
        Me.复选框3.UseVisualStyleBackColor = True
        '
        '复选框2
        '
        Me.复选框2.AutoSize = True
        Me.复选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框2.Location = New System.Drawing.Point(15, 41)
        Me.复选框2.Name = "复选框2"
        Me.复选框2.Size = New System.Drawing.Size(123, 21)
        Me.复选框2.TabIndex = 1
        Me.复选框2.Text = "显示输入面板"
        Me.复选框2.UseVisualStyleBackColor = True
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(15, 13)
        Me.复选框1.Name = "复选框1"
        Me.复选框1.Size = New System.Drawing.Size(123, 21)
        Me.复选框1.TabIndex = 0
        Me.复选框1.Text = "关闭屏保程序"
        Me.复选框1.UseVisualStyleBackColor = True
        '
        '高级控制窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(319, 336)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "高级控制窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "高级控制"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents 复选框11 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框10 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框9 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框8 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框7 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框6 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框5 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框4 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框3 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框2 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox

End Class
