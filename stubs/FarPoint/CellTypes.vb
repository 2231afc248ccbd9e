' Stand-in for FarPoint Spread cell types: how a cell's value is shown as text, read back from text and edited.
Namespace FarPoint.Win.Spread.CellType
    Public Enum CharacterSet
        Ascii
        Alpha
        AlphaNumeric
        Numeric
        AllIME
    End Enum
    Public Enum DateTimeFormat
        ShortDate
        LongDate
        TimeOnly
        ShortDateWithTime
        UserDefined
    End Enum
    Public Enum DateTimeEditorValue
        DateTime
        TimeSpan
        [String]
    End Enum
    Public Enum EditorValue
        [String]
        Index
        ItemData
    End Enum

    Public Class BaseCellType
        Public Property Tag As Object
        Friend Overridable Function ToText(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v))
        End Function
        Friend Overridable Function FromText(s As String) As Object
            Return s
        End Function
        ' Control that edits the cell instead of the grid's text box (combo lists); Nothing for plain text.
        Public Overridable Function GetEditorControl() As Control
            Return Nothing
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
    End Class

    Public Class FilterBarCellType
        Inherits GeneralCellType
        Public Property FormatString As String
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property CharacterSet As CharacterSet
        Public Property CharacterCasing As CharacterCasing
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property ScrollBars As ScrollBars
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property FixedPoint As Boolean = True
        Public Property ShowSeparator As Boolean
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property FractionDenominatorDigits As Integer
        Friend Overrides Function ToText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return MyBase.ToText(v)
            Dim f = If(ShowSeparator, "#,##0", "0")
            If DecimalPlaces > 0 Then f &= "." & New String(If(FixedPoint, "0"c, "#"c), DecimalPlaces)
            Return CDbl(v).ToString(f)
        End Function
        Friend Overrides Function FromText(s As String) As Object
            s = Replace(s, ",", "")
            If Not IsNumeric(s) Then Return Nothing
            Return Math.Min(MaximumValue, Math.Max(MinimumValue, CDbl(s)))
        End Function
    End Class

    Public Class CurrencyCellType
        Inherits NumberCellType
        Public Property ShowCurrencySymbol As Boolean = True
        Private ReadOnly Sym As String = Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol
        Friend Overrides Function ToText(v As Object) As String
            Dim s = MyBase.ToText(v)
            Return If(ShowCurrencySymbol AndAlso s <> "", Sym & s, s)
        End Function
        Friend Overrides Function FromText(s As String) As Object
            Return MyBase.FromText(Replace(s, Sym, ""))
        End Function
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Caption As String
        Public Property TextAlign As FarPoint.Win.ButtonTextAlign
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public ReadOnly Property Picture As New CheckBoxPictures
        Friend Overrides Function ToText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) OrElse Convert.ToString(v) = "" Then Return ""
            Return CStr(Checked(v))
        End Function
        Friend Overrides Function FromText(s As String) As Object
            Return If(s = "", Nothing, CObj(Checked(s)))
        End Function
        Friend Shared Function Checked(v As Object) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            Dim s = Convert.ToString(v)
            Return If(Boolean.TryParse(s, Nothing), CBool(s), Val(s) <> 0)
        End Function
    End Class

    ' Images a check box cell draws for its states.
    Public Class CheckBoxPictures
        Private ReadOnly d As New Dictionary(Of FarPoint.Win.CheckBoxPictureIndex, Image)
        Default Public Property Item(i As FarPoint.Win.CheckBoxPictureIndex) As Image
            Get
                Return If(d.ContainsKey(i), d(i), Nothing)
            End Get
            Set(v As Image)
                d(i) = v
            End Set
        End Property
        Public WriteOnly Property [True] As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.True) = v
            End Set
        End Property
        Public WriteOnly Property [False] As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.False) = v
            End Set
        End Property
        Public WriteOnly Property TruePressed As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.TruePressed) = v
            End Set
        End Property
        Public WriteOnly Property FalsePressed As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.FalsePressed) = v
            End Set
        End Property
        Public WriteOnly Property TrueDisabled As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.TrueDisabled) = v
            End Set
        End Property
        Public WriteOnly Property FalseDisabled As Image
            Set(v As Image)
                d(FarPoint.Win.CheckBoxPictureIndex.FalseDisabled) = v
            End Set
        End Property
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String
        Public Property ButtonColor As Color
        Public Property ButtonColor2 As Color
        Public Property UseVisualStyleBackColor As Boolean
    End Class

    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property DateTimeFormat As DateTimeFormat
        Public Property UserDefinedFormat As String = "yyyy-MM-dd"
        Public Property EditorValue As DateTimeEditorValue
        Public Property Calendar As Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan
        Public Property TimeDefault As Date
        Friend Overrides Function ToText(v As Object) As String
            If Not TypeOf v Is Date Then Return MyBase.ToText(v)
            Dim d As Date = v
            ' Every built-in format is a fixed pattern here, so ShortDate always gives
            ' "yyyy-MM-dd", for example 2024-03-05 rather than the current culture's short date,
            ' unlike the Spread cell type, which follows the culture's date patterns.
            Select Case DateTimeFormat
                Case DateTimeFormat.UserDefined : Return d.ToString(UserDefinedFormat)
                Case DateTimeFormat.LongDate : Return d.ToLongDateString
                Case DateTimeFormat.TimeOnly : Return d.ToString("HH:mm:ss")
                Case DateTimeFormat.ShortDateWithTime : Return d.ToString("yyyy-MM-dd HH:mm")
            End Select
            Return d.ToString("yyyy-MM-dd")
        End Function
        Friend Overrides Function FromText(s As String) As Object
            If s = "" Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(s, UserDefinedFormat, Nothing, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(s, d) Then
                Return If(EditorValue = DateTimeEditorValue.String, CObj(ToText(d)), d)
            End If
            Return s
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = {}
        Public Property ItemData As String()
        Public Property Editable As Boolean
        Public Property EditorValue As EditorValue
        Public Property MaxDrop As Integer = 8
        Public Property ListWidth As Integer
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign
        Public Property AllowEditorVerticalAlign As Boolean
        Friend Overrides Function ToText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Select Case EditorValue
                Case EditorValue.Index
                    Dim i = CInt(Val(v))
                    Return If(i >= 0 AndAlso i < Items.Length, Items(i), "")
                Case EditorValue.ItemData
                    Dim i = If(ItemData Is Nothing, -1, Array.IndexOf(ItemData, Convert.ToString(v)))
                    Return If(i >= 0 AndAlso i < Items.Length, Items(i), Convert.ToString(v))
            End Select
            Return Convert.ToString(v)
        End Function
        Friend Overrides Function FromText(s As String) As Object
            Dim i = Array.IndexOf(Items, s)
            Select Case EditorValue
                Case EditorValue.Index : Return If(i < 0, Nothing, CObj(i))
                Case EditorValue.ItemData
                    If i >= 0 AndAlso ItemData IsNot Nothing AndAlso i < ItemData.Length Then Return ItemData(i)
            End Select
            Return s
        End Function
        Public Overrides Function GetEditorControl() As Control
            Dim cb As New ComboBox With {.DropDownStyle = If(Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList),
                .MaxDropDownItems = Math.Max(1, MaxDrop), .IntegralHeight = False}
            cb.Items.AddRange(Items)
            If ListWidth > 0 Then cb.DropDownWidth = ListWidth
            Return cb
        End Function
    End Class
End Namespace
