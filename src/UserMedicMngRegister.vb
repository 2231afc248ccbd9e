''' <summary>
''' Forwards its back button's click to the hosting form as an argument-less ClickbtnBack event,
''' leaving the host to decide what happens next.
''' </summary>
Public Class UserMedicMngRegister
    Inherits DevExpress.XtraEditors.XtraUserControl
    Public Event ClickbtnBack()

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        RaiseEvent ClickbtnBack()
    End Sub
End Class
