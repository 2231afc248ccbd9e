' Stand-in for the GrapeCity InputMan cell types of Spread (GcTextBoxCellType, GcComboBoxCellType) and the Spread base style.
Imports FarPoint.Win.Spread.CellType

Namespace GrapeCity.Win.Spread.InputMan.CellType
    Public Class ShortcutDictionaryEntry
        Public ReadOnly Property Key As Keys
        Public ReadOnly Property Action As String
        Public Sub New(key As Keys, action As String)
            Me.Key = key
            Me.Action = action
        End Sub
    End Class

    ' Text cell (edited as a FarPoint text cell); ShortcutKeys keeps the editor's key bindings.
    Public Class GcTextBoxCellType
        Inherits TextCellType
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property ClearCollection As Boolean
        Public ReadOnly Property ShortcutKeys As New List(Of ShortcutDictionaryEntry)
        Public Sub New()
            MaxLength = 32767
        End Sub
    End Class

    Public Class ListColumnInfo
        Public Property Header As String
        Public Property Width As Integer
        Public Sub New(header As String, width As Integer)
            Me.Header = header
            Me.Width = width
        End Sub
    End Class

    Public Class SubItemInfo
        Public Property Value As Object
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class ListItemInfo
        Friend Owner As GcComboBoxCellType
        Public ReadOnly Property SubItems As New List(Of SubItemInfo)
        Public Sub New(ParamArray values As Object())
            For Each v In values
                SubItems.Add(New SubItemInfo(v))
            Next
        End Sub
        ' The shown text: sub item TextSubItemIndex of the cell type holding the item.
        Public ReadOnly Property Text As String
            Get
                Return Convert.ToString(ValueAt(If(Owner Is Nothing, 0, Owner.TextSubItemIndex)))
            End Get
        End Property
        Friend Function ValueAt(i As Integer) As Object
            Return If(i >= 0 AndAlso i < SubItems.Count, SubItems(i).Value, Nothing)
        End Function
    End Class

    Public Class ListItemInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of ListItemInfo)
        Private ReadOnly _owner As GcComboBoxCellType
        Friend Sub New(owner As GcComboBoxCellType)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ListItemInfo)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ' Multi-column drop-down list cell: each item shows its sub items in the list columns; the cell
    ' takes the text of sub item TextSubItemIndex and SelectedValue is sub item ValueSubItemIndex.
    Public Class GcComboBoxCellType
        Inherits BaseCellType
        Public ReadOnly Property ListColumns As New List(Of ListColumnInfo)
        Public ReadOnly Property Items As ListItemInfoCollection
        Public Property TextSubItemIndex As Integer
        Public Property ValueSubItemIndex As Integer
        Public Property DropDownWidth As Integer
        Public Property DropDownHeight As Integer

        Public Sub New()
            Items = New ListItemInfoCollection(Me)
        End Sub

        Public Overrides Function GetEditorControl() As Control
            Return New GcComboBoxEditingControl(Me)
        End Function
    End Class

    Public Class GcComboBoxEditingControl
        Inherits ComboBox
        Private ReadOnly _type As GcComboBoxCellType

        Private Class Entry
            Public Item As ListItemInfo
            Public Overrides Function ToString() As String
                Return Item.Text
            End Function
        End Class

        Public Sub New(cellType As GcComboBoxCellType)
            _type = cellType
            DropDownStyle = ComboBoxStyle.DropDownList
            DrawMode = DrawMode.OwnerDrawFixed
            For Each it In cellType.Items
                Items.Add(New Entry With {.Item = it})
            Next
            Dim w = If(cellType.DropDownWidth > 0, cellType.DropDownWidth, cellType.ListColumns.Sum(Function(c) c.Width))
            If w > 0 Then DropDownWidth = w
            If cellType.DropDownHeight > 0 Then
                IntegralHeight = False
                DropDownHeight = cellType.DropDownHeight
            End If
        End Sub

        Private ReadOnly Property Selected As ListItemInfo
            Get
                Return TryCast(SelectedItem, Entry)?.Item
            End Get
        End Property

        Public Shadows Property SelectedValue As Object
            Get
                Return Selected?.ValueAt(_type.ValueSubItemIndex)
            End Get
            Set(value As Object)
                SelectedIndex = Items.Cast(Of Entry).ToList.FindIndex(Function(x) Convert.ToString(x.Item.ValueAt(_type.ValueSubItemIndex)) = Convert.ToString(value))
            End Set
        End Property

        Public Shadows ReadOnly Property SelectedText As String
            Get
                Return If(Selected Is Nothing, "", Selected.Text)
            End Get
        End Property

        ''' <summary>
        ''' Only item values are drawn in the list columns. ListColumnInfo.Header is never shown,
        ''' whereas the InputMan drop-down draws a header row above its columns.
        ''' </summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Dim en = DirectCast(Items(e.Index), Entry)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis
                If _type.ListColumns.Count = 0 OrElse (e.State And DrawItemState.ComboBoxEdit) <> 0 Then
                    TextRenderer.DrawText(e.Graphics, en.Item.Text, e.Font, e.Bounds, e.ForeColor, flags)
                Else
                    Dim x = e.Bounds.X
                    For i = 0 To _type.ListColumns.Count - 1
                        Dim cw = _type.ListColumns(i).Width
                        If cw > 0 Then
                            TextRenderer.DrawText(e.Graphics, Convert.ToString(en.Item.ValueAt(i)), e.Font, New Rectangle(x, e.Bounds.Y, cw, e.Bounds.Height), e.ForeColor, flags)
                            x += cw
                        End If
                    Next
                End If
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class
End Namespace

Namespace GrapeCity.Spreadsheet.Win
    ' Base of the Spread style objects (FarPoint.Win.Spread.StyleInfo derives from it).
    Public MustInherit Class BaseStyleInfo
        Public MustOverride Property BackColor As Color
        Public MustOverride Property ForeColor As Color
        Public MustOverride Property Locked As Boolean
    End Class
End Namespace
