' Stands in for DevComponents' Editors.DateTimeAdv.DateTimeInput: a plain DateTimePicker; its background
' style only holds its value.
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors.DateTimeAdv

    Public Class DateTimeInput
        Inherits DateTimePicker

        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

End Namespace
