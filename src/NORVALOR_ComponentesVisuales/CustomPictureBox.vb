Imports System.Drawing.Drawing2D

Namespace NORVALOR_ComponentesVisuales

    ''' <summary>
    ''' PictureBox cut to rounded corners (or to a circle when IsCircular is set) with a border of
    ''' BorderThickness pixels drawn along the edge. A transparent BorderColor draws no border.
    ''' </summary>
    Public Class CustomPictureBox
        Inherits PictureBox

        Private _borderColor As Color = Color.Transparent
        Private _borderRadius As Integer = 0
        Private _borderThickness As Integer = 0
        ''' <summary>
        ''' When this is set, it takes precedence over BorderRadius in both the clip region and the
        ''' border path.
        ''' </summary>
        Private _isCircular As Boolean

        Public Sub New()
            ' UserPaint is not set, so PictureBox still draws its image and OnPaint only adds the
            ' border.
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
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
                _borderRadius = Math.Max(0, value) : ActualizarRegion() : Invalidate()
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return _borderThickness
            End Get
            Set(value As Integer)
                _borderThickness = Math.Max(0, value) : Invalidate()
            End Set
        End Property

        Public Property IsCircular As Boolean
            Get
                Return _isCircular
            End Get
            Set(value As Boolean)
                ' Toggling this rebuilds the region immediately, switching between the ellipse and
                ' the rounded or plain rectangle.
                _isCircular = value : ActualizarRegion() : Invalidate()
            End Set
        End Property

        Private Function Trayecto(rect As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim radio As Integer = Math.Min(_borderRadius, Math.Min(rect.Width, rect.Height) \ 2)
            ' The ellipse fills the given rectangle, so a non-square control such as 120x80 gets
            ' an oval rather than a circle.
            If _isCircular Then
                path.AddEllipse(rect)
            ElseIf radio <= 0 Then
                path.AddRectangle(rect)
            Else
                Dim d As Integer = radio * 2
                path.AddArc(rect.X, rect.Y, d, d, 180, 90)
                path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
                path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
                path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function

        Private Sub ActualizarRegion()
            If Width <= 0 OrElse Height <= 0 Then Return
            ' A region is needed whenever the shape is not a plain rectangle. In every other case
            ' it is cleared so the whole box shows.
            If _isCircular OrElse _borderRadius > 0 Then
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

        Protected Overrides Sub OnPaint(pe As PaintEventArgs)
            ' The base call draws the image, and the border is then stroked over its edge.
            MyBase.OnPaint(pe)
            If _borderThickness > 0 AndAlso _borderColor.A > 0 Then
                pe.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                Dim mitad As Integer = _borderThickness \ 2
                ' This is the same half-thickness inset as the panel, so the pen stays inside the
                ' control. For a circular box, the border ellipse is smaller than the clip ellipse
                ' by the thickness plus one pixel.
                Dim rect As New Rectangle(mitad, mitad, Width - 1 - _borderThickness, Height - 1 - _borderThickness)
                Using path As GraphicsPath = Trayecto(rect)
                    Using pen As New Pen(_borderColor, _borderThickness)
                        pe.Graphics.DrawPath(pen, path)
                    End Using
                End Using
            End If
        End Sub

    End Class

End Namespace
