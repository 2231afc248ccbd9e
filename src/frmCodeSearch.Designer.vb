Partial Class frmCodeSearch
    Inherits Form

    Friend WithEvents txtSearch As New TextBox With {.Name = "txtSearch", .Dock = DockStyle.Top}
    Friend WithEvents sprCode As New DataGridView With {.Name = "sprCode", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False}
    Friend WithEvents pnlBottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
    Friend WithEvents cmdOk As New Button With {.Name = "cmdOk", .Text = "선택"}
    Friend WithEvents cmdExit As New Button With {.Name = "cmdExit", .Text = "닫기"}

    Private Sub InitializeComponent()
        pnlBottom.Controls.AddRange({cmdExit, cmdOk})
        Controls.AddRange({sprCode, txtSearch, pnlBottom})
        ClientSize = New Size(600, 500)
        StartPosition = FormStartPosition.CenterScreen
        Name = "frmCodeSearch"
        Text = "코드검색"
    End Sub
End Class
