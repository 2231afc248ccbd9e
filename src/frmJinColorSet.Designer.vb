<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJinColorSet
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdDoctor As DataGridView
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdExit As Button

    Private Sub InitializeComponent()
        grdDoctor = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.CellSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        grdDoctor.Columns.Add("code", "진료실")
        grdDoctor.Columns.Add("myung", "진료실명칭")
        grdDoctor.Columns.Add("name", "의사명")
        grdDoctor.Columns.Add("bg", "배경색")
        grdDoctor.Columns.Add("txt", "글자색")
        cmdSave = New Button With {.Text = "저장"}
        cmdExit = New Button With {.Text = "닫기"}
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        bar.Controls.AddRange(New Control() {cmdExit, cmdSave})
        ClientSize = New Size(520, 360)
        Controls.Add(grdDoctor)
        Controls.Add(bar)
        Name = "frmJinColorSet"
        Text = "진료실 색상설정"
    End Sub
End Class
