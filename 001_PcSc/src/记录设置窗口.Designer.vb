<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 记录设置窗口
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
        Me.框架3 = New System.Windows.Forms.GroupBox()
        Me.分割线 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.单选框8 = New System.Windows.Forms.RadioButton()
        Me.单选框7 = New System.Windows.Forms.RadioButton()
        Me.单选框6 = New System.Windows.Forms.RadioButton()
        Me.单选框5 = New System.Windows.Forms.RadioButton()
        Me.复选框4 = New System.Windows.Forms.CheckBox()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.框架3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '框架3
        '
        Me.框架3.Controls.Add(Me.分割线)
        Me.框架3.Controls.Add(Me.Panel1)
        Me.框架3.Controls.Add(Me.复选框4)
        Me.框架3.Location = New System.Drawing.Point(7, 2)
        Me.框架3.Name = "框架3"
        Me.框架3.Size = New System.Drawing.Size(185, 159)
        Me.框架3.TabIndex = 13
        Me.框架3.TabStop = False
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(2, 41)
        Me.分割线.Name = "分割线"
        Me.分割线.Size = New System.Drawing.Size(180, 1)
        Me.分割线.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.单选框8)
        Me.Panel1.Controls.Add(Me.单选框7)
        Me.Panel1.Controls.Add(Me.单选框6)
        Me.Panel1.Controls.Add(Me.单选框5)
        Me.Panel1.Location = New System.Drawing.Point(6, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(173, 111)
        Me.Panel1.TabIndex = 7
        '
        '单选框8
        '
        Me.单选框8.AutoSize = True
        Me.单选框8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框8.Location = New System.Drawing.Point(14, 85)
        Me.单选框8.Name = "单选框8"
        Me.单选框8.Size = New System.Drawing.Size(98, 21)
        Me.单选框8.TabIndex = 8
        Me.单选框8.Text = "秋阳大道绿"
        Me.单选框8.UseVisualStyleBackColor = True
        '
        '单选框7
        '
        Me.单选框7.AutoSize = True
        Me.单选框7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框7.Location = New System.Drawing.Point(14, 58)
        Me.单选框7.Name = "单选框7"
        Me.单选框7.Size = New System.Drawing.Size(146, 21)
        Me.单选框7.TabIndex = 7
        Me.单选框7.Text = "乌金静静流茶黄"
        Me.单选框7.UseVisualStyleBackColor = True
        '
        '单选框6
        '
        Me.单选框6.AutoSize = True
        Me.单选框6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框6.Location = New System.Drawing.Point(14, 31)
        Me.单选框6.Name = "单选框6"
        Me.单选框6.Size = New System.Drawing.Size(110, 21)
        Me.单选框6.TabIndex = 6
        Me.单选框6.Text = "郁郁葱葱橙"
        Me.单选框6.UseVisualStyleBackColor = True
        '
        '单选框5
        '
        Me.单选框5.AutoSize = True
        Me.单选框5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框5.Location = New System.Drawing.Point(14, 5)
        Me.单选框5.Name = "单选框5"
        Me.单选框5.Size = New System.Drawing.Size(158, 21)
        Me.单选框5.TabIndex = 5
        Me.单选框5.Text = "浅草淡葱花绿"
        Me.单选框5.UseVisualStyleBackColor = True
        '
        '复选框4
        '
        Me.复选框4.AutoSize = True
        Me.复选框4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框4.Location = New System.Drawing.Point(20, 12)
        Me.复选框4.Name = "复选框4"
        Me.复选框4.Size = New System.Drawing.Size(123, 21)
        Me.复选框4.TabIndex = 4
        Me.复选框4.Text = "指定界面色彩"
        Me.复选框4.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(201, 46)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(65, 24)
        Me.取消按钮.TabIndex = 15
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(201, 12)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(65, 24)
        Me.确定按钮.TabIndex = 14
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '记录设置窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(277, 170)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.Controls.Add(Me.框架3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "记录设置窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "记录系统选项"
        Me.框架3.ResumeLayout(False)
        Me.框架3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 框架3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 单选框8 As System.Windows.Forms.RadioButton
    Friend WithEvents 单选框7 As System.Windows.Forms.RadioButton
    Friend WithEvents 单选框6 As System.Windows.Forms.RadioButton
    Friend WithEvents 单选框5 As System.Windows.Forms.RadioButton
    Friend WithEvents 复选框4 As System.Windows.Forms.CheckBox
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
End Class
