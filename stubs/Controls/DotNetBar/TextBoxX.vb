' Stands in for DevComponents DotNetBar's Controls.TextBoxX: a plain TextBox; its border style and focus
' colour only hold their value.
Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle
        Public Property FocusHighlightColor As Color
    End Class

End Namespace
