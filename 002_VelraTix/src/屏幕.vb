Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Drawing2D


Public Class 屏幕
    '构造
    Public Sub New()
        Form2 = New System.Windows.Forms.Form()
        Label2 = New System.Windows.Forms.Label()
        Panel1 = New System.Windows.Forms.Panel()
        CheckBox1 = New System.Windows.Forms.CheckBox()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        Button2 = New System.Windows.Forms.Button()
        TextBox3 = New System.Windows.Forms.TextBox()
        TextBox2 = New System.Windows.Forms.TextBox()
        Label4 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Button1 = New System.Windows.Forms.Button()
        Panel2 = New System.Windows.Forms.Panel()
        Label6 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Timer1 = New System.Windows.Forms.Timer()
        密码框1 = New 密码框()

        遮掩屏幕 = New System.Windows.Forms.Form()
        Timer10 = New System.Windows.Forms.Timer()
        PictureBox10 = New System.Windows.Forms.PictureBox()
        Label10 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
    End Sub

    Private Shared htmimes As New Hashtable()
    Private Shared 原屏幕宽 As Integer = Screen.PrimaryScreen.Bounds.Width
    Private Shared 原屏幕高 As Integer = Screen.PrimaryScreen.Bounds.Height
    Public Shared Sub 保存图片(ByVal tupian As Drawing.Bitmap, ByVal width As Int32, ByVal height As Int32, ByVal qingxidu As Int32, ByVal baocunmulu As String, ByVal FileName As String, ByVal mFileExtName As String)
        If IO.Directory.Exists(baocunmulu) = True Then
        Else
            IO.Directory.CreateDirectory(baocunmulu)
        End If
        Dim mPath As String
        Dim xslj As String = Right(baocunmulu, 1)
        If xslj = "\" Then
            mPath = baocunmulu + FileName + mFileExtName
        Else
            mPath = baocunmulu + "\" + FileName + mFileExtName
        End If
        Try
            Dim mImage As System.Drawing.Image = tupian
            Dim mThumbnail As System.Drawing.Image = mImage.GetThumbnailImage(width, height, AddressOf ThumbnailCallback, IntPtr.Zero)
            Dim mBitmap As New System.Drawing.Bitmap(mThumbnail)
            Dim mImageEncoders() As System.Drawing.Imaging.ImageCodecInfo = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
            Dim mImageEncoder As System.Drawing.Imaging.ImageCodecInfo = Nothing
            Dim mImageCodecInfoType As String = DirectCast(htmimes(mFileExtName), String)
            For Each mImgEncoder As System.Drawing.Imaging.ImageCodecInfo In mImageEncoders
                If mImgEncoder.MimeType = mImageCodecInfoType Then
                    mImageEncoder = mImgEncoder
                End If
            Next
            Dim mEncoderParameters As New System.Drawing.Imaging.EncoderParameters()
            mEncoderParameters.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CType(qingxidu, Int64))
            mBitmap.Save(mPath, mImageEncoder, mEncoderParameters)
            mEncoderParameters.Dispose()
            mBitmap.Dispose()
            mThumbnail.Dispose()
        Catch ex As System.Exception
        End Try
    End Sub
    Private Shared Function ThumbnailCallback() As Boolean
        Return False
    End Function
    Private Declare Function SelectObject Lib "gdi32" (ByVal hdc As Int32, ByVal hObject As Int32) As Int32
    Private Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Int32, ByVal x As Int32, ByVal y As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hSrcDC As Int32, ByVal xSrc As Int32, ByVal ySrc As Int32, ByVal dwRop As Int32) As Int32
    Private Declare Function CreateCompatibleBitmap Lib "gdi32" (ByVal hdc As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32) As Int32
    Private Declare Function CreateDC Lib "gdi32" Alias "CreateDCA" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByRef lpInitData As Int32) As Int32
    Private Declare Function CreateCompatibleDC Lib "gdi32" (ByVal hdc As Int32) As Int32
    Public Shared Function 截图(Optional ByVal BitWidth As Int32 = -1, Optional ByVal BitHeight As Int32 = -1, Optional ByVal x As Int32 = 0, Optional ByVal y As Int32 = 0) As Image
        Try
            Dim hTempBitmap, hDesktopDC, hMemDC As IntPtr
            If BitWidth < 0 Then
                BitWidth = My.Computer.Screen.Bounds.Width
            End If
            If BitHeight < 0 Then
                BitHeight = My.Computer.Screen.Bounds.Height
            End If
            hDesktopDC = CreateDC("DISPLAY", Nothing, Nothing, 0)
            hMemDC = CreateCompatibleDC(hDesktopDC)
            hTempBitmap = CreateCompatibleBitmap(hDesktopDC, BitWidth, BitHeight)
            SelectObject(hMemDC, hTempBitmap)
            BitBlt(hMemDC, 0, 0, BitWidth, BitHeight, hDesktopDC, x, y, 13369376)
            Return Bitmap.FromHbitmap(hTempBitmap)
        Catch ex As Exception
        End Try
    End Function
    Private Declare Auto Function ChangeDisplaySettings Lib "user32.dll" (<[In]> ByRef lpDevMode As DEVMODE, ByVal dwFlags As Int32) As Int32
    Private Declare Auto Function EnumDisplaySettings Lib "user32.dll" (<MarshalAs(UnmanagedType.LPTStr)> ByVal lpszDeviceName As String, ByVal iModeNum As Int32, ByRef lpDevMode As DEVMODE) As Boolean
    Private Declare Function PostMessage Lib "USER32" Alias "PostMessageA" (ByVal hWnd As Int32, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure DEVMODE
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Int16
        Public dmDriverVersion As Int16
        Public dmSize As Int16
        Public dmDriverExtra As Int16
        Public dmFields As Int32
        Public dmOrientation As Int16
        Public dmPaperSize As Int16
        Public dmPaperLength As Int16
        Public dmPaperWidth As Int16
        Public dmScale As Int16
        Public dmCopies As Int16
        Public dmDefaultSource As Int16
        Public dmPrintQuality As Int16
        Public dmColor As Int16
        Public dmDuplex As Int16
        Public dmYResolution As Int16
        Public dmTTOption As Int16
        Public dmCollate As Int16
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Int16
        Public dmBitsPerPel As Int32
        Public dmPelsWidth As Int32
        Public dmPelsHeight As Int32
        Public dmDisplayFlags As Int32
        Public dmDisplayFrequency As Int32
    End Structure
    Public Shared Sub 设置分辨率(ByVal w As Integer, ByVal h As Integer)
        Dim DevM As New DEVMODE
        DevM.dmSize = Marshal.SizeOf(GetType(DEVMODE))
        Dim result As Boolean = EnumDisplaySettings(Nothing, 0, DevM)
        DevM.dmPelsWidth = w
        DevM.dmPelsHeight = h
        DevM.dmDisplayFrequency = 60
        DevM.dmBitsPerPel = 32
        Dim result1 As Long = ChangeDisplaySettings(DevM, 0)
    End Sub
    Public Shared Sub 恢复分辨率()
        Dim DevM As New DEVMODE
        DevM.dmSize = Marshal.SizeOf(GetType(DEVMODE))
        Dim result As Boolean = EnumDisplaySettings(Nothing, 0, DevM)
        DevM.dmPelsWidth = 原屏幕宽
        DevM.dmPelsHeight = 原屏幕高
        DevM.dmDisplayFrequency = 60
        DevM.dmBitsPerPel = 32
        Dim result1 As Long = ChangeDisplaySettings(DevM, 0)
    End Sub


#Region "锁屏"
    '//////////锁屏///////////////////
    Private WithEvents Form2 As System.Windows.Forms.Form
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents TextBox3 As System.Windows.Forms.TextBox
    Private WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents 密码框1 As 密码框
    Private 面板左, 面板顶, 面板右, 面板底 As Integer
    Private Shared ts As String
    Private Shared mm As String
    Private Shared ckjb As Int32
    Public Shared Sub 锁屏(ByVal tishi As String, ByVal mima As String, ByVal hand As Int32)
        If 公共模块.锁屏已打开 = True Then Exit Sub
        公共模块.锁屏已打开 = True
        ts = tishi
        mm = mima
        ckjb = hand
        Dim 新屏幕 As New 屏幕
        新屏幕.创建锁屏窗口()
    End Sub
    Private Sub 创建锁屏窗口()
        密码框1 = New 密码框
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(25, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(403, 29)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "testestestestest"
        '
        '密码框1
        '
        Me.密码框1.BackColor = System.Drawing.SystemColors.Window
        Me.密码框1.Location = New System.Drawing.Point(198, 8)
        Me.密码框1.MaxLength = 16
        Me.密码框1.Name = "密码框1"
        Me.密码框1.Size = New System.Drawing.Size(185, 21)
        Me.密码框1.TabIndex = 4
        Me.密码框1.Text = ""
        Me.密码框1.TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.密码框1.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.密码框1.TextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.密码框1.TextBox.Location = New System.Drawing.Point(2, 5)
        Me.密码框1.TextBox.Name = "密码框文本框1"
        Me.密码框1.TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.密码框1.TextBox.Size = New System.Drawing.Size(164, 14)
        Me.密码框1.TextBox.TabIndex = 5
        Me.密码框1.TextBoxWidth = 150
        Me.密码框1.TextHeader = ""
        Me.密码框1.是否显示水印 = True
        Me.密码框1.水印文本 = "请输入锁屏密码"
        Me.密码框1.父控件上边距 = "886"
        Me.密码框1.父控件左边距 = "886"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(198, 67)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "超级密码并强制退出"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(170, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 78)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(12, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(217, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "强制退出"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(150, 17)
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(77, 23)
        Me.TextBox3.TabIndex = 3
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(56, 17)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(39, 23)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "8888"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(104, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "密 码"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "随机码"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(166, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "输入密码："
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(198, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "解锁"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.密码框1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(47, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 176)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(407, 94)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(295, 177)
        Me.Panel2.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(21, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(246, 38)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "date and weekss"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 68.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(284, 118)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "00:00"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Form2
        '
        Me.Form2.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.Form2.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Form2.BackColor = System.Drawing.Color.Black
        Me.Form2.ShowIcon = False
        Me.Form2.ShowInTaskbar = False
        Me.Form2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Form2.ClientSize = New System.Drawing.Size(759, 324)
        Me.Form2.Controls.Add(Me.Panel2)
        Me.Form2.Controls.Add(Me.Label2)
        Me.Form2.Controls.Add(Me.Panel1)
        Me.Form2.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Form2.Name = "Form2"
        Me.Form2.Text = "锁屏"
        Me.Form2.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Me.Form2.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Me.Form2.Location = New Point(0, 0)
        Me.Form2.TopMost = True
        Me.Form2.AcceptButton = Me.Button1
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Form2.ResumeLayout(False)
        Me.Form2.PerformLayout()

        Label2.Text = ts
        面板左 = Form2.Width \ 2 - Panel1.Width \ 2
        面板顶 = Form2.Height \ 2 - Panel1.Height \ 2
        面板右 = 面板左 + Panel1.Width
        面板底 = 面板顶 + Panel1.Height
        Panel1.Location = New Point(面板左, 面板顶)
        Panel2.Location = New Point(100, Form2.Height - 250)
        Label2.Location = New Point(Form2.Width \ 2 - Label2.Width \ 2, 面板顶 - 200)
        密码框1.父控件上边距 = CStr(面板顶 - 25)
        密码框1.父控件左边距 = CStr(面板左 - 4)
        鼠标.活动区域(面板左, 面板顶, 面板右, 面板底)
        限制.禁用键盘特殊键()
        限制.禁用任务管理器()
        Dim aa As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolSwitch", Nothing)
        If aa = 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolSwitch", 1, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim bb As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolFlip3D", Nothing)
        If bb = 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolFlip3D", 1, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim cc As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarGlomLevel", Nothing)
        If cc = 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarGlomLevel", 1, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim dd As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_ShowRun", Nothing)
        If dd = 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_ShowRun", 1, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Form2.Show()
    End Sub
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Form2.FormClosed
        公共模块.锁屏已打开 = False
        Dim aa As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolSwitch", Nothing)
        If aa <> 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolSwitch", 0, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim bb As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolFlip3D", Nothing)
        If bb <> 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "CoolFlip3D", 0, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim cc As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarGlomLevel", Nothing)
        If cc <> 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarGlomLevel", 0, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        Dim dd As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_ShowRun", Nothing)
        If dd <> 0 Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_ShowRun", 0, Microsoft.Win32.RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
        End If
        限制.启用任务管理器()
        鼠标.解除限制()
        限制.启用键盘特殊键()
        限制.重启资源管理器()
        If ckjb > 0 Then PostMessage(ckjb, 16, 0, 0)
        Form2.Dispose()
        GC.Collect()
    End Sub
    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Form2.MouseMove
        鼠标.活动区域(面板左, 面板顶, 面板右, 面板底)
    End Sub
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2.Load
        '限制任务管理器
        限制.禁用任务管理器()
        If IO.File.Exists(Application.StartupPath & "\tsksp.jpg") = True Then
            Form2.BackgroundImage = Image.FromFile(Application.StartupPath & "\tsksp.jpg")
        Else
            System.Threading.Thread.Sleep(200)
            Dim tim As System.Drawing.Image = 截图(Form2.Width, Form2.Height, 0, 0)
            Form2.BackgroundImage = tim
        End If
        Dim r As New Random
        Dim a As Integer = r.Next(0, 9999)
        TextBox2.Text = CStr(a)
        Dim dat As Date = DateTime.Now
        Dim hour As String = dat.Hour
        Dim minute As String = Format(dat.Minute, "00")
        Dim month As String = dat.Month
        Dim day As String = dat.Day
        Dim weekss As String = 系统.星期()
        Label6.Text = month & "月" & day & "日 " & weekss
        Label5.Text = hour & ":" & minute
        Timer1.Enabled = True
        Form2.AcceptButton = Me.Button1
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim a As String = mm
        Dim b As String = 密码框1.Text
        If b = "" Then
            MsgBox("请输入解锁密码！", vbInformation, "信息提示")
            密码框1.Focus()
            Exit Sub
        End If
        If b <> a Then
            If MsgBox("您输入的解锁密码错误！", vbCritical, "信息提示") = vbOK Then
                密码框1.Text = ""
                密码框1.Focus()
            End If
            Exit Sub
        End If
        Form2.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As Integer = Val(TextBox2.Text) * 888 + 123456
        If Val(TextBox3.Text) = s Then
            Form2.Close()
        Else
            MsgBox("您的随机码计算有误！", vbCritical, "信息提示")
            TextBox3.Text = ""
            TextBox3.Focus()
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim check As Boolean = CheckBox1.Checked
        If check = True Then
            GroupBox1.Visible = True
            Form2.AcceptButton = Me.Button2
        Else
            GroupBox1.Visible = False
            Form2.AcceptButton = Me.Button1
        End If
    End Sub
    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown, Button2.MouseDown
        鼠标.鼠标按下声音()
    End Sub
    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter
        鼠标.获得焦点声音()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim dat As Date = DateTime.Now
        Dim hour As String = dat.Hour
        Dim minute As String = Format(dat.Minute, "00")
        Label5.Text = hour & ":" & minute
        Dim r, g, b As Integer
        r = Int(256 * Rnd())
        g = Int(256 * Rnd())
        b = Int(256 * Rnd())
        Dim dwPlace As Color
        dwPlace = Color.FromArgb(r, g, b)
        Label2.ForeColor = dwPlace
        Label5.ForeColor = dwPlace
        Label6.ForeColor = dwPlace
        系统.清理内存()
    End Sub
    Private Sub 限制文本输入(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
#End Region

#Region "屏幕画矩形"
    Private WithEvents 遮掩屏幕 As System.Windows.Forms.Form
    Private WithEvents Timer10 As System.Windows.Forms.Timer
    Private WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label
    Dim bit As Bitmap
    Dim bit2 As Bitmap
    Dim sizes As Size
    Dim Draw As Boolean
    Dim 左点, 右点 As Point
    Dim 截图坐标左, 截图坐标右 As Point
    Dim m_x As Int16
    Dim m_y As Int16
    Dim F_x As Int16
    Dim F_y As Int16
    Dim 矩形左, 矩形顶, 矩形宽, 矩形高 As Int32
    Private Shared jxsx As String = "5432"
    Private Shared 屏幕中间提示 As String
    Private Shared 跟随鼠标提示 As String
    Private Shared 字体 As String
    Private Shared 大小 As Int32
    Private Shared 颜色 As System.Drawing.Color
    Private Shared 接收控件_左 As System.Windows.Forms.Control
    Private Shared 接收控件_顶 As System.Windows.Forms.Control
    Private Shared 接收控件_宽 As System.Windows.Forms.Control
    Private Shared 接收控件_高 As System.Windows.Forms.Control

    Shared Sub New()
        htmimes("5452") = "5464"
        htmimes("5488") = "5500"
        htmimes("5522") = "5464"
        htmimes("5536") = "5464"
        htmimes("5548") = "5560"
        htmimes("5582") = "5594"
        htmimes("5618") = "5594"
        htmimes("5632") = "5644"
    End Sub

    Public Shared Sub 画矩形(ByVal pmzjts As String, ByVal gssbts As String, ByVal ziti As String, ByVal daxiao As Int32, ByVal yanse As System.Drawing.Color, ByVal X_kongjian As System.Windows.Forms.Control, ByVal Y_kongjian As System.Windows.Forms.Control, ByVal W_kongjian As System.Windows.Forms.Control, ByVal H_kongjian As System.Windows.Forms.Control)
        If 公共模块.画矩形已打开 = True Then Exit Sub
        公共模块.画矩形已打开 = True
        屏幕中间提示 = pmzjts
        跟随鼠标提示 = gssbts
        字体 = ziti
        大小 = daxiao
        颜色 = yanse
        接收控件_左 = X_kongjian
        接收控件_顶 = Y_kongjian
        接收控件_宽 = W_kongjian
        接收控件_高 = H_kongjian
        Dim 新屏幕 As New 屏幕
        新屏幕.创建画矩形窗口()
    End Sub
    Private Sub 创建画矩形窗口()
        遮掩屏幕.Controls.Add(Me.Label20)
        遮掩屏幕.Controls.Add(Me.Label10)
        遮掩屏幕.Controls.Add(Me.PictureBox10)
        Timer10.Enabled = False
        Timer10.Interval = 50
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(12, 21)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(912, 230)
        Me.PictureBox10.TabIndex = 0
        Me.PictureBox10.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font(字体, CType(大小, Single), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = 颜色
        Me.Label10.Location = New System.Drawing.Point(54, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 1
        Me.Label10.Text = 屏幕中间提示
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font(字体, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.ForeColor = 颜色
        Me.Label20.Location = New System.Drawing.Point(95, 190)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Label2     " & 跟随鼠标提示
        Me.Label20.Visible = False
        '
        '遮掩屏幕
        '
        Me.遮掩屏幕.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.遮掩屏幕.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.遮掩屏幕.BackColor = System.Drawing.SystemColors.Control
        Me.遮掩屏幕.ClientSize = New System.Drawing.Size(936, 285)
        Me.遮掩屏幕.Controls.Add(Me.Label20)
        Me.遮掩屏幕.Controls.Add(Me.Label10)
        Me.遮掩屏幕.Controls.Add(Me.PictureBox10)
        Me.遮掩屏幕.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.遮掩屏幕.Name = "遮掩屏幕"
        Me.遮掩屏幕.Text = "5432"
        Me.遮掩屏幕.TopMost = True
        Me.遮掩屏幕.Show()
    End Sub
    Private Sub 遮掩屏幕_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles 遮掩屏幕.FormClosed
        公共模块.画矩形已打开 = False
        Call 系统.清理内存()
        遮掩屏幕.Dispose()
        GC.Collect()
    End Sub
    Private Sub 遮掩屏幕_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 遮掩屏幕.Load
        遮掩屏幕.Left = 0
        遮掩屏幕.Top = 0
        sizes.Width = SystemInformation.PrimaryMonitorSize.Width
        sizes.Height = SystemInformation.PrimaryMonitorSize.Height
        遮掩屏幕.Width = sizes.Width
        遮掩屏幕.Height = sizes.Height
        PictureBox10.Left = 0
        PictureBox10.Top = 0
        PictureBox10.Width = 遮掩屏幕.Width
        PictureBox10.Height = 遮掩屏幕.Height
        bit = New Bitmap(遮掩屏幕.Width, 遮掩屏幕.Height)
        Using g As Graphics = Graphics.FromImage(bit)
            g.CopyFromScreen(New Point(0, 0), New Point(0, 0), sizes)
            bit2 = bit.Clone
            PictureBox10.Image = bit2
            遮掩屏幕.TopMost = True
            Label10.Parent = PictureBox10
            Label20.Parent = PictureBox10
            Dim l, t As Integer
            l = 遮掩屏幕.Width \ 2 - Label10.Width \ 2
            t = 遮掩屏幕.Height \ 2 - Label10.Height \ 2
            Label10.Location = New Point(l, t)
        End Using
    End Sub
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        If Draw Then
            Dim myBrush As LinearGradientBrush
            Try
                bit2 = bit.Clone
                Using g As Graphics = Graphics.FromImage(bit2)
                    myBrush = New LinearGradientBrush(New Point(0, 0), New Point(遮掩屏幕.Width, 遮掩屏幕.Height), Color.FromArgb(0, 200, 200, 200), Color.FromArgb(255, 0, 255, 0))
                    If Control.MousePosition.X < 左点.X And Control.MousePosition.Y > 左点.Y Then
                        g.DrawRectangle(Pens.Red, Control.MousePosition.X, 左点.Y, Math.Abs(Control.MousePosition.X - 左点.X), Control.MousePosition.Y - 左点.Y)
                        g.FillRectangle(myBrush, Control.MousePosition.X, 左点.Y, Math.Abs(Control.MousePosition.X - 左点.X), Math.Abs(Control.MousePosition.Y - 左点.Y))
                        截图坐标左.X = Control.MousePosition.X
                        截图坐标左.Y = 左点.Y
                        截图坐标右.X = 左点.X
                        截图坐标右.Y = Control.MousePosition.Y
                        Label20.Location = New Point(Control.MousePosition.X - 8, Control.MousePosition.Y - 20)
                    End If
                    If Control.MousePosition.X > 左点.X And Control.MousePosition.Y < 左点.Y Then
                        g.DrawRectangle(Pens.Red, 左点.X, Control.MousePosition.Y, Math.Abs(Control.MousePosition.X - 左点.X), Math.Abs(Control.MousePosition.Y - 左点.Y))
                        g.FillRectangle(myBrush, 左点.X, Control.MousePosition.Y, Math.Abs(Control.MousePosition.X - 左点.X), Math.Abs(Control.MousePosition.Y - 左点.Y))
                        截图坐标左.X = 左点.X
                        截图坐标左.Y = Control.MousePosition.Y
                        截图坐标右.X = Control.MousePosition.X
                        截图坐标右.Y = 左点.Y
                        Label20.Location = New Point(Control.MousePosition.X - Label20.Width + 3, Control.MousePosition.Y)
                    End If
                    If Control.MousePosition.X < 左点.X And Control.MousePosition.Y < 左点.Y Then
                        g.DrawRectangle(Pens.Red, Control.MousePosition.X, Control.MousePosition.Y, Math.Abs(左点.X - Control.MousePosition.X), Math.Abs(左点.Y - Control.MousePosition.Y))
                        g.FillRectangle(myBrush, Control.MousePosition.X, Control.MousePosition.Y, Math.Abs(左点.X - Control.MousePosition.X), Math.Abs(左点.Y - Control.MousePosition.Y))
                        截图坐标左.X = Control.MousePosition.X
                        截图坐标左.Y = Control.MousePosition.Y
                        截图坐标右.X = 左点.X
                        截图坐标右.Y = 左点.Y
                        Label20.Location = New Point(Control.MousePosition.X, Control.MousePosition.Y)
                    End If
                    If Control.MousePosition.X > 左点.X And Control.MousePosition.Y > 左点.Y Then
                        g.DrawRectangle(Pens.Red, 左点.X, 左点.Y, Math.Abs(Control.MousePosition.X - 左点.X), Math.Abs(Control.MousePosition.Y - 左点.Y))
                        g.FillRectangle(myBrush, 左点.X, 左点.Y, Math.Abs(Control.MousePosition.X - 左点.X), Math.Abs(Control.MousePosition.Y - 左点.Y))
                        截图坐标左.X = 左点.X
                        截图坐标左.Y = 左点.Y
                        截图坐标右.X = Control.MousePosition.X
                        截图坐标右.Y = Control.MousePosition.Y
                        Label20.Location = New Point(Control.MousePosition.X - Label20.Width + 3, Control.MousePosition.Y - 20)
                    End If
                End Using
                m_x = 截图坐标左.X
                m_y = 截图坐标左.Y
                F_x = 截图坐标右.X
                F_y = 截图坐标右.Y
                ShowText()
                PictureBox10.Image = bit2
            Catch ex As Exception
            End Try
        Else
            PictureBox10.Image = bit
        End If
    End Sub
    Private Sub 鼠标按下(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseDown, PictureBox10.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Timer10.Enabled = True
            Label10.Visible = False
            Label20.Visible = True
            Label20.Location = New Point(Control.MousePosition.X, Control.MousePosition.Y)
            If Draw Then
                Draw = False
            Else
                Draw = True
                左点.X = Control.MousePosition.X
                左点.Y = Control.MousePosition.Y
            End If
        End If
    End Sub
    Private Sub 鼠标抬起(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseUp, PictureBox10.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Timer10.Enabled = False
            jxsx = 矩形左 & "," & 矩形顶 & "," & 矩形宽 & "," & 矩形高 & ","
            Try
                If Not 接收控件_左 Is Nothing Then 接收控件_左.Text = 矩形左
                If Not 接收控件_顶 Is Nothing Then 接收控件_顶.Text = 矩形顶
                If Not 接收控件_宽 Is Nothing Then 接收控件_宽.Text = 矩形宽
                If Not 接收控件_高 Is Nothing Then 接收控件_高.Text = 矩形高
            Catch ex As Exception
            End Try
            遮掩屏幕.Close()
        End If
    End Sub
    Private Sub ShowText()
        矩形左 = m_x
        矩形顶 = m_y
        If F_x - m_x + 1 = 1 Then
            矩形宽 = 0
        Else
            矩形宽 = F_x - m_x + 1
        End If
        If F_y - m_y + 1 = 1 Then
            矩形高 = 0
        Else
            矩形高 = F_y - m_y + 1
        End If
    End Sub
#End Region
End Class
