Partial Class frm기타코드등록
    Inherits frmCodeBase

    Friend WithEvents cmbGubun As New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbGubun", .Width = 220}
    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 40}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 300}
    Friend WithEvents txtKita As New TextBox With {.Name = "txtKita", .Width = 200}

    Private Sub InitializeComponent()
        Name = "frm기타코드등록"
        Text = "기타코드등록"
    End Sub
End Class
