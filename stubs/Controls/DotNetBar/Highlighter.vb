' Stands in for DevComponents DotNetBar's Validator.Highlighter, which draws a coloured frame round the
' focused control: styling only, so it just holds the controls and colours it is given.
Namespace DevComponents.DotNetBar.Validator

    Public Class Highlighter
        Inherits System.ComponentModel.Component

        Private ReadOnly highlightOnFocus As New Dictionary(Of Control, Boolean)
        Private ReadOnly highlightColor As New Dictionary(Of Control, eHighlightColor)

        Public Property ContainerControl As Control
        Public Property ContainerControlProcessDialogKey As Boolean

        Public Sub SetHighlightOnFocus(ByVal control As Control, ByVal highlight As Boolean)
            highlightOnFocus(control) = highlight
        End Sub

        Public Sub SetHighlightColor(ByVal control As Control, ByVal color As eHighlightColor)
            highlightColor(control) = color
        End Sub
    End Class

End Namespace
