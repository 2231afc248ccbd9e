Partial Class frm공휴일등록
    Inherits frmCodeBase

    Friend WithEvents txtYmd As New TextBox With {.Name = "txtYmd", .Width = 90}
    Friend WithEvents txtName As New TextBox With {.Name = "txtName", .Width = 240}
    Friend WithEvents chkGubun As New CheckBox With {.Name = "chkGubun", .Width = 30}

    Private Sub InitializeComponent()
        Name = "frm공휴일등록"
        Text = "공휴일등록"
    End Sub
End Class
