<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가등록한방
    Inherits frm약수가등록

    Private Sub InitializeComponent()
        Han = True
        Name = "frm약수가등록한방"
        Text = "한방약수가등록"
    End Sub
End Class
