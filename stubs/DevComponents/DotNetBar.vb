' Stand-in for the DevComponents DotNetBar forms, buttons, labels, panels, splitters, tabs, commands and toasts.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar
    Public Class OfficeForm
        Inherits Form
        Public Property EnableGlass As Boolean = True
    End Class

    Public Interface ICommandSource
        Property Command As Command
        Property CommandParameter As Object
    End Interface

    ' A command shared by several buttons; Executed gets the button that ran it as sender.
    Public Class Command
        Inherits Component
        Public Event Executed As EventHandler
        Public Property Name As String
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub Execute(source As ICommandSource)
            RaiseEvent Executed(source, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button
        Implements ICommandSource
        Private _checked As Boolean
        Public Event CheckedChanged As EventHandler
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Symbol, SymbolColor and SymbolSize are only stored here, and this stub draws no symbol,
        ''' while DotNetBar draws the chosen glyph on the button.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property AutoCheckOnClick As Boolean
        Public Property FocusCuesEnabled As Boolean = True
        Public Property Command As Command Implements ICommandSource.Command
        Public Property CommandParameter As Object Implements ICommandSource.CommandParameter

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                ' Checked shows as a fixed orange back colour in this stub, whatever ColorTable
                ' holds, whereas DotNetBar takes the checked look from the button's colour table.
                BackColor = If(value, Color.FromArgb(255, 196, 110), SystemColors.Control)
                UseVisualStyleBackColor = Not value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return FocusCuesEnabled AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
            Command?.Execute(Me)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Symbol and SymbolSize are stored, but this stub draws no symbol, unlike DotNetBar.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub
        Public Property TextAlignment As StringAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleCenter : Return StringAlignment.Center
                    Case ContentAlignment.MiddleRight : Return StringAlignment.Far
                End Select
                Return StringAlignment.Near
            End Get
            Set(value As StringAlignment)
                TextAlign = If(value = StringAlignment.Center, ContentAlignment.MiddleCenter,
                               If(value = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property
    End Class

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property Border As eBorderType
        Public Property Font As Font
        Public Property GradientAngle As Integer
    End Class

    ' A panel that shows its Text (a caption) in Style.Font and draws a border when Style.Border asks for one.
    Public Class PanelEx
        Inherits Panel
        Implements ISupportInitialize
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle

        Public Sub New()
            ResizeRedraw = True
        End Sub
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Any Border other than None gives the same one-pixel solid line here, Etched
            ' included, whereas DotNetBar draws each border type in its own way.
            If Style.Border <> eBorderType.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If Text = "" Then Return
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(Style.Alignment = StringAlignment.Center, TextFormatFlags.HorizontalCenter,
                   If(Style.Alignment = StringAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left))
            TextRenderer.DrawText(e.Graphics, Text, If(Style.Font, Font), ClientRectangle, ForeColor, flags)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ExpandableSplitter
        Inherits Splitter
        ''' <summary>
        ''' These settings are only stored: this stub draws no expand button or grip and never
        ''' collapses a neighbour, unlike DotNetBar's splitter.
        ''' </summary>
        Public Property Expandable As Boolean = True
        Public Property Style As eSplitterStyle
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    ' Tab control: its pages are SuperTabControlPanels, each titled by the SuperTabItem attached to it.
    Public Class SuperTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        ''' <summary>
        ''' Tabs is not tied to TabPages in this stub, so an item added to Tabs shows no tab, while
        ''' DotNetBar builds its tabs from this collection.
        ''' </summary>
        Public ReadOnly Property Tabs As New SubItemsCollection
        Public Property SelectedTabIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SuperTabControlPanel
        Inherits TabPage
        Private _item As SuperTabItem
        Public Property TabItem As SuperTabItem
            Get
                Return _item
            End Get
            Set(value As SuperTabItem)
                _item = value
                If value IsNot Nothing Then
                    value.AttachedControl = Me
                End If
            End Set
        End Property
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Private _attached As Control
        Public Property GlobalItem As Boolean
        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                If value IsNot Nothing AndAlso Text <> "" Then value.Text = Text
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                If _attached IsNot Nothing Then _attached.Text = value
            End Set
        End Property
    End Class

    ' A short message shown over a form for a few seconds.
    Public NotInheritable Class ToastNotification
        ''' <summary>
        ''' The position argument is not read here, so the label is always centred on parent and
        ''' removed after a fixed 2.5 seconds, unlike DotNetBar, which places the toast by position.
        ''' </summary>
        Public Shared Sub Show(parent As Control, message As String, position As eToastPosition)
            Dim lbl As New Label With {.Text = message, .AutoSize = True, .Padding = New Padding(14),
                .BackColor = Color.FromArgb(60, 60, 60), .ForeColor = Color.White}
            parent.Controls.Add(lbl)
            lbl.Location = New Point(Math.Max(0, (parent.ClientSize.Width - lbl.Width) \ 2), Math.Max(0, (parent.ClientSize.Height - lbl.Height) \ 2))
            lbl.BringToFront()
            Dim t As New Timer With {.Interval = 2500}
            AddHandler t.Tick, Sub()
                                   t.Dispose()
                                   lbl.Dispose()
                               End Sub
            t.Start()
        End Sub
    End Class
End Namespace
