<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEMRRequest
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtYKiho As TextBox
    Friend WithEvents txtMyung As TextBox
    Friend WithEvents cmdNew As Button
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents grdList As DataGridView

    Private Sub InitializeComponent()
        txtYKiho = New TextBox With {.MaxLength = 8, .Width = 90}
        txtMyung = New TextBox With {.Width = 220}
        cmdNew = New Button With {.Text = "신규"}
        cmdOk = New Button With {.Text = "확인"}
        cmdDelete = New Button With {.Text = "삭제"}
        cmdExit = New Button With {.Text = "닫기"}
        grdList = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        grdList.Columns.Add("code", "코드")
        grdList.Columns.Add("kiho", "의뢰기관기호")
        grdList.Columns.Add("myung", "의뢰기관명칭")
        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {New Label With {.Text = "기호", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, txtYKiho,
                              New Label With {.Text = "명칭", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, txtMyung, cmdNew, cmdOk, cmdDelete, cmdExit})
        ClientSize = New Size(720, 420)
        Controls.Add(grdList)
        Controls.Add(top)
        Name = "frmEMRRequest"
        Text = "의뢰기관"
    End Sub
End Class
