' Stand-in for DevComponents.Editors (DateTimeInput and its settings) and DevComponents.AdvTree.Node.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors
    Public Enum eHorizontalAlignment
        Left
        Center
    End Enum

    Public Class InputButtonSettings
        Public Property Shortcut As eShortcut
        Public Property Symbol As String = ""
        Public Property Visible As Boolean
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    Public Class MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ' A date box (yyyy-MM-dd) with a drop-down calendar.
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        ' It starts empty; Value = Date.MinValue empties it (Text "").
        Private _empty As Boolean = True

        Public Shadows Property Value As Date
            Get
                Return If(_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(v As Date)
                _empty = v = Date.MinValue
                If Not _empty Then MyBase.Value = v
                CustomFormat = If(_empty, " ", "yyyy-MM-dd")
                Invalidate()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_empty, "", MyBase.Text)
            End Get
            Set(v As String)
                If Trim(v) = "" Then Value = Date.MinValue Else Value = CDate(v)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _empty Then _empty = False : CustomFormat = "yyyy-MM-dd" : Invalidate()
            MyBase.OnValueChanged(e)
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public Property AutoAdvance As Boolean
        Public Property AutoOverwrite As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = " "
            ' Mono drops down its own MonthCalendar (field month_calendar). Picking the day the box already holds inside
            ' (today on an empty box) changes nothing, so an empty box takes it here. Its day cells are one Font.Height tall
            ' and drawn with LineLimit, which drops a digit line a pixel taller: let the line overhang.
            Dim mc = TryCast(GetType(DateTimePicker).GetField("month_calendar", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(Me), Windows.Forms.MonthCalendar)
            If mc Is Nothing Then Exit Sub
            AddHandler mc.DateSelected, Sub() If _empty Then OnValueChanged(EventArgs.Empty)
            Dim sf = TryCast(GetType(Windows.Forms.MonthCalendar).GetField("centered_format", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(mc), StringFormat)
            If sf IsNot Nothing Then sf.FormatFlags = sf.FormatFlags And Not StringFormatFlags.LineLimit
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevComponents.AdvTree
    Public Class Node
        Inherits TreeNode
        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property
    End Class
End Namespace
