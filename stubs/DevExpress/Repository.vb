' Stand-in for DevExpress.XtraEditors.Controls / .Repository (editor buttons, editor settings) used by the screens.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Combo
        Delete
        Ellipsis
        OK
        Close
    End Enum
    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
        [Default]
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum CheckBoxStyle
        [Default]
        CheckBox
        Radio
    End Enum
    Public Enum ProgressViewStyle
        Broken
        Solid
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    ''' One button at the side of an editor.
    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            ' The four appearance arguments, superTip and toolTipAnchor are accepted and dropped
            ' here, whereas DevExpress keeps them on the button.
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)
        Public Event Changed As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Items.Add(b)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public Sub New(value As Object, displayText As String)
            Me.Value = value : Me.DisplayText = displayText
        End Sub
    End Class
    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
    End Enum

    Friend Interface IPropertiesOwner
        Sub ApplyProperties()
    End Interface

    ''' Mask settings as the designers set them (key/value pairs such as "mask" and "MaskManagerType").
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Event Changed As EventHandler
        Public Sub [Set](key As String, value As Object)
            _values(key) = value
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Function [Get](key As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(key, v)
            Return v
        End Function
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return Object.Equals([Get]("MaskManagerType"), GetType(Data.Mask.NumericMaskManager))
            End Get
        End Property
    End Class

    ''' Settings of an editor; changes are shown on the editor that owns them.
    Public Class RepositoryItem
        Implements ISupportInitialize
        Friend Owner As IPropertiesOwner
        Private _readOnly, _autoHeight As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            _autoHeight = True
            AddHandler Appearance.Changed, AddressOf OnChanged
        End Sub
        Protected Sub OnChanged(sender As Object, e As EventArgs)
            If Owner IsNot Nothing Then Owner.ApplyProperties()
        End Sub
        Friend Sub RaiseEditValueChanged(sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub
        Public Property AutoHeight As Boolean
            Get
                Return _autoHeight
            End Get
            Set(value As Boolean)
                _autoHeight = value : OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String = ""
        Public Sub New()
            AddHandler MaskSettings.Changed, AddressOf OnChanged
        End Sub
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As Controls.TextEditStyles
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection
        Public Sub New()
            AddHandler Buttons.Changed, AddressOf OnChanged
        End Sub
        Public Property TextEditStyle As Controls.TextEditStyles
            Get
                Return _style
            End Get
            Set(value As Controls.TextEditStyles)
                _style = value : OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property ActionButtonIndex As Integer
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Property AutoComplete As Boolean = True
        Public Property UseAdvancedMode As DefaultBoolean = DefaultBoolean.Default
        ''' The list of the owning combo box.
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                ' Items is the list of the owning ComboBox, so it fails while no ComboBox owns
                ' these settings. DevExpress gives the repository item its own item collection.
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarView As CalendarView
        Public Property VistaCalendarInitialViewStyle As VistaCalendarInitialViewStyle
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        ''' Display/edit format: the mask when it is a custom pattern, else year-month-day.
        Public ReadOnly Property DisplayFormat As String
            Get
                Dim m = TryCast(MaskSettings.Get("mask"), String)
                ' A one-letter mask such as "d" falls back to year-month-day here, whereas
                ' DevExpress reads such a mask as a standard .NET date format of the current
                ' culture. This property is also a plain string rather than DevExpress's
                ' FormatInfo.
                If String.IsNullOrEmpty(m) OrElse m.Length = 1 Then Return "yyyy-MM-dd"
                Return m
            End Get
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _autoWidth As Boolean
        Public ReadOnly Property CheckBoxOptions As New Controls.CheckBoxOptions
        Public Property Caption As String
            Get
                ' Caption is kept in the owner's Text here, so reading or writing it throws while
                ' Owner is Nothing. In DevExpress the repository item stores the caption itself.
                Return DirectCast(Owner, Control).Text
            End Get
            Set(value As String)
                DirectCast(Owner, Control).Text = value
            End Set
        End Property
        Public Property AutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value : OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property ProgressViewStyle As Controls.ProgressViewStyle
        Public Property NullText As String = ""
    End Class
End Namespace
