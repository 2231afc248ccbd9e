' frmDRG코드등록: DRG codes (dr) looked up by code, name or computer code, edited in the grid, saved and deleted.
Imports pelnodexModCommon.modCommon

Partial Public Class frmDRG코드등록
    ' dr columns in sprDrg's column order (일자 ... 이전의원점단가).
    Private Shared ReadOnly DrCols As String() = {"dr_ymd", "dr_ycode", "dr_skcode", "dr_myung", "dr_jumsu", "dr_jaeryo", "dr_biyul",
        "dr_pyunggyun", "dr_hahan", "dr_sanghan", "dr_jdanga", "dr_bohum", "dr_bonin", "dr_budamyul", "dr_prejumsu", "dr_prebiyul",
        "dr_prepyunggyun", "dr_prehahan", "dr_presanghan", "dr_prejdanga", "dr_prebudamyul", "dr_prebohum", "dr_prebonin",
        "dr_bdanga", "dr_udanga", "dr_prebdanga", "dr_preudanga"}
    ' Columns 14..22 and 25, 26 hold the previous line's values of these columns.
    Private Shared ReadOnly PreOf As Integer() = {4, 6, 7, 8, 9, 10, 13, 11, 12, -1, -1, 23, 24}

    ''' <summary>Days in hospital of a per-days code; 0 for the code itself.</summary>
    Private ReadOnly Property Ib As Integer
        Get
            ' Val reads the leading number and gives 0 for a blank box, so an empty days box
            ' selects the code itself; the same rule is used by DrFind when it fills the box.
            Return CInt(Val(txtIb.Text))
        End Get
    End Property

    Private Sub DrLoad()
        ' The setter zero-pads numeric text to eight digits, so typing "123" looks up "00000123";
        ' non-numeric codes pass unchanged.
        DrCode = DrCode
        ClearSpread()
        txtMyung.Text = "" : txtYcode.Text = "" : txtSkcode.Text = ""
        ' Newest lines come first, so row 0 holds the latest values for the header fields below.
        Dim t = PQ("SELECT * FROM dr WHERE dr_code = @p0 AND dr_ib = @p1 ORDER BY dr_ymd DESC, dr_ycode", DrCode, Ib)
        If t.Rows.Count = 0 Then Exit Sub
        txtMyung.Text = t.Rows(0)!dr_myung & "" : txtYcode.Text = t.Rows(0)!dr_ycode & "" : txtSkcode.Text = t.Rows(0)!dr_skcode & ""
        ' The grid grows only when it is too small, with 100 spare rows; 150 lines on a 100-row
        ' grid give 250 rows.
        If ActiveDrgSheet.RowCount <= t.Rows.Count Then ActiveDrgSheet.RowCount = t.Rows.Count + 100
        For r = 0 To t.Rows.Count - 1
            For c = 0 To DrCols.Length - 1
                ' Column 0 shows the stored eight-digit date with dashes; every other column is
                ' copied from the dr column at the same position in DrCols.
                ActiveDrgSheet.Cells(r, c).Value = If(c = 0, sFormat(t.Rows(r)!dr_ymd, "0000-00-00"), t.Rows(r)(DrCols(c)))
            Next
        Next
    End Sub

    ''' <summary>Opens the code whose col matches text: at once when one code matches, else picked from a list.</summary>
    Private Sub DrFind(col As String, text As String)
        ' Grouping by code and days gives one line per pair, and MAX picks a single name when the
        ' pair's lines differ.
        Dim sql = $"SELECT dr_code AS DRG코드, dr_ib AS 입원일수, MAX(dr_myung) AS 명칭 FROM dr WHERE {col} LIKE @p0 GROUP BY dr_code, dr_ib ORDER BY dr_code, dr_ib"
        ' The text is wrapped in %, so it matches anywhere inside the column.
        Dim t = PQ(sql, "%" & text & "%")
        If t.Rows.Count = 0 Then Msg("찾는 DRG코드가 없습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' A single match opens at once; otherwise the dialog reruns the same query with whatever
        ' text the user types there.
        Dim r = If(t.Rows.Count = 1, t.Rows(0), SeekDialog.Run("DRG코드 조회", text, Function(s) PQ(sql, "%" & s & "%")))
        If r Is Nothing Then Exit Sub
        ' A days value of 0 is shown as a blank box, which Ib reads back as 0.
        txtIb.Text = If(Val(r(1)) = 0, "", r(1) & "")
        DrCode = r(0) & ""
        DrLoad()
    End Sub

    ''' <summary>Per-days codes whose computer code starts with TxtYcode1.</summary>
    Private Sub IbList()
        ' Only per-days rows (dr_ib > 0) are listed, matched by prefix; an empty box gives "%" and
        ' lists them all.
        Dim t = PQ("SELECT dr_code, dr_ib, dr_ymd, dr_bohum, dr_bonin FROM dr WHERE dr_ib > 0 AND dr_ycode LIKE @p0 ORDER BY dr_code, dr_ib, dr_ymd DESC", Trim(TxtYcode1.Text) & "%")
        ' Setting the exact count drops rows left from an earlier list.
        ActiveDataSheet.RowCount = t.Rows.Count
        For r = 0 To t.Rows.Count - 1
            For c = 0 To 4
                ActiveDataSheet.Cells(r, c).Value = t.Rows(r)(c)
            Next
        Next
    End Sub

    ''' <summary>A line with a computer code gets the date and name when blank, and its share rate 본인부담 / (보험자부담 + 본인부담).</summary>
    Private Sub RowCalc(r As Integer)
        With ActiveDrgSheet
            ' Lines without a computer code are left untouched, and cmdSave also skips them.
            If Trim(.Cells(r, 1).Text) = "" Then Exit Sub
            If Trim(.Cells(r, 0).Text) = "" Then .Cells(r, 0).Value = sFormat(Ymd, "0000-00-00")
            If Trim(.Cells(r, 3).Text) = "" Then .Cells(r, 3).Value = Trim(txtMyung.Text)
            ' Column 11 is 보험자부담 and 12 is 본인부담; 8000 and 2000 give 2000 / 10000 * 100 = 20.0 in
            ' column 13, and a zero sum gives 0 instead of dividing.
            Dim sum = Num(r, 11) + Num(r, 12)
            .Cells(r, 13).Value = If(sum = 0, 0, Math.Round(Num(r, 12) / sum * 100, 1))
        End With
    End Sub

    Private Shared Function Ymd8(text As String) As String
        ' A shown date such as "0000-00-00" becomes the eight-digit form stored in dr_ymd.
        Return Trim(text).Replace("-", "")
    End Function

    Private Function Num(r As Integer, c As Integer) As Double
        ' Commas are stripped so "1,234" reads as 1234; blank or non-numeric text gives 0.
        Return Val(Replace(ActiveDrgSheet.Cells(r, c).Text, ",", ""))
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        DrCode = DrCode
        If DrCode = "" Then Msg("DRG코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "") : txtCode.Focus() : Exit Sub
        ' The insert/update permission is checked against this code before any line is read.
        If AuthInsertUpdate(cUsrR, ProgNm, "dr", {"dr_code"}, {DrCode}) = False Then Exit Sub
        Dim sv = ActiveDrgSheet, rows As New List(Of Integer)
        For r = 0 To sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If Trim(sv.Cells(r, 1).Text) = "" Then Continue For
            ' Blank dates and names are filled and the rate recomputed before the date check, so a
            ' line with an empty date passes with the picked date.
            RowCalc(r)
            ' One bad date stops the whole save before anything is written; the message counts
            ' lines from 1.
            If Not IsDate(Dtrim(Ymd8(sv.Cells(r, 0).Text))) Then Msg($"{r + 1}번째줄의 일자를 확인하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            rows.Add(r)
        Next
        If rows.Count = 0 Then Msg("등록된 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        For Each r In rows
            Dim d = Ymd8(sv.Cells(r, 0).Text), y = Trim(sv.Cells(r, 1).Text)
            ' For each line, the newest earlier line with the same computer code is found;
            ' eight-digit dates compare correctly as strings, and DefaultIfEmpty gives -1 when
            ' there is none.
            Dim prev = rows.Where(Function(p) Trim(sv.Cells(p, 1).Text) = y AndAlso Ymd8(sv.Cells(p, 0).Text) < d).OrderByDescending(Function(p) Ymd8(sv.Cells(p, 0).Text)).DefaultIfEmpty(-1).First()
            If prev < 0 Then Continue For
            For i = 0 To PreOf.Length - 1
                ' PreOf(i) is the source column for column 14 + i, so column 14 (dr_prejumsu) gets
                ' column 4 (dr_jumsu); -1 leaves columns 23 and 24 alone. No source column is also
                ' a target, so the order lines are handled in does not change the result.
                If PreOf(i) >= 0 Then sv.Cells(r, 14 + i).Value = sv.Cells(prev, PreOf(i)).Value
            Next
        Next
        ' All stored lines for this code and days are removed first, so lines deleted from the
        ' grid also leave the table.
        PX("DELETE FROM dr WHERE dr_code = @p0 AND dr_ib = @p1", DrCode, Ib)
        ' Parameters @p2 to @p28 follow DrCols order, after the code and days in @p0 and @p1.
        Dim sql = $"REPLACE INTO dr (dr_code, dr_ib, {String.Join(", ", DrCols)}) VALUES (@p0, @p1, {String.Join(", ", DrCols.Select(Function(c, i) "@p" & (i + 2)))})"
        For Each r In rows
            Dim p As New List(Of Object) From {DrCode, Ib}
            For c = 0 To DrCols.Length - 1
                ' Column 0 is saved as the eight-digit date, columns 1 to 3 as trimmed text, and
                ' the rest as numbers read by Num.
                p.Add(If(c = 0, Ymd8(sv.Cells(r, c).Text), If(c < 4, Trim(sv.Cells(r, c).Text), CObj(Num(r, c)))))
            Next
            PX(sql, p.ToArray())
        Next
        ' Reloading shows the saved lines in newest-first order.
        DrLoad()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        DrCode = DrCode
        If DrCode = "" OrElse AuthChk(cUsrR, ProgNm, "d", True) = False Then Exit Sub
        If Msg($"DRG코드({DrCode})를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        ' Every line of this code and days is removed, not only the one shown.
        PX("DELETE FROM dr WHERE dr_code = @p0 AND dr_ib = @p1", DrCode, Ib)
        Clear()
        ' The per-days list is refreshed only while it is visible.
        If chkIb.Checked Then IbList()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Clear()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' A code in the box takes priority; the name is searched only when the code box is empty.
        If DrCode <> "" Then DrLoad() Else If Trim(txtMyung.Text) <> "" Then DrFind("dr_myung", Trim(txtMyung.Text))
    End Sub

    Private Sub cmdSdr_Click(sender As Object, e As EventArgs) Handles cmdSdr.Click
        ' When FormActing reports true, no second window is opened.
        If FormActing("frm심평원DRG조회", True) Then Exit Sub
        Call New frm심평원DRG조회().Show()
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DrCode <> "" Then DrLoad() : txtMyung.Focus()
    End Sub

    Private Sub txtMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMyung.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DrCode = "" AndAlso Trim(txtMyung.Text) <> "" Then DrFind("dr_myung", Trim(txtMyung.Text))
    End Sub

    Private Sub txtYcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYcode.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Trim(txtYcode.Text) <> "" Then DrFind("dr_ycode", Trim(txtYcode.Text))
    End Sub

    Private Sub TxtYcode1_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtYcode1.KeyDown
        If e.KeyCode = Keys.Enter Then IbList()
    End Sub

    Private Sub txtIb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIb.KeyPress
        CheckNum(e)
        If e.KeyChar = ChrW(13) AndAlso DrCode <> "" Then DrLoad()
    End Sub

    Private Sub chkIb_CheckedChanged(sender As Object, e As EventArgs) Handles chkIb.CheckedChanged
        grpData.Visible = chkIb.Checked
        If chkIb.Checked Then IbList()
    End Sub

    Private Sub SprData_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprData.CellClick
        SearchTextInSpread(SprData, e)
        ' A right-click only runs the sheet search; only a left-click on a data row loads that
        ' code.
        If e.Button <> MouseButtons.Left OrElse e.ColumnHeader OrElse e.Row < 0 OrElse e.Row >= ActiveDataSheet.RowCount Then Exit Sub
        ' The days box is set before the code, so DrLoad reads both for the same row.
        txtIb.Text = ActiveDataSheet.Cells(e.Row, 1).Text
        DrCode = ActiveDataSheet.Cells(e.Row, 0).Text
        DrLoad()
    End Sub

    Private Sub sprDrg_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDrg.CellClick
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' A right-click on a header opens the sheet search instead of the delete menu.
        If e.ColumnHeader Then SearchTextInSpread(sprDrg, e) : Exit Sub
        ' The clicked cell is made active so the popup's line delete acts on this row.
        ActiveDrgSheet.SetActiveCell(e.Row, e.Column)
        popDeleteCode.ShowPopup(Cursor.Position)
    End Sub

    Private Sub sprDrg_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprDrg.ComboCloseUp
        RowCalc(e.Row)
    End Sub

    ''' <summary>Enter completes the line and moves to the next unlocked column, from the last one to the next line.</summary>
    Private Sub sprDrg_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprDrg.DialogKey
        If e.KeyCode <> Keys.Enter Then Exit Sub
        With ActiveDrgSheet
            Dim r = .ActiveRowIndex, c = .ActiveColumnIndex
            RowCalc(r)
            Do
                ' Locked and hidden columns are skipped, so Enter lands only on editable cells.
                c += 1
            Loop While c < .ColumnCount AndAlso (.Columns(c).Locked OrElse Not .Columns(c).Visible)
            ' Passing the last column wraps to column 0 of the next line, and the grid gains a row
            ' at its end.
            If c >= .ColumnCount Then r += 1 : c = 0
            If r >= .RowCount Then .RowCount += 1
            .SetActiveCell(r, c)
        End With
        ' Marking the key handled stops the grid's own Enter movement from running as well.
        e.Handled = True
    End Sub

    ''' <summary>Insert adds a line above the current one, Ctrl+Delete removes it.</summary>
    Private Sub sprDrg_KeyDown(sender As Object, e As KeyEventArgs) Handles sprDrg.KeyDown
        ' The blank line is added at the current index, pushing the current line down.
        If e.KeyCode = Keys.Insert Then ActiveDrgSheet.AddRows(ActiveDrgSheet.ActiveRowIndex, 1) : e.Handled = True
        ' Ctrl+Delete goes through the same popup item as the menu.
        If e.KeyCode = Keys.Delete AndAlso e.Control Then cmdLineCodeDel.PerformClick() : e.Handled = True
    End Sub

    Private Sub cmdLineCodeDel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdLineCodeDel.ItemClick
        With ActiveDrgSheet
            If .ActiveRowIndex < 0 OrElse .ActiveRowIndex >= .RowCount Then Exit Sub
            .RemoveRows(.ActiveRowIndex, 1)
            ' A blank row is added back at the end, so the row count stays the same after a
            ' delete.
            .AddRows(.RowCount, 1)
        End With
    End Sub

    Private Sub cmdAllCodeDel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAllCodeDel.ItemClick
        If Msg("모든 줄을 지우시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then ClearSpread()
    End Sub
End Class
