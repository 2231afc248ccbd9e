Partial Class frm성분코드등록
    Inherits frmCodeBase

    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 90}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 360}

    Private Sub InitializeComponent()
        Name = "frm성분코드등록"
        Text = "성분코드등록"
    End Sub
End Class
