Namespace My
    ' The start of the program: the larger program's main executable in its shortest form.
    Partial Friend Class MyApplication
        Protected Overrides Function OnStartup(e As ApplicationServices.StartupEventArgs) As Boolean
            Return modStart.StartUp(e.CommandLine)
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New frmMain
        End Sub
    End Class
End Namespace
