Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace NORVALOR_ComponentesVisuales.Buttons

    ''' <summary>
    ''' Flat button with rounded corners that paints itself: the background and text colours follow
    ''' its state (disabled, pressed, hover, checked, normal), an optional image sits where
    ''' ImageAlignCustom says, and an optional badge shows ShortcutText in one corner.
    ''' </summary>
    Public Class RJButton
        Inherits Button

        ''' <summary>
        ''' OnPaint maps each value to the matching corner ContentAlignment before placing the badge
        ''' with Alinear.
        ''' </summary>
        Public Enum BadgeLocation
            TopLeft
            TopRight
            BottomLeft
            BottomRight
        End Enum

        Private _backgroundColor As Color = Color.MediumSlateBlue
        Private _backgroundColorChecked As Color = SystemColors.Highlight
        Private _backgroundColorDisabled As Color = Color.LightGray
        ''' <summary>
        ''' Empty means no separate hover or pressed colour. ColorFondo then falls through to the
        ''' checked or normal colour.
        ''' </summary>
        Private _backgroundColorHover As Color = Color.Empty
        Private _backgroundColorPressed As Color = Color.Empty
        Private _borderColor As Color = Color.Transparent
        Private _borderRadius As Integer = 0
        Private _borderSize As Integer = 0
        Private _buttonImage As Image
        Private _checked As Boolean
        Private _imageAlignCustom As ContentAlignment = ContentAlignment.MiddleLeft
        ''' <summary>
        ''' An Empty size makes OnPaint use the image's own size instead.
        ''' </summary>
        Private _imageSizeCustom As Size = New Size(24, 24)
        Private _shortcutBackColor As Color = Color.White
        Private _shortcutFont As Font = New Font("Microsoft Sans Serif", 8.0!, FontStyle.Bold)
        Private _shortcutLocation As BadgeLocation = BadgeLocation.TopLeft
        Private _shortcutText As String = ""
        Private _shortcutTextColor As Color = Color.Black
        Private _showShortcut As Boolean
        Private _textColor As Color = Color.Empty
        Private _textColorChecked As Color = Color.White
        Private _textColorDisabled As Color = Color.DarkGray
        Private _textColorHover As Color = Color.Empty
        Private _textColorPressed As Color = Color.Empty

        ''' <summary>
        ''' Mouse state is set by the mouse overrides and read by ColorFondo and ColorTexto. It is
        ''' never set from the keyboard.
        ''' </summary>
        Private _hover As Boolean
        Private _pressed As Boolean

        Public Sub New()
            ' OnPaint never calls MyBase.OnPaint, so every pixel comes from this class and the
            ' button's Paint event is not raised.
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BackgroundColor As Color
            Get
                Return _backgroundColor
            End Get
            Set(value As Color)
                _backgroundColor = value : Invalidate()
            End Set
        End Property

        Public Property BackgroundColorChecked As Color
            Get
                Return _backgroundColorChecked
            End Get
            Set(value As Color)
                _backgroundColorChecked = value : Invalidate()
            End Set
        End Property

        Public Property BackgroundColorDisabled As Color
            Get
                Return _backgroundColorDisabled
            End Get
            Set(value As Color)
                _backgroundColorDisabled = value : Invalidate()
            End Set
        End Property

        Public Property BackgroundColorHover As Color
            Get
                Return _backgroundColorHover
            End Get
            Set(value As Color)
                _backgroundColorHover = value : Invalidate()
            End Set
        End Property

        Public Property BackgroundColorPressed As Color
            Get
                Return _backgroundColorPressed
            End Get
            Set(value As Color)
                _backgroundColorPressed = value : Invalidate()
            End Set
        End Property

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
                ' Changing the radius rebuilds the clip region immediately, rather than waiting
                ' for the next resize.
                _borderRadius = Math.Max(0, value) : ActualizarRegion() : Invalidate()
            End Set
        End Property

        Public Property BorderSize As Integer
            Get
                Return _borderSize
            End Get
            Set(value As Integer)
                ' The border width affects only the stroke in OnPaint. The region is unchanged.
                _borderSize = Math.Max(0, value) : Invalidate()
            End Set
        End Property

        Public Property ButtonImage As Image
            Get
                Return _buttonImage
            End Get
            Set(value As Image)
                _buttonImage = value : Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue(False) lets the designer skip serialising the property when it is False.
        ''' </summary>
        <DefaultValue(False)>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value : Invalidate()
            End Set
        End Property

        Public Property ImageAlignCustom As ContentAlignment
            Get
                Return _imageAlignCustom
            End Get
            Set(value As ContentAlignment)
                _imageAlignCustom = value : Invalidate()
            End Set
        End Property

        Public Property ImageSizeCustom As Size
            Get
                Return _imageSizeCustom
            End Get
            Set(value As Size)
                _imageSizeCustom = value : Invalidate()
            End Set
        End Property

        Public Property ShortcutBackColor As Color
            Get
                Return _shortcutBackColor
            End Get
            Set(value As Color)
                _shortcutBackColor = value : Invalidate()
            End Set
        End Property

        Public Property ShortcutFont As Font
            Get
                Return _shortcutFont
            End Get
            Set(value As Font)
                _shortcutFont = value : Invalidate()
            End Set
        End Property

        Public Property ShortcutLocation As BadgeLocation
            Get
                Return _shortcutLocation
            End Get
            Set(value As BadgeLocation)
                _shortcutLocation = value : Invalidate()
            End Set
        End Property

        Public Property ShortcutText As String
            Get
                Return _shortcutText
            End Get
            Set(value As String)
                _shortcutText = value : Invalidate()
            End Set
        End Property

        Public Property ShortcutTextColor As Color
            Get
                Return _shortcutTextColor
            End Get
            Set(value As Color)
                _shortcutTextColor = value : Invalidate()
            End Set
        End Property

        <DefaultValue(False)>
        Public Property ShowShortcut As Boolean
            Get
                Return _showShortcut
            End Get
            Set(value As Boolean)
                _showShortcut = value : Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Color.Empty means ForeColor. The hover and pressed text colours fall back to this one when
        ''' they are Empty.
        ''' </summary>
        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value : Invalidate()
            End Set
        End Property

        Public Property TextColorChecked As Color
            Get
                Return _textColorChecked
            End Get
            Set(value As Color)
                _textColorChecked = value : Invalidate()
            End Set
        End Property

        Public Property TextColorDisabled As Color
            Get
                Return _textColorDisabled
            End Get
            Set(value As Color)
                _textColorDisabled = value : Invalidate()
            End Set
        End Property

        Public Property TextColorHover As Color
            Get
                Return _textColorHover
            End Get
            Set(value As Color)
                _textColorHover = value : Invalidate()
            End Set
        End Property

        Public Property TextColorPressed As Color
            Get
                Return _textColorPressed
            End Get
            Set(value As Color)
                _textColorPressed = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hover = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            ' Leaving also clears the pressed state, so a drag off the button drops the pressed
            ' colour. Re-entering with the button held does not restore it, because only
            ' OnMouseDown sets it.
            _hover = False : _pressed = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            ' In a single-line If, every statement after Then is conditional, so Invalidate also
            ' runs only for the left button.
            If mevent.Button = MouseButtons.Left Then _pressed = True : Invalidate()
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnMouseUp(mevent As MouseEventArgs)
            ' Any button release clears the pressed state, whichever button was pressed.
            _pressed = False : Invalidate()
            MyBase.OnMouseUp(mevent)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            ' The colour choice depends on Enabled, so the button must repaint when it changes.
            Invalidate()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ActualizarRegion()
        End Sub

        Private Function ColorFondo() As Color
            ' The priority is disabled, then pressed, then hover, then checked, then normal. A
            ' checked button under the mouse shows the hover colour if one is set, and the checked
            ' colour if hover is Empty.
            If Not Enabled Then Return _backgroundColorDisabled
            If _pressed AndAlso Not _backgroundColorPressed.IsEmpty Then Return _backgroundColorPressed
            If _hover AndAlso Not _backgroundColorHover.IsEmpty Then Return _backgroundColorHover
            If _checked Then Return _backgroundColorChecked
            Return _backgroundColor
        End Function

        Private Function ColorTexto() As Color
            ' The normal colour is resolved first, with Empty falling back to ForeColor. Empty
            ' pressed or hover text colours fall through to TextColorChecked when checked, and to
            ' this value otherwise.
            Dim normal As Color = If(_textColor.IsEmpty, ForeColor, _textColor)
            If Not Enabled Then Return _textColorDisabled
            If _pressed AndAlso Not _textColorPressed.IsEmpty Then Return _textColorPressed
            If _hover AndAlso Not _textColorHover.IsEmpty Then Return _textColorHover
            If _checked Then Return _textColorChecked
            Return normal
        End Function

        Private Function RadioEfectivo(rect As Rectangle) As Integer
            ' The radius is capped at half the shorter side. For 120x40 with BorderRadius 30 the
            ' effective radius is 20.
            Return Math.Min(_borderRadius, Math.Min(rect.Width, rect.Height) \ 2)
        End Function

        Private Shared Function Trayecto(rect As Rectangle, radio As Integer) As GraphicsPath
            Dim path As New GraphicsPath()
            ' Radius 0 gives a plain rectangle, so the same path serves square buttons and the
            ' badge.
            If radio <= 0 Then
                path.AddRectangle(rect)
                Return path
            End If
            Dim d As Integer = radio * 2
            path.AddArc(rect.X, rect.Y, d, d, 180, 90)
            path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
            path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
            path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
            Return path
        End Function

        ''' <summary>
        ''' The region cuts the corners off, so whatever lies behind the button shows there.
        ''' </summary>
        Private Sub ActualizarRegion()
            If Width <= 0 OrElse Height <= 0 Then Return
            Dim rect As New Rectangle(0, 0, Width, Height)
            ' The test uses the raw property value, but the region is built with the capped radius
            ' on the full Width x Height rectangle.
            If _borderRadius > 0 Then
                Using path As GraphicsPath = Trayecto(rect, RadioEfectivo(rect))
                    Region = New Region(path)
                End Using
            Else
                Region = Nothing
            End If
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            Dim g As Graphics = pevent.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Clearing with the parent's colour makes the anti-aliased edge pixels blend towards
            ' the surface behind the button. A fully transparent parent colour is replaced with
            ' SystemColors.Control.
            Dim fondoPadre As Color = If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control)
            g.Clear(If(fondoPadre.A = 0, SystemColors.Control, fondoPadre))

            ' One pixel is taken off each dimension so the path's right and bottom edges land on
            ' the last pixel. The capped radius can therefore differ by one from the region's
            ' radius when a side is even.
            Dim rect As New Rectangle(0, 0, Width - 1, Height - 1)
            Dim radio As Integer = RadioEfectivo(rect)
            Using path As GraphicsPath = Trayecto(rect, radio)
                Using brush As New SolidBrush(ColorFondo())
                    g.FillPath(brush, path)
                End Using
                If _borderSize > 0 AndAlso _borderColor.A > 0 Then
                    Using pen As New Pen(_borderColor, _borderSize)
                        ' Inset alignment keeps the whole stroke inside the path, so thick borders
                        ' are not cut off by the region.
                        pen.Alignment = PenAlignment.Inset
                        g.DrawPath(pen, path)
                    End Using
                End If
            End Using

            ' Without an image, the text is centred in the whole client area.
            Dim areaTexto As Rectangle = ClientRectangle
            If _buttonImage IsNot Nothing Then
                Dim tam As Size = If(_imageSizeCustom.IsEmpty, _buttonImage.Size, _imageSizeCustom)
                ' The image keeps a 4-pixel margin from any edge it is aligned to.
                Dim img As Rectangle = Alinear(ClientRectangle, tam, _imageAlignCustom, 4)
                g.DrawImage(_buttonImage, img)
                ' The text takes the space the image leaves on its side.
                Select Case _imageAlignCustom
                    Case ContentAlignment.MiddleLeft, ContentAlignment.TopLeft, ContentAlignment.BottomLeft
                        areaTexto = New Rectangle(img.Right, 0, Width - img.Right, Height)
                    Case ContentAlignment.MiddleRight, ContentAlignment.TopRight, ContentAlignment.BottomRight
                        areaTexto = New Rectangle(0, 0, img.Left, Height)
                    ' Only TopCenter and BottomCenter change the text area vertically.
                    ' MiddleCenter matches no case, so the text keeps the full area and is drawn
                    ' over the image.
                    Case ContentAlignment.TopCenter
                        areaTexto = New Rectangle(0, img.Bottom, Width, Height - img.Bottom)
                    Case ContentAlignment.BottomCenter
                        areaTexto = New Rectangle(0, 0, Width, img.Top)
                End Select
            End If
            If Not String.IsNullOrEmpty(Text) Then
                ' WordBreak lets long text wrap inside the area left for it instead of being cut
                ' at one line.
                TextRenderer.DrawText(g, Text, Font, areaTexto, ColorTexto(),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            End If

            ' The badge is drawn last, on top of the image and text, and only when it is enabled
            ' and has text.
            If _showShortcut AndAlso Not String.IsNullOrEmpty(_shortcutText) Then
                Dim tamTexto As Size = TextRenderer.MeasureText(_shortcutText, _shortcutFont)
                ' The badge adds 4 pixels of width and 2 of height around the measured text.
                Dim badge As New Size(tamTexto.Width + 4, tamTexto.Height + 2)
                Dim pos As ContentAlignment
                Select Case _shortcutLocation
                    Case BadgeLocation.TopRight : pos = ContentAlignment.TopRight
                    Case BadgeLocation.BottomLeft : pos = ContentAlignment.BottomLeft
                    Case BadgeLocation.BottomRight : pos = ContentAlignment.BottomRight
                    Case Else : pos = ContentAlignment.TopLeft
                End Select
                ' The margin grows with the corner radius so the badge stays clear of the rounded
                ' corner. Radius 12 gives 4, and radius 3 gives Max(2, 1) = 2.
                Dim r As Rectangle = Alinear(ClientRectangle, badge, pos, Math.Max(2, radio \ 3))
                ' The badge corners use radius 4, or half the badge height if that is smaller.
                Using path As GraphicsPath = Trayecto(r, Math.Min(4, r.Height \ 2))
                    Using brush As New SolidBrush(_shortcutBackColor)
                        g.FillPath(brush, path)
                    End Using
                End Using
                TextRenderer.DrawText(g, _shortcutText, _shortcutFont, r, _shortcutTextColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub

        ''' <summary>
        ''' The horizontal and vertical positions are chosen independently from the alignment. The
        ''' margin applies only on an edge the item is aligned to, and a centred axis ignores it.
        ''' For a 100x40 area, a 24x24 size, MiddleLeft and margin 4, the result is x = 4 and y =
        ''' (40 - 24) \ 2 = 8.
        ''' </summary>
        Private Shared Function Alinear(area As Rectangle, tam As Size, alineacion As ContentAlignment, margen As Integer) As Rectangle
            Dim x As Integer
            Dim y As Integer
            Select Case alineacion
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    x = area.Left + margen
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = area.Right - tam.Width - margen
                Case Else
                    x = area.Left + (area.Width - tam.Width) \ 2
            End Select
            Select Case alineacion
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    y = area.Top + margen
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = area.Bottom - tam.Height - margen
                Case Else
                    y = area.Top + (area.Height - tam.Height) \ 2
            End Select
            Return New Rectangle(x, y, tam.Width, tam.Height)
        End Function

    End Class

End Namespace
