''' <summary>
''' Rotates, flips, zooms and crops the image in a PictureBox. Rotation and flipping work on a copy
''' that replaces the control's Image. Zoom and crop instead paint their result onto the control
''' surface through CreateGraphics and leave Image as it is. The two zoom methods share one step
''' counter, 初始尺寸, across all controls, so zooming is cumulative and is always computed from the
''' stored Image's size. Cropping hands bounds checks and pixel copying to KiCut.
''' </summary>
Public Class 图形图像

    ''' <summary>
    ''' Shared zoom step, starting at 0. The scale is 1 + step × 0.25, and 图像缩小 stops at -3, so the
    ''' smallest scale is 0.25.
    ''' </summary>
    Private Shared 初始尺寸 As Integer
    Private Shared RcDraw As System.Drawing.Rectangle = System.Drawing.Rectangle.Empty
    Private Shared _scale As Single = 0

    ''' <summary>
    ''' 图像旋转或翻转
    ''' </summary>
    ''' <param name="czkj">操作控件</param>
    ''' <param name="czkz">操作控制(1-16)</param>
    ''' <remarks></remarks>
    Public Shared Sub 图像旋转或翻转(ByVal czkj As PictureBox, ByVal czkz As Byte)
        Dim 操作图像 As New System.Drawing.Bitmap(czkj.Image)
        ' Codes pair up onto the same operation: for example, 1 and 15 both rotate 180°, while 3
        ' and 13 leave the image unchanged. Any other code falls to Case Else, and the unchanged
        ' copy is still assigned. The 90° and 270° cases swap width and height.
        Select Case czkz
            Case 1
                操作图像.RotateFlip(RotateFlipType.Rotate180FlipNone)
            Case 2
                操作图像.RotateFlip(RotateFlipType.Rotate180FlipX)
            Case 3
                操作图像.RotateFlip(RotateFlipType.RotateNoneFlipNone)
            Case 4
                操作图像.RotateFlip(RotateFlipType.RotateNoneFlipX)
            Case 5
                操作图像.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Case 6
                操作图像.RotateFlip(RotateFlipType.Rotate270FlipX)
            Case 7
                操作图像.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Case 8
                操作图像.RotateFlip(RotateFlipType.Rotate90FlipX)
            Case 9
                操作图像.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Case 10
                操作图像.RotateFlip(RotateFlipType.Rotate90FlipX)
            Case 11
                操作图像.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Case 12
                操作图像.RotateFlip(RotateFlipType.Rotate270FlipX)
            Case 13
                操作图像.RotateFlip(RotateFlipType.RotateNoneFlipNone)
            Case 14
                操作图像.RotateFlip(RotateFlipType.RotateNoneFlipX)
            Case 15
                操作图像.RotateFlip(RotateFlipType.Rotate180FlipNone)
            Case 16
                操作图像.RotateFlip(RotateFlipType.Rotate180FlipX)
            Case Else
        End Select
        czkj.Image = 操作图像
    End Sub

    ''' <summary>
    ''' 图像放大
    ''' </summary>
    ''' <param name="czkj">操作控件</param>
    ''' <remarks></remarks>
    Public Shared Sub 图像放大(ByVal czkj As PictureBox)
        Dim 操作图像 As New System.Drawing.Bitmap(czkj.Image)
        Dim 操作容器 As System.Drawing.Graphics = czkj.CreateGraphics()
        Dim zoom As Single
        Dim GrDraw As System.Drawing.Graphics
        Dim width, height As Integer
        Dim RcDraw As System.Drawing.Rectangle
        Call 操作容器.Clear(czkj.BackColor)
        If Not 操作图像 Is Nothing Then
            初始尺寸 = 初始尺寸 + 1
            ' After three enlarges the step is 3 and zoom is 1.75, so a 200×120 image is drawn at
            ' 350×210 from the top-left corner.
            zoom = CSng(1 + 初始尺寸 * 0.25)
            width = 操作图像.Width * zoom
            height = 操作图像.Height * zoom
            RcDraw = New System.Drawing.Rectangle(0, 0, width, height)
            Dim 操作代码 As System.Drawing.Bitmap = New System.Drawing.Bitmap(width, height)
            GrDraw = System.Drawing.Graphics.FromImage(操作代码)
            GrDraw.DrawImage(操作图像, RcDraw)
            操作容器.DrawImage(操作代码, RcDraw)
            GrDraw.Dispose()
            操作代码.Dispose()
        End If
        操作容器.Dispose()
        操作图像.Dispose()
    End Sub
    ''' <summary>
    ''' 图像缩小
    ''' </summary>
    ''' <param name="czkj">操作控件</param>
    ''' <remarks></remarks>
    Public Shared Sub 图像缩小(ByVal czkj As PictureBox)
        Dim 操作图像 As New System.Drawing.Bitmap(czkj.Image)
        Dim 操作容器 As System.Drawing.Graphics = czkj.CreateGraphics()
        Dim zoom As Single
        Dim GrDraw As System.Drawing.Graphics
        Dim width, height As Integer
        Dim RcDraw As System.Drawing.Rectangle
        Call 操作容器.Clear(czkj.BackColor)
        If Not 操作图像 Is Nothing Then
            初始尺寸 = IIf(初始尺寸 > -3, 初始尺寸 - 1, 初始尺寸)
            zoom = CSng(1 + 初始尺寸 * 0.25)
            width = 操作图像.Width * zoom
            height = 操作图像.Height * zoom
            RcDraw = New System.Drawing.Rectangle(0, 0, width, height)
            Dim 操作代码 As System.Drawing.Bitmap = New System.Drawing.Bitmap(width, height)
            GrDraw = System.Drawing.Graphics.FromImage(操作代码)
            GrDraw.DrawImage(操作图像, RcDraw)
            操作容器.DrawImage(操作代码, RcDraw)
            GrDraw.Dispose()
            操作代码.Dispose()
        End If
        操作容器.Dispose()
        操作图像.Dispose()
    End Sub

    ''' <summary>
    ''' 图像剪裁
    ''' </summary>
    ''' <param name="czkj">操作控件</param>
    ''' <param name="X">X坐标</param>
    ''' <param name="Y">Y坐标</param>
    ''' <param name="W">宽度</param>
    ''' <param name="H">高度</param>
    ''' <remarks></remarks>
    Public Shared Sub 图像剪裁(ByVal czkj As PictureBox, ByVal X As Integer, ByVal Y As Integer, _
    ByVal W As Integer, ByVal H As Integer)
        Dim 副本 As New Bitmap(czkj.Image)
        Dim i As Bitmap = KiCut(副本, X, Y, W, H)
        副本.Dispose()
        If Not i Is Nothing Then
            Using g As Graphics = czkj.CreateGraphics()
                g.Clear(czkj.BackColor)
                ' The crop is painted at the control's top-left and is not kept in Image.
                g.DrawImage(i, 0, 0)
            End Using
            i.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' 参数　　图片，开始X坐标，开始Y坐标、新图片的宽、新图片的高
    ''' </summary>
    ''' <param name="b">图片</param>
    ''' <param name="StartX">开始X坐标</param>
    ''' <param name="StartY">开始Y坐标</param>
    ''' <param name="iWidth">新图片的宽</param>
    ''' <param name="iHeight">新图片的高</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function KiCut(ByVal b As Bitmap, ByVal StartX As Integer, ByVal StartY As Integer, _
        ByVal iWidth As Integer, ByVal iHeight As Integer) As Bitmap
        If b Is Nothing Then
            Return Nothing
        End If
        Dim w As Integer = b.Width
        Dim h As Integer = b.Height
        ' For a 100×80 image, a StartX of 100 or more returns Nothing, and StartX 70 with iWidth
        ' 50 clamps the width to 30. A zero or negative size makes the Bitmap constructor throw,
        ' and the Catch returns Nothing.
        If StartX >= w OrElse StartY >= h Then
            Return Nothing
        End If
        If StartX + iWidth > w Then
            iWidth = w - StartX
        End If
        If StartY + iHeight > h Then
            iHeight = h - StartY
        End If
        Try
            ' The 24-bit RGB output drops any transparency. The source and destination rectangles
            ' have equal size, so pixels are copied 1:1.
            Dim bmpOut As New Bitmap(iWidth, iHeight, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
            Dim g As Graphics = Graphics.FromImage(bmpOut)
            g.DrawImage(b, New Rectangle(0, 0, iWidth, iHeight), New Rectangle(StartX, StartY, iWidth, iHeight), GraphicsUnit.Pixel)
            g.Dispose()
            Return bmpOut
        Catch
            Return Nothing
        End Try
    End Function
End Class
