Partial Class frm우편번호등록
    Inherits frmCodeBase

    Friend WithEvents txtPost As New TextBox With {.Name = "txtPost", .Width = 40}
    Friend WithEvents txtPost_1 As New TextBox With {.Name = "txtPost_1", .Width = 40}
    Friend WithEvents txtSeq As New TextBox With {.Name = "txtSeq", .Width = 40}
    Friend WithEvents txtMyung As New TextBox With {.Name = "txtMyung", .Width = 360}
    Friend WithEvents txtApt As New TextBox With {.Name = "txtApt", .Width = 200}

    Private Sub InitializeComponent()
        Name = "frm우편번호등록"
        Text = "우편번호등록"
    End Sub
End Class
