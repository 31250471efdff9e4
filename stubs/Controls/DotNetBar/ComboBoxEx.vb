' Stands in for DevComponents DotNetBar's Controls.ComboBoxEx: a plain ComboBox that, like the original,
' draws its own items when the designer sets an owner-draw mode; its focus-highlight members only hold
' their value.
Namespace DevComponents.DotNetBar.Controls

    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property FocusHighlightEnabled As Boolean
        Public Property FocusHighlightColor As Color

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace
