' Stands in for DevComponents DotNetBar's ButtonX: a plain Button; ImagePosition places the image
' against the text, the colour, style, shape and image-size members only hold their value.
Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button

        Private _imagePosition As eImagePosition

        Public Property ColorTable As eButtonColor
        Public Property ImageFixedSize As Size = Size.Empty
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(ByVal value As eImagePosition)
                _imagePosition = value
                TextImageRelation = TextImageRelationFor(value)
            End Set
        End Property

        Friend Shared Function TextImageRelationFor(ByVal position As eImagePosition) As TextImageRelation
            Select Case position
                Case eImagePosition.Top
                    Return TextImageRelation.ImageAboveText
                Case eImagePosition.Right
                    Return TextImageRelation.TextBeforeImage
                Case Else
                    Return TextImageRelation.ImageBeforeText
            End Select
        End Function
    End Class

End Namespace
