' Stands in for DevComponents DotNetBar's Controls.ComboBoxEx: a plain ComboBox; its focus-highlight
' members only hold their value.
Namespace DevComponents.DotNetBar.Controls

    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property FocusHighlightEnabled As Boolean
        Public Property FocusHighlightColor As Color
    End Class

End Namespace
