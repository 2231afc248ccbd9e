Partial Class frmEMRBatchCc
    Inherits Form

    Friend WithEvents pnlTitle As New Label With {.Name = "pnlTitle", .Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents sprCc As New DataGridView With {.Name = "sprCc", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents pnlBottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
    Friend WithEvents cmdOk As New Button With {.Name = "cmdOk", .Text = "확인"}
    Friend WithEvents cmdExit As New Button With {.Name = "cmdExit", .Text = "닫기"}

    Private Sub InitializeComponent()
        sprCc.Columns.Add(New DataGridViewCheckBoxColumn With {.HeaderText = "선택", .Width = 40})
        sprCc.Columns.Add("code", "코드")
        sprCc.Columns.Add("myung", "내용")
        sprCc.Columns(1).ReadOnly = True : sprCc.Columns(2).ReadOnly = True
        sprCc.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        pnlBottom.Controls.AddRange({cmdExit, cmdOk})
        Controls.AddRange({sprCc, pnlTitle, pnlBottom})
        ClientSize = New Size(600, 500)
        StartPosition = FormStartPosition.CenterScreen
        Name = "frmEMRBatchCc"
        Text = "증상일괄등록"
    End Sub
End Class
