Partial Class frmPromiseCode
    Inherits frmCodeBase

    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 60}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 480}

    Private Sub InitializeComponent()
        Name = "frmPromiseCode"
        Text = "약속코드"
    End Sub
End Class
