' Stand-in for DevExpress.XtraBars (bar manager, popup menus, navigation/tab panes, fluent form) and DevExpress.XtraTab used by the screens.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    ''' Command of a bar manager, shown as a menu line by a PopupMenu; choosing it raises ItemClick.
    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property Manager As BarManager
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances
        Public Event ItemClick As ItemClickEventHandler
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager : Me.Caption = caption
            manager?.Items.Add(Me)
        End Sub
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class

    ''' Holds the bar items of a form.
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New BarItems
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' Edge strip of a bar manager (no bars are docked on it here).
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' Context menu listing its linked bar items.
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' Shows the menu at a screen point.
        Public Sub ShowPopup(screenPoint As Point)
            Dim menu As New ContextMenuStrip
            For Each link In LinksPersistInfo
                Dim item = link.Item
                Dim mi As New ToolStripMenuItem(item.Caption, If(item.ImageOptions.GetImage(), item.ImageOptions.LargeImage)) With {.Enabled = item.Enabled}
                If item.ItemInMenuAppearance.Normal.Options.UseForeColor Then mi.ForeColor = item.ItemInMenuAppearance.Normal.ForeColor
                AddHandler mi.Click, Sub() item.PerformClick()
                menu.Items.Add(mi)
            Next
            AddHandler menu.Closed, Sub() menu.BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
            menu.Show(screenPoint)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Navigation
    Public Enum NavigationPaneState
        [Default]
        Collapsed
        Expanded
        Regular
    End Enum

    Public Class SelectedPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
        Public Sub New(oldPage As NavigationPageBase, page As NavigationPageBase)
            Me.OldPage = oldPage : Me.Page = page
        End Sub
    End Class
    Public Delegate Sub SelectedPageChangedEventHandler(sender As Object, e As SelectedPageChangedEventArgs)

    Public Class StateChangingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property State As NavigationPaneState
        Public Sub New(state As NavigationPaneState)
            Me.State = state
        End Sub
    End Class
    Public Delegate Sub StateChangingEventHandler(sender As Object, e As StateChangingEventArgs)

    ''' Page of a tab/navigation pane; Caption is the tab text.
    Public Class NavigationPageBase
        Inherits TabPage
        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Public Property BackgroundPadding As Padding
            Get
                Return Padding
            End Get
            Set(value As Padding)
                Padding = value
            End Set
        End Property
    End Class
    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class
    Public Class TabNavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPageCollection
        Inherits List(Of NavigationPageBase)
        Private ReadOnly _owner As TabControl
        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Only AddRange also puts a page on the control. A page given to the Add inherited from
        ''' List is listed in Pages but gets no tab, unlike DevExpress, where adding a page to Pages
        ''' shows it in the pane.
        ''' </summary>
        Public Shadows Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                If Not Contains(p) Then Add(p)
                If Not _owner.TabPages.Contains(p) Then _owner.TabPages.Add(p)
            Next
        End Sub
    End Class

    ''' Tabbed pane of pages; changing the page raises SelectedPageChanged and SelectedPageIndexChanged.
    Public Class TabPane
        Inherits TabControl
        Implements ISupportInitialize
        Private _last As NavigationPageBase
        Public ReadOnly Property Pages As NavigationPageCollection
        Public Property RegularSize As Size
        Public Event SelectedPageChanged As SelectedPageChangedEventHandler
        Public Event SelectedPageIndexChanged As EventHandler
        Public Sub New()
            Pages = New NavigationPageCollection(Me)
        End Sub
        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property
        Public Property SelectedPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim old = _last
            _last = SelectedPage
            RaiseEvent SelectedPageChanged(Me, New SelectedPageChangedEventArgs(old, _last))
            RaiseEvent SelectedPageIndexChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _last = SelectedPage
        End Sub
    End Class

    Public Class NavigationPanePageProperties
        Public Property ShowCollapseButton As Boolean = True
        Public Property ShowExpandButton As Boolean = True
    End Class

    ''' Navigation pane shown as tabs; it has no collapse button here, so it stays Regular.
    Public Class NavigationPane
        Inherits TabPane
        Public ReadOnly Property PageProperties As New NavigationPanePageProperties
        Public Property DisableLiveResize As Boolean
        ''' <summary>
        ''' State is fixed at Regular and StateChanging is never raised in this stub, unlike
        ''' DevExpress, where the pane can be collapsed or expanded and StateChanging comes before
        ''' each change so that it can be cancelled.
        ''' </summary>
        Public ReadOnly Property State As NavigationPaneState = NavigationPaneState.Regular
        Public Event StateChanging As StateChangingEventHandler
    End Class
End Namespace

Namespace DevExpress.XtraBars.FluentDesignSystem
    ''' Form whose content sits in a container under a title strip.
    Public Class FluentDesignForm
        Inherits XtraEditors.XtraForm
        Public Property ControlContainer As FluentDesignFormContainer
        Public Property FluentDesignFormControl As FluentDesignFormControl
    End Class

    Public Class FluentDesignFormContainer
        Inherits Panel
    End Class

    ''' Title strip at the top of a FluentDesignForm showing the form's text.
    Public Class FluentDesignFormControl
        Inherits Control
        Implements ISupportInitialize
        Private _form As Form
        Public Sub New()
            Dock = DockStyle.Top
            SetStyle(ControlStyles.Selectable, False)
        End Sub
        Public Property FluentDesignForm As Form
            Get
                Return _form
            End Get
            Set(value As Form)
                _form = value
                If value IsNot Nothing Then AddHandler value.TextChanged, Sub() Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' The strip only draws the form's text, with no window buttons or icon, unlike the
        ''' DevExpress title bar, which also carries the minimize, maximize and close buttons.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _form IsNot Nothing Then TextRenderer.DrawText(e.Graphics, _form.Text, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class XtraTabPageAppearance
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New XtraTabPageAppearance
        Public Sub New()
            AddHandler Appearance.PageClient.Changed, Sub() Appearance.PageClient.ApplyTo(Me)
        End Sub
    End Class

    ''' Tab control; changing the page raises SelectedPageChanged.
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _last As XtraTabPage
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim old = _last
            _last = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(old, _last))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _last = SelectedTabPage
        End Sub
    End Class
End Namespace
