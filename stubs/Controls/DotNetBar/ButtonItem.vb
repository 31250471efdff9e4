' Stands in for DevComponents DotNetBar's ButtonItem: a button in a ribbon bar or an entry of a
' drop-down, showing its text and image; its sub-items open as a drop-down. ImageFixedSize sizes the
' images of a bar; the colour, style, shape, padding, popup-side and accessibility members only hold
' their value.
Namespace DevComponents.DotNetBar

    Public Class ButtonItem
        Inherits BaseItem

        Private _image As Image
        Private _autoExpandOnClick As Boolean

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                UpdateView()
            End Set
        End Property

        ' Makes a click on the item in a bar open its sub-items rather than act on its own.
        Public Property AutoExpandOnClick As Boolean
            Get
                Return _autoExpandOnClick
            End Get
            Set(ByVal value As Boolean)
                _autoExpandOnClick = value
                StructureChanged()
            End Set
        End Property

        Public Property ImageFixedSize As Size = Size.Empty
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property SubItemsExpandWidth As Integer
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property PopupSide As ePopupSide
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property AccessibleName As String

        Friend Overrides ReadOnly Property ExpandsOnClick As Boolean
            Get
                Return _autoExpandOnClick
            End Get
        End Property

        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            If View IsNot Nothing Then View.Image = _image
        End Sub
    End Class

End Namespace
