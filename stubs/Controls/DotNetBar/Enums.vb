' Stands in for the enumerations of DevComponents DotNetBar (a commercial WinForms control library no
' registry serves): only the values the program names, plus a neutral first value where a property
' starts unset.
Namespace DevComponents.DotNetBar

    Public Enum eButtonColor
        [Default]
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        Magenta
        MagentaWithBackground
        Office2007WithBackground
        OrangeWithBackground
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2007
        Office2010
        Windows7
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        BarDockedBorder
        ItemText
        PanelBorder
        PanelText
    End Enum

    Public Enum eCollapseDirection
        LeftToRight
        RightToLeft
        TopToBottom
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        RaisedInner
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum ePopupSide
        [Default]
        Bottom
    End Enum

    Public Enum eRibbonTabColor
        [Default]
        Orange
    End Enum

    Public Enum eEventSource
        Code
        Mouse
    End Enum

    Public Enum eAlertAnimation
        None
        BottomToTop
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Validator

    Public Enum eHighlightColor
        None
        Blue
    End Enum

End Namespace
