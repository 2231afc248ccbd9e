' Stand-in for FarPoint Spread: the sheet model (cells, rows, columns, headers, styles, selections).
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum

    ' Row or Column is -1 when whole columns or whole rows are meant.
    Public Class CellRange
        Public ReadOnly Row, Column, RowCount, ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return (Row < 0 OrElse (r >= Row AndAlso r < Row + RowCount)) AndAlso (Column < 0 OrElse (c >= Column AndAlso c < Column + ColumnCount))
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    ' Style values a cell takes from itself, else its row, else its column, else the area's default style
    ' (header cells skip the sheet's rows and columns).
    Public Class StyleInfo
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
        Friend P As New Dictionary(Of String, Object)
        Friend Overridable Function GetP(n As String) As Object
            Dim v As Object = Nothing
            P.TryGetValue(n, v)
            Return v
        End Function
        Friend Overridable Sub SetP(n As String, v As Object)
            P(n) = v
        End Sub
        Protected Function G(Of T)(Optional d As T = Nothing, <CallerMemberName> Optional n As String = Nothing) As T
            Dim v = GetP(n)
            Return If(v Is Nothing, d, DirectCast(v, T))
        End Function
        Protected Sub S(v As Object, <CallerMemberName> Optional n As String = Nothing)
            SetP(n, v)
        End Sub
        Public Overrides Property BackColor As Color
            Get
                Return G(Of Color)()
            End Get
            Set(v As Color)
                S(If(v.IsEmpty, Nothing, CObj(v)))
            End Set
        End Property
        Public Overrides Property ForeColor As Color
            Get
                Return G(Of Color)()
            End Get
            Set(v As Color)
                S(If(v.IsEmpty, Nothing, CObj(v)))
            End Set
        End Property
        Public Property Font As Font
            Get
                Return G(Of Font)()
            End Get
            Set(v As Font)
                S(v)
            End Set
        End Property
        Public Overrides Property Locked As Boolean
            Get
                Return G(Of Boolean)()
            End Get
            Set(v As Boolean)
                S(v)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return G(Of CellHorizontalAlignment)()
            End Get
            Set(v As CellHorizontalAlignment)
                S(v)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return G(Of CellVerticalAlignment)()
            End Get
            Set(v As CellVerticalAlignment)
                S(v)
            End Set
        End Property
        Public Property CellType As BaseCellType
            Get
                Return G(Of BaseCellType)()
            End Get
            Set(v As BaseCellType)
                S(v)
            End Set
        End Property
        Public Property ImeMode As ImeMode
            Get
                Return G(Of ImeMode)()
            End Get
            Set(v As ImeMode)
                S(v)
            End Set
        End Property
        Public Property Border As Object
            Get
                Return G(Of Object)()
            End Get
            Set(v As Object)
                S(v)
            End Set
        End Property
        Public Property Renderer As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Parent As String
        Public Property NoteStyle As NoteStyle
        Public Property TabStop As Boolean = True
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String
        Public Sub New(Optional name As String = Nothing)
            Me.Name = name
        End Sub
    End Class

    ' One cell or a block of cells of an area: reading gives the first cell, writing sets every cell.
    Public Class Cell
        Inherits StyleInfo
        Private ReadOnly A As Area, R, C, R2, C2 As Integer
        Friend Sub New(a As Area, r As Integer, c As Integer, r2 As Integer, c2 As Integer)
            Me.A = a : Me.R = r : Me.C = c : Me.R2 = r2 : Me.C2 = c2
        End Sub
        Friend Overrides Function GetP(n As String) As Object
            Dim v = A.Own(R, C, n)
            If v Is Nothing AndAlso A.OwnRows AndAlso R >= 0 AndAlso R < A.RowsL.Count Then v = A.RowsL(R).GetP(n)
            If v Is Nothing AndAlso A.OwnCols AndAlso C >= 0 AndAlso C < A.ColsL.Count Then v = A.ColsL(C).GetP(n)
            Return If(v, A.DefaultStyle.GetP(n))
        End Function
        Friend Overrides Sub SetP(n As String, v As Object)
            For i = R To R2
                For j = C To C2
                    A.SetOwn(i, j, n, v)
                Next
            Next
            A.Touch(False)
        End Sub
        Public ReadOnly Property Row As Row
            Get
                Return A.RowsL(R)
            End Get
        End Property
        Public ReadOnly Property Column As Column
            Get
                Return A.ColsL(C)
            End Get
        End Property
        Public Property Value As Object
            Get
                Return A.Own(R, C, "Value")
            End Get
            Set(v As Object)
                SetP("Value", v)
            End Set
        End Property
        Public Property Text As String
            Get
                Return A.TypeAt(R, C).ToText(Value)
            End Get
            Set(v As String)
                Value = A.TypeAt(R, C).FromText(v)
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return A.Own(R, C, "Tag")
            End Get
            Set(v As Object)
                SetP("Tag", v)
            End Set
        End Property
        Public Property Note As String
            Get
                Return A.Own(R, C, "Note")
            End Get
            Set(v As String)
                SetP("Note", v)
            End Set
        End Property
        Public Property ColumnSpan As Integer
            Get
                Return If(A.Own(R, C, "ColumnSpan"), 1)
            End Get
            Set(v As Integer)
                SetP("ColumnSpan", v)
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Return If(A.Own(R, C, "RowSpan"), 1)
            End Get
            Set(v As Integer)
                SetP("RowSpan", v)
            End Set
        End Property
    End Class

    ' What a row and a column share: the area they belong to, their size (else the area's default one) and visibility.
    Public MustInherit Class Band
        Inherits StyleInfo
        Friend A As Area
        Private ReadOnly unset As Single, list As Func(Of Area, IList), dflt As Func(Of Area, Band)
        Private sz As Single = -1, vis As Boolean = True
        Friend Sub New(a As Area, unset As Single, list As Func(Of Area, IList), dflt As Func(Of Area, Band))
            Me.A = a
            Me.unset = unset
            Me.list = list
            Me.dflt = dflt
        End Sub
        Friend Overrides Sub SetP(n As String, v As Object)
            MyBase.SetP(n, v)
            A?.Touch(False)
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return If(A Is Nothing, -1, list(A).IndexOf(Me))
            End Get
        End Property
        Protected Property Extent As Single
            Get
                Return If(sz >= 0 OrElse A Is Nothing, If(sz < 0, unset, sz), dflt(A).Extent)
            End Get
            Set(v As Single)
                sz = v
                A?.Touch(True)
            End Set
        End Property
        Friend ReadOnly Property SizeSet As Boolean
            Get
                Return sz >= 0
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(v As Boolean)
                vis = v
                A?.Touch(True)
            End Set
        End Property
        Public Property Tag As Object
        Public Property Resizable As Boolean = True
    End Class

    Public Class Row
        Inherits Band
        Friend D As New Dictionary(Of Column, Dictionary(Of String, Object))
        Friend Sub New(a As Area)
            MyBase.New(a, 20, Function(x) x.RowsL, Function(x) x.Rows.Default)
        End Sub
        Public Property Height As Single
            Get
                Return Extent
            End Get
            Set(v As Single)
                Extent = v
            End Set
        End Property
        Friend ReadOnly Property HeightSet As Boolean
            Get
                Return SizeSet
            End Get
        End Property
        Public Property Label As String
    End Class

    Public Class Column
        Inherits Band
        Friend Sub New(a As Area)
            MyBase.New(a, 60, Function(x) x.ColsL, Function(x) x.Columns.Default)
        End Sub
        Public Property Width As Single
            Get
                Return Extent
            End Get
            Set(v As Single)
                Extent = v
            End Set
        End Property
        ' The text of the column header's last row.
        Public Property Label As String
            Get
                Dim h = TryCast(A, SheetView)?.ColumnHeader
                If h Is Nothing OrElse h.RowCount = 0 Then Return ""
                Return h.Cells(h.RowCount - 1, Index).Text
            End Get
            Set(v As String)
                Dim h = TryCast(A, SheetView)?.ColumnHeader
                If h IsNot Nothing AndAlso h.RowCount > 0 Then h.Cells(h.RowCount - 1, Index).Value = v
            End Set
        End Property
        Public Property DataField As String
        Public Property AllowAutoSort As Boolean
    End Class

    Public Class Cells
        Private ReadOnly A As Area
        Friend Sub New(a As Area)
            Me.A = a
        End Sub
        Default Public ReadOnly Property Item(r As Integer, c As Integer) As Cell
            Get
                Return New Cell(A, r, c, r, c)
            End Get
        End Property
        Default Public ReadOnly Property Item(r As Integer, c As Integer, r2 As Integer, c2 As Integer) As Cell
            Get
                Return New Cell(A, r, c, r2, c2)
            End Get
        End Property
        Public Function [Get](r As Integer, c As Integer) As Cell
            Return Item(r, c)
        End Function
        Public Function [Get](r As Integer, c As Integer, r2 As Integer, c2 As Integer) As Cell
            Return Item(r, c, r2, c2)
        End Function
    End Class

    ' Rows(i, j) and Columns(i, j): a block of rows or columns shown or hidden at once.
    Public Class Block
        Private ReadOnly L As IEnumerable(Of Object)
        Friend Sub New(l As IEnumerable(Of Object))
            Me.L = l
        End Sub
        Public Property Visible As Boolean
            Get
                Return L.All(Function(x) x.Visible)
            End Get
            Set(v As Boolean)
                For Each x In L
                    x.Visible = v
                Next
            End Set
        End Property
    End Class

    ' An area's rows or columns, with the default one that gives the size of those not sized.
    Public MustInherit Class Bands(Of T As Band)
        Implements IEnumerable(Of T)
        Protected ReadOnly L As List(Of T)
        Public ReadOnly Property [Default] As T
        Friend Sub New(l As List(Of T), dflt As T)
            Me.L = l
            [Default] = dflt
        End Sub
        Default Public ReadOnly Property Item(i As Integer) As T
            Get
                Return L(i)
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer, i2 As Integer) As Block
            Get
                Return New Block(L.GetRange(i, i2 - i + 1))
            End Get
        End Property
        Public Function [Get](i As Integer) As T
            Return L(i)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return L.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return L.Count
            End Get
        End Property
    End Class

    Public Class Rows
        Inherits Bands(Of Row)
        Friend Sub New(a As Area)
            MyBase.New(a.RowsL, New Row(Nothing))
        End Sub
    End Class

    Public Class Columns
        Inherits Bands(Of Column)
        Friend Sub New(a As Area)
            MyBase.New(a.ColsL, New Column(Nothing))
        End Sub
        ' A column found by its label (header text), else by its tag.
        Default Public Overloads ReadOnly Property Item(label As String) As Column
            Get
                Return If(L.FirstOrDefault(Function(c) c.Label = label), L.FirstOrDefault(Function(c) Equals(c.Tag, label)))
            End Get
        End Property
    End Class

    ' A grid of cells over a list of rows and a list of columns; headers share the sheet's rows or columns.
    Public Class Area
        Friend ReadOnly RowsL As List(Of Row), ColsL As List(Of Column)
        Friend ReadOnly Sv As SheetView
        Private ReadOnly ro, co As Area
        Friend ReadOnly OwnRows, OwnCols As Boolean
        Friend Shared ReadOnly General As New GeneralCellType
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Public Property DefaultStyle As StyleInfo = New NamedStyle
        Public Property Visible As Boolean = True
        Friend Sub New(sv As SheetView, rowsFrom As Area, colsFrom As Area)
            Me.Sv = If(sv, TryCast(Me, SheetView))
            ro = If(rowsFrom, Me)
            co = If(colsFrom, Me)
            OwnRows = rowsFrom Is Nothing
            OwnCols = colsFrom Is Nothing
            RowsL = If(rowsFrom Is Nothing, New List(Of Row), rowsFrom.RowsL)
            ColsL = If(colsFrom Is Nothing, New List(Of Column), colsFrom.ColsL)
            Cells = New Cells(Me)
            Rows = New Rows(Me)
            Columns = New Columns(Me)
        End Sub
        Public Property RowCount As Integer
            Get
                Return RowsL.Count
            End Get
            Set(v As Integer)
                If v < RowsL.Count Then RowsL.RemoveRange(v, RowsL.Count - v)
                AddRows(RowsL.Count, v - RowsL.Count)
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return ColsL.Count
            End Get
            Set(v As Integer)
                If v < ColsL.Count Then ColsL.RemoveRange(v, ColsL.Count - v)
                AddColumns(ColsL.Count, v - ColsL.Count)
            End Set
        End Property
        Public Sub AddRows(r As Integer, n As Integer)
            If Me Is Sv Then Sv.Owner?.RowsMoving(Sv, r)
            RowsL.InsertRange(r, Enumerable.Range(0, Math.Max(n, 0)).Select(Function(i) New Row(ro)).ToArray())
            Touch(True)
        End Sub
        Public Sub RemoveRows(r As Integer, n As Integer)
            If Me Is Sv Then Sv.Owner?.RowsMoving(Sv, r)
            RowsL.RemoveRange(r, Math.Min(n, RowsL.Count - r))
            Touch(True)
        End Sub
        Public Sub AddColumns(c As Integer, n As Integer)
            For i = 1 To n
                ColsL.Insert(c, New Column(co))
            Next
            Touch(True)
        End Sub
        Public Sub RemoveColumns(c As Integer, n As Integer)
            ColsL.RemoveRange(c, Math.Min(n, ColsL.Count - c))
            Touch(True)
        End Sub
        Friend Function Data(r As Integer, c As Integer, make As Boolean) As Dictionary(Of String, Object)
            If r < 0 OrElse c < 0 OrElse r >= RowsL.Count OrElse c >= ColsL.Count Then Return Nothing
            Dim d As Dictionary(Of String, Object) = Nothing
            If Not RowsL(r).D.TryGetValue(ColsL(c), d) AndAlso make Then
                d = New Dictionary(Of String, Object)
                RowsL(r).D(ColsL(c)) = d
            End If
            Return d
        End Function
        Friend Function Own(r As Integer, c As Integer, n As String) As Object
            Dim d = Data(r, c, False), v As Object = Nothing
            d?.TryGetValue(n, v)
            Return v
        End Function
        Friend Sub SetOwn(r As Integer, c As Integer, n As String, v As Object)
            Dim d = Data(r, c, v IsNot Nothing)
            If d Is Nothing Then Return
            If v Is Nothing Then d.Remove(n) Else d(n) = v
        End Sub
        Friend Function TypeAt(r As Integer, c As Integer) As BaseCellType
            Return If(Cells(r, c).CellType, General)
        End Function
        Friend Sub Touch(structural As Boolean)
            Sv?.Owner?.ModelChanged(Sv, structural)
        End Sub
    End Class

    Public Class SheetView
        Inherits Area
        Implements ISupportInitialize
        Friend Owner As FpSpread
        Friend ReadOnly Sel As New List(Of CellRange)
        Private ar, ac As Integer
        Public ReadOnly Property ColumnHeader As Area
        Public ReadOnly Property RowHeader As Area
        Public ReadOnly Property ColumnFooter As Area
        Public ReadOnly Property FilterBar As Area
        Public Property SheetCornerStyle As StyleInfo = New NamedStyle
        Public Property ColumnFooterSheetCornerStyle As StyleInfo = New NamedStyle
        Public Property FilterBarHeaderStyle As StyleInfo = New NamedStyle
        Public Property SheetName As String = "Sheet1"
        Public Property Protect As Boolean = True
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property SelectionUnit As SelectionUnit
        Public Property ReferenceStyle As ReferenceStyle
        Public Property ActiveSkin As SheetSkin
        Public Property GrayAreaBackColor As Color
        Public Property Tag As Object
        Public Property PrintInfo As New PrintInfo

        Public Sub New()
            MyBase.New(Nothing, Nothing, Nothing)
            ColumnHeader = New Area(Me, Nothing, Me)
            RowHeader = New Area(Me, Me, Nothing)
            ColumnFooter = New Area(Me, Nothing, Me)
            FilterBar = New Area(Me, Nothing, Me)
            Reset()
        End Sub

        Public Sub Reset()
            RowCount = 0
            ColumnCount = 0
            ColumnHeader.RowCount = 0
            RowHeader.ColumnCount = 0
            ColumnHeader.RowCount = 1
            RowHeader.ColumnCount = 1
            RowCount = 3
            ColumnCount = 26
            DefaultStyle = New NamedStyle
            Sel.Clear()
            ar = 0
            ac = 0
        End Sub

        Friend Sub Changed(structural As Boolean)
            Owner?.ModelChanged(Me, structural)
        End Sub

        Public Property ActiveRowIndex As Integer
            Get
                Return ar
            End Get
            Set(v As Integer)
                SetActiveCell(v, ac)
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return ac
            End Get
            Set(v As Integer)
                SetActiveCell(ar, v)
            End Set
        End Property
        ''' <summary>
        ''' clearSelection is ignored in this stub, so Sel is kept as it was; in Spread, true (the
        ''' default) also clears the sheet's selections.
        ''' </summary>
        Public Sub SetActiveCell(r As Integer, c As Integer, Optional clearSelection As Boolean = True)
            ar = r
            ac = c
            Owner?.ShowActive(Me)
        End Sub
        Public ReadOnly Property ActiveCell As Cell
            Get
                Return Cells(ar, ac)
            End Get
        End Property

        Public Function GetSelections() As CellRange()
            Return Sel.ToArray
        End Function
        Public Function GetSelection(i As Integer) As CellRange
            Return If(i < Sel.Count, Sel(i), Nothing)
        End Function
        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Sel.Count
            End Get
        End Property
        Public Function IsSelected(r As Integer, c As Integer) As Boolean
            Return Sel.Any(Function(x) x.Contains(r, c))
        End Function
        Public Sub AddSelection(r As Integer, c As Integer, rowCount As Integer, columnCount As Integer)
            Sel.Add(New CellRange(r, c, rowCount, columnCount))
            Owner?.ShowSelection(Me)
        End Sub
        Public Sub ClearSelection()
            Sel.Clear()
            Owner?.ShowSelection(Me)
        End Sub

        Public Function GetText(r As Integer, c As Integer) As String
            Return Cells(r, c).Text
        End Function
        Public Sub SetText(r As Integer, c As Integer, v As String)
            Cells(r, c).Text = v
        End Sub
        Public Function GetValue(r As Integer, c As Integer) As Object
            Return Cells(r, c).Value
        End Function
        Public Sub SetValue(r As Integer, c As Integer, v As Object)
            Cells(r, c).Value = v
        End Sub
        Public Function GetTag(r As Integer, c As Integer) As Object
            Return Cells(r, c).Tag
        End Function
        Public Sub SetTag(r As Integer, c As Integer, v As Object)
            Cells(r, c).Tag = v
        End Sub
        ' The column whose Tag equals tag (parent is not used); Nothing when none.
        Public Function GetColumnFromTag(parent As Column, tag As Object) As Column
            Return ColsL.FirstOrDefault(Function(c) Equals(c.Tag, tag))
        End Function
        Public Sub SetColumnWidth(c As Integer, w As Single)
            Columns(c).Width = w
        End Sub
        Public Sub SetRowHeight(r As Integer, h As Single)
            Rows(r).Height = h
        End Sub
        Public Sub AddSpanCell(r As Integer, c As Integer, rowCount As Integer, columnCount As Integer)
            Cells(r, c).RowSpan = rowCount
            Cells(r, c).ColumnSpan = columnCount
        End Sub

        Private Function Filled(d As Dictionary(Of String, Object), flag As NonEmptyItemFlag) As Boolean
            If flag <> NonEmptyItemFlag.Data Then Return d.Count > 0
            Dim v As Object = Nothing
            Return d.TryGetValue("Value", v) AndAlso Not IsDBNull(v) AndAlso Convert.ToString(v) <> ""
        End Function
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            For r = RowsL.Count - 1 To 0 Step -1
                If RowsL(r).D.Any(Function(kv) ColsL.Contains(kv.Key) AndAlso Filled(kv.Value, flag)) Then Return r
            Next
            Return -1
        End Function
        Public Function GetLastNonEmptyColumn(flag As NonEmptyItemFlag) As Integer
            For c = ColsL.Count - 1 To 0 Step -1
                Dim col = ColsL(c)
                If RowsL.Any(Function(x) x.D.ContainsKey(col) AndAlso Filled(x.D(col), flag)) Then Return c
            Next
            Return -1
        End Function

        ' dataOnly clears values only; otherwise the cells' own styles, types and tags go too.
        Public Sub ClearRange(r As Integer, c As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For i = Math.Max(r, 0) To Math.Min(r + rowCount, RowsL.Count) - 1
                For j = Math.Max(c, 0) To Math.Min(c + columnCount, ColsL.Count) - 1
                    If dataOnly Then SetOwn(i, j, "Value", Nothing) Else RowsL(i).D.Remove(ColsL(j))
                Next
            Next
            Touch(False)
        End Sub

        Public Function GetPreferredRowHeight(r As Integer) As Single
            Dim h = 0
            For c = 0 To ColsL.Count - 1
                If Not ColsL(c).Visible Then Continue For
                Dim t = Cells(r, c).Text
                If t <> "" Then h = Math.Max(h, TextRenderer.MeasureText(t, If(Cells(r, c).Font, Control.DefaultFont), New Size(CInt(ColsL(c).Width), 0), TextFormatFlags.WordBreak).Height)
            Next
            Return Math.Max(h, 1)
        End Function

        ' Sorts whole rows (with their styles and tags) by one column; numbers compare as numbers, blanks go last.
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            ' showIndicator is not used in this stub, so the header shows no sort mark; in Spread,
            ' true shows a sort indicator in the sorted column's header.
            Dim col = ColsL(column)
            Dim key = Function(x As Row)
                          Dim d As Dictionary(Of String, Object) = Nothing, v As Object = Nothing
                          If x.D.TryGetValue(col, d) Then d.TryGetValue("Value", v)
                          Return v
                      End Function
            Dim cmp = Comparer(Of Object).Create(Function(a, b)
                                                     If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
                                                     Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
                                                 End Function)
            Dim sorted = RowsL.OrderBy(Function(x) Convert.ToString(key(x)) = "")
            sorted = If(ascending, sorted.ThenBy(key, cmp), sorted.ThenByDescending(key, cmp))
            Dim l = sorted.ToList
            RowsL.Clear()
            RowsL.AddRange(l)
            Touch(True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
