Partial Class frm상병등록
    Inherits frmCodeBase

    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 80}
    Friend WithEvents txtYmd As New TextBox With {.Name = "txtYmd", .Width = 80}
    Friend WithEvents txtKorMyung As New TextBox With {.Name = "txtKorMyung", .Width = 300}
    Friend WithEvents txtEngMyung As New TextBox With {.Name = "txtEngMyung", .Width = 300}
    Friend WithEvents txtUserName As New TextBox With {.Name = "txtUserName", .Width = 200}
    Friend WithEvents txtEndYmd As New TextBox With {.Name = "txtEndYmd", .Width = 80}

    Private Sub InitializeComponent()
        Name = "frm상병등록"
        Text = "상병등록"
    End Sub
End Class
