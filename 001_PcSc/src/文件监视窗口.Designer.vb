<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 文件监视窗口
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(文件监视窗口))
        Me.取消按钮 = New System.Windows.Forms.Button
        Me.确定按钮 = New System.Windows.Forms.Button
        Me.框架1 = New System.Windows.Forms.GroupBox
        Me.复选框4 = New System.Windows.Forms.CheckBox
        Me.分割线 = New System.Windows.Forms.Panel
        Me.过滤按钮 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.路径文本框 = New System.Windows.Forms.TextBox
        Me.浏览按钮 = New System.Windows.Forms.Button
        Me.视图列表框 = New System.Windows.Forms.ListView
        Me.单选框2 = New System.Windows.Forms.RadioButton
        Me.单选框1 = New System.Windows.Forms.RadioButton
        Me.复选框3 = New System.Windows.Forms.CheckBox
        Me.复选框2 = New System.Windows.Forms.CheckBox
        Me.复选框1 = New System.Windows.Forms.CheckBox
        Me.file_ilst = New System.Windows.Forms.ImageList(Me.components)
        Me.浏览路径控件 = New System.Windows.Forms.FolderBrowserDialog
        Me.工具提示控件 = New System.Windows.Forms.ToolTip(Me.components)
        Me.框架1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(335, 59)
        Me.取消按钮.Name = 致氢.自身路径
        Me.取消按钮.Size = New System.Drawing.Size(77, 30)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Text = 致氢.三二
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(335, 19)
        Me.确定按钮.Name = 致氢.加密字符64
        Me.确定按钮.Size = New System.Drawing.Size(77, 30)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = 致氢.睡觉十天
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.复选框4)
        Me.框架1.Controls.Add(Me.分割线)
        Me.框架1.Controls.Add(Me.过滤按钮)
        Me.框架1.Controls.Add(Me.Panel1)
        Me.框架1.Controls.Add(Me.复选框2)
        Me.框架1.Controls.Add(Me.复选框1)
        Me.框架1.Location = New System.Drawing.Point(9, 4)
        Me.框架1.Name = 致氢.外经图
        Me.框架1.Size = New System.Drawing.Size(311, 280)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '复选框4
        '
        Me.复选框4.AutoSize = True
        Me.复选框4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框4.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框4.Location = New System.Drawing.Point(21, 14)
        Me.复选框4.Name = 致氢.大对牛弹琴
        Me.复选框4.Size = New System.Drawing.Size(183, 21)
        Me.复选框4.TabIndex = 9
        Me.复选框4.Text = 致氢.起死回生
        Me.复选框4.UseVisualStyleBackColor = True
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(3, 88)
        Me.分割线.Name = 致氢.四海翻腾
        Me.分割线.Size = New System.Drawing.Size(312, 1)
        Me.分割线.TabIndex = 8
        '
        '过滤按钮
        '
        Me.过滤按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.过滤按钮.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.过滤按钮.Location = New System.Drawing.Point(228, 60)
        Me.过滤按钮.Name = 致氢.曹操网
        Me.过滤按钮.Size = New System.Drawing.Size(75, 23)
        Me.过滤按钮.TabIndex = 3
        Me.过滤按钮.Text = 致氢.悲凉历史
        Me.过滤按钮.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.视图列表框)
        Me.Panel1.Controls.Add(Me.单选框2)
        Me.Panel1.Controls.Add(Me.单选框1)
        Me.Panel1.Controls.Add(Me.复选框3)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(8, 89)
        Me.Panel1.Name = 致氢.绞脑汁
        Me.Panel1.Size = New System.Drawing.Size(297, 183)
        Me.Panel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.路径文本框)
        Me.Panel2.Controls.Add(Me.浏览按钮)
        Me.Panel2.Location = New System.Drawing.Point(84, 3)
        Me.Panel2.Name = 致氢.乘龙快婿
        Me.Panel2.Size = New System.Drawing.Size(213, 33)
        Me.Panel2.TabIndex = 9
        '
        '路径文本框
        '
        Me.路径文本框.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.路径文本框.Location = New System.Drawing.Point(1, 5)
        Me.路径文本框.Name = 致氢.告诉我
        Me.路径文本框.ReadOnly = True
        Me.路径文本框.Size = New System.Drawing.Size(168, 23)
        Me.路径文本框.TabIndex = 6
        Me.工具提示控件.SetToolTip(Me.路径文本框, 致氢.单纯老公)
        '
        '浏览按钮
        '
        Me.浏览按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.浏览按钮.Font = New System.Drawing.Font(致氢.微软雅黑, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.浏览按钮.Location = New System.Drawing.Point(172, 4)
        Me.浏览按钮.Name = 致氢.负荆请罪
        Me.浏览按钮.Size = New System.Drawing.Size(39, 23)
        Me.浏览按钮.TabIndex = 2
        Me.浏览按钮.Text = 致氢.幸福快乐
        Me.浏览按钮.UseVisualStyleBackColor = True
        '
        '视图列表框
        '
        Me.视图列表框.CheckBoxes = True
        Me.视图列表框.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.视图列表框.Location = New System.Drawing.Point(85, 40)
        Me.视图列表框.Name = 致氢.司空见惯
        Me.视图列表框.Size = New System.Drawing.Size(210, 140)
        Me.视图列表框.TabIndex = 8
        Me.视图列表框.UseCompatibleStateImageBehavior = False
        '
        '单选框2
        '
        Me.单选框2.AutoSize = True
        Me.单选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框2.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框2.Location = New System.Drawing.Point(13, 42)
        Me.单选框2.Name = 致氢.留译
        Me.单选框2.Size = New System.Drawing.Size(74, 21)
        Me.单选框2.TabIndex = 1
        Me.单选框2.TabStop = True
        Me.单选框2.Text = 致氢.三网
        Me.单选框2.UseVisualStyleBackColor = True
        '
        '单选框1
        '
        Me.单选框1.AutoSize = True
        Me.单选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单选框1.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.单选框1.Location = New System.Drawing.Point(13, 9)
        Me.单选框1.Name = 致氢.洜西听
        Me.单选框1.Size = New System.Drawing.Size(74, 21)
        Me.单选框1.TabIndex = 0
        Me.单选框1.TabStop = True
        Me.单选框1.Text = 致氢.四二
        Me.单选框1.UseVisualStyleBackColor = True
        '
        '复选框3
        '
        Me.复选框3.AutoSize = True
        Me.复选框3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框3.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框3.Location = New System.Drawing.Point(36, 64)
        Me.复选框3.Name = 致氢.伤害人
        Me.复选框3.Size = New System.Drawing.Size(51, 21)
        Me.复选框3.TabIndex = 2
        Me.复选框3.Text = 致氢.专业互助
        Me.复选框3.UseVisualStyleBackColor = True
        '
        '复选框2
        '
        Me.复选框2.AutoSize = True
        Me.复选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框2.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框2.Location = New System.Drawing.Point(21, 62)
        Me.复选框2.Name = 致氢.监控复选框名
        Me.复选框2.Size = New System.Drawing.Size(159, 21)
        Me.复选框2.TabIndex = 1
        Me.复选框2.Text = 致氢.打印试题
        Me.复选框2.UseVisualStyleBackColor = True
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Font = New System.Drawing.Font(致氢.え三, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(21, 38)
        Me.复选框1.Name = 致氢.十二时辰
        Me.复选框1.Size = New System.Drawing.Size(123, 21)
        Me.复选框1.TabIndex = 0
        Me.复选框1.Text = 致氢.日渐枯槁
        Me.复选框1.UseVisualStyleBackColor = True
        '
        'file_ilst
        '
        Me.file_ilst.ImageStream = CType(resources.GetObject(致氢.语音包), System.Windows.Forms.ImageListStreamer)
        Me.file_ilst.TransparentColor = System.Drawing.Color.Transparent
        Me.file_ilst.Images.SetKeyName(0, 致氢.磁盘图标)
        Me.file_ilst.Images.SetKeyName(1, 致氢.人生几何)
        Me.file_ilst.Images.SetKeyName(2, 致氢.哈密瓜的悲哀)
        '
        '浏览路径控件
        '
        Me.浏览路径控件.ShowNewFolderButton = False
        '
        '工具提示控件
        '
        Me.工具提示控件.AutomaticDelay = 50
        Me.工具提示控件.AutoPopDelay = 10000
        Me.工具提示控件.InitialDelay = 50
        Me.工具提示控件.IsBalloon = True
        Me.工具提示控件.ReshowDelay = 10
        '
        '文件监视窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(426, 291)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = 致氢.编程随想
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = 致氢.晚上好
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents 复选框2 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox
    Friend WithEvents 单选框2 As System.Windows.Forms.RadioButton
    Friend WithEvents 单选框1 As System.Windows.Forms.RadioButton
    Friend WithEvents 复选框3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 视图列表框 As System.Windows.Forms.ListView
    Friend WithEvents 浏览按钮 As System.Windows.Forms.Button
    Friend WithEvents 路径文本框 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents file_ilst As System.Windows.Forms.ImageList
    Friend WithEvents 浏览路径控件 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents 工具提示控件 As System.Windows.Forms.ToolTip
    Friend WithEvents 过滤按钮 As System.Windows.Forms.Button
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
    Friend WithEvents 复选框4 As System.Windows.Forms.CheckBox
End Class
