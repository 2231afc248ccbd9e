' Stand-in for DevExpress.Utils.Layout (StackPanel, TablePanel) used by the screens.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.Utils.Layout
    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
        TopDown
        BottomUp
    End Enum
    Public Enum TablePanelEntityStyle
        Absolute
        Relative
        AutoSize
    End Enum

    Public Class XtraLayoutPanelBase
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Private _border As BorderStyles = BorderStyles.NoBorder
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse value = BorderStyles.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' Lays its controls out in one row or column; a stretched control takes the room left over.
    Public Class StackPanel
        Inherits XtraLayoutPanelBase
        Private _dir As StackPanelLayoutDirection
        Private ReadOnly _stretched As New List(Of Control)
        Private _inLayout As Boolean
        Public Sub New()
            WrapContents = False
        End Sub
        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _dir
            End Get
            Set(value As StackPanelLayoutDirection)
                _dir = value
                FlowDirection = CType(Array.IndexOf({StackPanelLayoutDirection.LeftToRight, StackPanelLayoutDirection.TopDown, StackPanelLayoutDirection.RightToLeft, StackPanelLayoutDirection.BottomUp}, value), FlowDirection)
            End Set
        End Property
        Public Sub SetStretched(control As Control, stretched As Boolean)
            _stretched.Remove(control)
            If stretched Then _stretched.Add(control)
            PerformLayout()
        End Sub
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If Not _inLayout AndAlso _stretched.Count > 0 Then
                _inLayout = True
                Dim horz = _dir = StackPanelLayoutDirection.LeftToRight OrElse _dir = StackPanelLayoutDirection.RightToLeft
                Dim free = If(horz, ClientSize.Width - Padding.Horizontal, ClientSize.Height - Padding.Vertical)
                Dim n = 0
                For Each c As Control In Controls
                    If Not c.Visible Then Continue For
                    free -= If(horz, c.Margin.Horizontal, c.Margin.Vertical)
                    If _stretched.Contains(c) Then n += 1 Else free -= If(horz, c.Width, c.Height)
                Next
                If n > 0 AndAlso free > n Then
                    For Each c In _stretched
                        If c.Parent Is Me AndAlso c.Visible Then
                            If horz Then c.Width = free \ n Else c.Height = free \ n
                        End If
                    Next
                End If
                _inLayout = False
            End If
            MyBase.OnLayout(levent)
        End Sub
    End Class

    Public MustInherit Class TablePanelEntity
        Public Property Style As TablePanelEntityStyle
        Public Property Size As Single
        Protected Sub New(style As TablePanelEntityStyle, size As Single)
            Me.Style = style : Me.Size = size
        End Sub
        Friend ReadOnly Property SizeType As SizeType
            Get
                Return If(Style = TablePanelEntityStyle.Absolute, SizeType.Absolute, If(Style = TablePanelEntityStyle.Relative, SizeType.Percent, SizeType.AutoSize))
            End Get
        End Property
    End Class
    Public Class TablePanelColumn
        Inherits TablePanelEntity
        Public Sub New(style As TablePanelEntityStyle, width As Single)
            MyBase.New(style, width)
        End Sub
    End Class
    Public Class TablePanelRow
        Inherits TablePanelEntity
        Public Sub New(style As TablePanelEntityStyle, height As Single)
            MyBase.New(style, height)
        End Sub
    End Class

    Public Class TablePanelColumnCollection
        Inherits List(Of TablePanelColumn)
        Private ReadOnly _owner As TablePanel
        Friend Sub New(owner As TablePanel)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Only AddRange turns columns into ColumnStyles and sets ColumnCount. A column added
        ''' through the inherited Add changes this list alone, while in DevExpress a column added
        ''' with Add also joins the grid.
        ''' </summary>
        Public Shadows Sub AddRange(items As TablePanelColumn())
            MyBase.AddRange(items)
            For Each c In items
                _owner.ColumnStyles.Add(New ColumnStyle(c.SizeType, c.Size))
            Next
            _owner.ColumnCount = Count
        End Sub
    End Class
    Public Class TablePanelRowCollection
        Inherits List(Of TablePanelRow)
        Private ReadOnly _owner As TablePanel
        Friend Sub New(owner As TablePanel)
            _owner = owner
        End Sub
        ''' <summary>
        ''' As with columns, rows added through the inherited Add get no RowStyle and leave RowCount
        ''' unchanged, unlike DevExpress.
        ''' </summary>
        Public Shadows Sub AddRange(items As TablePanelRow())
            MyBase.AddRange(items)
            For Each r In items
                _owner.RowStyles.Add(New RowStyle(r.SizeType, r.Size))
            Next
            _owner.RowCount = Count
        End Sub
    End Class

    ''' Grid of cells sized by its columns and rows.
    Public Class TablePanel
        Inherits TableLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Columns As TablePanelColumnCollection
        Public ReadOnly Property Rows As TablePanelRowCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            Columns = New TablePanelColumnCollection(Me)
            Rows = New TablePanelRowCollection(Me)
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
