Imports DevExpressLib.ComboBoxEditL.Extensions

''' <summary>Purchase lines (druginlist, not cancelled) of one drug or of all drugs over a date range.</summary>
Public Class frm약품구입내역조회
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    Public Sub New()
        InitializeComponent()
        ' Each distinct non-empty doctor_saup becomes an item whose value is the raw saup and
        ' whose caption adds " 사업자".
        For Each r As DataRow In PQ("SELECT DISTINCT doctor_saup FROM doctor WHERE doctor_saup <> '' ORDER BY doctor_saup").Rows
            cmbSaup.AddItem(r(0), r(0) & " 사업자")
        Next
        ' The first saup is preselected so a search works without a choice; with no rows nothing
        ' is selected.
        If cmbSaup.Properties.Items.Count > 0 Then cmbSaup.SelectedIndex = 0
    End Sub

    ''' <summary>Empty search: all drugs, this year's first day to today.</summary>
    Public Sub Init()
        txtYsCode.Text = ""
        chkAll.Checked = True
        dtpSymd.Value = New Date(Today.Year, 1, 1)
        dtpEymd.Value = Today
        grdList.DataSource = Nothing
        lblSum.Text = ""
    End Sub

    Public Sub DrugListSearch(Saup As String)
        ' With chkAll ticked the code is empty, and @p1 = '' then matches every drug.
        Dim code = If(chkAll.Checked, "", Trim(txtYsCode.Text))
        ' An empty saup matches all rows, rows with dil_dc = '1' are left out, and both dates are
        ' compared inclusively as fixed-width yyyyMMdd strings.
        Dim t = PQ("SELECT dil_ymd AS 일자, dil_yscode AS 코드, dil_ycode AS 전산코드, dil_ysmyung AS 명칭, dil_danga AS 단가, dil_amount AS 수량,
dil_kumak AS 금액, dil_sitename AS 거래처, dil_quarter AS 분기 FROM druginlist
WHERE dil_dc <> '1' AND (@p0 = '' OR dil_saup = @p0) AND (@p1 = '' OR dil_yscode = @p1) AND dil_ymd >= @p2 AND dil_ymd <= @p3
ORDER BY dil_ymd, dil_yscode", Trim(Saup & ""), code, Format(dtpSymd.Value, "yyyyMMdd"), Format(dtpEymd.Value, "yyyyMMdd"))
        grdList.DataSource = t
        ' Val turns a blank or Nothing cell into 0, so such rows add nothing to the totals.
        Dim amt = t.Rows.Cast(Of DataRow).Sum(Function(r) Val(r!수량 & "")), kum = t.Rows.Cast(Of DataRow).Sum(Function(r) Val(r!금액 & ""))
        ' The average is total amount over total quantity, e.g. 15,000 for 10 units gives 1,500,
        ' and it shows 0 when quantity sums to zero.
        lblSum.Text = $" {t.Rows.Count}건   수량 {amt:#,##0.##}   금액 {kum:#,##0}   평균단가 {If(amt = 0, 0, kum / amt):#,##0.##}"
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' Only the first two characters of the combo value are passed as the saup.
        DrugListSearch(Strings.Left(cmbSaup.GetValue() & "", 2))
    End Sub

    Private Sub txtYsCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsCode.KeyDown
        ' Typing a code and pressing Enter unticks chkAll so that code filters.
        If e.KeyCode = Keys.Enter Then chkAll.Checked = False : cmdSearch.PerformClick()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
