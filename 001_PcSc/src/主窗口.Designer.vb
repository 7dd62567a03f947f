<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 主窗口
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
        Me.标签1 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.标签2 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.标签3 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.标签4 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.标签5 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.标签6 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.标签7 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.标签8 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.标签9 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.标签10 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.标签11 = New System.Windows.Forms.Label()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn10 = New System.Windows.Forms.Button()
        Me.btn12 = New System.Windows.Forms.Button()
        Me.btn14 = New System.Windows.Forms.Button()
        Me.刷新时钟 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        '标签1
        '
        Me.标签1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签1.Location = New System.Drawing.Point(12, 12)
        Me.标签1.Name = "标签1"
        Me.标签1.Size = New System.Drawing.Size(100, 17)
        Me.标签1.TabIndex = 0
        Me.标签1.Text = "当天状态："
        '
        'lbl8
        '
        Me.lbl8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl8.Location = New System.Drawing.Point(115, 12)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(180, 17)
        Me.lbl8.TabIndex = 1
        Me.lbl8.Text = ""
        '
        '标签2
        '
        Me.标签2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签2.Location = New System.Drawing.Point(12, 36)
        Me.标签2.Name = "标签2"
        Me.标签2.Size = New System.Drawing.Size(100, 17)
        Me.标签2.TabIndex = 2
        Me.标签2.Text = "监控时长："
        '
        'lbl9
        '
        Me.lbl9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl9.Location = New System.Drawing.Point(115, 36)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(180, 17)
        Me.lbl9.TabIndex = 3
        Me.lbl9.Text = ""
        '
        '标签3
        '
        Me.标签3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签3.Location = New System.Drawing.Point(12, 60)
        Me.标签3.Name = "标签3"
        Me.标签3.Size = New System.Drawing.Size(100, 17)
        Me.标签3.TabIndex = 4
        Me.标签3.Text = "服务状态："
        '
        'lbl10
        '
        Me.lbl10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl10.Location = New System.Drawing.Point(115, 60)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(180, 17)
        Me.lbl10.TabIndex = 5
        Me.lbl10.Text = ""
        '
        '标签4
        '
        Me.标签4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签4.Location = New System.Drawing.Point(12, 84)
        Me.标签4.Name = "标签4"
        Me.标签4.Size = New System.Drawing.Size(100, 17)
        Me.标签4.TabIndex = 6
        Me.标签4.Text = "监控文件容量："
        '
        'lbl13
        '
        Me.lbl13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl13.Location = New System.Drawing.Point(115, 84)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(180, 17)
        Me.lbl13.TabIndex = 7
        Me.lbl13.Text = ""
        '
        '标签5
        '
        Me.标签5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签5.Location = New System.Drawing.Point(12, 108)
        Me.标签5.Name = "标签5"
        Me.标签5.Size = New System.Drawing.Size(100, 17)
        Me.标签5.TabIndex = 8
        Me.标签5.Text = "账户禁止次数："
        '
        'lbl14
        '
        Me.lbl14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl14.Location = New System.Drawing.Point(115, 108)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(180, 17)
        Me.lbl14.TabIndex = 9
        Me.lbl14.Text = ""
        '
        '标签6
        '
        Me.标签6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签6.Location = New System.Drawing.Point(12, 132)
        Me.标签6.Name = "标签6"
        Me.标签6.Size = New System.Drawing.Size(100, 17)
        Me.标签6.TabIndex = 10
        Me.标签6.Text = "上网禁止次数："
        '
        'lbl15
        '
        Me.lbl15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl15.Location = New System.Drawing.Point(115, 132)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(180, 17)
        Me.lbl15.TabIndex = 11
        Me.lbl15.Text = ""
        '
        '标签7
        '
        Me.标签7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签7.Location = New System.Drawing.Point(12, 156)
        Me.标签7.Name = "标签7"
        Me.标签7.Size = New System.Drawing.Size(100, 17)
        Me.标签7.TabIndex = 12
        Me.标签7.Text = "使用率："
        '
        'lbl16
        '
        Me.lbl16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl16.Location = New System.Drawing.Point(115, 156)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(180, 17)
        Me.lbl16.TabIndex = 13
        Me.lbl16.Text = ""
        '
        '标签8
        '
        Me.标签8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签8.Location = New System.Drawing.Point(12, 180)
        Me.标签8.Name = "标签8"
        Me.标签8.Size = New System.Drawing.Size(100, 17)
        Me.标签8.TabIndex = 14
        Me.标签8.Text = "警告图片数："
        '
        'lbl17
        '
        Me.lbl17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl17.Location = New System.Drawing.Point(115, 180)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(180, 17)
        Me.lbl17.TabIndex = 15
        Me.lbl17.Text = ""
        '
        '标签9
        '
        Me.标签9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签9.Location = New System.Drawing.Point(12, 204)
        Me.标签9.Name = "标签9"
        Me.标签9.Size = New System.Drawing.Size(100, 17)
        Me.标签9.TabIndex = 16
        Me.标签9.Text = "程序禁止次数："
        '
        'lbl18
        '
        Me.lbl18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl18.Location = New System.Drawing.Point(115, 204)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(180, 17)
        Me.lbl18.TabIndex = 17
        Me.lbl18.Text = ""
        '
        '标签10
        '
        Me.标签10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签10.Location = New System.Drawing.Point(12, 228)
        Me.标签10.Name = "标签10"
        Me.标签10.Size = New System.Drawing.Size(100, 17)
        Me.标签10.TabIndex = 18
        Me.标签10.Text = "应用禁止次数："
        '
        'lbl19
        '
        Me.lbl19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl19.Location = New System.Drawing.Point(115, 228)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(180, 17)
        Me.lbl19.TabIndex = 19
        Me.lbl19.Text = ""
        '
        '标签11
        '
        Me.标签11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.标签11.Location = New System.Drawing.Point(12, 252)
        Me.标签11.Name = "标签11"
        Me.标签11.Size = New System.Drawing.Size(100, 17)
        Me.标签11.TabIndex = 20
        Me.标签11.Text = "空闲总时长："
        '
        'lbl20
        '
        Me.lbl20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl20.Location = New System.Drawing.Point(115, 252)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(180, 17)
        Me.lbl20.TabIndex = 21
        Me.lbl20.Text = ""
        '
        'lbl11
        '
        Me.lbl11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl11.Location = New System.Drawing.Point(12, 282)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(283, 17)
        Me.lbl11.TabIndex = 22
        Me.lbl11.Text = "您的软件尚未注册"
        '
        'lbl12
        '
        Me.lbl12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbl12.Location = New System.Drawing.Point(12, 306)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(283, 17)
        Me.lbl12.TabIndex = 23
        Me.lbl12.Text = ""
        '
        'btn1
        '
        Me.btn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn1.Location = New System.Drawing.Point(310, 12)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(100, 26)
        Me.btn1.TabIndex = 24
        Me.btn1.Tag = "0"
        Me.btn1.Text = "密码设置"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn2.Location = New System.Drawing.Point(420, 12)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(100, 26)
        Me.btn2.TabIndex = 25
        Me.btn2.Tag = "1"
        Me.btn2.Text = "定时设置"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn3.Location = New System.Drawing.Point(310, 46)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(100, 26)
        Me.btn3.TabIndex = 26
        Me.btn3.Tag = "2"
        Me.btn3.Text = "高级控制"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn4.Location = New System.Drawing.Point(420, 46)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(100, 26)
        Me.btn4.TabIndex = 27
        Me.btn4.Tag = "3"
        Me.btn4.Text = "磁盘控制"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn5.Location = New System.Drawing.Point(310, 80)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(100, 26)
        Me.btn5.TabIndex = 28
        Me.btn5.Tag = "4"
        Me.btn5.Text = "程序监控"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn6.Location = New System.Drawing.Point(420, 80)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(100, 26)
        Me.btn6.TabIndex = 29
        Me.btn6.Tag = "5"
        Me.btn6.Text = "监控设置"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn7.Location = New System.Drawing.Point(310, 114)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(100, 26)
        Me.btn7.TabIndex = 30
        Me.btn7.Tag = "6"
        Me.btn7.Text = "文件监视"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn8.Location = New System.Drawing.Point(420, 114)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(100, 26)
        Me.btn8.TabIndex = 31
        Me.btn8.Tag = "7"
        Me.btn8.Text = "空闲监控"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn9.Location = New System.Drawing.Point(310, 148)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(100, 26)
        Me.btn9.TabIndex = 32
        Me.btn9.Tag = "8"
        Me.btn9.Text = "界面设置"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn10
        '
        Me.btn10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn10.Location = New System.Drawing.Point(420, 148)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(100, 26)
        Me.btn10.TabIndex = 33
        Me.btn10.Tag = "9"
        Me.btn10.Text = "软件设置"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'btn12
        '
        Me.btn12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn12.Location = New System.Drawing.Point(310, 182)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(100, 26)
        Me.btn12.TabIndex = 34
        Me.btn12.Text = ""
        Me.btn12.UseVisualStyleBackColor = True
        '
        'btn14
        '
        Me.btn14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn14.Location = New System.Drawing.Point(420, 182)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(100, 26)
        Me.btn14.TabIndex = 35
        Me.btn14.Tag = "10"
        Me.btn14.Text = "软件注册"
        Me.btn14.UseVisualStyleBackColor = True
        '
        '刷新时钟
        '
        Me.刷新时钟.Interval = 1000
        '
        '主窗口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 336)
        Me.Controls.Add(Me.标签1)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.标签2)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.标签3)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.标签4)
        Me.Controls.Add(Me.lbl13)
        Me.Controls.Add(Me.标签5)
        Me.Controls.Add(Me.lbl14)
        Me.Controls.Add(Me.标签6)
        Me.Controls.Add(Me.lbl15)
        Me.Controls.Add(Me.标签7)
        Me.Controls.Add(Me.lbl16)
        Me.Controls.Add(Me.标签8)
        Me.Controls.Add(Me.lbl17)
        Me.Controls.Add(Me.标签9)
        Me.Controls.Add(Me.lbl18)
        Me.Controls.Add(Me.标签10)
        Me.Controls.Add(Me.lbl19)
        Me.Controls.Add(Me.标签11)
        Me.Controls.Add(Me.lbl20)
        Me.Controls.Add(Me.lbl11)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.btn12)
        Me.Controls.Add(Me.btn14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "主窗口"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PcSc  --  试用版"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 标签1 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents 标签2 As System.Windows.Forms.Label
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents 标签3 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents 标签4 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents 标签5 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents 标签6 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents 标签7 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents 标签8 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents 标签9 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents 标签10 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents 标签11 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents btn14 As System.Windows.Forms.Button
    Friend WithEvents 刷新时钟 As System.Windows.Forms.Timer
End Class
