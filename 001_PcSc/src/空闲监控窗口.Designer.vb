<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 空闲监控窗口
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
        Me.下拉列表框 = New System.Windows.Forms.ComboBox()
        Me.标签3 = New System.Windows.Forms.Label()
        Me.标签2 = New System.Windows.Forms.Label()
        Me.标签1 = New System.Windows.Forms.Label()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.框架1.SuspendLayout()
        Me.SuspendLayout()
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.下拉列表框)
        Me.框架1.Controls.Add(Me.标签3)
        Me.框架1.Controls.Add(Me.标签2)
        Me.框架1.Controls.Add(Me.标签1)
        Me.框架1.Location = New System.Drawing.Point(9, 4)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(229, 114)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '下拉列表框
        '
        Me.下拉列表框.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下拉列表框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.下拉列表框.FormattingEnabled = True
        Me.下拉列表框.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "60", "120", "180"})
        Me.下拉列表框.Location = New System.Drawing.Point(94, 16)
        Me.下拉列表框.Name = "下拉列表框"
        Me.下拉列表框.Size = New System.Drawing.Size(38, 25)
        Me.下拉列表框.TabIndex = 3
        '
        '标签3
        '
        Me.标签3.AutoSize = True
        Me.标签3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签3.Location = New System.Drawing.Point(93, 82)
        Me.标签3.Name = "标签3"
        Me.标签3.Size = New System.Drawing.Size(46, 17)
        Me.标签3.TabIndex = 2
        Me.标签3.Text = "(分钟)"
        '
        '标签2
        '
        Me.标签2.AutoSize = True
        Me.标签2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签2.Location = New System.Drawing.Point(5, 82)
        Me.标签2.Name = "标签2"
        Me.标签2.Size = New System.Drawing.Size(92, 17)
        Me.标签2.TabIndex = 1
        Me.标签2.Text = "无操作时间三"
        '
        '标签1
        '
        Me.标签1.AutoSize = True
        Me.标签1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签1.Location = New System.Drawing.Point(5, 20)
        Me.标签1.Name = "标签1"
        Me.标签1.Size = New System.Drawing.Size(220, 17)
        Me.标签1.TabIndex = 0
        Me.标签1.Text = "当无操作时间达到所设时间时"
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(247, 50)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(67, 28)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Tag = "1"
        Me.取消按钮.Text = "取消(&C)"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(247, 14)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(67, 28)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Tag = "0"
        Me.确定按钮.Text = "确定(&Y)"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '空闲监控窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(325, 127)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "空闲监控窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CloudBox  --  空闲监控"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents 下拉列表框 As System.Windows.Forms.ComboBox
    Friend WithEvents 标签3 As System.Windows.Forms.Label
    Friend WithEvents 标签2 As System.Windows.Forms.Label
    Friend WithEvents 标签1 As System.Windows.Forms.Label
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
End Class
