' Stand-in for the DevComponents DotNetBar.Controls text box, combo box, check box, group panel and other edit boxes.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls
    ' A text box; ButtonCustom.Visible puts a button at its right end that raises ButtonCustomClick.
    Public Class TextBoxX
        Inherits TextBox
        Private _button As Button
        Public Event ButtonCustomClick As EventHandler
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public Property PreventEnterBeep As Boolean

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' The button is added only when the handle is created, so setting ButtonCustom.Visible
            ' afterwards shows nothing in this stub, unlike DotNetBar, which shows the button when
            ' the setting changes.
            If ButtonCustom.Visible AndAlso _button Is Nothing Then
                _button = New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 22, .TabStop = False, .Cursor = Cursors.Default}
                AddHandler _button.Click, Sub(s, a) RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
                Controls.Add(_button)
            End If
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ' A combo box; it draws its own items, as its designers set DrawMode to OwnerDrawFixed.
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    Public Class MaskedTextBoxAdv
        Inherits MaskedTextBox
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
    End Class
End Namespace
