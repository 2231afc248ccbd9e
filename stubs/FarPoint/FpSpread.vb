' Stand-in for the FarPoint Spread control: a sheet view shown in a DataGridView, raising the spread's events from user input.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column, X, Y As Integer
        Public ReadOnly Button As MouseButtons
        Public ReadOnly ColumnHeader, RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y : Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class
    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column As Integer
        Public ReadOnly EditingControl As Control
        Public Sub New(row As Integer, column As Integer, editingControl As Control)
            Me.Row = row : Me.Column = column : Me.EditingControl = editingControl
        End Sub
    End Class
    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Class EnterCellEventArgs
        Inherits ChangeEventArgs
        Public Sub New(row As Integer, column As Integer)
            MyBase.New(row, column)
        End Sub
    End Class
    Public Class LeaveCellEventArgs
        Inherits ChangeEventArgs
        Public ReadOnly NewRow, NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            MyBase.New(row, column)
            Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class
    Public Class DialogKeyEventArgs
        Inherits KeyEventArgs
        Public Sub New(keyData As Keys)
            MyBase.New(keyData)
        End Sub
    End Class
    Public Class DialogCharEventArgs
        Inherits EventArgs
        Public ReadOnly CharCode As Char
        Public Property Handled As Boolean
        Public Sub New(c As Char)
            CharCode = c
        End Sub
    End Class
    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly OldTop, NewTop As Integer
        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class
    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public ReadOnly OldLeft, NewLeft As Integer
        Public Sub New(oldLeft As Integer, newLeft As Integer)
            Me.OldLeft = oldLeft : Me.NewLeft = newLeft
        End Sub
    End Class
    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Column As Integer
        Public Sub New(column As Integer)
            Me.Column = column
        End Sub
    End Class
    ' A block of rows dragged by the row header to ToRow; unless cancelled the rows move there.
    Public Class DragDropBlockEventArgs
        Inherits EventArgs
        Public ReadOnly Row, Column, RowCount, ColumnCount, ToRow, ToColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, toRow As Integer, toColumn As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount : Me.ToRow = toRow : Me.ToColumn = toColumn
        End Sub
    End Class

    Public Class SheetViewCollection
        Inherits Collection(Of SheetView)
        Private ReadOnly Sp As FpSpread
        Friend Sub New(sp As FpSpread)
            Me.Sp = sp
        End Sub
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            item.Owner = Sp
            MyBase.InsertItem(index, item)
            Sp.G.Dirty()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            Sp.G.Dirty()
        End Sub
    End Class

    Public Class FpSpread
        Inherits UserControl
        Implements ISupportInitialize
        Friend ReadOnly G As Grid
        Private act As Integer
        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property NamedStyles As New List(Of NamedStyle)
        Public Property Skin As SpreadSkin
        Public Property HorizontalScrollBar As New FpScrollBar
        Public Property VerticalScrollBar As New FpScrollBar
        Public Property FocusRenderer As Object
        Public Property TextTipPolicy As TextTipPolicy
        Public Property EditModeReplace As Boolean
        Public Property ButtonDrawMode As ButtonDrawModes
        Public Property TabStripRatio As Double
        Public Property TabStripPolicy As TabStripPolicy
        Public ReadOnly Property TabStrip As New TabStrip
        Public Property RetainSelectionBlock As Boolean
        Public Property AllowDragDrop As Boolean
        Public Property AllowCellOverflow As Boolean
        Public Property TabStripInsertTab As Boolean

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboDropDown As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event Change As EventHandler(Of ChangeEventArgs)
        Public Event EnterCell As EventHandler(Of EnterCellEventArgs)
        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event DialogChar As EventHandler(Of DialogCharEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event LeftChange As EventHandler(Of LeftChangeEventArgs)
        Public Event ColumnWidthChanged As EventHandler(Of ColumnWidthChangedEventArgs)
        Public Event SelectionChanged As EventHandler
        Public Event DragDropBlock As EventHandler(Of DragDropBlockEventArgs)

        Public Sub New()
            G = New Grid(Me)
            Sheets = New SheetViewCollection(Me)
            Controls.Add(G)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so property changes made between them
        ''' take effect at once instead of being deferred until EndInit as the real control does.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub Raise(name As String, e As EventArgs)
            Select Case name
                Case "CellClick" : RaiseEvent CellClick(Me, e)
                Case "CellDoubleClick" : RaiseEvent CellDoubleClick(Me, e)
                Case "ButtonClicked" : RaiseEvent ButtonClicked(Me, e)
                Case "ComboCloseUp" : RaiseEvent ComboCloseUp(Me, e)
                Case "ComboDropDown" : RaiseEvent ComboDropDown(Me, e)
                Case "EditChange" : RaiseEvent EditChange(Me, e)
                Case "EditModeOn" : RaiseEvent EditModeOn(Me, e)
                Case "EditModeOff" : RaiseEvent EditModeOff(Me, e)
                Case "Change" : RaiseEvent Change(Me, e)
                Case "EnterCell" : RaiseEvent EnterCell(Me, e)
                Case "LeaveCell" : RaiseEvent LeaveCell(Me, e)
                Case "DialogKey" : RaiseEvent DialogKey(Me, e)
                Case "DialogChar" : RaiseEvent DialogChar(Me, e)
                Case "TopChange" : RaiseEvent TopChange(Me, e)
                Case "LeftChange" : RaiseEvent LeftChange(Me, e)
                Case "ColumnWidthChanged" : RaiseEvent ColumnWidthChanged(Me, e)
                Case "SelectionChanged" : RaiseEvent SelectionChanged(Me, e)
                Case "DragDropBlock" : RaiseEvent DragDropBlock(Me, e)
                Case "KeyDown" : OnKeyDown(e)
                Case "KeyPress" : OnKeyPress(e)
                Case "KeyUp" : OnKeyUp(e)
            End Select
        End Sub

        Public Property ActiveSheetIndex As Integer
            Get
                Return If(Sheets.Count = 0, -1, Math.Min(act, Sheets.Count - 1))
            End Get
            Set(v As Integer)
                act = v
                G.Dirty()
            End Set
        End Property
        Public Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count = 0, Nothing, Sheets(ActiveSheetIndex))
            End Get
            Set(v As SheetView)
                ActiveSheetIndex = Sheets.IndexOf(v)
            End Set
        End Property

        ''' <summary>
        ''' Only two policies survive here. Setting Always turns the grid's bar on like AsNeeded,
        ''' and the getter never returns Always, whereas the real control keeps Always as its own
        ''' setting and always shows the bar.
        ''' </summary>
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return If((G.ScrollBars And ScrollBars.Horizontal) = 0, ScrollBarPolicy.Never, ScrollBarPolicy.AsNeeded)
            End Get
            Set(v As ScrollBarPolicy)
                G.ScrollBars = If(v = ScrollBarPolicy.Never, G.ScrollBars And Not ScrollBars.Horizontal, G.ScrollBars Or ScrollBars.Horizontal)
            End Set
        End Property
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return If((G.ScrollBars And ScrollBars.Vertical) = 0, ScrollBarPolicy.Never, ScrollBarPolicy.AsNeeded)
            End Get
            Set(v As ScrollBarPolicy)
                G.ScrollBars = If(v = ScrollBarPolicy.Never, G.ScrollBars And Not ScrollBars.Vertical, G.ScrollBars Or ScrollBars.Vertical)
            End Set
        End Property

        Friend Sub ModelChanged(s As SheetView, structural As Boolean)
            If s IsNot ActiveSheet Then Return
            G.CellsChanged()
            If structural Then G.Dirty() Else G.Invalidate()
        End Sub
        ' Rows from r on are about to move: an edit in progress there is first kept in its own row.
        Friend Sub RowsMoving(s As SheetView, r As Integer)
            If s Is ActiveSheet AndAlso EditMode AndAlso G.CurrentCell?.RowIndex >= r Then StopCellEditing()
        End Sub
        Friend Sub ShowActive(s As SheetView)
            If s Is ActiveSheet Then G.ShowActive()
        End Sub
        Friend Sub ShowSelection(s As SheetView)
            If s Is ActiveSheet Then G.ShowSelection()
        End Sub

        ''' <summary>
        ''' The viewport argument is ignored because this stub has one scrolling area; the real
        ''' control can be split into several row and column viewports. A row outside the grid's
        ''' current rows is silently skipped, and that includes rows past the limit Sync puts on big
        ''' sheets.
        ''' </summary>
        Public Sub SetViewportTopRow(viewport As Integer, row As Integer)
            G.SyncIfPending()
            Try
                If row >= 0 AndAlso row < G.RowCount Then G.FirstDisplayedScrollingRowIndex = row
            Catch ex As InvalidOperationException
            End Try
        End Sub
        ''' <summary>
        ''' The column viewport is dropped as well, so only the single view scrolls.
        ''' </summary>
        Public Sub SetViewportTopRow(rowViewport As Integer, columnViewport As Integer, row As Integer)
            SetViewportTopRow(rowViewport, row)
        End Sub
        ''' <summary>
        ''' As with rows, the viewport argument is ignored and a column outside the grid's columns
        ''' leaves the view unchanged.
        ''' </summary>
        Public Sub SetViewportLeftColumn(viewport As Integer, column As Integer)
            G.SyncIfPending()
            Try
                If column >= 0 AndAlso column < G.ColumnCount Then G.FirstDisplayedScrollingColumnIndex = column
            Catch ex As InvalidOperationException
            End Try
        End Sub
        Public Function GetViewportTopRow(viewport As Integer) As Integer
            G.SyncIfPending()
            Return Math.Max(0, G.FirstDisplayedScrollingRowIndex)
        End Function
        Public Function GetViewportBottomRow(viewport As Integer) As Integer
            G.SyncIfPending()
            Return GetViewportTopRow(viewport) + Math.Max(0, G.DisplayedRowCount(False) - 1)
        End Function
        Public Function GetViewportLeftColumn(viewport As Integer) As Integer
            G.SyncIfPending()
            Return Math.Max(0, G.FirstDisplayedScrollingColumnIndex)
        End Function

        ' Puts the active cell into edit mode (text editing, or the drop-down of a combo cell).
        Public Sub StartCellEditing(e As EventArgs, selectAll As Boolean)
            G.SyncIfPending()
            G.Focus()
            G.BeginEdit(selectAll)
        End Sub
        ' Ends editing and keeps what was typed or picked.
        Public Sub StopCellEditing()
            G.EndEdit()
            G.EndEditor()
        End Sub
        Public Property EditMode As Boolean
            Get
                Return G.IsCurrentCellInEditMode OrElse G.Editor IsNot Nothing
            End Get
            Set(v As Boolean)
                If v Then StartCellEditing(Nothing, True) Else StopCellEditing()
            End Set
        End Property
    End Class
End Namespace
