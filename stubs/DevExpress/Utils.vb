' Stand-in for DevExpress.Utils / .LookAndFeel / .Data.Mask (appearance, image options, flyout panel, svg image) used by the screens.
Imports System.ComponentModel
Imports System.IO

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum
    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _h As HorzAlignment, _w As WordWrap
        Friend Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : _owner.Options.UseTextOptions = True : _owner.OnChanged()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _w
            End Get
            Set(value As WordWrap)
                _w = value : _owner.Options.UseTextOptions = True : _owner.OnChanged()
            End Set
        End Property
    End Class

    ''' Colours and font of a control part; Changed tells the owning control to show them.
    Public Class AppearanceObject
        Private _font As Font, _fore, _back, _back2, _border As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
        Public Event Changed As EventHandler
        Public Sub New()
            TextOptions = New TextOptions(Me)
        End Sub
        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value : Options.UseBorderColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        ''' Puts the set font and colours on a control.
        Friend Sub ApplyTo(c As Control)
            If Options.UseFont AndAlso _font IsNot Nothing Then c.Font = _font
            If Options.UseForeColor AndAlso Not _fore.IsEmpty Then c.ForeColor = _fore
            If Options.UseBackColor AndAlso Not _back.IsEmpty Then c.BackColor = _back
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' Image settings of a label, button or bar item; Changed tells the owner to show them.
    Public Class ImageOptions
        Private _image, _large As Image, _svg As Svg.SvgImage, _svgSize As Size, _align As ContentAlignment = ContentAlignment.MiddleCenter
        Public Event Changed As EventHandler
        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : OnChanged()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _large
            End Get
            Set(value As Image)
                _large = value : OnChanged()
            End Set
        End Property
        Public Property SvgImage As Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As Svg.SvgImage)
                _svg = value : OnChanged()
            End Set
        End Property
        Public Property SvgImageSize As Size
            Get
                Return _svgSize
            End Get
            Set(value As Size)
                _svgSize = value : OnChanged()
            End Set
        End Property
        Public Property Alignment As ContentAlignment
            Get
                Return _align
            End Get
            Set(value As ContentAlignment)
                _align = value : OnChanged()
            End Set
        End Property
        ''' The picture to show: the bitmap, else the vector image at its set size.
        Public Function GetImage() As Image
            If _image IsNot Nothing Then Return _image
            If _svg Is Nothing Then Return Nothing
            Return _svg.Render(_svgSize)
        End Function
    End Class

    ''' Panel that a FlyoutPanelControl fills; hidden until shown.
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            Visible = False
        End Sub
        Public Sub ShowPopup()
            ' The panel is only made visible and brought to the front where it already sits,
            ' whereas DevExpress places the flyout against its owner control and can animate it.
            Visible = True : BringToFront()
        End Sub
        Public Sub HidePopup()
            Visible = False
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property FlyoutPanel As FlyoutPanel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    ''' Vector image of the designers; here it carries a picture (from the resource bytes or an Image).
    <TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
        Public ReadOnly Property Image As Image
        Public Sub New(image As Image)
            Me.Image = image
        End Sub
        ''' <summary>
        ''' The bytes are decoded by Bitmap, so only raster formats that GDI+ reads will load and
        ''' SVG markup fails. DevExpress's SvgImage parses SVG and draws it as vectors.
        ''' </summary>
        Public Shared Function FromBytes(data As Byte()) As SvgImage
            Using ms As New MemoryStream(data)
                Return New SvgImage(New Bitmap(ms))
            End Using
        End Function
        Public Function Render(size As Size) As Image
            If Image Is Nothing OrElse size.IsEmpty OrElse size = Image.Size Then Return Image
            ' A size other than the bitmap's own rescales the pixels, so an enlarged picture
            ' blurs, unlike the vector rendering in DevExpress.
            Return New Bitmap(Image, size)
        End Function
        Public Shared Widening Operator CType(image As Image) As SvgImage
            Return If(image Is Nothing, Nothing, New SvgImage(image))
        End Operator
    End Class

    Public Class SvgImageConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            If TypeOf value Is Byte() Then Return SvgImage.FromBytes(DirectCast(value, Byte()))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        WindowsXP
        Skin
    End Enum

    ''' Skin choice of a control (the stand-in draws with the system look).
    Public Class UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property SkinMaskColor As Color
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    ''' Marks an editor mask as numeric: only digits, sign and decimal point are typed.
    Public Class NumericMaskManager
    End Class
End Namespace
