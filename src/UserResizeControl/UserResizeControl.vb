' UserResizeControl: the maker's control that keeps a form's controls in proportion when the form is resized.
Namespace Global.UserResizeControl
    Public Class UserResizeControl
        Inherits UserControl

        Public Property _Combobox_DropDownWidth As Boolean
        Public Property _MaxLength_Replace_ToByte As Boolean
        Public Property _SelectAllOption As Boolean
        Public Property _Spread_DropDownWidth As Boolean
        Public Property UseCtrlResize As Boolean
        Public Property TopLevelSize As Size
        ''' <summary>
        ''' WithEvents lets the Host.Resize handler follow whichever form Parent_Form is given.
        ''' </summary>
        Private WithEvents Host As Form
        Private HostSize As Size

        Public Property Parent_Form As Form
            Get
                Return Host
            End Get
            Set(value As Form)
                Host = value
                ' The client size at assignment is the baseline for the first resize, so this is
                ' set once the form has its designed size.
                If value IsNot Nothing Then HostSize = value.ClientSize
            End Set
        End Property

        Private Sub Host_Resize(sender As Object, e As EventArgs) Handles Host.Resize
            ' A zero baseline would divide by zero, and a minimized form's client size would
            ' shrink every control.
            If Not UseCtrlResize OrElse HostSize.Width = 0 OrElse HostSize.Height = 0 OrElse Host.WindowState = FormWindowState.Minimized Then Return
            ' Factors are relative to the last size: going from 800 to 1000 wide gives sx = 1.25.
            Dim sx = Host.ClientSize.Width / HostSize.Width, sy = Host.ClientSize.Height / HostSize.Height
            For Each c As Control In Host.Controls
                ' Only direct children of the form are scaled; docked ones are laid out by their
                ' dock, and this control is left as is.
                If c IsNot Me AndAlso c.Dock = DockStyle.None Then c.Scale(New SizeF(CSng(sx), CSng(sy)))
            Next
            ' The new size becomes the baseline, so successive resizes scale step by step rather
            ' than from the original size.
            HostSize = Host.ClientSize
        End Sub
    End Class
End Namespace
