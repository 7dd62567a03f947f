' Renders a bitmap as a dot-matrix LED display on this control's background. Assigning 传入图像,
' loading the control or resizing it calls 绘制遮罩层. That method tiles the control with dark unlit
' lamps, then paints one lamp for each non-transparent source pixel, brightened by LED增亮. The
' result becomes BackgroundImage, and _IsBusy blocks re-entry while the loops yield through
' Application.DoEvents.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Class LED字体
    ''' <summary>
    ''' Source image; each pixel with nonzero alpha becomes one lit lamp.
    ''' </summary>
    Private 文字层 As Bitmap = Nothing
    ''' <summary>
    ''' Rendered bitmap sized to the control, assigned to BackgroundImage.
    ''' </summary>
    Private 遮罩层 As Bitmap = Nothing
    ''' <summary>
    ''' Re-entry guard, needed because DoEvents inside the drawing loop lets Load, SizeChanged or
    ''' the setter call 绘制遮罩层 again mid-draw.
    ''' </summary>
    Private _IsBusy As Boolean = False
    ''' <summary>
    ''' Added to each RGB channel before clamping to 0..255; for example 230+50=280 becomes 255 and
    ''' 20+50 gives 70, while a negative value darkens.
    ''' </summary>
    Public LED增亮 As Integer = 50

    ''' <summary>
    ''' Setting redraws at once, but the guards make that a no-op until the control is created and
    ''' visible, when the Load handler draws instead.
    ''' </summary>
    Public Property 传入图像() As Bitmap
        Get
            Return 文字层
        End Get
        Set(ByVal value As Bitmap)
            文字层 = value
            绘制遮罩层()
        End Set
    End Property

    Private Sub 绘制遮罩层()
        If Me.Created = False Then
            Return
        End If
        If Me.Visible = False Then
            Return
        End If
        If 文字层 Is Nothing Then
            Return
        End If
        ' A zero-sized control, such as a docked one on a minimized form, has no mask to draw.
        If Me.Width = 0 OrElse Me.Height = 0 Then
            Return
        End If
        If _IsBusy Then
            Return
        End If
        _IsBusy = True
        ' Works on a copy so the caller's bitmap is never locked; Format32bppArgb stores each
        ' pixel as four bytes in B, G, R, A order.
        Dim jBitmap As New Bitmap(文字层)
        Dim bmData As BitmapData = jBitmap.LockBits(New Rectangle(0, 0, jBitmap.Width, jBitmap.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim BP((bmData.Stride * bmData.Height)) As Byte
        Marshal.Copy(bmData.Scan0, BP, 0, BP.Length)
        jBitmap.UnlockBits(bmData)
        遮罩层 = Nothing
        遮罩层 = New Bitmap(Me.Width, Me.Height)
        Dim jg As Graphics = Graphics.FromImage(遮罩层)
        Using jg
            jg.Clip = New Region(New Rectangle(0, 0, Me.Width, Me.Height))

            '===可调参数===============================================================
            Dim LEDWidth As Integer = 1 '可调放缩,1 = 1个像素
            Dim 像素间距 As Integer = 1 '可调,1 = 1个像素
            '============================================================================
            Dim jBit As New Bitmap(LEDWidth + 像素间距, LEDWidth + 像素间距)
            ' With the defaults a tile is 2x2 pixels and only its 1x1 top-left cell is filled dark
            ' gray, so the tiled brush gives a grid of unlit lamps with transparent gaps.
            Using jBit
                jg.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed

                Using bg = Graphics.FromImage(jBit)
                    bg.Clip = New Region(New Rectangle(0, 0, jBit.Width, jBit.Height))
                    bg.FillRectangle(New SolidBrush(Color.FromArgb(255, 15, 15, 15)), New Rectangle(0, 0, LEDWidth, LEDWidth))
                    Using jb As New TextureBrush(jBit)
                        jg.FillRectangle(jb, New Rectangle(0, 0, Me.Width, Me.Height))
                    End Using
                End Using
            End Using

            ' Lamp pitch: with the defaults, source pixel (i, ii) lands at mask position (i*2,
            ' ii*2).
            Dim 单个灯宽 As Integer = LEDWidth + 像素间距 '单个灯宽(包括间隙)
            Dim LED颜色 As Color
            Dim LEDR, LEDG, LEDB As Integer
            Dim 列偏移, 行偏移 As Integer
            For i = 0 To 文字层.Width - 1
                For ii = 0 To 文字层.Height - 1
                    LED颜色 = Color.Transparent
                    列偏移 = i * 4
                    行偏移 = ii * (jBitmap.Width * 4)
                    ' Offset is i*4 bytes across plus ii full rows of width*4 bytes.
                    Dim NewColor(3) As Byte
                    NewColor(0) = BP(列偏移 + 行偏移)
                    NewColor(1) = BP(列偏移 + 行偏移 + 1)
                    NewColor(2) = BP(列偏移 + 行偏移 + 2)
                    NewColor(3) = BP(列偏移 + 行偏移 + 3)
                    ' Fully transparent pixels keep the unlit lamp underneath.
                    If NewColor(3) = 0 Then
                        '什么也不做
                    Else
                        ' Restricts painting to this one lamp cell.
                        jg.SetClip(New Rectangle(i * (单个灯宽), ii * (单个灯宽), LEDWidth, LEDWidth))
                        LEDR = NewColor(2) + LED增亮
                        LEDG = NewColor(1) + LED增亮
                        LEDB = NewColor(0) + LED增亮
                        LEDR = If(LEDR < 0, 0, LEDR) '限制最低值
                        LEDG = If(LEDG < 0, 0, LEDG) '限制最低值
                        LEDB = If(LEDB < 0, 0, LEDB) '限制最低值
                        LEDR = If(LEDR > 255, 255, LEDR) '限制最高值
                        LEDG = If(LEDG > 255, 255, LEDG) '限制最高值
                        LEDB = If(LEDB > 255, 255, LEDB) '限制最高值
                        ' Alpha is taken unchanged from the source pixel.
                        Using 灯刷 As New SolidBrush(Color.FromArgb(NewColor(3), LEDR, LEDG, LEDB))
                            jg.FillRectangle(灯刷, New Rectangle(i * (单个灯宽), ii * (单个灯宽), LEDWidth, LEDWidth))
                        End Using
                        ' Shows the lamps drawn so far and clears _IsBusy before leaving, or every
                        ' later redraw would be skipped.
                        If i * (单个灯宽) > Me.Width OrElse ii * (单个灯宽) > Me.Height Then
                            Me.BackgroundImage = 遮罩层
                            _IsBusy = False
                            Return
                        End If
                    End If
                    ' Keeps the UI responsive during the per-pixel loop; this can re-enter, hence
                    ' _IsBusy.
                    Application.DoEvents()
                Next
                Application.DoEvents()
            Next i
        End Using
        If 遮罩层 IsNot Nothing Then
            Me.BackgroundImage = 遮罩层
        End If
        _IsBusy = False
    End Sub
    ''' <summary>
    ''' Redraws on load and after every resize because the mask matches the control's size.
    ''' </summary>
    Private Sub LEDSimulation_Load(sender As Object, e As EventArgs) Handles MyBase.Load, MyBase.SizeChanged
        绘制遮罩层()
    End Sub
End Class
