<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJinCdetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblYmd As Label
    Friend WithEvents grdDetail As DataGridView
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdExit As Button

    Private Sub InitializeComponent()
        lblYmd = New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        grdDetail = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        grdDetail.Columns.Add("doctor", "의사명")
        grdDetail.Columns.Add("gubun", "구분")
        grdDetail.Columns.Add("sayu", "사유")
        grdDetail.Columns.Add("pmend", "진료마감시간")
        grdDetail.Columns(0).ReadOnly = True
        grdDetail.Columns(1).ReadOnly = True
        cmdSave = New Button With {.Text = "저장"}
        cmdExit = New Button With {.Text = "취소"}
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        bar.Controls.AddRange(New Control() {cmdExit, cmdSave})
        ClientSize = New Size(520, 300)
        Controls.Add(grdDetail)
        Controls.Add(lblYmd)
        Controls.Add(bar)
        Name = "frmJinCdetail"
        Text = "휴진 상세"
    End Sub
End Class
