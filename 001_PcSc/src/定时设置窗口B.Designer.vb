<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 定时设置窗口B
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(定时设置窗口B))
        Me.框架1 = New System.Windows.Forms.GroupBox()
        Me.分组3 = New System.Windows.Forms.Panel()
        Me.延时分文本框A = New System.Windows.Forms.NumericUpDown()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.延时秒文本框A = New System.Windows.Forms.NumericUpDown()
        Me.任务框3 = New System.Windows.Forms.ComboBox()
        Me.分组2 = New System.Windows.Forms.Panel()
        Me.延时分文本框 = New System.Windows.Forms.NumericUpDown()
        Me.任务框2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.延时秒文本框 = New System.Windows.Forms.NumericUpDown()
        Me.分组1 = New System.Windows.Forms.Panel()
        Me.时间文本框 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.任务框1 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.分割线 = New System.Windows.Forms.Panel()
        Me.当前时间文本框 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.分组4 = New System.Windows.Forms.Panel()
        Me.密码文本框 = New VelraTix.密码框()
        Me.提示文本框 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.复选框3 = New System.Windows.Forms.CheckBox()
        Me.复选框2 = New System.Windows.Forms.CheckBox()
        Me.复选框1 = New System.Windows.Forms.CheckBox()
        Me.工具提示控件 = New System.Windows.Forms.ToolTip(Me.components)
        Me.可调时钟1 = New VelraTix.可调时钟()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.框架1.SuspendLayout()
        Me.分组3.SuspendLayout()
        CType(Me.延时分文本框A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.延时秒文本框A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.分组2.SuspendLayout()
        CType(Me.延时分文本框, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.延时秒文本框, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.分组1.SuspendLayout()
        Me.分组4.SuspendLayout()
        Me.SuspendLayout()
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.分组3)
        Me.框架1.Controls.Add(Me.分组2)
        Me.框架1.Controls.Add(Me.分组1)
        Me.框架1.Controls.Add(Me.Panel2)
        Me.框架1.Controls.Add(Me.分割线)
        Me.框架1.Controls.Add(Me.当前时间文本框)
        Me.框架1.Controls.Add(Me.Label5)
        Me.框架1.Controls.Add(Me.分组4)
        Me.框架1.Controls.Add(Me.复选框3)
        Me.框架1.Controls.Add(Me.复选框2)
        Me.框架1.Controls.Add(Me.复选框1)
        Me.框架1.Location = New System.Drawing.Point(258, 4)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(290, 210)
        Me.框架1.TabIndex = 1
        Me.框架1.TabStop = False
        '
        '分组3
        '
        Me.分组3.Controls.Add(Me.延时分文本框A)
        Me.分组3.Controls.Add(Me.Label1A)
        Me.分组3.Controls.Add(Me.Label2A)
        Me.分组3.Controls.Add(Me.延时秒文本框A)
        Me.分组3.Controls.Add(Me.任务框3)
        Me.分组3.Location = New System.Drawing.Point(89, 112)
        Me.分组3.Name = "分组3"
        Me.分组3.Size = New System.Drawing.Size(197, 30)
        Me.分组3.TabIndex = 55
        '
        '延时分文本框A
        '
        Me.延时分文本框A.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.延时分文本框A.Location = New System.Drawing.Point(1, 4)
        Me.延时分文本框A.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.延时分文本框A.Name = "延时分文本框A"
        Me.延时分文本框A.Size = New System.Drawing.Size(40, 23)
        Me.延时分文本框A.TabIndex = 35
        Me.延时分文本框A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1A
        '
        Me.Label1A.AutoSize = True
        Me.Label1A.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1A.Location = New System.Drawing.Point(42, 6)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(20, 17)
        Me.Label1A.TabIndex = 33
        Me.Label1A.Text = "分"
        '
        'Label2A
        '
        Me.Label2A.AutoSize = True
        Me.Label2A.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2A.Location = New System.Drawing.Point(102, 6)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Size = New System.Drawing.Size(44, 17)
        Me.Label2A.TabIndex = 34
        Me.Label2A.Text = "秒后"
        '
        '延时秒文本框A
        '
        Me.延时秒文本框A.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.延时秒文本框A.Location = New System.Drawing.Point(62, 4)
        Me.延时秒文本框A.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.延时秒文本框A.Name = "延时秒文本框A"
        Me.延时秒文本框A.Size = New System.Drawing.Size(40, 23)
        Me.延时秒文本框A.TabIndex = 36
        Me.延时秒文本框A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.延时秒文本框A.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '任务框3
        '
        Me.任务框3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.任务框3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.任务框3.FormattingEnabled = True
        Me.任务框3.Items.AddRange(New Object() {"重新启动", "休眠", "注销帐户", "睡眠", "关机"})
        Me.任务框3.Location = New System.Drawing.Point(146, 2)
        Me.任务框3.Name = "任务框3"
        Me.任务框3.Size = New System.Drawing.Size(48, 25)
        Me.任务框3.TabIndex = 39
        '
        '分组2
        '
        Me.分组2.Controls.Add(Me.延时分文本框)
        Me.分组2.Controls.Add(Me.任务框2)
        Me.分组2.Controls.Add(Me.Label1)
        Me.分组2.Controls.Add(Me.Label2)
        Me.分组2.Controls.Add(Me.延时秒文本框)
        Me.分组2.Location = New System.Drawing.Point(89, 80)
        Me.分组2.Name = "分组2"
        Me.分组2.Size = New System.Drawing.Size(197, 30)
        Me.分组2.TabIndex = 54
        '
        '延时分文本框
        '
        Me.延时分文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.延时分文本框.Location = New System.Drawing.Point(1, 4)
        Me.延时分文本框.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.延时分文本框.Name = "延时分文本框"
        Me.延时分文本框.Size = New System.Drawing.Size(40, 23)
        Me.延时分文本框.TabIndex = 42
        Me.延时分文本框.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '任务框2
        '
        Me.任务框2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.任务框2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.任务框2.FormattingEnabled = True
        Me.任务框2.Items.AddRange(New Object() {"重新启动", "休眠", "注销帐户", "睡眠", "关机"})
        Me.任务框2.Location = New System.Drawing.Point(146, 2)
        Me.任务框2.Name = "任务框2"
        Me.任务框2.Size = New System.Drawing.Size(48, 25)
        Me.任务框2.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 17)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "分"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 17)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "秒后"
        '
        '延时秒文本框
        '
        Me.延时秒文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.延时秒文本框.Location = New System.Drawing.Point(62, 4)
        Me.延时秒文本框.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.延时秒文本框.Name = "延时秒文本框"
        Me.延时秒文本框.Size = New System.Drawing.Size(40, 23)
        Me.延时秒文本框.TabIndex = 43
        Me.延时秒文本框.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.延时秒文本框.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '分组1
        '
        Me.分组1.Controls.Add(Me.时间文本框)
        Me.分组1.Controls.Add(Me.Label6)
        Me.分组1.Controls.Add(Me.任务框1)
        Me.分组1.Location = New System.Drawing.Point(89, 47)
        Me.分组1.Name = "分组1"
        Me.分组1.Size = New System.Drawing.Size(197, 31)
        Me.分组1.TabIndex = 53
        '
        '时间文本框
        '
        Me.时间文本框.Cursor = System.Windows.Forms.Cursors.Default
        Me.时间文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.时间文本框.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.时间文本框.Location = New System.Drawing.Point(1, 4)
        Me.时间文本框.Name = "时间文本框"
        Me.时间文本框.ShowUpDown = True
        Me.时间文本框.Size = New System.Drawing.Size(103, 23)
        Me.时间文本框.TabIndex = 32
        Me.工具提示控件.SetToolTip(Me.时间文本框, "时钟与文本双向同步")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(114, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 17)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "后，"
        '
        '任务框1
        '
        Me.任务框1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.任务框1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.任务框1.FormattingEnabled = True
        Me.任务框1.Items.AddRange(New Object() {"重新启动", "休眠", "注销帐户", "睡眠", "关机"})
        Me.任务框1.Location = New System.Drawing.Point(146, 3)
        Me.任务框1.Name = "任务框1"
        Me.任务框1.Size = New System.Drawing.Size(48, 25)
        Me.任务框1.TabIndex = 37
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(4, 145)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(282, 1)
        Me.Panel2.TabIndex = 51
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(4, 42)
        Me.分割线.Name = "分割线"
        Me.分割线.Size = New System.Drawing.Size(282, 1)
        Me.分割线.TabIndex = 50
        '
        '当前时间文本框
        '
        Me.当前时间文本框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.当前时间文本框.Enabled = False
        Me.当前时间文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.当前时间文本框.Location = New System.Drawing.Point(90, 14)
        Me.当前时间文本框.Name = "当前时间文本框"
        Me.当前时间文本框.Size = New System.Drawing.Size(193, 23)
        Me.当前时间文本框.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "当前时间"
        '
        '分组4
        '
        Me.分组4.Controls.Add(Me.密码文本框)
        Me.分组4.Controls.Add(Me.提示文本框)
        Me.分组4.Controls.Add(Me.Label4)
        Me.分组4.Controls.Add(Me.Label3)
        Me.分组4.Location = New System.Drawing.Point(21, 149)
        Me.分组4.Name = "分组4"
        Me.分组4.Size = New System.Drawing.Size(265, 55)
        Me.分组4.TabIndex = 44
        '
        '密码文本框
        '
        Me.密码文本框.BackColor = System.Drawing.SystemColors.Window
        Me.密码文本框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.密码文本框.Location = New System.Drawing.Point(68, 31)
        Me.密码文本框.MaxLength = 16
        Me.密码文本框.Name = "密码文本框"
        Me.密码文本框.Size = New System.Drawing.Size(194, 21)
        Me.密码文本框.TabIndex = 3
        Me.密码文本框.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.密码文本框.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.密码文本框.TextBox.Font = New System.Drawing.Font("宋体", 7.5!)
        Me.密码文本框.TextBox.Location = New System.Drawing.Point(2, 4)
        Me.密码文本框.TextBox.Name = "TextBox1"
        Me.密码文本框.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.密码文本框.TextBox.Size = New System.Drawing.Size(173, 12)
        Me.密码文本框.TextBox.TabIndex = 5
        Me.密码文本框.TextBoxWidth = 100
        Me.密码文本框.TextHeader = ""
        Me.密码文本框.是否显示水印 = False
        Me.密码文本框.水印文本 = ""
        Me.密码文本框.父控件上边距 = 0
        Me.密码文本框.父控件左边距 = 0
        '
        '提示文本框
        '
        Me.提示文本框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.提示文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.提示文本框.Location = New System.Drawing.Point(69, 3)
        Me.提示文本框.Name = "提示文本框"
        Me.提示文本框.Size = New System.Drawing.Size(193, 23)
        Me.提示文本框.TabIndex = 2
        Me.提示文本框.Text = "密码"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "密码锁:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "提示信息:"
        '
        '复选框3
        '
        Me.复选框3.AutoSize = True
        Me.复选框3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框3.Location = New System.Drawing.Point(12, 117)
        Me.复选框3.Name = "复选框3"
        Me.复选框3.Size = New System.Drawing.Size(75, 21)
        Me.复选框3.TabIndex = 2
        Me.复选框3.Text = "睡眠配置"
        Me.复选框3.UseVisualStyleBackColor = True
        '
        '复选框2
        '
        Me.复选框2.AutoSize = True
        Me.复选框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框2.Location = New System.Drawing.Point(12, 85)
        Me.复选框2.Name = "复选框2"
        Me.复选框2.Size = New System.Drawing.Size(75, 21)
        Me.复选框2.TabIndex = 1
        Me.复选框2.Text = "间隔配置"
        Me.复选框2.UseVisualStyleBackColor = True
        '
        '复选框1
        '
        Me.复选框1.AutoSize = True
        Me.复选框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复选框1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复选框1.Location = New System.Drawing.Point(12, 52)
        Me.复选框1.Name = "复选框1"
        Me.复选框1.Size = New System.Drawing.Size(75, 21)
        Me.复选框1.TabIndex = 0
        Me.复选框1.Text = "定时配置"
        Me.复选框1.UseVisualStyleBackColor = True
        '
        '工具提示控件
        '
        Me.工具提示控件.AutomaticDelay = 50
        Me.工具提示控件.AutoPopDelay = 10000
        Me.工具提示控件.InitialDelay = 200
        Me.工具提示控件.IsBalloon = True
        Me.工具提示控件.ReshowDelay = 10
        '
        '可调时钟1
        '
        Me.可调时钟1.BackColor = System.Drawing.Color.Transparent
        Me.可调时钟1.BackgroundImage = CType(resources.GetObject("可调时钟1.BackgroundImage"), System.Drawing.Image)
        Me.可调时钟1.Location = New System.Drawing.Point(0, 0)
        Me.可调时钟1.Name = "可调时钟1"
        Me.可调时钟1.Size = New System.Drawing.Size(255, 255)
        Me.可调时钟1.TabIndex = 2
        Me.工具提示控件.SetToolTip(Me.可调时钟1, "表盘内滚轮调整时间,拖动表针调整")
        Me.可调时钟1.允许用户调整 = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(460, 221)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(81, 26)
        Me.取消按钮.TabIndex = 8
        Me.取消按钮.Text = "取消(&C)"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(348, 221)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(81, 26)
        Me.确定按钮.TabIndex = 7
        Me.确定按钮.Text = "确定(&O)"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '定时设置窗口B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 255)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.Controls.Add(Me.可调时钟1)
        Me.Controls.Add(Me.框架1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "定时设置窗口B"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "定时设置"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.分组3.ResumeLayout(False)
        Me.分组3.PerformLayout()
        CType(Me.延时分文本框A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.延时秒文本框A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.分组2.ResumeLayout(False)
        Me.分组2.PerformLayout()
        CType(Me.延时分文本框, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.延时秒文本框, System.ComponentModel.ISupportInitialize).EndInit()
        Me.分组1.ResumeLayout(False)
        Me.分组1.PerformLayout()
        Me.分组4.ResumeLayout(False)
        Me.分组4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Private WithEvents 工具提示控件 As System.Windows.Forms.ToolTip
    Friend WithEvents 可调时钟1 As VelraTix.可调时钟
    Friend WithEvents 复选框3 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框2 As System.Windows.Forms.CheckBox
    Friend WithEvents 复选框1 As System.Windows.Forms.CheckBox
    Friend WithEvents 延时秒文本框A As System.Windows.Forms.NumericUpDown
    Friend WithEvents 延时分文本框A As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2A As System.Windows.Forms.Label
    Friend WithEvents Label1A As System.Windows.Forms.Label
    Friend WithEvents 时间文本框 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 任务框3 As System.Windows.Forms.ComboBox
    Friend WithEvents 任务框2 As System.Windows.Forms.ComboBox
    Friend WithEvents 任务框1 As System.Windows.Forms.ComboBox
    Friend WithEvents 延时秒文本框 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 延时分文本框 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 分组4 As System.Windows.Forms.Panel
    Friend WithEvents 提示文本框 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 当前时间文本框 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 分组2 As System.Windows.Forms.Panel
    Friend WithEvents 分组1 As System.Windows.Forms.Panel
    Friend WithEvents 分组3 As System.Windows.Forms.Panel
    Friend WithEvents 密码文本框 As VelraTix.密码框
End Class
