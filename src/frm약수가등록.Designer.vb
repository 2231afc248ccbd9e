<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm약수가등록
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtSearch As TextBox
    Friend WithEvents cmdSearch As Button
    Friend WithEvents grdList As DataGridView
    Friend WithEvents txtCode As TextBox
    Friend WithEvents txtYcode As TextBox
    Friend WithEvents txtMyung As TextBox
    Friend WithEvents txtHmcode As TextBox
    Friend WithEvents txtBunryu As TextBox
    Friend WithEvents txtYakgu As TextBox
    Friend WithEvents txtDanwi As TextBox
    Friend WithEvents txtSungbun As TextBox
    Friend WithEvents txtJungji As TextBox
    Friend WithEvents grdJk As DataGridView
    Friend WithEvents cmdNew As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdExit As Button
    Friend WithEvents tabPanels As TabControl
    Friend WithEvents UserMedicInfo1 As UserMedicInfo
    Friend WithEvents UserMedicMngRegister1 As UserMedicMngRegister
    Friend WithEvents UserSugaClassBases1 As UserSugaClassBases
    Friend WithEvents User비급여보고1 As User비급여보고

    Private Sub InitializeComponent()
        txtSearch = New TextBox With {.Width = 200}
        cmdSearch = New Button With {.Text = "조회"}
        grdList = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        txtCode = New TextBox : txtYcode = New TextBox : txtMyung = New TextBox With {.Width = 300}
        txtHmcode = New TextBox : txtBunryu = New TextBox : txtYakgu = New TextBox
        txtDanwi = New TextBox : txtSungbun = New TextBox With {.Width = 300} : txtJungji = New TextBox
        grdJk = New DataGridView With {.Dock = DockStyle.Fill, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        grdJk.Columns.Add("jk_ymd", "적용일자")
        grdJk.Columns.Add("jk_bogu", "급여구분")
        grdJk.Columns.Add("jk_bodanga", "보험단가")
        grdJk.Columns.Add("jk_jbdanga", "자보단가")
        grdJk.Columns.Add("jk_ildanga", "일반단가")
        cmdNew = New Button With {.Text = "신규"}
        cmdSave = New Button With {.Text = "저장"}
        cmdDelete = New Button With {.Text = "삭제"}
        cmdExit = New Button With {.Text = "닫기"}

        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        top.Controls.AddRange(New Control() {New Label With {.Text = "검색", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, txtSearch, cmdSearch, cmdNew, cmdSave, cmdDelete, cmdExit})
        Dim fields As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
        Dim pairs = {("코드", txtCode), ("전산코드", txtYcode), ("명칭", txtMyung), ("항목코드", txtHmcode), ("품목구분", txtBunryu),
                     ("약구분", txtYakgu), ("단위", txtDanwi), ("성분", txtSungbun), ("정지일자", txtJungji)}
        For Each p In pairs
            fields.Controls.Add(New Label With {.Text = p.Item1, .AutoSize = True, .Margin = New Padding(3, 6, 3, 0)})
            fields.Controls.Add(p.Item2)
        Next
        UserMedicInfo1 = New UserMedicInfo With {.Dock = DockStyle.Fill}
        UserMedicMngRegister1 = New UserMedicMngRegister With {.Dock = DockStyle.Fill}
        UserSugaClassBases1 = New UserSugaClassBases With {.Dock = DockStyle.Top}
        User비급여보고1 = New User비급여보고 With {.Dock = DockStyle.Top}
        tabPanels = New TabControl With {.Dock = DockStyle.Right, .Width = 740}
        For Each p In {("약가", New Control() {grdJk, fields}), ("약품정보", New Control() {UserMedicInfo1}), ("관리등록", New Control() {UserMedicMngRegister1}),
                       ("분류/비급여", New Control() {User비급여보고1, UserSugaClassBases1})}
            Dim pg As New TabPage(p.Item1)
            pg.Controls.AddRange(p.Item2)
            tabPanels.TabPages.Add(pg)
        Next

        ClientSize = New Size(1180, 760)
        Controls.Add(grdList)
        Controls.Add(tabPanels)
        Controls.Add(top)
        KeyPreview = True
        Name = "frm약수가등록"
        Text = "약수가등록"
    End Sub
End Class
