<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 路径过滤窗口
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
        Me.框架1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.删除按钮 = New System.Windows.Forms.Button()
        Me.添加按钮 = New System.Windows.Forms.Button()
        Me.列表框 = New System.Windows.Forms.ListBox()
        Me.复选框2 = New System.Windows.Forms.CheckBox()
        Me.复选框1 = New System.Windows.Forms.CheckBox()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.框架1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.Panel1)
        Me.框架1.Controls.Add(Me.复选框2)
        Me.框架1.Controls.Add(Me.复选框1)
        Me.框架1.Location = New System.Drawing.Point(7, 4)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(236, 323)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.删除按钮)
        Me.Panel1.Controls.Add(Me.添加按钮)
        Me.Panel1.Controls.Add(Me.列表框)
        Me.Panel1.Location = New System.Drawing.Point(6, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 259)
        Me.Panel1.TabIndex = 2
        '
        '删除按钮
        '
        Me.删除按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.删除按钮.Enabled = False
        Me.删除按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.删除按钮.Location = New System.Drawing.Point(136, 223)
        Me.删除按钮.Name = "删除按钮"
        Me.删除按钮.Size = New System.Drawing.Size(84, 28)
        Me.删除按钮.TabIndex = 3
        Me.删除按钮.Text = "删除"
        Me.删除按钮.UseVisualStyleBackColor = True
        '
        '添加按钮
        '
        Me.添加按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.添加按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.添加按钮.Location = New System.Drawing.Point(4, 223)
        Me.添加按钮.Name = "添加按钮"
        Me.添加按钮.Size = New System.Drawing.Size(84, 28)
        Me.添加按钮.TabIndex = 2
        Me.添加按钮.Text = "添加"
        Me.添加按钮.UseVisualStyleBackColor = True
        '
        '列表框
        '
        Me.列表框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.列表框.FormattingEnabled = True
        Me.列表框.HorizontalScrollbar = True
        Me.列表框.ItemHeight = 17
        Me.列表框.Location = New System.Drawing.Point(4, 5)
        Me.列表框.Name = "列表框"
        Me.列表框.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.列表框.Size = New System.Drawing.Size(216, 208)
        Me.列表框.TabIndex = 0
        '
        '复选框2
        '
        Me.复选框2.AutoSize = True
        Me.复选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框2.Location = New System.Drawing.Point(12, 38)
        Me.复选框2.Name = "复选框2"
        Me.复选框2.Size = New System.Drawing.Size(207, 21)
        Me.复选框2.TabIndex = 1
        Me.复选框2.Text = "只接收白名单中（程序/路径）"
        Me.复选框2.UseVisualStyleBackColor = True
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(12, 16)
        Me.复选框1.Name = "复选框1"
        Me.复选框1.Size = New System.Drawing.Size(207, 21)
        Me.复选框1.TabIndex = 0
        Me.复选框1.Text = "禁止接收黑名单中（程序/路径）"
        Me.复选框1.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(250, 53)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(70, 30)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(250, 12)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(70, 30)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '路径过滤窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(330, 336)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "路径过滤窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "连接过滤"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 删除按钮 As System.Windows.Forms.Button
    Friend WithEvents 添加按钮 As System.Windows.Forms.Button
    Friend WithEvents 列表框 As System.Windows.Forms.ListBox
    Friend WithEvents 复选框2 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
End Class
