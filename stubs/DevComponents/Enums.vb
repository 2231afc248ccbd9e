' Stand-in for the DevComponents DotNetBar enumerations and element styles that the designers set.
Namespace DevComponents.DotNetBar
    ''' <summary>
    ''' Each enum here has only a few members, fewer than DotNetBar defines, so code that names any
    ''' other member does not compile against this stub.
    ''' </summary>
    Public Enum eBackgroundImagePosition
        Stretch
        Tile
    End Enum
    Public Enum eBorderSide
        None = 0
        Bottom = 8
    End Enum
    Public Enum eBorderType
        None
        SingleLine
        Etched
    End Enum
    Public Enum eButtonColor
        Office2007WithBackground
        OrangeWithBackground
    End Enum
    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum
    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemCheckedBackground
        ItemPressedBackground
        ItemPressedBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum
    Public Enum eCornerType
        Square
        Rounded
    End Enum
    Public Enum eDockSide
        Document
    End Enum
    Public Enum eDotNetBarStyle
        Office2007
        OfficeMobile2014
        StyleManagerControlled
    End Enum
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum
    Public Enum eShortcut
        None
        AltDown
    End Enum
    Public Enum eSplitterStyle
        Office2007
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum
    Public Enum eSymbolSet
        Awesome
        Material
    End Enum
    Public Enum eToastPosition
        MiddleCenter
    End Enum

    ' Look settings of a control part; kept for the designers, drawing follows the WinForms base.
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class
End Namespace
