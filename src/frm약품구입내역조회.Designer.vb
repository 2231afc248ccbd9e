<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약품구입내역조회
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSaup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtYsCode As TextBox
    Friend WithEvents chkAll As CheckBox
    Friend WithEvents dtpSymd As DateTimePicker
    Friend WithEvents dtpEymd As DateTimePicker
    Friend WithEvents cmdSearch As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents grdList As DataGridView
    Friend WithEvents lblSum As Label

    Private Sub InitializeComponent()
        cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit With {.Width = 110}
        txtYsCode = New TextBox
        chkAll = New CheckBox With {.Text = "전체약품", .AutoSize = True}
        dtpSymd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 100}
        dtpEymd = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd", .Width = 100}
        cmdSearch = New Button With {.Text = "조회"}
        cmdExit = New Button With {.Text = "닫기"}
        grdList = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        lblSum = New Label With {.Dock = DockStyle.Bottom, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {cmbSaup, New Label With {.Text = "약품코드", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, txtYsCode, chkAll,
                              dtpSymd, New Label With {.Text = "~", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, dtpEymd, cmdSearch, cmdExit})
        ClientSize = New Size(900, 520)
        Controls.Add(grdList)
        Controls.Add(lblSum)
        Controls.Add(top)
        Name = "frm약품구입내역조회"
        Text = "약품구입내역조회"
    End Sub
End Class
