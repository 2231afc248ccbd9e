' ConvenientLib.Win32Api: synthetic key presses.
Namespace Global.ConvenientLib.Win32Api
    Public Module KeyEventUtils
        ''' <summary>Presses Alt+Down on the focused control (opens a drop-down), after the current key event.</summary>
        Public Sub SendAltDown()
            SendKeys.Send("%{DOWN}")
        End Sub
    End Module
End Namespace
