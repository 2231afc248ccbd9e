' Stand-in for FarPoint Spread: enumerations, skins, renderers and scroll bars that the designers set (look only).
Imports System.Drawing.Drawing2D

Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        [On]
        Off
    End Enum
    Public Enum HorizontalAlignment
        [Default]
        Left
        Right
        Center
        General
    End Enum
    Public Enum VerticalAlignment
        [Default]
        Top
        Bottom
        Center
        General
    End Enum
    Public Enum ButtonAlign
        Right
        Left
    End Enum
    Public Enum ButtonTextAlign
        TextBottomPictTop
        TextTopPictBottom
        TextLeftPictRight
        TextRightPictLeft
    End Enum
    Public Enum CheckBoxPictureIndex
        [False]
        [True]
        Indeterminate
        FalsePressed
        TruePressed
        IndeterminatePressed
        FalseDisabled
        TrueDisabled
    End Enum
    Public Enum RenderStyle
        Normal
        Flat
    End Enum

    Public Class Picture
        Public Property Image As Image
        ''' <summary>
        ''' Only the image is kept; the render style, back colour, indent and alignment arguments
        ''' are ignored, whereas the Spread picture uses them when it draws the image in a cell.
        ''' </summary>
        Public Sub New(img As Image, style As RenderStyle, back As Color, indent As Integer, h As HorizontalAlignment, v As VerticalAlignment)
            Image = img
        End Sub
    End Class

    Public Enum ComplexBorderSideStyle
        None
        ThinLine
        MediumLine
        ThickLine
    End Enum

    Public Class ComplexBorderSide
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Width As Integer
        Public Sub New(color As Color, width As Integer)
            Me.Color = color
            Me.Width = width
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.New(color, CInt(style))
        End Sub
    End Class

    ' Lines drawn on the chosen edges of a cell; Nothing leaves an edge plain.
    Public Class ComplexBorder
        Public ReadOnly Left, Top, Right, Bottom As ComplexBorderSide
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    Public Class DoubleLineBorder
        Public Property Color As Color
        Public Sub New(c As Color)
            Color = c
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum
    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded
        Never
        Always
    End Enum
    Public Enum TextTipPolicy
        Off
        Fixed
        Floating
    End Enum
    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TabStripButtonPolicy
        Never
        AsNeeded
        Always
        ShowFirstLastWhenNeeded
    End Enum
    Public Enum ButtonDrawModes
        Always
        CurrentCell
        CurrentRow
        CurrentColumn
    End Enum
    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum
    Public Enum NonEmptyItemFlag
        Data
        Style
        Tag
    End Enum
    Public Enum NoteStyle
        Hidden
        PopupNote
        StickyNote
    End Enum

    Public Class TabStrip
        Public Property ButtonPolicy As TabStripButtonPolicy
    End Class

    Public Class StatusBarSkin
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomButtonHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderTrackColor As Color
    End Class

    Public Class SpreadSkin
        Public Property Name As String
        Public Property DefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property CornerFooterDefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
        Public Property FocusRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property SelectionRenderer As Object
        Public Property StatusBarSkin As StatusBarSkin
        Public Sub New(Optional name As String = Nothing)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' Each predefined skin here is an empty SpreadSkin that carries only its name, with no styles
    ''' or renderers, unlike the library's predefined skins, which come with their own styles and
    ''' renderers.
    ''' </summary>
    Public Class DefaultSpreadSkins
        Public Shared ReadOnly [Default] As New SpreadSkin("Default")
        Public Shared ReadOnly Office2016White As New SpreadSkin("Office2016White")
        Public Shared ReadOnly Office2013 As New SpreadSkin("Office2013")
        Public Shared ReadOnly Office2007 As New SpreadSkin("Office2007")
        Public Shared ReadOnly ArcticSea As New SpreadSkin("ArcticSea")
        Public Shared ReadOnly Sunburst As New SpreadSkin("Sunburst")
        Public Shared ReadOnly Metallic As New SpreadSkin("Metallic")
    End Class

    Public Class SheetSkin
        Public Property Name As String
    End Class

    Public Class DefaultSkins
        Public Shared ReadOnly [Default] As New SheetSkin With {.Name = "Default"}
    End Class

    Public Class ScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property ArrowHoveredColor As Color
        Public Property ArrowSelectedColor As Color
        Public Property BackColor As Color
        Public Property BorderActiveColor As Color
        Public Property TrackBarBackColor As Color
        Public Property ButtonBackgroundColor As Color
        Public Property ButtonBorderColor As Color
        Public Property ButtonHoveredBackgroundColor As Color
        Public Property ButtonHoveredBorderColor As Color
        Public Property ButtonSelectedBackgroundColor As Color
        Public Property ButtonSelectedBorderColor As Color
        Public Property TrackBarBackgroundColor As Color
        Public Property TrackBarSelectedBackgroundColor As Color
    End Class
    Public Class EnhancedScrollBarRenderer
        Inherits ScrollBarRenderer
    End Class
    Public Class FlatScrollBarRenderer
        Inherits ScrollBarRenderer
    End Class

    Public Class EnhancedInterfaceRenderer
        Public Property GrayAreaColor As Color
        Public Property ScrollBoxBackgroundColor As Color
        Public Property SheetTabLowerActiveColor As Color
        Public Property SheetTabLowerNormalColor As Color
        Public Property SheetTabUpperActiveColor As Color
        Public Property SheetTabUpperNormalColor As Color
        Public Property TabStripBackgroundColor As Color
    End Class

    Public Class EnhancedFocusIndicatorRenderer
        Public Property Thickness As Integer
        Public Sub New(Optional thickness As Integer = 1)
            Me.Thickness = thickness
        End Sub
    End Class

    Public Class DefaultSelectionRenderer
    End Class
    Public Class GradientSelectionRenderer
        Public Property Color1 As Color
        Public Property Color2 As Color
        ''' <summary>
        ''' The gradient mode and alpha arguments are dropped, while the Spread renderer uses them
        ''' to shade the selection.
        ''' </summary>
        Public Sub New(c1 As Color, c2 As Color, mode As LinearGradientMode, alpha As Integer)
            Color1 = c1
            Color2 = c2
        End Sub
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String
        Public Sub New(names As String)
            Me.Names = names
        End Sub
    End Class

    Public Class FpScrollBar
        Public Property Name As String
        Public Property Renderer As Object
        Public Property Buttons As FpScrollBarButtonCollection
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Class ColumnHeaderRenderer
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ActiveFontStyle As FontStyle
        Public Property HorizontalAlignment As FarPoint.Win.HorizontalAlignment
        Public Property VerticalAlignment As FarPoint.Win.VerticalAlignment
        Public Property TextRotationAngle As Double
        Public Property ActiveBackgroundColor As Color
        Public Property NormalBackgroundColor As Color
        Public Property NormalGridLineColor As Color
        Public Property SelectedBackgroundColor As Color
        Public Property SelectedActiveBackgroundColor As Color
        Public Property SelectedGridLineColor As Color
    End Class
    Public Class EnhancedColumnHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class EnhancedRowHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class EnhancedCornerRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatColumnHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatRowHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatCornerHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatCornerFooterRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatColumnFooterRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class FlatFilterBarHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
End Namespace
