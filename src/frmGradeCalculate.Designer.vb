<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGradeCalculate
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSaup As ComboBox
    Friend WithEvents numYear As NumericUpDown
    Friend WithEvents cmbQuarter As ComboBox
    Friend WithEvents cmdCalc As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents grdResult As DataGridView

    Private Sub InitializeComponent()
        cmbSaup = New ComboBox With {.Name = "cmbSaup", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 70}
        numYear = New NumericUpDown With {.Name = "numYear", .Minimum = 2000, .Maximum = 2999, .Width = 60}
        cmbQuarter = New ComboBox With {.Name = "cmbQuarter", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 50}
        cmbQuarter.Items.AddRange(New Object() {"1", "2", "3", "4"})
        cmdCalc = New Button With {.Name = "cmdCalc", .Text = "계산"}
        cmdExit = New Button With {.Name = "cmdExit", .Text = "닫기"}
        grdResult = New DataGridView With {.Name = "grdResult", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        grdResult.Columns.Add("month", "구분")
        grdResult.Columns.Add("term", "기간")
        grdResult.Columns.Add("cnt", "진료건수")
        grdResult.Columns.Add("sk", "정신과상병건수")
        grdResult.Columns.Add("pt", "실환자수")
        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {New Label With {.Text = "사업장", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, cmbSaup, numYear,
                              New Label With {.Text = "분기", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, cmbQuarter, cmdCalc, cmdExit})
        ClientSize = New Size(640, 260)
        Controls.Add(grdResult)
        Controls.Add(top)
        Name = "frmGradeCalculate"
        Text = "정신과 기관등급 계산자료"
    End Sub
End Class
