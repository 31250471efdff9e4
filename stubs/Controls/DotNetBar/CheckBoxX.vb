' Stands in for DevComponents DotNetBar's Controls.CheckBoxX: a plain CheckBox.
Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox
    End Class

End Namespace
