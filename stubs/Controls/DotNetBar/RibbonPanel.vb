' Stands in for DevComponents DotNetBar's RibbonPanel: the panel a ribbon tab shows, a plain Panel here;
' the colour scheme only holds its value.
Namespace DevComponents.DotNetBar

    Public Class RibbonPanel
        Inherits Panel

        Public Property ColorSchemeStyle As eDotNetBarStyle
    End Class

End Namespace
