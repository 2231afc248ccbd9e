<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가변환내역
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtpSymd As DateTimePicker
    Friend WithEvents dtpEymd As DateTimePicker
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents cmdSearch As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents grdList As DataGridView

    Private Sub InitializeComponent()
        dtpSymd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 100}
        dtpEymd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 100}
        txtSearch = New TextBox With {.Width = 160}
        cmdSearch = New Button With {.Text = "조회"}
        cmdExit = New Button With {.Text = "닫기"}
        grdList = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {New Label With {.Text = "변환일자", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, dtpSymd,
                              New Label With {.Text = "~", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, dtpEymd, txtSearch, cmdSearch, cmdExit})
        ClientSize = New Size(1000, 560)
        Controls.Add(grdList)
        Controls.Add(top)
        Name = "frm약수가변환내역"
        Text = "약수가 변환내역"
    End Sub
End Class
