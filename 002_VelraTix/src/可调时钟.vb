' Draws an adjustable analog clock as a 255-pixel bitmap that becomes the control's background.
' GetAng turns the stored time into second, minute and hour angles. MakeBg then paints the morning
' or afternoon dial and rotates each hand image about a shared centre point. At the same time,
' Make_秒, Make_分 and Make_时 redraw each hand alone on its own layer. The mouse-down handler
' samples those layers to find which hand was pressed, recording it in _SelLayer until mouse-up
' clears it. Load and 设置时间 both draw through MakeBg.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Drawing.Imaging

<DefaultEvent("时间调整")> _
Partial Public Class 可调时钟


    ''' <summary>
    ''' Pivot for every hand. 127 is the middle of the 0 to 254 pixel range of the 255-pixel
    ''' bitmaps.
    ''' </summary>
    Private CenterPoint As New Point(127, 127)

    Private B As Bitmap
    ''' <summary>
    ''' _秒, _分 and _时 each hold one hand alone on a bitmap the same size and position as B. A mouse
    ''' coordinate can therefore be looked up directly in them for hit-testing.
    ''' </summary>
    Private _秒 As Bitmap
    Private _时 As Bitmap
    Private _分 As Bitmap

    Private Dt As DateTime = DateTime.Now
    ''' <summary>
    ''' 0 when no hand is held, 1 for the hour hand, 2 for the minute hand, 3 for the second hand.
    ''' Set on mouse-down and reset on mouse-up.
    ''' </summary>
    Private _SelLayer As Integer
    Private _PM As Boolean

    Public Event 时间调整(ByVal 新时间 As DateTime)

    Dim PMRct As Rectangle

    ''' <summary>
    ''' 是否允许用户调整时间
    ''' </summary>
    Public Property 允许用户调整 As Boolean

    Private Sub 可调时钟_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MakeBg()
    End Sub
    Private Sub MakeBg()
        Try
            ' Nothing is drawn until the control has been created. Any exception below is
            ' swallowed, and if it comes before the assignment at the end, the previous background
            ' stays.
            If Me.Created = False Then Return

            Dim Rgn As New Region
            Dim Ang() As Single
            B = Nothing
            B = New Bitmap(255, 255)

            ' Index 0 is the second angle, 1 the minute angle, 2 the hour angle. All three are
            ' used in that order below.
            Ang = GetAng(Dt)
            '12 点及以后用下午的表盘
            _PM = Dt.Hour >= 12

            Using Gf As Graphics = Graphics.FromImage(B)

                Gf.Clip = New Region(New Rectangle(0, 0, 255, 255))

                If _PM = False Then
                    Gf.DrawImage(My.Resources.Resource1.time1, New Rectangle(0, 0, 255, 255), New Rectangle(0, 0, 255, 255), GraphicsUnit.Pixel)

                Else
                    Gf.DrawImage(My.Resources.Resource1.time2, New Rectangle(0, 0, 255, 255), New Rectangle(0, 0, 255, 255), GraphicsUnit.Pixel)


                End If
                '秒
                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)
                ' The destination rectangle spans y from -100 to 30. Rotating about the origin
                ' therefore pivots the hand 100 pixels below the top of its image. ResetTransform
                ' before each next hand stops the rotations from adding up.
                Gf.RotateTransform(Ang(0))
                ' The hit-test layer is redrawn with the same angle and rectangle, so its opaque
                ' pixels line up with the painted hand.
                Make_秒(Ang(0))
                Gf.DrawImage(My.Resources.Resource1.秒针, New Rectangle(-5, -100, 10, 130), New Rectangle(0, 0, 10, 130), GraphicsUnit.Pixel)

                Gf.ResetTransform()

                '分
                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)
                Gf.RotateTransform(Ang(1))
                Make_分(Ang(1))
                Gf.DrawImage(My.Resources.Resource1.分针, New Rectangle(-7, -90, 11, 100), New Rectangle(0, 0, 11, 100), GraphicsUnit.Pixel)
                Gf.ResetTransform()
                '时
                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)
                Gf.RotateTransform(Ang(2))
                Make_时(Ang(2))
                Gf.DrawImage(My.Resources.Resource1.时针, New Rectangle(-11, -55, 23, 67), New Rectangle(0, 0, 23, 67), GraphicsUnit.Pixel)

                Gf.ResetTransform()

            End Using

            Me.BackgroundImage = B

        Catch
        End Try
    End Sub

    Private Sub Make_秒(ByVal Ang As Single)
        Try

            If _秒 IsNot Nothing Then _秒.Dispose()
            _秒 = New Bitmap(255, 255)
            Using Gf As Graphics = Graphics.FromImage(_秒)


                Gf.Clip = New Region(New Rectangle(0, 0, 255, 255))

                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)

                Gf.RotateTransform(Ang)

                Gf.DrawImage(My.Resources.Resource1.秒针, New Rectangle(-5, -100, 10, 130), New Rectangle(0, 0, 10, 130), GraphicsUnit.Pixel)

            End Using
        Catch
        End Try
    End Sub
    Private Sub Make_分(ByVal Ang As Single)
        Try

            If _分 IsNot Nothing Then _分.Dispose()
            _分 = New Bitmap(255, 255)
            Using Gf As Graphics = Graphics.FromImage(_分)


                Gf.Clip = New Region(New Rectangle(0, 0, 255, 255))

                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)

                Gf.RotateTransform(Ang)

                Gf.DrawImage(My.Resources.Resource1.分针, New Rectangle(-7, -90, 11, 100), New Rectangle(0, 0, 11, 100), GraphicsUnit.Pixel)

            End Using
        Catch
        End Try
    End Sub
    Private Sub Make_时(ByVal Ang As Single)
        Try

            If _时 IsNot Nothing Then _时.Dispose()
            _时 = New Bitmap(255, 255)
            Using Gf As Graphics = Graphics.FromImage(_时)


                Gf.Clip = New Region(New Rectangle(0, 0, 255, 255))

                Gf.TranslateTransform(CenterPoint.X, CenterPoint.Y)

                Gf.RotateTransform(Ang)

                Gf.DrawImage(My.Resources.Resource1.时针, New Rectangle(-11, -55, 23, 67), New Rectangle(0, 0, 23, 67), GraphicsUnit.Pixel)

            End Using
        Catch
        End Try
    End Sub

    Private Function GetAng(ByVal Tm As DateTime) As Single()
        Dim Ang As New List(Of Single)
        Ang.Add(0)
        Ang.Add(0)
        Ang.Add(0)

        Try

            ' Clockwise degrees from 12 o'clock: 6 per second for the second hand. The minute hand
            ' gets 6 per minute plus 0.1 per second, and the hour hand gets 30 times Hour plus 0.5
            ' per minute. For 10:15:30 this gives 180, 93 and 307.5.
            Ang(0) = 6.0 * Tm.Second
            Ang(1) = 6 * Tm.Minute + 0.1 * Tm.Second
            Dim H As Integer = Tm.Hour
            If H > 11 Then H -= 12
            Ang(2) = 30 * Tm.Hour + 0.5 * Tm.Minute


        Catch
        End Try
        Return Ang.ToArray

    End Function

    Private Sub 可调时钟_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If 允许用户调整 = False Then Return
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If e.X < 0 Then Return
            If e.Y < 0 Then Return
            ' The hand layers are 255 pixels wide, so 254 is the last column and row.
            If e.X > 254 Then Return
            If e.Y > 254 Then Return
            Dim B As Boolean = False

            '时
            If B = False Then
                ' Checking the hour, then minute, then second layer decides which hand wins where
                ' they overlap. An alpha above 10 counts as a hit, so nearly transparent pixels
                ' are ignored.
                If _时.GetPixel(e.X, e.Y).A > 10 Then
                    _SelLayer = 1
                    B = True
                End If
            End If

            '分
            If B = False Then
                If _分.GetPixel(e.X, e.Y).A > 10 Then
                    _SelLayer = 2
                    B = True
                End If
            End If

            '秒
            If B = False Then
                If _秒.GetPixel(e.X, e.Y).A > 10 Then
                    _SelLayer = 3
                    B = True
                End If
            End If
            If B = True Then
                Me.Cursor = Cursors.Hand
                ' Redraws from the stored time, which also rebuilds all three hit-test layers.
                MakeBg()
            Else
                _SelLayer = 0
                Me.Cursor = Cursors.Default

            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the clockwise angle in degrees from straight up, measured from the control's centre,
    ''' using arcsine of one offset over the distance within each quadrant or axis. For example, an
    ''' offset of (10, -10) gives 90 - 45 = 45, and an offset of (0, 10) straight down gives 180.
    ''' </summary>
    Private Function GetAng(ByVal Pt As Point) As Double
        Dim Ag As Double = 0
        Dim Ph As Point

        Ph = New Point(CInt(Pt.X - Me.Width / 2), CInt(Pt.Y - Me.Height / 2))
        Ag = Math.Sqrt(Ph.X ^ 2 + Ph.Y ^ 2)

        If Ph.X < 0 AndAlso Ph.Y < 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.X) / Ag) / Math.PI * 180
            Ag = Ag + 270
        End If
        If Ph.X > 0 AndAlso Ph.Y > 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.X) / Ag) / Math.PI * 180
            Ag = Ag + 90
        End If

        If Ph.X < 0 AndAlso Ph.Y > 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.Y) / Ag) / Math.PI * 180
            Ag = Ag + 180
        End If
        If Ph.X > 0 AndAlso Ph.Y < 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.Y) / Ag) / Math.PI * 180

        End If
        If Ph.X = 0 AndAlso Ph.Y > 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.X) / Ag) / Math.PI * 180
            Ag = Ag + 90
        End If
        If Ph.X = 0 AndAlso Ph.Y < 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.Y) / Ag) / Math.PI * 180

        End If
        If Ph.X < 0 AndAlso Ph.Y = 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.X) / Ag) / Math.PI * 180
            Ag = Ag + 270
        End If
        If Ph.X > 0 AndAlso Ph.Y = 0 Then
            Ag = 90 - Math.Asin(Math.Abs(Ph.Y) / Ag) / Math.PI * 180

        End If
        ' Caps the result at 360. A point exactly at the centre matches no branch and returns the
        ' distance, 0.
        If Ag > 360 Then Ag = 360

        Return Ag
    End Function

    Private Sub 可调时钟_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        _SelLayer = 0
    End Sub

    ''' <summary>
    ''' Stores the new time and repaints. MakeBg recomputes the angles itself and switches to the
    ''' afternoon dial from hour 12 onward.
    ''' </summary>
    Public Sub 设置时间(ByVal 新时间 As DateTime)
        Dt = 新时间
        Dim A As Single() = GetAng(Dt)
        MakeBg()

    End Sub
End Class
