<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 密码设置窗口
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
        Me.确定按钮 = New System.Windows.Forms.Button
        Me.取消按钮 = New System.Windows.Forms.Button
        Me.框架1 = New System.Windows.Forms.GroupBox
        Me.原始密码框 = New VelraTix.密码框
        Me.Lbl2 = New System.Windows.Forms.Label
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.原用户名框 = New System.Windows.Forms.TextBox
        Me.框架2 = New System.Windows.Forms.GroupBox
        Me.再次输入框 = New VelraTix.密码框
        Me.新密码框 = New VelraTix.密码框
        Me.Lbl5 = New System.Windows.Forms.Label
        Me.Lbl4 = New System.Windows.Forms.Label
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.新用户名框 = New System.Windows.Forms.TextBox
        Me.框架1.SuspendLayout()
        Me.框架2.SuspendLayout()
        Me.SuspendLayout()
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(73, 176)
        Me.确定按钮.Name = My.Resources.通用函数模块.GetString(7890)
        Me.确定按钮.Size = New System.Drawing.Size(75, 23)
        Me.确定按钮.TabIndex = 10
        Me.确定按钮.Text = My.Resources.通用函数模块.GetString(7902)
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(188, 176)
        Me.取消按钮.Name = My.Resources.通用函数模块.GetString(7910)
        Me.取消按钮.Size = New System.Drawing.Size(75, 23)
        Me.取消按钮.TabIndex = 11
        Me.取消按钮.Text = My.Resources.通用函数模块.GetString(7922)
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.原始密码框)
        Me.框架1.Controls.Add(Me.Lbl2)
        Me.框架1.Controls.Add(Me.Lbl1)
        Me.框架1.Controls.Add(Me.原用户名框)
        Me.框架1.Location = New System.Drawing.Point(9, 2)
        Me.框架1.Name = My.Resources.通用函数模块.GetString(5256)
        Me.框架1.Size = New System.Drawing.Size(261, 69)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '原始密码框
        '
        Me.原始密码框.BackColor = System.Drawing.SystemColors.Window
        Me.原始密码框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.原始密码框.Location = New System.Drawing.Point(64, 41)
        Me.原始密码框.MaxLength = 16
        Me.原始密码框.Name = My.Resources.通用函数模块.GetString(9954)
        Me.原始密码框.Size = New System.Drawing.Size(190, 21)
        Me.原始密码框.TabIndex = 4
        Me.原始密码框.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.原始密码框.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.原始密码框.TextBox.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(4998), 7.5!)
        Me.原始密码框.TextBox.Location = New System.Drawing.Point(2, 4)
        Me.原始密码框.TextBox.Name = My.Resources.通用函数模块.GetString(9428)
        Me.原始密码框.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.原始密码框.TextBox.Size = New System.Drawing.Size(169, 12)
        Me.原始密码框.TextBox.TabIndex = 5
        Me.原始密码框.TextBoxWidth = 100
        Me.原始密码框.TextHeader = ""
        Me.原始密码框.是否显示水印 = False
        Me.原始密码框.水印文本 = My.Resources.通用函数模块.GetString(9436)
        Me.原始密码框.父控件上边距 = My.Resources.通用函数模块.GetString(9968)
        Me.原始密码框.父控件左边距 = My.Resources.通用函数模块.GetString(9974)
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl2.Location = New System.Drawing.Point(6, 43)
        Me.Lbl2.Name = My.Resources.通用函数模块.GetString(9980)
        Me.Lbl2.Size = New System.Drawing.Size(56, 17)
        Me.Lbl2.TabIndex = 3
        Me.Lbl2.Text = My.Resources.通用函数模块.GetString(9992)
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(6, 16)
        Me.Lbl1.Name = My.Resources.通用函数模块.GetString(10004)
        Me.Lbl1.Size = New System.Drawing.Size(56, 17)
        Me.Lbl1.TabIndex = 2
        Me.Lbl1.Text = My.Resources.通用函数模块.GetString(10016)
        '
        '原用户名框
        '
        Me.原用户名框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.原用户名框.Location = New System.Drawing.Point(64, 13)
        Me.原用户名框.MaxLength = 15
        Me.原用户名框.Name = My.Resources.通用函数模块.GetString(10028)
        Me.原用户名框.Size = New System.Drawing.Size(190, 21)
        Me.原用户名框.TabIndex = 0
        '
        '框架2
        '
        Me.框架2.Controls.Add(Me.再次输入框)
        Me.框架2.Controls.Add(Me.新密码框)
        Me.框架2.Controls.Add(Me.Lbl5)
        Me.框架2.Controls.Add(Me.Lbl4)
        Me.框架2.Controls.Add(Me.Lbl3)
        Me.框架2.Controls.Add(Me.新用户名框)
        Me.框架2.Location = New System.Drawing.Point(9, 71)
        Me.框架2.Name = My.Resources.通用函数模块.GetString(5028)
        Me.框架2.Size = New System.Drawing.Size(261, 98)
        Me.框架2.TabIndex = 3
        Me.框架2.TabStop = False
        '
        '再次输入框
        '
        Me.再次输入框.BackColor = System.Drawing.SystemColors.Window
        Me.再次输入框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.再次输入框.Location = New System.Drawing.Point(64, 69)
        Me.再次输入框.MaxLength = 16
        Me.再次输入框.Name = My.Resources.通用函数模块.GetString(10042)
        Me.再次输入框.Size = New System.Drawing.Size(190, 21)
        Me.再次输入框.TabIndex = 7
        Me.再次输入框.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.再次输入框.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.再次输入框.TextBox.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(4998), 7.5!)
        Me.再次输入框.TextBox.Location = New System.Drawing.Point(2, 4)
        Me.再次输入框.TextBox.Name = My.Resources.通用函数模块.GetString(9428)
        Me.再次输入框.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.再次输入框.TextBox.Size = New System.Drawing.Size(169, 12)
        Me.再次输入框.TextBox.TabIndex = 5
        Me.再次输入框.TextBoxWidth = 100
        Me.再次输入框.TextHeader = ""
        Me.再次输入框.是否显示水印 = False
        Me.再次输入框.水印文本 = My.Resources.通用函数模块.GetString(9436)
        Me.再次输入框.父控件上边距 = My.Resources.通用函数模块.GetString(10056)
        Me.再次输入框.父控件左边距 = My.Resources.通用函数模块.GetString(9974)
        '
        '新密码框
        '
        Me.新密码框.BackColor = System.Drawing.SystemColors.Window
        Me.新密码框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.新密码框.Location = New System.Drawing.Point(64, 42)
        Me.新密码框.MaxLength = 16
        Me.新密码框.Name = My.Resources.通用函数模块.GetString(10064)
        Me.新密码框.Size = New System.Drawing.Size(190, 21)
        Me.新密码框.TabIndex = 6
        Me.新密码框.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.新密码框.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.新密码框.TextBox.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(4998), 7.5!)
        Me.新密码框.TextBox.Location = New System.Drawing.Point(2, 4)
        Me.新密码框.TextBox.Name = My.Resources.通用函数模块.GetString(9428)
        Me.新密码框.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.新密码框.TextBox.Size = New System.Drawing.Size(169, 12)
        Me.新密码框.TextBox.TabIndex = 5
        Me.新密码框.TextBoxWidth = 100
        Me.新密码框.TextHeader = ""
        Me.新密码框.是否显示水印 = False
        Me.新密码框.水印文本 = My.Resources.通用函数模块.GetString(9436)
        Me.新密码框.父控件上边距 = My.Resources.通用函数模块.GetString(10056)
        Me.新密码框.父控件左边距 = My.Resources.通用函数模块.GetString(9974)
        '
        'Lbl5
        '
        Me.Lbl5.AutoSize = True
        Me.Lbl5.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl5.Location = New System.Drawing.Point(6, 72)
        Me.Lbl5.Name = My.Resources.通用函数模块.GetString(10076)
        Me.Lbl5.Size = New System.Drawing.Size(56, 17)
        Me.Lbl5.TabIndex = 5
        Me.Lbl5.Text = My.Resources.通用函数模块.GetString(10088)
        '
        'Lbl4
        '
        Me.Lbl4.AutoSize = True
        Me.Lbl4.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl4.Location = New System.Drawing.Point(18, 45)
        Me.Lbl4.Name = My.Resources.通用函数模块.GetString(10100)
        Me.Lbl4.Size = New System.Drawing.Size(44, 17)
        Me.Lbl4.TabIndex = 4
        Me.Lbl4.Text = My.Resources.通用函数模块.GetString(10112)
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Font = New System.Drawing.Font(My.Resources.通用函数模块.GetString(1688), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbl3.Location = New System.Drawing.Point(6, 17)
        Me.Lbl3.Name = My.Resources.通用函数模块.GetString(10122)
        Me.Lbl3.Size = New System.Drawing.Size(56, 17)
        Me.Lbl3.TabIndex = 3
        Me.Lbl3.Text = My.Resources.通用函数模块.GetString(10134)
        '
        '新用户名框
        '
        Me.新用户名框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.新用户名框.Location = New System.Drawing.Point(64, 14)
        Me.新用户名框.MaxLength = 15
        Me.新用户名框.Name = My.Resources.通用函数模块.GetString(10146)
        Me.新用户名框.Size = New System.Drawing.Size(190, 21)
        Me.新用户名框.TabIndex = 0
        '
        '密码设置窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(276, 209)
        Me.Controls.Add(Me.框架2)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.通用函数模块.GetString(10160)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.Resources.通用函数模块.GetString(10176)
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.框架2.ResumeLayout(False)
        Me.框架2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents 框架2 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents 原用户名框 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl5 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents 新用户名框 As System.Windows.Forms.TextBox
    Friend WithEvents 再次输入框 As VelraTix.密码框
    Friend WithEvents 新密码框 As VelraTix.密码框
    Friend WithEvents 原始密码框 As VelraTix.密码框
End Class
