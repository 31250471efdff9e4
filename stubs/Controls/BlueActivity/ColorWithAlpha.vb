' Stands in for BlueActivity's Controls.ColorWithAlpha, a component pairing a colour with an alpha value
' for a parent control's look: styling only, so it just holds them.
Namespace BlueActivity.Controls

    Public Class ColorWithAlpha
        Inherits System.ComponentModel.Component

        Public Property Alpha As Integer
        Public Property Color As Color
        Public Property Parent As Control
    End Class

End Namespace
