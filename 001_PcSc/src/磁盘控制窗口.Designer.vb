<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 磁盘控制窗口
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
        Me.添加按钮 = New System.Windows.Forms.Button()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.加锁按钮 = New System.Windows.Forms.Button()
        Me.分割线 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.复选框1 = New System.Windows.Forms.CheckBox()
        Me.复选框2 = New System.Windows.Forms.CheckBox()
        Me.磁盘列表 = New System.Windows.Forms.ListView()
        Me.序号列 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.盘符列 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.磁盘类型列 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        '添加按钮
        '
        Me.添加按钮.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.添加按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.添加按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.添加按钮.Location = New System.Drawing.Point(326, 30)
        Me.添加按钮.Name = "添加按钮"
        Me.添加按钮.Size = New System.Drawing.Size(75, 23)
        Me.添加按钮.TabIndex = 11
        Me.添加按钮.Text = "添加"
        Me.添加按钮.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(326, 88)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(75, 23)
        Me.取消按钮.TabIndex = 10
        Me.取消按钮.Text = "取消加锁"
        Me.取消按钮.UseVisualStyleBackColor = True
        Me.取消按钮.Visible = False
        '
        '加锁按钮
        '
        Me.加锁按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.加锁按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.加锁按钮.Location = New System.Drawing.Point(326, 59)
        Me.加锁按钮.Name = "加锁按钮"
        Me.加锁按钮.Size = New System.Drawing.Size(75, 23)
        Me.加锁按钮.TabIndex = 12
        Me.加锁按钮.Text = "文件加锁"
        Me.加锁按钮.UseVisualStyleBackColor = True
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(316, 2)
        Me.分割线.Name = "分割线"
        Me.分割线.Size = New System.Drawing.Size(1, 230)
        Me.分割线.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "范围内禁用磁盘列表："
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(16, 168)
        Me.复选框1.Name = "复选框1"
        Me.复选框1.Size = New System.Drawing.Size(252, 21)
        Me.复选框1.TabIndex = 7
        Me.复选框1.Text = "全部禁止使用USB存储设备(重点)"
        Me.复选框1.UseVisualStyleBackColor = True
        '
        '复选框2
        '
        Me.复选框2.AutoSize = True
        Me.复选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框2.Location = New System.Drawing.Point(16, 194)
        Me.复选框2.Name = "复选框2"
        Me.复选框2.Size = New System.Drawing.Size(252, 21)
        Me.复选框2.TabIndex = 8
        Me.复选框2.Text = "禁止写入USB存储设备(建议)"
        Me.复选框2.UseVisualStyleBackColor = True
        '
        '磁盘列表
        '
        Me.磁盘列表.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.序号列, Me.盘符列, Me.磁盘类型列})
        Me.磁盘列表.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.磁盘列表.FullRowSelect = True
        Me.磁盘列表.GridLines = True
        Me.磁盘列表.Location = New System.Drawing.Point(9, 30)
        Me.磁盘列表.Name = "磁盘列表"
        Me.磁盘列表.Size = New System.Drawing.Size(298, 130)
        Me.磁盘列表.TabIndex = 9
        Me.磁盘列表.UseCompatibleStateImageBehavior = False
        Me.磁盘列表.View = System.Windows.Forms.View.Details
        '
        '序号列
        '
        Me.序号列.Text = "序号"
        Me.序号列.Width = 40
        '
        '盘符列
        '
        Me.盘符列.Text = "盘符"
        Me.盘符列.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.盘符列.Width = 100
        '
        '磁盘类型列
        '
        Me.磁盘类型列.Text = "磁盘类型"
        Me.磁盘类型列.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.磁盘类型列.Width = 170
        '
        '磁盘控制窗口
        '
        Me.AcceptButton = Me.添加按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 223)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.磁盘列表)
        Me.Controls.Add(Me.复选框2)
        Me.Controls.Add(Me.复选框1)
        Me.Controls.Add(Me.分割线)
        Me.Controls.Add(Me.加锁按钮)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.添加按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "磁盘控制窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "控制窗口"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 添加按钮 As System.Windows.Forms.Button
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 加锁按钮 As System.Windows.Forms.Button
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框2 As System.Windows.Forms.CheckBox
    Friend WithEvents 磁盘列表 As System.Windows.Forms.ListView
    Friend WithEvents 序号列 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 盘符列 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 磁盘类型列 As System.Windows.Forms.ColumnHeader
End Class
