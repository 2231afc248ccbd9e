Partial Class frm묶음그룹등록
    Inherits frmCodeBase

    Friend WithEvents txtLgroup As New TextBox With {.Name = "txtLgroup", .Width = 60}
    Friend WithEvents txtMgroup As New TextBox With {.Name = "txtMgroup", .Width = 60}
    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 60}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 300}

    Private Sub InitializeComponent()
        Name = "frm묶음그룹등록"
        Text = "묶음그룹등록"
    End Sub
End Class
