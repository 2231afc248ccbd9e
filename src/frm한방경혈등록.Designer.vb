Partial Class frm한방경혈등록
    Inherits frmCodeBase

    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 90}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 240}
    Friend WithEvents txtSkCodes As New TextBox With {.Name = "txtSkCodes", .Width = 300}

    Private Sub InitializeComponent()
        Name = "frm한방경혈등록"
        Text = "한방경혈등록"
    End Sub
End Class
