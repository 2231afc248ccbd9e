<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm병실기초등록
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdBase As DataGridView
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdExit As Button

    Private Sub InitializeComponent()
        grdBase = New DataGridView With {.Dock = DockStyle.Fill, .RowHeadersVisible = True, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        cmdSave = New Button With {.Text = "저장"}
        cmdExit = New Button With {.Text = "닫기"}
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        bar.Controls.AddRange(New Control() {cmdExit, cmdSave})
        ClientSize = New Size(480, 360)
        Controls.Add(grdBase)
        Controls.Add(bar)
        Name = "frm병실기초등록"
        Text = "병실기초등록"
    End Sub
End Class
