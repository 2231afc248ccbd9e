' Stand-in for DevExpress.XtraEditors (forms, text/combo/date/check editors, labels, buttons, panels) used by the screens.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
    End Enum
    Public Enum DropDownArrowStyle
        [Default]
        Show
        Hide
        SplitButton
    End Enum
    Public Enum VistaCalendarInitialViewStyle
        MonthView
        YearView
        YearsGroupView
        CenturyView
        CalendarView
    End Enum

    ''' Shared behaviour of the editors: focused colour and Enter moving on.
    Friend Module EditHelper
        Private ReadOnly _saved As New Dictionary(Of Control, Color)
        Friend Sub Enter(c As Control, p As RepositoryItem)
            If p.AppearanceFocused.Options.UseBackColor Then
                _saved(c) = c.BackColor
                c.BackColor = p.AppearanceFocused.BackColor
            End If
        End Sub
        Friend Sub Leave(c As Control)
            If _saved.ContainsKey(c) Then
                c.BackColor = _saved(c)
                _saved.Remove(c)
            End If
        End Sub
        Friend Sub MoveOn(c As Control, e As KeyEventArgs)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter Then
                c.Parent?.SelectNextControl(c, True, True, True, True)
                e.Handled = True
            End If
        End Sub
        Friend Sub ApplyBack(c As Control, p As RepositoryItem)
            If _saved.ContainsKey(c) Then Return
            c.BackColor = If(p.Appearance.Options.UseBackColor, p.Appearance.BackColor, SystemColors.Window)
        End Sub
    End Module

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    ''' Window icon of a form, given as an icon or a picture.
    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _image As Image
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                _form.Icon = value
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If value IsNot Nothing Then _form.Icon = Icon.FromHandle(New Bitmap(value, 32, 32).GetHicon())
            End Set
        End Property
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    ''' Single-line text editor.
    Public Class TextEdit
        Inherits TextBox
        Implements IPropertiesOwner
        Private ReadOnly _props As RepositoryItemTextEdit
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            _props = CreateProperties()
            _props.Owner = Me
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property
        ''' <summary>
        ''' The getter gives back the text as a String, so a number or date set here reads back as
        ''' text. Setting goes through CStr, which throws for an object with no string conversion.
        ''' DevExpress instead keeps the object that was set as EditValue until the user edits.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", CStr(value))
            End Set
        End Property
        Private Sub ApplyProperties() Implements IPropertiesOwner.ApplyProperties
            _props.Appearance.ApplyTo(Me)
            EditHelper.ApplyBack(Me, _props)
            AutoSize = _props.AutoHeight AndAlso Not Multiline
            MyBase.ReadOnly = _props.ReadOnly
            ' MaxLength 0 is turned into the TextBox limit of 32767 characters, unlike DevExpress,
            ' where 0 means no limit.
            MaxLength = If(_props.MaxLength > 0, _props.MaxLength, 32767)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me)
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            EditHelper.Enter(Me, _props)
            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            EditHelper.Leave(Me)
            MyBase.OnLeave(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso Not Multiline Then EditHelper.MoveOn(Me, e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            ' Only typed keys are filtered, and '.' and '-' pass at any place and any number of
            ' times, so "1.2.3" or "5-" can be typed, and pasted text is not checked at all. A
            ' DevExpress numeric mask rejects input that does not form a number.
            If _props.MaskSettings.IsNumeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> "-"c Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = Windows.Forms.ScrollBars.Vertical
            AcceptsReturn = True
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' Text box with buttons at its side; a click raises ButtonClick.
    Public Class ButtonEdit
        Inherits UserControl
        Implements IPropertiesOwner
        Private ReadOnly _props As RepositoryItemButtonEdit
        Private ReadOnly _buttons As New List(Of Button)
        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .AutoSize = False}
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            _props = CreateProperties()
            _props.Owner = Me
            Controls.Add(Box)
            Size = New Size(100, Box.PreferredHeight)
            AddHandler Box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Box.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Box.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Box.TextChanged, Sub(s, e) OnTextChanged(e)
            AddHandler Box.Click, Sub(s, e) OnClick(e)
            AddHandler Box.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Box.MouseDown, Sub(s, e) OnMouseDown(e)
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemButtonEdit
            Return New RepositoryItemButtonEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return _props
            End Get
        End Property
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", CStr(value))
            End Set
        End Property
        Public Shadows Function Focus() As Boolean
            Return Box.Focus()
        End Function
        Public Sub SelectAll()
            Box.SelectAll()
        End Sub
        Protected Sub RaiseEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not TypeOf Me Is DateEdit Then RaiseEditValueChanged()
        End Sub
        Private Sub ApplyProperties() Implements IPropertiesOwner.ApplyProperties
            Dim p = _props
            p.Appearance.ApplyTo(Me)
            EditHelper.ApplyBack(Box, p)
            Box.ReadOnly = p.ReadOnly
            Box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            If p.AutoHeight Then Height = Box.PreferredHeight
            For Each b In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For i = p.Buttons.Count - 1 To 0 Step -1
                Dim eb = p.Buttons(i)
                If Not eb.Visible Then Continue For
                Dim b As New Button With {.Dock = If(eb.IsLeft, DockStyle.Left, DockStyle.Right), .Enabled = eb.Enabled, .TabStop = False,
                    .FlatStyle = FlatStyle.Flat, .Font = New Font(Font.FontFamily, 7), .Tag = eb}
                b.FlatAppearance.BorderSize = 0
                Select Case eb.Kind
                    Case ButtonPredefines.Combo : b.Text = "▼"
                    Case ButtonPredefines.Delete : b.Text = "✕"
                    Case ButtonPredefines.Ellipsis : b.Text = "…"
                    Case Else
                        If eb.ImageOptions.Image IsNot Nothing Then b.Image = eb.ImageOptions.Image Else b.Text = eb.Caption
                End Select
                b.Width = If(eb.Width > 0, eb.Width, If(b.Image IsNot Nothing, b.Image.Width + 6, Math.Max(18, TextRenderer.MeasureText(b.Text, b.Font).Width + 6)))
                AddHandler b.Click, Sub(s, e) PerformButtonClick(DirectCast(DirectCast(s, Button).Tag, EditorButton))
                _buttons.Add(b)
                Controls.Add(b)
                b.BringToFront()
            Next
            Box.BringToFront()
        End Sub
        ''' Raises ButtonClick for a button as a click on it does.
        Public Overridable Sub PerformButtonClick(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            EditHelper.Enter(Box, _props)
            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            EditHelper.Leave(Box)
            MyBase.OnLeave(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If _props.TextEditStyle <> TextEditStyles.Standard AndAlso e.KeyCode = Keys.Delete Then e.Handled = True : e.SuppressKeyPress = True
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl Then EditHelper.MoveOn(Me, e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If _props.TextEditStyle <> TextEditStyles.Standard Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' Date editor: typed text or a picked day; EditValue is the value set or the date entered.
    Public Class DateEdit
        Inherits ButtonEdit
        Private _value As Object
        Public Event DateTimeChanged As EventHandler
        Protected Overrides Function CreateProperties() As RepositoryItemButtonEdit
            Return New RepositoryItemDateEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If TypeOf value Is DBNull Then value = Nothing
                If Object.Equals(value, _value) Then Return
                _value = value
                Box.Text = FormatValue(value)
                RaiseEditValueChanged()
                RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property DateTime As Date
            Get
                If _value Is Nothing OrElse Not IsDate(_value) Then Return Date.MinValue
                Return CDate(_value)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Private Function FormatValue(v As Object) As String
            If v Is Nothing Then Return ""
            ' Dates are formatted with the invariant culture, so month and day names come out in
            ' English whatever the current culture, unlike DevExpress, which formats DisplayFormat
            ' with the current culture.
            If TypeOf v Is Date OrElse (TypeOf v Is String AndAlso IsDate(v)) Then Return CDate(v).ToString(Properties.DisplayFormat, CultureInfo.InvariantCulture)
            Return CStr(v)
        End Function
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                CommitText()
            End Set
        End Property
        Protected Overrides Sub OnLeave(e As EventArgs)
            CommitText()
            MyBase.OnLeave(e)
        End Sub
        ''' Takes the typed text as the value (empty: no value where allowed; unreadable: the old value stays).
        Public Sub CommitText()
            Dim t = Text.Trim()
            If t = FormatValue(_value).Trim() Then Return
            Dim d As Date
            Dim fmt = Properties.DisplayFormat.Trim()
            If t = "" AndAlso Properties.AllowNullInput <> DefaultBoolean.False Then
                EditValue = Nothing
            ElseIf t <> "" AndAlso (Date.TryParseExact(t, fmt, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) OrElse
                    Date.TryParseExact(t, {"yyyyMMdd", "yyyy-MM-dd", "yyyy/MM/dd", "yyyy.MM.dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse Date.TryParse(t, d)) Then
                EditValue = d
            Else
                Box.Text = FormatValue(_value)
            End If
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then CommitText()
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then ShowPopup() : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub
        Public Overrides Sub PerformButtonClick(button As EditorButton)
            MyBase.PerformButtonClick(button)
            If button.Kind = ButtonPredefines.Combo OrElse Properties.Buttons.IndexOf(button) = Properties.ActionButtonIndex Then ShowPopup()
        End Sub
        ''' Opens a calendar under the editor; the day picked becomes the value.
        Public Sub ShowPopup()
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If DateTime <> Date.MinValue Then cal.SetDate(DateTime)
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            dd.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, e)
                                             dd.Close()
                                             EditValue = e.Start.Date
                                         End Sub
            AddHandler dd.Closed, Sub() dd.Dispose()
            dd.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' Drop-down list editor; EditValue is the chosen item or the text set.
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements IPropertiesOwner
        ' SelectedValueChanged is raised with every change of the chosen item (Mono raises it only for data-bound lists).
        Private _valueRaised As Boolean
        Protected Overrides Sub OnSelectedValueChanged(e As EventArgs)
            _valueRaised = True
            MyBase.OnSelectedValueChanged(e)
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            _valueRaised = False
            MyBase.OnSelectedIndexChanged(e)
            If Not _valueRaised Then OnSelectedValueChanged(e)
        End Sub
        Private ReadOnly _props As New RepositoryItemComboBox
        Private _value As Object
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Event EditValueChanged As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event Closed As EventHandler
        Public Sub New()
            _props.Owner = Me
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _props
            End Get
        End Property
        ''' <summary>
        ''' When the value set matches no item, it is shown as text, and the getter then returns
        ''' that text rather than the object. For example, setting 5 on an empty list reads back
        ''' "5". DevExpress keeps the object set as EditValue.
        ''' </summary>
        Public Property EditValue As Object
            Get
                If SelectedIndex >= 0 Then Return SelectedItem
                If Text <> "" Then Return Text
                Return _value
            End Get
            Set(value As Object)
                _value = value
                Dim idx = -1
                For i = 0 To Items.Count - 1
                    If Object.Equals(Items(i), value) OrElse (value IsNot Nothing AndAlso CStr(Items(i).ToString()) = value.ToString()) Then idx = i : Exit For
                Next
                SelectedIndex = idx
                If idx < 0 Then Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
        ' Text that is no item's drops the choice (Text = "" clears the box).
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If SelectedIndex >= 0 AndAlso FindStringExact(value) < 0 Then SelectedIndex = -1
                MyBase.Text = value
            End Set
        End Property
        Private ReadOnly Property TextLocked As Boolean
            Get
                Return _props.TextEditStyle <> TextEditStyles.Standard OrElse _props.ReadOnly
            End Get
        End Property
        Private Sub ApplyProperties() Implements IPropertiesOwner.ApplyProperties
            _props.Appearance.ApplyTo(Me)
            EditHelper.ApplyBack(Me, _props)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me)
        End Sub
        Protected Overrides Sub OnDropDown(e As EventArgs)
            Dim ce As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, ce)
            MyBase.OnDropDown(e)
            ' The list is opened first and only closed on the next message loop turn when
            ' QueryPopUp cancels, so it can flash open. In DevExpress a cancelled QueryPopUp keeps
            ' the popup from opening at all.
            If ce.Cancel Then BeginInvoke(New MethodInvoker(Sub() DroppedDown = False))
        End Sub
        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent Closed(Me, e)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If TextLocked AndAlso Not _props.ReadOnly AndAlso e.Button = MouseButtons.Left Then DroppedDown = True
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If TextLocked AndAlso (e.KeyCode = Keys.Delete OrElse (_props.ReadOnly AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down))) Then e.Handled = True : e.SuppressKeyPress = True
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl Then EditHelper.MoveOn(Me, e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If TextLocked Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            EditHelper.Enter(Me, _props)
            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            EditHelper.Leave(Me)
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' Check box; the caption is its text.
    Public Class CheckEdit
        Inherits CheckBox
        Implements IPropertiesOwner
        Private ReadOnly _props As New RepositoryItemCheckEdit
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            _props.Owner = Me
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _props
            End Get
        End Property
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso CBool(value)
            End Set
        End Property
        Private Sub ApplyProperties() Implements IPropertiesOwner.ApplyProperties
            _props.Appearance.ApplyTo(Me)
            AutoSize = _props.AutoWidth
            AutoCheck = Not _props.ReadOnly
        End Sub
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me)
        End Sub
    End Class

    ''' Text label; with an image beside the text when ImageAlignToText is set.
    Public Class LabelControl
        Inherits Label
        Private Shared ReadOnly _tips As New ToolTip
        Private _sizeMode As LabelAutoSizeMode, _imgAlign As ImageAlignToText, _border As BorderStyles, _tip As String
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, AddressOf ApplyAppearance
            AddHandler ImageOptions.Changed, AddressOf ApplyImage
        End Sub
        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            Appearance.ApplyTo(Me)
            Dim h = Appearance.TextOptions.HAlignment
            TextAlign = If(h = HorzAlignment.Center, ContentAlignment.MiddleCenter, If(h = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
        End Sub
        Private Sub ApplyImage(sender As Object, e As EventArgs)
            Image = ImageOptions.GetImage()
            ImageAlign = ImageOptions.Alignment
            If AutoSize Then Size = GetPreferredSize(Size.Empty)
            Invalidate()
        End Sub
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _sizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
                FitHeight()
            End Set
        End Property
        ''' Vertical mode: the width stays, the height follows the wrapped text.
        Private Sub FitHeight()
            If _sizeMode = LabelAutoSizeMode.Vertical Then Height = GetPreferredSize(New Size(Width, 0)).Height
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            FitHeight()
        End Sub
        Public Property ImageAlignToText As ImageAlignToText
            Get
                Return _imgAlign
            End Get
            Set(value As ImageAlignToText)
                _imgAlign = value : Invalidate()
            End Set
        End Property
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse value = BorderStyles.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return _tip
            End Get
            Set(value As String)
                _tip = value : _tips.SetToolTip(Me, value)
            End Set
        End Property
        Private ReadOnly Property SideImage As Image
            Get
                Return If(_imgAlign = ImageAlignToText.None, Nothing, Image)
            End Get
        End Property
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim s = MyBase.GetPreferredSize(proposedSize)
            Dim img = SideImage
            If img IsNot Nothing Then s = New Size(s.Width + img.Width + 4, Math.Max(s.Height, img.Height + Padding.Vertical))
            Return s
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim img = SideImage
            If img Is Nothing Then MyBase.OnPaint(e) : Return
            Dim r = ClientRectangle
            r = New Rectangle(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical)
            Dim top = _imgAlign = ImageAlignToText.LeftTop OrElse _imgAlign = ImageAlignToText.RightTop
            Dim y = If(top, r.Y, r.Y + (r.Height - img.Height) \ 2)
            Dim right = _imgAlign >= ImageAlignToText.RightTop
            e.Graphics.DrawImage(img, If(right, r.Right - img.Width, r.X), y, img.Width, img.Height)
            Dim tr = New Rectangle(If(right, r.X, r.X + img.Width + 4), r.Y, r.Width - img.Width - 4, r.Height)
            Dim flags = TextFormatFlags.WordBreak Or If(top, TextFormatFlags.Top, TextFormatFlags.VerticalCenter)
            TextRenderer.DrawText(e.Graphics, Text, Font, tr, If(Enabled, ForeColor, SystemColors.GrayText), flags)
        End Sub
    End Class

    ''' Push button with an optional image before its text.
    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Sub New()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               If Appearance.Options.UseBorderColor Then FlatStyle = FlatStyle.Flat : FlatAppearance.BorderColor = Appearance.BorderColor
                                           End Sub
            AddHandler ImageOptions.Changed, Sub()
                                                 Image = ImageOptions.GetImage()
                                                 ImageAlign = ContentAlignment.MiddleLeft
                                                 TextImageRelation = If(Text = "", TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
                                                 If Text = "" Then ImageAlign = ContentAlignment.MiddleCenter
                                             End Sub
        End Sub
        ' Mono's Button lays out its caption with LineLimit in a box inside its border and drops a line that is not
        ' wholly inside: a Hangul caption with a Latin letter is 17 px high (two fonts), too high for a 23 px button,
        ' and what a too wide caption wraps is lost. So a caption without an image is drawn here on one line, centred
        ' and clipped to the face (as on Windows); the base draws the rest.
        Private _ownCaption As Boolean
        Public Overrides Property Text As String
            Get
                Return If(_ownCaption, "", MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            _ownCaption = Image Is Nothing
            Try
                MyBase.OnPaint(pevent)
            Finally
                _ownCaption = False
            End Try
            If Image IsNot Nothing OrElse Text = "" Then Return
            Dim g = pevent.Graphics, r = ClientRectangle, w = TextRenderer.MeasureText(Text, Font).Width
            r.Inflate(-2, -2)
            g.IntersectClip(r)
            r.Inflate(Math.Max(0, w - r.Width), 0)
            If Capture AndAlso ClientRectangle.Contains(PointToClient(MousePosition)) Then r.Offset(1, 1)
            Dim f = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or If(ShowKeyboardCues, TextFormatFlags.Default, TextFormatFlags.HidePrefix)
            If Enabled Then
                TextRenderer.DrawText(g, Text, Font, r, ForeColor, f)
            Else
                TextRenderer.DrawText(g, Text, Font, New Rectangle(r.X + 1, r.Y + 1, r.Width, r.Height), ControlPaint.LightLight(BackColor), f)
                TextRenderer.DrawText(g, Text, Font, r, ControlPaint.Dark(BackColor), f)
            End If
            g.ResetClip()
        End Sub
    End Class

    ''' Button showing a drop-down arrow at its right side.
    Public Class DropDownButton
        Inherits SimpleButton
        Private _arrow As DropDownArrowStyle
        Public Property DropDownArrowStyle As DropDownArrowStyle
            Get
                Return _arrow
            End Get
            Set(value As DropDownArrowStyle)
                _arrow = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            ' Only the arrow is drawn. The whole face stays one button that raises Click, and
            ' there is no separate arrow part, even for SplitButton. In DevExpress the arrow part
            ' of a split button opens the drop-down on its own.
            If _arrow = DropDownArrowStyle.Hide Then Return
            Dim x = Width - 12, y = Height \ 2 - 1
            pevent.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
        End Sub
    End Class

    ''' Panel with an optional (coloured) border; its text is drawn at its left.
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As BorderStyles = BorderStyles.Default
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Sub New()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               BorderStyle = _border
                                           End Sub
            BorderStyle = BorderStyles.Default
        End Sub
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse Appearance.Options.UseBorderColor, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _border <> BorderStyles.NoBorder AndAlso Appearance.Options.UseBorderColor Then
                Using p As New Pen(Appearance.BorderColor)
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' Group box whose caption is drawn in its own font and can be hidden.
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Private _caption As String = ""
        Private _show As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        ''' <summary>
        ''' CaptionLocation is only stored. The caption is always drawn at the top left, unlike
        ''' DevExpress, which places it at the chosen side.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
            AddHandler CaptionImageOptions.Changed, Sub() Invalidate()
        End Sub
        Public Shadows Property Text As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Invalidate()
            End Set
        End Property
        Public Property ShowCaption As Boolean
            Get
                Return _show
            End Get
            Set(value As Boolean)
                _show = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _show OrElse _caption = "" Then Return
            Dim f = If(AppearanceCaption.Font, Font)
            Dim img = CaptionImageOptions.GetImage()
            Dim x = 6
            Dim sz = TextRenderer.MeasureText(_caption, f)
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, x, 0, sz.Width + If(img Is Nothing, 0, img.Width + 2), Math.Max(sz.Height, If(img Is Nothing, 0, img.Height)))
            End Using
            If img IsNot Nothing Then e.Graphics.DrawImage(img, x, 0, img.Width, img.Height) : x += img.Width + 2
            TextRenderer.DrawText(e.Graphics, _caption, f, New Point(x, 0), If(AppearanceCaption.Options.UseForeColor, AppearanceCaption.ForeColor, ForeColor))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' Progress bar that draws its position and (when ShowTitle) a title, which CustomDisplayText can change.
    Public Class ProgressBarControl
        Inherits ProgressBar
        Private ReadOnly _props As New RepositoryItemProgressBar
        ''' <summary>
        ''' ShowProgressInTaskBar is only stored and nothing is shown on the taskbar, unlike
        ''' DevExpress, which mirrors the progress on the form's taskbar button when it is set.
        ''' </summary>
        Public Property ShowProgressInTaskBar As Boolean
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return _props
            End Get
        End Property
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = Math.Max(Minimum, Math.Min(Maximum, v))
                Invalidate()
                Update()
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return Position
            End Get
            Set(v As Object)
                Position = CInt(Val(If(v, 0)))
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(SystemColors.Control)
            Dim w = If(Maximum > Minimum, CInt((Width - 2) * (Value - Minimum) / (Maximum - Minimum)), 0)
            g.FillRectangle(SystemBrushes.Highlight, 1, 1, w, Height - 2)
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            If Not _props.ShowTitle Then Return
            Dim pct = If(Maximum > Minimum, CInt(100 * (Value - Minimum) / (Maximum - Minimum)), 0)
            Dim ev As New CustomDisplayTextEventArgs(Value, If(_props.PercentView, pct & "%", CStr(Value)))
            RaiseEvent CustomDisplayText(Me, ev)
            TextRenderer.DrawText(g, ev.DisplayText, Font, ClientRectangle, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
