<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 登录窗口
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.登录按钮 = New System.Windows.Forms.Button()
        Me.原用户名框 = New System.Windows.Forms.TextBox()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.框架1 = New System.Windows.Forms.GroupBox()
        Me.原始密码框 = New VelraTix.密码框()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.工具提示控件 = New System.Windows.Forms.ToolTip(Me.components)
        Me.框架1.SuspendLayout()
        Me.SuspendLayout()
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(188, 133)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(75, 23)
        Me.取消按钮.TabIndex = 10
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '登录按钮
        '
        Me.登录按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.登录按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.登录按钮.Location = New System.Drawing.Point(73, 133)
        Me.登录按钮.Name = "登录按钮"
        Me.登录按钮.Size = New System.Drawing.Size(75, 23)
        Me.登录按钮.TabIndex = 10
        Me.登录按钮.Text = "登录"
        Me.登录按钮.UseVisualStyleBackColor = True
        '
        '原用户名框
        '
        Me.原用户名框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.原用户名框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.原用户名框.Location = New System.Drawing.Point(63, 28)
        Me.原用户名框.MaxLength = 15
        Me.原用户名框.Name = "原用户名框"
        Me.原用户名框.Size = New System.Drawing.Size(190, 21)
        Me.原用户名框.TabIndex = 8
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl2.Location = New System.Drawing.Point(25, 73)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(32, 17)
        Me.Lbl2.TabIndex = 7
        Me.Lbl2.Text = "密码"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(13, 31)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(44, 17)
        Me.Lbl1.TabIndex = 6
        Me.Lbl1.Text = "用户名"
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.原始密码框)
        Me.框架1.Controls.Add(Me.Lbl3)
        Me.框架1.Controls.Add(Me.Lbl1)
        Me.框架1.Controls.Add(Me.Lbl2)
        Me.框架1.Controls.Add(Me.原用户名框)
        Me.框架1.Location = New System.Drawing.Point(10, 3)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(264, 120)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '原始密码框
        '
        Me.原始密码框.BackColor = System.Drawing.SystemColors.Window
        Me.原始密码框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.原始密码框.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.原始密码框.Location = New System.Drawing.Point(63, 70)
        Me.原始密码框.MaxLength = 16
        Me.原始密码框.Name = "原始密码框"
        Me.原始密码框.Size = New System.Drawing.Size(190, 21)
        Me.原始密码框.TabIndex = 11
        '
        '原始密码框.TextBox
        '
        Me.原始密码框.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.原始密码框.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.原始密码框.TextBox.Font = New System.Drawing.Font("宋体", 7.5!)
        Me.原始密码框.TextBox.Location = New System.Drawing.Point(2, 4)
        Me.原始密码框.TextBox.Name = "密码编辑框"
        Me.原始密码框.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.原始密码框.TextBox.Size = New System.Drawing.Size(169, 12)
        Me.原始密码框.TextBox.TabIndex = 5
        Me.原始密码框.TextBoxWidth = 100
        Me.原始密码框.TextHeader = ""
        Me.原始密码框.是否显示水印 = False
        Me.原始密码框.水印文本 = "密码"
        Me.原始密码框.父控件上边距 = "PCW"
        Me.原始密码框.父控件左边距 = "PCW"
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl3.ForeColor = System.Drawing.Color.Blue
        Me.Lbl3.Location = New System.Drawing.Point(61, 99)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl3.TabIndex = 10
        Me.Lbl3.Text = "切换账户"
        Me.工具提示控件.SetToolTip(Me.Lbl3, "切换用户名")
        '
        '工具提示控件
        '
        Me.工具提示控件.AutomaticDelay = 50
        Me.工具提示控件.AutoPopDelay = 10000
        Me.工具提示控件.InitialDelay = 50
        Me.工具提示控件.ReshowDelay = 10
        '
        '登录窗口
        '
        Me.AcceptButton = Me.登录按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(284, 167)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.登录按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "登录窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "用户登录"
        Me.TopMost = True
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 原用户名框 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents 登录按钮 As System.Windows.Forms.Button
    Private WithEvents 工具提示控件 As System.Windows.Forms.ToolTip
    Friend WithEvents 原始密码框 As VelraTix.密码框
End Class
