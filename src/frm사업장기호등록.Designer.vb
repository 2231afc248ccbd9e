Partial Class frm사업장기호등록
    Inherits frmCodeBase

    Friend WithEvents txtCode As New TextBox With {.Name = "txtCode", .Width = 110}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 300}
    Friend WithEvents cmbGubun As New ComboBox With {.Name = "cmbGubun", .Width = 120}
    Friend WithEvents txtFax As New TextBox With {.Name = "txtFax", .Width = 120}

    Private Sub InitializeComponent()
        Name = "frm사업장기호등록"
        Text = "사업장기호등록"
    End Sub
End Class
