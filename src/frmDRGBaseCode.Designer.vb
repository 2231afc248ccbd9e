<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDRGBaseCode
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSearch As TextBox
    Friend WithEvents cmdSearch As Button
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents grdDrg As DataGridView

    Private Sub InitializeComponent()
        txtSearch = New TextBox With {.Width = 160}
        cmdSearch = New Button With {.Text = "조회"}
        cmdOk = New Button With {.Text = "확인"}
        cmdExit = New Button With {.Text = "닫기"}
        grdDrg = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {txtSearch, cmdSearch, cmdOk, cmdExit})
        ClientSize = New Size(700, 500)
        Controls.Add(grdDrg)
        Controls.Add(top)
        Name = "frmDRGBaseCode"
        Text = "DRG 기초코드"
    End Sub
End Class
