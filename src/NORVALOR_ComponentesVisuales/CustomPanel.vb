Imports System.Drawing.Drawing2D

Namespace NORVALOR_ComponentesVisuales

    ''' <summary>
    ''' Panel filled with a top-to-bottom gradient from GradientTopLeft to GradientBottomLeft, with
    ''' its BackgroundImage drawn over it, rounded corners of BorderRadius and a border of
    ''' BorderThickness pixels. A transparent BorderColor draws no border.
    ''' </summary>
    Public Class CustomPanel
        Inherits Panel

        Private _borderColor As Color = Color.Transparent
        Private _borderRadius As Integer = 0
        Private _borderThickness As Integer = 0
        Private _gradientTopLeft As Color = Color.White
        Private _gradientBottomLeft As Color = Color.White

        Public Sub New()
            ' With UserPaint and AllPaintingInWmPaint, the background and foreground are both
            ' painted in the WM_PAINT pass, through OnPaintBackground and then OnPaint. Double
            ' buffering keeps the gradient from flickering. ResizeRedraw repaints the whole
            ' surface on resize, which the gradient needs because it stretches over the full
            ' height.
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderRadius As Integer
            Get
                Return _borderRadius
            End Get
            Set(value As Integer)
                ' Negative values are clamped to 0. The region is rebuilt here because otherwise
                ' it is only recomputed when the size changes.
                _borderRadius = Math.Max(0, value) : ActualizarRegion() : Invalidate()
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return _borderThickness
            End Get
            Set(value As Integer)
                ' Thickness affects only the border that OnPaint strokes. The region that clips
                ' the panel stays the same.
                _borderThickness = Math.Max(0, value) : Invalidate()
            End Set
        End Property

        Public Property GradientTopLeft As Color
            Get
                Return _gradientTopLeft
            End Get
            Set(value As Color)
                _gradientTopLeft = value : Invalidate()
            End Set
        End Property

        Public Property GradientBottomLeft As Color
            Get
                Return _gradientBottomLeft
            End Get
            Set(value As Color)
                _gradientBottomLeft = value : Invalidate()
            End Set
        End Property

        Private Function Trayecto(rect As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            ' The radius is capped at half the shorter side so opposite arcs never overlap. For
            ' 200x60 with BorderRadius 50 this gives Min(50, 30) = 30, and the 60-pixel diameter
            ' turns the short ends into semicircles.
            Dim radio As Integer = Math.Min(_borderRadius, Math.Min(rect.Width, rect.Height) \ 2)
            ' A radius of 0 or 1 gives a plain rectangle, which matches the "> 1" test in
            ' ActualizarRegion.
            If radio <= 1 Then
                path.AddRectangle(rect)
            Else
                Dim d As Integer = radio * 2
                ' The arcs run clockwise from the top-left corner. GraphicsPath joins each arc to
                ' the next with a straight line, and those lines form the four edges.
                path.AddArc(rect.X, rect.Y, d, d, 180, 90)
                path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
                path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
                path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function

        Private Sub ActualizarRegion()
            ' This guard is needed because the BorderRadius setter may run before the control has
            ' a size. OnSizeChanged calls this method again once it does.
            If Width <= 0 OrElse Height <= 0 Then Return
            ' The region clips both painting and mouse hit-testing to the rounded shape. Setting
            ' it to Nothing restores the full rectangle.
            If _borderRadius > 1 Then
                Using path As GraphicsPath = Trayecto(New Rectangle(0, 0, Width, Height))
                    Region = New Region(path)
                End Using
            Else
                Region = Nothing
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ActualizarRegion()
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            ' A LinearGradientBrush built on a rectangle with zero width or height throws, so
            ' nothing is painted until the panel has a size.
            If Width <= 0 OrElse Height <= 0 Then Return
            Dim rect As New Rectangle(0, 0, Width, Height)
            ' The gradient runs from the top colour at y = 0 to the bottom colour at y = Height.
            Using brush As New LinearGradientBrush(rect, _gradientTopLeft, _gradientBottomLeft, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(brush, rect)
            End Using
            ' MyBase.OnPaintBackground is never called, so BackColor is not painted and each image
            ' layout is drawn here by hand.
            If BackgroundImage IsNot Nothing Then
                Select Case BackgroundImageLayout
                    Case ImageLayout.Stretch
                        e.Graphics.DrawImage(BackgroundImage, rect)
                    Case ImageLayout.Center
                        ' The image is drawn at its natural size. An image larger than the panel
                        ' gets negative offsets and is cropped evenly: a 140-wide image in a
                        ' 100-wide panel starts at x = -20.
                        e.Graphics.DrawImage(BackgroundImage, (Width - BackgroundImage.Width) \ 2, (Height - BackgroundImage.Height) \ 2, BackgroundImage.Width, BackgroundImage.Height)
                    Case ImageLayout.Zoom
                        ' The smaller scale factor keeps the aspect ratio. For a 300x100 panel and
                        ' a 150x150 image, scale = Min(2, 0.667), so the image is drawn 100x100 at
                        ' x = 100, y = 0.
                        Dim escala As Single = Math.Min(Width / BackgroundImage.Width, Height / BackgroundImage.Height)
                        Dim w As Integer = CInt(BackgroundImage.Width * escala)
                        Dim h As Integer = CInt(BackgroundImage.Height * escala)
                        e.Graphics.DrawImage(BackgroundImage, (Width - w) \ 2, (Height - h) \ 2, w, h)
                    Case ImageLayout.Tile
                        Using tile As New TextureBrush(BackgroundImage)
                            e.Graphics.FillRectangle(tile, rect)
                        End Using
                    Case Else
                        ' None, and any other layout, draws the image at natural size from the
                        ' top-left corner.
                        e.Graphics.DrawImage(BackgroundImage, 0, 0, BackgroundImage.Width, BackgroundImage.Height)
                End Select
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' The base call raises Paint, so handlers draw first and the border ends up on top.
            MyBase.OnPaint(e)
            If _borderThickness > 0 AndAlso _borderColor.A > 0 Then
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                ' A pen is centred on its path, so the path is inset by half the thickness to keep
                ' the stroke inside. For 100x50 and thickness 4, the rectangle is (2, 2, 95, 45),
                ' and the right stroke spans x 95 to 99.
                Dim mitad As Integer = _borderThickness \ 2
                Using path As GraphicsPath = Trayecto(New Rectangle(mitad, mitad, Width - 1 - _borderThickness, Height - 1 - _borderThickness))
                    Using pen As New Pen(_borderColor, _borderThickness)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End Using
            End If
        End Sub

    End Class

End Namespace
