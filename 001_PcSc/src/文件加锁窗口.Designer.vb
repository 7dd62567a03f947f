<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 文件加锁窗口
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
        Me.浏览按钮 = New System.Windows.Forms.Button()
        Me.解锁按钮 = New System.Windows.Forms.Button()
        Me.加锁按钮 = New System.Windows.Forms.Button()
        Me.关闭按钮 = New System.Windows.Forms.Button()
        Me.帮助按钮 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.复选框1 = New System.Windows.Forms.CheckBox()
        Me.分割线 = New System.Windows.Forms.Panel()
        Me.工具提示控件 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        '浏览按钮
        '
        Me.浏览按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.浏览按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.浏览按钮.Location = New System.Drawing.Point(336, 39)
        Me.浏览按钮.Name = "浏览按钮"
        Me.浏览按钮.Size = New System.Drawing.Size(49, 23)
        Me.浏览按钮.TabIndex = 0
        Me.浏览按钮.Text = "浏览"
        Me.工具提示控件.SetToolTip(Me.浏览按钮, "浏览文件")
        Me.浏览按钮.UseVisualStyleBackColor = True
        '
        '解锁按钮
        '
        Me.解锁按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.解锁按钮.Enabled = False
        Me.解锁按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.解锁按钮.Location = New System.Drawing.Point(17, 109)
        Me.解锁按钮.Name = "解锁按钮"
        Me.解锁按钮.Size = New System.Drawing.Size(75, 23)
        Me.解锁按钮.TabIndex = 11
        Me.解锁按钮.Text = "解锁"
        Me.解锁按钮.UseVisualStyleBackColor = True
        '
        '加锁按钮
        '
        Me.加锁按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.加锁按钮.Enabled = False
        Me.加锁按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.加锁按钮.Location = New System.Drawing.Point(114, 109)
        Me.加锁按钮.Name = "加锁按钮"
        Me.加锁按钮.Size = New System.Drawing.Size(75, 23)
        Me.加锁按钮.TabIndex = 12
        Me.加锁按钮.Text = "加锁"
        Me.加锁按钮.UseVisualStyleBackColor = True
        '
        '关闭按钮
        '
        Me.关闭按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.关闭按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.关闭按钮.Location = New System.Drawing.Point(213, 109)
        Me.关闭按钮.Name = "关闭按钮"
        Me.关闭按钮.Size = New System.Drawing.Size(75, 23)
        Me.关闭按钮.TabIndex = 13
        Me.关闭按钮.Text = "关闭"
        Me.关闭按钮.UseVisualStyleBackColor = True
        '
        '帮助按钮
        '
        Me.帮助按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.帮助按钮.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.帮助按钮.Location = New System.Drawing.Point(310, 108)
        Me.帮助按钮.Name = "帮助按钮"
        Me.帮助按钮.Size = New System.Drawing.Size(75, 23)
        Me.帮助按钮.TabIndex = 14
        Me.帮助按钮.Text = "帮助"
        Me.帮助按钮.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "输入文件或文件夹的路径(可以拖动文件或文件夹到此处):"
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrop = True
        Me.TextBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(17, 39)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(315, 23)
        Me.TextBox1.TabIndex = 1
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Enabled = False
        Me.复选框1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(17, 71)
        Me.复选框1.Name = "复选框1"
        Me.复选框1.Size = New System.Drawing.Size(351, 21)
        Me.复选框1.TabIndex = 7
        Me.复选框1.Text = "仅对当前文件夹中的所有文件进行加锁或解锁(不要选! 防止解锁程序的结构 )"
        Me.复选框1.UseVisualStyleBackColor = True
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(0, 97)
        Me.分割线.Name = "分割线"
        Me.分割线.Size = New System.Drawing.Size(400, 1)
        Me.分割线.TabIndex = 8
        '
        '工具提示控件
        '
        Me.工具提示控件.AutomaticDelay = 50
        Me.工具提示控件.AutoPopDelay = 10000
        Me.工具提示控件.InitialDelay = 50
        Me.工具提示控件.IsBalloon = True
        Me.工具提示控件.ReshowDelay = 10
        '
        '文件加锁窗口
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 143)
        Me.Controls.Add(Me.分割线)
        Me.Controls.Add(Me.复选框1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.帮助按钮)
        Me.Controls.Add(Me.关闭按钮)
        Me.Controls.Add(Me.加锁按钮)
        Me.Controls.Add(Me.解锁按钮)
        Me.Controls.Add(Me.浏览按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "文件加锁窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文件加锁"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 浏览按钮 As System.Windows.Forms.Button
    Friend WithEvents 解锁按钮 As System.Windows.Forms.Button
    Friend WithEvents 加锁按钮 As System.Windows.Forms.Button
    Friend WithEvents 关闭按钮 As System.Windows.Forms.Button
    Friend WithEvents 帮助按钮 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
    Private WithEvents 工具提示控件 As System.Windows.Forms.ToolTip
End Class
