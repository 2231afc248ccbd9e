' Stand-in for the DevComponents DotNetBar menu items (ButtonItem, LabelItem, GalleryContainer) and the ContextMenuBar that pops them up.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As BaseItem
            Get
                Return Me.FirstOrDefault(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    ' An item of a popup menu; shown as a ToolStrip item built from its current state.
    Public Class BaseItem
        Inherits Component
        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property SubItems As New SubItemsCollection

        Friend Overridable Function CreateToolStripItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(Text) With {.Name = Name, .Tag = Tag, .Enabled = Enabled}
            For Each si In SubItems
                If si.Visible Then mi.DropDownItems.Add(si.CreateToolStripItem())
            Next
            If mi.DropDownItems.Count = 0 Then AddHandler mi.Click, Sub(s, e) OnItemClick(e)
            Return mi
        End Function
        Protected Overridable Sub OnItemClick(e As EventArgs)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Event Click As EventHandler
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property FixedSize As Size
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Public Property SymbolSet As eSymbolSet

        ''' <summary>
        ''' Only FixedSize reaches the ToolStrip item. ButtonStyle, Symbol, SymbolSize, SymbolSet
        ''' and AutoExpandOnClick are stored but never drawn here, whereas DotNetBar draws the
        ''' symbol glyph on the button.
        ''' </summary>
        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            Dim it = MyBase.CreateToolStripItem()
            If Not FixedSize.IsEmpty Then
                it.AutoSize = False
                it.Size = FixedSize
            End If
            Return it
        End Function
        Protected Overrides Sub OnItemClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    ' A text line in a menu; without text it is a separator.
    Public Class LabelItem
        Inherits BaseItem
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property CanCustomize As Boolean = True

        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            If Text = "" Then Return New ToolStripSeparator
            ' BackColor, Width, Height, BorderSide and BorderType are not carried to the
            ' ToolStripLabel, so only the text and ForeColor show here, whereas DotNetBar uses
            ' those settings when it draws a LabelItem.
            Return New ToolStripLabel(Text) With {.ForeColor = If(ForeColor.IsEmpty, SystemColors.ControlText, ForeColor)}
        End Function
    End Class

    ''' <summary>
    ''' Nothing here overrides CreateToolStripItem, so the container shows as an ordinary menu entry
    ''' with its sub items in a dropdown, not as the gallery that DotNetBar lays out.
    ''' </summary>
    Public Class GalleryContainer
        Inherits BaseItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public Property EnableGalleryPopup As Boolean = True
        Public Property LayoutOrientation As eOrientation
        Public Property MinimumSize As Size
        Public Property MultiLine As Boolean = True
        Public Property PopupUsesStandardScrollbars As Boolean = True
    End Class

    ' Holds the popup menus of a form (hidden at run time); SetContextMenuEx gives a control the
    ' sub items of a ButtonItem as its right-click menu, or takes it away with Nothing.
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _menus As New Dictionary(Of BaseItem, ContextMenuStrip)
        Public ReadOnly Property Items As New SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property DockSide As eDockSide
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Visible = False
        End Sub

        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            If item Is Nothing Then
                control.ContextMenuStrip = Nothing
                Return
            End If
            Dim cms As ContextMenuStrip = Nothing
            If Not _menus.TryGetValue(item, cms) Then
                cms = New ContextMenuStrip With {.Font = Font}
                AddHandler cms.Opening, Sub(s, e)
                                            cms.Items.Clear()
                                            For Each si In item.SubItems
                                                If si.Visible Then cms.Items.Add(si.CreateToolStripItem())
                                            Next
                                            e.Cancel = cms.Items.Count = 0
                                        End Sub
                _menus(item) = cms
            End If
            control.ContextMenuStrip = cms
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each m In _menus.Values
                    m.Dispose()
                Next
                _menus.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
