<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 软件注册窗口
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
        Me.确定按钮 = New System.Windows.Forms.Button()
        Me.取消按钮 = New System.Windows.Forms.Button()
        Me.帮助按钮 = New System.Windows.Forms.Button()
        Me.链接按钮 = New System.Windows.Forms.Button()
        Me.复制按钮 = New System.Windows.Forms.Button()
        Me.验证码按钮 = New System.Windows.Forms.Button()
        Me.框架1 = New System.Windows.Forms.GroupBox()
        Me.分割线 = New System.Windows.Forms.Panel()
        Me.标签9 = New System.Windows.Forms.Label()
        Me.标签8 = New System.Windows.Forms.Label()
        Me.标签7 = New System.Windows.Forms.Label()
        Me.标签6 = New System.Windows.Forms.Label()
        Me.标签5 = New System.Windows.Forms.Label()
        Me.标签4 = New System.Windows.Forms.Label()
        Me.标签3 = New System.Windows.Forms.Label()
        Me.标签2 = New System.Windows.Forms.Label()
        Me.标签1 = New System.Windows.Forms.Label()
        Me.注册码文本框 = New System.Windows.Forms.TextBox()
        Me.机器码文本框 = New System.Windows.Forms.TextBox()
        Me.框架1.SuspendLayout()
        Me.SuspendLayout()
        '
        '确定按钮
        '
        Me.确定按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.确定按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.确定按钮.Location = New System.Drawing.Point(272, 11)
        Me.确定按钮.Name = "确定按钮"
        Me.确定按钮.Size = New System.Drawing.Size(69, 30)
        Me.确定按钮.TabIndex = 0
        Me.确定按钮.Text = "确定"
        Me.确定按钮.UseVisualStyleBackColor = True
        '
        '取消按钮
        '
        Me.取消按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.取消按钮.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.取消按钮.Location = New System.Drawing.Point(272, 47)
        Me.取消按钮.Name = "取消按钮"
        Me.取消按钮.Size = New System.Drawing.Size(69, 30)
        Me.取消按钮.TabIndex = 1
        Me.取消按钮.Text = "取消"
        Me.取消按钮.UseVisualStyleBackColor = True
        '
        '帮助按钮
        '
        Me.帮助按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.帮助按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.帮助按钮.Location = New System.Drawing.Point(272, 83)
        Me.帮助按钮.Name = "帮助按钮"
        Me.帮助按钮.Size = New System.Drawing.Size(69, 30)
        Me.帮助按钮.TabIndex = 2
        Me.帮助按钮.Text = "帮助"
        Me.帮助按钮.UseVisualStyleBackColor = True
        '
        '链接按钮
        '
        Me.链接按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.链接按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.链接按钮.Location = New System.Drawing.Point(272, 119)
        Me.链接按钮.Name = "链接按钮"
        Me.链接按钮.Size = New System.Drawing.Size(69, 30)
        Me.链接按钮.TabIndex = 3
        Me.链接按钮.Text = "链接"
        Me.链接按钮.UseVisualStyleBackColor = True
        '
        '复制按钮
        '
        Me.复制按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.复制按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.复制按钮.Location = New System.Drawing.Point(206, 196)
        Me.复制按钮.Name = "复制按钮"
        Me.复制按钮.Size = New System.Drawing.Size(41, 23)
        Me.复制按钮.TabIndex = 4
        Me.复制按钮.Text = "复制"
        Me.复制按钮.UseVisualStyleBackColor = True
        '
        '验证码按钮
        '
        Me.验证码按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.验证码按钮.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.验证码按钮.Location = New System.Drawing.Point(172, 296)
        Me.验证码按钮.Name = "验证码按钮"
        Me.验证码按钮.Size = New System.Drawing.Size(75, 23)
        Me.验证码按钮.TabIndex = 5
        Me.验证码按钮.Text = "验证注册码"
        Me.验证码按钮.UseVisualStyleBackColor = True
        '
        '框架1
        '
        Me.框架1.Controls.Add(Me.分割线)
        Me.框架1.Controls.Add(Me.标签9)
        Me.框架1.Controls.Add(Me.标签8)
        Me.框架1.Controls.Add(Me.标签7)
        Me.框架1.Controls.Add(Me.标签6)
        Me.框架1.Controls.Add(Me.标签5)
        Me.框架1.Controls.Add(Me.标签4)
        Me.框架1.Controls.Add(Me.标签3)
        Me.框架1.Controls.Add(Me.标签2)
        Me.框架1.Controls.Add(Me.标签1)
        Me.框架1.Controls.Add(Me.注册码文本框)
        Me.框架1.Controls.Add(Me.机器码文本框)
        Me.框架1.Controls.Add(Me.验证码按钮)
        Me.框架1.Controls.Add(Me.复制按钮)
        Me.框架1.Location = New System.Drawing.Point(7, 3)
        Me.框架1.Name = "框架1"
        Me.框架1.Size = New System.Drawing.Size(255, 328)
        Me.框架1.TabIndex = 0
        Me.框架1.TabStop = False
        '
        '分割线
        '
        Me.分割线.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.分割线.Location = New System.Drawing.Point(3, 62)
        Me.分割线.Name = "分割线"
        Me.分割线.Size = New System.Drawing.Size(249, 1)
        Me.分割线.TabIndex = 17
        '
        '标签9
        '
        Me.标签9.AutoSize = True
        Me.标签9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签9.Location = New System.Drawing.Point(8, 301)
        Me.标签9.Name = "标签9"
        Me.标签9.Size = New System.Drawing.Size(148, 17)
        Me.标签9.TabIndex = 16
        Me.标签9.Text = "7) 输入注册码，验证注册"
        '
        '标签8
        '
        Me.标签8.AutoSize = True
        Me.标签8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签8.Location = New System.Drawing.Point(8, 225)
        Me.标签8.Name = "标签8"
        Me.标签8.Size = New System.Drawing.Size(244, 17)
        Me.标签8.TabIndex = 15
        Me.标签8.Text = "6) 复制机器码，发送给““rensatro””客服处"
        '
        '标签7
        '
        Me.标签7.AutoSize = True
        Me.标签7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签7.Location = New System.Drawing.Point(29, 199)
        Me.标签7.Name = "标签7"
        Me.标签7.Size = New System.Drawing.Size(56, 17)
        Me.标签7.TabIndex = 14
        Me.标签7.Text = "机器码："
        '
        '标签6
        '
        Me.标签6.AutoSize = True
        Me.标签6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签6.Location = New System.Drawing.Point(8, 172)
        Me.标签6.Name = "标签6"
        Me.标签6.Size = New System.Drawing.Size(244, 17)
        Me.标签6.TabIndex = 13
        Me.标签6.Text = "5) 获取机器码和注册码，鼠标右键复制"
        '
        '标签5
        '
        Me.标签5.AutoSize = True
        Me.标签5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.标签5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签5.ForeColor = System.Drawing.Color.Blue
        Me.标签5.Location = New System.Drawing.Point(44, 146)
        Me.标签5.Name = "标签5"
        Me.标签5.Size = New System.Drawing.Size(184, 17)
        Me.标签5.TabIndex = 1
        Me.标签5.Text = "https://shop.example"
        '
        '标签4
        '
        Me.标签4.AutoSize = True
        Me.标签4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.标签4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签4.ForeColor = System.Drawing.Color.Blue
        Me.标签4.Location = New System.Drawing.Point(68, 122)
        Me.标签4.Name = "标签4"
        Me.标签4.Size = New System.Drawing.Size(124, 17)
        Me.标签4.TabIndex = 0
        Me.标签4.Text = "请点击此处购买"
        '
        '标签3
        '
        Me.标签3.AutoSize = True
        Me.标签3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签3.Location = New System.Drawing.Point(8, 98)
        Me.标签3.Name = "标签3"
        Me.标签3.Size = New System.Drawing.Size(208, 17)
        Me.标签3.TabIndex = 10
        Me.标签3.Text = "4) 到 ““rensatro”” 旺铺，购买注册码"
        '
        '标签2
        '
        Me.标签2.AutoSize = True
        Me.标签2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签2.Location = New System.Drawing.Point(11, 71)
        Me.标签2.Name = "标签2"
        Me.标签2.Size = New System.Drawing.Size(235, 12)
        Me.标签2.TabIndex = 9
        Me.标签2.Text = "Copyright © 2008-2015 FenteVo, All rights reserved"
        '
        '标签1
        '
        Me.标签1.AutoSize = True
        Me.标签1.Location = New System.Drawing.Point(11, 17)
        Me.标签1.Name = "标签1"
        Me.标签1.Size = New System.Drawing.Size(233, 36)
        Me.标签1.TabIndex = 8
        Me.标签1.Text = "购买完全版Office卡密，请联系““rensatro”” 官方淘宝旺铺客服，获取卡密，步骤如下：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1) 打开““rensatro”” 官方淘宝旺铺"
        '
        '注册码文本框
        '
        Me.注册码文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.注册码文本框.Location = New System.Drawing.Point(35, 248)
        Me.注册码文本框.Multiline = True
        Me.注册码文本框.Name = "注册码文本框"
        Me.注册码文本框.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.注册码文本框.Size = New System.Drawing.Size(212, 42)
        Me.注册码文本框.TabIndex = 7
        '
        '机器码文本框
        '
        Me.机器码文本框.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.机器码文本框.Location = New System.Drawing.Point(86, 196)
        Me.机器码文本框.Name = "机器码文本框"
        Me.机器码文本框.ReadOnly = True
        Me.机器码文本框.Size = New System.Drawing.Size(117, 23)
        Me.机器码文本框.TabIndex = 6
        '
        '软件注册窗口
        '
        Me.AcceptButton = Me.确定按钮
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消按钮
        Me.ClientSize = New System.Drawing.Size(352, 340)
        Me.Controls.Add(Me.框架1)
        Me.Controls.Add(Me.链接按钮)
        Me.Controls.Add(Me.帮助按钮)
        Me.Controls.Add(Me.取消按钮)
        Me.Controls.Add(Me.确定按钮)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "软件注册窗口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "三不Office助手 - 软件注册"
        Me.框架1.ResumeLayout(False)
        Me.框架1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 确定按钮 As System.Windows.Forms.Button
    Friend WithEvents 取消按钮 As System.Windows.Forms.Button
    Friend WithEvents 帮助按钮 As System.Windows.Forms.Button
    Friend WithEvents 链接按钮 As System.Windows.Forms.Button
    Friend WithEvents 复制按钮 As System.Windows.Forms.Button
    Friend WithEvents 验证码按钮 As System.Windows.Forms.Button
    Friend WithEvents 框架1 As System.Windows.Forms.GroupBox
    Friend WithEvents 标签9 As System.Windows.Forms.Label
    Friend WithEvents 标签8 As System.Windows.Forms.Label
    Friend WithEvents 标签7 As System.Windows.Forms.Label
    Friend WithEvents 标签6 As System.Windows.Forms.Label
    Friend WithEvents 标签5 As System.Windows.Forms.Label
    Friend WithEvents 标签4 As System.Windows.Forms.Label
    Friend WithEvents 标签3 As System.Windows.Forms.Label
    Friend WithEvents 标签2 As System.Windows.Forms.Label
    Friend WithEvents 标签1 As System.Windows.Forms.Label
    Friend WithEvents 注册码文本框 As System.Windows.Forms.TextBox
    Friend WithEvents 机器码文本框 As System.Windows.Forms.TextBox
    Friend WithEvents 分割线 As System.Windows.Forms.Panel
End Class
