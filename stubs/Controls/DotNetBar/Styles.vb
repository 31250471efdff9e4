' Stands in for DevComponents DotNetBar's style objects (ColorEx, ItemStyle, ElementStyle and
' RoundRectangleShapeDescriptor): styling only, so each property just holds the value it is given.
Namespace DevComponents.DotNetBar

    ' A colour given as a part of the colour scheme.
    Public Class ColorEx
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ' The look of an ExpandablePanel's body or title.
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public Property Border As eBorderType
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property GradientAngle As Integer
    End Class

    ' The look of a TextBoxX's border or a DateTimeInput's background.
    Public Class ElementStyle
        Public Property BackColor As Color = Color.Empty
        Public Property [Class] As String = ""
    End Class

    ' A rounded outline for a ButtonX or ButtonItem.
    Public Class RoundRectangleShapeDescriptor
        Private ReadOnly cornerSize As Integer

        Public Sub New(ByVal cornerSize As Integer)
            Me.cornerSize = cornerSize
        End Sub
    End Class

End Namespace
