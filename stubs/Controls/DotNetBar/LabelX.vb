' Stands in for DevComponents DotNetBar's LabelX: a plain Label; its image-position and style members
' only hold their value.
Namespace DevComponents.DotNetBar

    Public Class LabelX
        Inherits Label

        Public Property ImagePosition As eImagePosition
        Public Property Style As eDotNetBarStyle
    End Class

End Namespace
