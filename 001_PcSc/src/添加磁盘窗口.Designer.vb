<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加磁盘窗口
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加磁盘窗口))
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.磁盘列表 = New System.Windows.Forms.ListView()
        Me.file_ilst = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(275, 32)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(75, 27)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(275, 67)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(75, 27)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Text = "关闭"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "选择要隐藏的本地磁盘(可多选):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(268, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 51)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "双击任意行确定隐藏"
        '
        '磁盘列表
        '
        Me.磁盘列表.CheckBoxes = True
        Me.磁盘列表.Location = New System.Drawing.Point(12, 33)
        Me.磁盘列表.Name = "磁盘列表"
        Me.磁盘列表.ShowGroups = False
        Me.磁盘列表.Size = New System.Drawing.Size(249, 136)
        Me.磁盘列表.TabIndex = 4
        Me.磁盘列表.UseCompatibleStateImageBehavior = False
        '
        'file_ilst
        '
        Me.file_ilst.ImageStream = CType(resources.GetObject("file_ilst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.file_ilst.TransparentColor = System.Drawing.Color.Transparent
        Me.file_ilst.Images.SetKeyName(0, "hard.png")
        Me.file_ilst.Images.SetKeyName(1, "CD.png")
        Me.file_ilst.Images.SetKeyName(2, "u-disk.png")
        '
        '添加磁盘窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(362, 183)
        Me.Controls.Add(Me.磁盘列表)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加磁盘窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加磁盘"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 磁盘列表 As System.Windows.Forms.ListView
    Private WithEvents file_ilst As System.Windows.Forms.ImageList
End Class
