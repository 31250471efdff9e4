' Stands in for DevComponents DotNetBar's RatingItem (a star-rating item); the program only creates one
' and names it, so it holds its GlobalItem flag and nothing more.
Namespace DevComponents.DotNetBar

    Public Class RatingItem
        Inherits BaseItem

        Public Property GlobalItem As Boolean
    End Class

End Namespace
