' Runs the drug-purchase screen's read side: it loads the site, category and operator pick-lists,
' finds a purchase header either by its auto id or by site, quarter and date, and fills the
' sprDrugList sheet with that header's detail lines. Clicking a drug in sprList1 builds a new line
' from the price tables jk and yakga and appends it. The current header lives in _currentDrugIn,
' which DrugInClear resets before every load. Each load ends in SetChongKumak, and TypeToSpread is
' the single place that maps a detail record onto sheet columns.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frmDrug구입내역
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Header of the purchase currently shown; DrugInFromDate fills it and the combos and date
    ''' picker are set from it.
    ''' </summary>
    Private _currentDrugIn As DrugInRecord

    ''' <summary>
    ''' An empty ymd means the date in PurchaseDatePicker is used, so the list matches the purchase
    ''' date on screen.
    ''' </summary>
    Private Sub siteComboSet(Optional ymd As String = "")
        Dim gc_cmb_ctlr As New clsSpread.GcComboCellController(180, 900, 0, 0)

        gc_cmb_ctlr.ColumnAdd("", 180)

        Dim SQL As String
        Dim i As Integer
        Dim Code As String
        Dim myung As String
        Dim sanum As String
        Dim sitecmbData() As String

        ReDim sitecmbData(0)
        If String.IsNullOrWhiteSpace(ymd) Then
            ymd = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        End If

        ' Only gm rows whose code starts with '1' are taken, and the displayed code is the four
        ' characters after that prefix; rows with an empty gm_lymd, or one on or after ymd, are
        ' kept.
        SQL = $" SELECT MID(gm_code, 2, 4) AS code, gm_myung, gm_sanum FROM gm 
    WHERE LEFT(gm_code, 1) = '1' 
    AND (gm_lymd = '' OR gm_lymd >= '{Replace(ymd, "'", "''")}')
    ORDER BY gm_myung ASC "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no matching rows the column keeps whatever combo cell type it had before.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        With dt
            For Each r As DataRow In .Rows
                Code = Trim(r("Code") & "")
                myung = Trim(r("gm_myung") & "")
                sanum = Trim(r("gm_sanum") & "")
                ReDim Preserve sitecmbData(i)
                ' Each item is the name padded to 30, the number formatted as 000-00-00000 and the
                ' code padded to 4; e.g. sanum "1234567890" becomes "123-45-67890". TypeToSpread
                ' writes column 4 in exactly this layout so a stored value matches an item.
                gc_cmb_ctlr.ItemsAdd(New Object() {LSet(myung, 30) & " " & Format(Val(sanum), "000-00-00000") & " " & LSet(Code, 4)}, Nothing, Nothing)
                i += 1
            Next
        End With

        ' Column 4 of sprDrugList is the site column.
        sprDrugList.ActiveSheet.Columns(4).CellType = gc_cmb_ctlr.gcComboCellType
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' The item texts must stay identical to the strings TypeToSpread writes into column 2, or
    ''' loaded rows will not match a list item.
    ''' </summary>
    Private Sub GubunComboset()
        Dim gc_cmb_ctlr As New clsSpread.GcComboCellController(180, 900, 0, 0)

        gc_cmb_ctlr.ColumnAdd("", 180)
        gc_cmb_ctlr.ItemsAdd(New Object() {"0. 구입"}, Nothing, Nothing)
        gc_cmb_ctlr.ItemsAdd(New Object() {"1. 최초 구입"}, Nothing, Nothing)
        gc_cmb_ctlr.ItemsAdd(New Object() {"2. 반품후 재구입"}, Nothing, Nothing)
        gc_cmb_ctlr.ItemsAdd(New Object() {"3. 반품"}, Nothing, Nothing)
        gc_cmb_ctlr.ItemsAdd(New Object() {"4. 폐기(출고)"}, Nothing, Nothing)

        sprDrugList.ActiveSheet.Columns(2).CellType = gc_cmb_ctlr.gcComboCellType
    End Sub

    ''' <summary>
    ''' Reloads the purchase for the site, quarter and date chosen on screen rather than by auto id.
    ''' </summary>
    Private Sub ListRead()
        Dim Saup As String = Strings.Left(cmbSaup.GetValue(), 2)
        If Trim(Saup) = "" Then Exit Sub
        ' The quarter text drops its dash: an EditValue such as "1234-5 분기" gives "12345", the
        ' inverse of the formatting in DrugInFromDate.
        Dim Quarter As String = "" & Strings.Left(cmbQuarter.EditValue, 4) & Mid(cmbQuarter.EditValue, 6, 1)
        If Trim(Quarter) = "" Then Exit Sub

        ' notAuto = True makes DrugInReadFromAuto search by site, quarter and date and ignore the
        ' auto id 0.
        Dim Ymd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        '-----------------------------------------------------------------------------------------------------------------
        Call DrugInFromDate(0, True, Saup, Quarter, Ymd)
        '-----------------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Nothing runs until FormLoadCheck is set, so page changes during form setup do not trigger
    ''' ListLoad.
    ''' </summary>
    Private Sub sTabList_SelectedTabChanged(sender As Object, e As EventArgs) Handles sTabList.SelectedPageIndexChanged
        If FormLoadCheck = True Then
            Call ListLoad()

            ' Guards against touching controls if the form has been disposed by the time ListLoad
            ' returns.
            If Me.IsDisposed Then Exit Sub

            Select Case sTabList.SelectedPageIndex
                Case 0
                ' Page 1 is the drug search page; its search box is emptied and focused for a new
                ' lookup.
                Case 1
                    txtSeekCode.Text = ""
                    txtSeekCode.Focus()
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The operator list is rebuilt on every entry so it follows the current purchase date.
    ''' </summary>
    Private Sub cmbOperator_Enter(sender As Object, e As EventArgs) Handles cmbOperator.Enter
        Call OperatorComboSet()
    End Sub

    Private Sub OperatorComboSet()
        Dim dt As DataTable
        Dim Ymd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        cmbOperator.Properties.Items.Clear()
        Try
            Dim IdName As String
            Dim IdVal As String

            ' Only members with user_bu '99' whose user_jungji is on or after the purchase date
            ' are offered.
            Dim SQL As String = " SELECT user_id, user_name FROM member "
            SQL &= " WHERE user_bu = '99' "
            SQL &= " AND user_jungji >= '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' With no rows the combo stays empty because it was cleared above.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            With dt
                For Each r As DataRow In .Rows
                    IdName = Trim(r("user_name") & "")
                    IdVal = Trim(r("user_id") & "")
                    ' Name padded to 20, a space, then the id; DrugInFromDate writes EditValue in
                    ' the same layout so it matches an item.
                    cmbOperator.Properties.Items.Add(LSet(IdName, 20) & " " & IdVal)
                Next
            End With
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2("담당자 콤보박스 아이템 추가 - " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the active cell and then gives the sheet focus so typing goes to that cell.
    ''' </summary>
    Private Sub spreadFocus(Row As Integer, Col As Integer)
        Dim spd As FarPoint.Win.Spread.FpSpread = sprDrugList
        With spd.ActiveSheet
            .SetActiveCell(Row, Col)
        End With

        spd.Focus()
    End Sub


    '-----------------------------------------------------------------------------------------
    ' 지정된 날짜보다 적거나 같은 데이터 찾기 (같은 날짜의 데이터에 변동이 있을수 있으므로..)
    '-----------------------------------------------------------------------------------------
    Private Function jkSeek(YsCode As String, Ymd As String, ByRef dilR As DrugInListRecord) As Boolean
        Dim SQL As String = " SELECT * FROM jk "
        SQL &= " WHERE jk_code = '" & Replace(YsCode, "'", "''") & "' "
        SQL &= " AND jk_ymd <= '" & Replace(Ymd, "'", "''") & "' "
        ' Descending order makes row 0 the latest price record on or before Ymd.
        SQL &= " ORDER BY jk_ymd DESC "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        With dt
            Dim r As DataRow
            r = .Rows(0)
            dilR.YsCode = Trim(r("jk_code") & "")
            dilR.yCode = Trim(r("jk_ycode") & "")
            dilR.ysMyung = Trim(r("jk_kormyung") & "")
            dilR.Danga = 0
            ' A non-numeric or empty jk_bodanga leaves the unit price at 0.
            If IsNumeric(Trim(r("jk_bodanga") & "")) Then dilR.Danga = CDec(Trim(r("jk_bodanga") & ""))

            ' The maximum price comes from yakga keyed by jk_ycode, not by the drug code itself.
            dilR.mDanga = maxDangaSeek(dilR.yCode, Ymd)
            ' A new line starts with quantity 1, so the amount equals the unit price.
            dilR.Kumak = dilR.Danga

            dilR.aMount = 1
            ' The line takes the requested purchase date, not the date of the jk record found.
            dilR.Ymd = Ymd
            dilR.Etc1 = Trim(r("jk_bogu") & "")

            dt = Nothing
        End With
        Return True
    End Function

    '-----------------------------------------------------------------------------------------
    ' 지정된 날짜보다 적거나 같은 데이터 찾기 (같은 날짜의 데이터에 변동이 있을수 있으므로..)
    '-----------------------------------------------------------------------------------------
    Private Function maxDangaSeek(ByVal yCode As String, ByVal Ymd As String) As Double
        ' Returns ya_danga of the latest yakga row dated on or before Ymd, or 0 when none exists.
        Dim SQL As String = " SELECT ya_danga FROM yakga "
        SQL &= " WHERE ya_code = '" & Replace(yCode, "'", "''") & "' "
        SQL &= " AND ya_ymd <= '" & Replace(Ymd, "'", "''") & "' "
        SQL &= " ORDER BY ya_ymd DESC "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return 0
        End If
        Dim danga As Double = dt.Rows(0).Item("ya_danga")
        dt = Nothing
        Return danga
    End Function

    ''' <summary>
    ''' isClear = True also resets the date picker to today; the empty ymd then makes siteComboSet
    ''' read that new date.
    ''' </summary>
    Private Sub DrugInClear(Optional isClear As Boolean = False)
        '내용 클리어!
        Call DrugInRecordClear(_currentDrugIn)

        Dim ymd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        If isClear Then
            PurchaseDatePicker.Value = Format(Date.Now, "yyyy-MM-dd")
            ymd = ""
        End If
        Call QuarterComboSet()
        Call siteComboSet(ymd)

        ' Setting RowCount to 0 discards every cell, and 10000 restores a blank sheet of fixed
        ' size.
        With sprDrugList.ActiveSheet
            .RowCount = 0
            .RowCount = 10000
        End With
    End Sub

    ''' <summary>
    ''' Same sheet reset as DrugInClear but keeps the date and leaves the quarter and site lists as
    ''' they are.
    ''' </summary>
    Private Sub DrugInListClear()
        '내용 클리어!
        Call DrugInRecordClear(_currentDrugIn)

        With sprDrugList.ActiveSheet
            .RowCount = 0
            .RowCount = 10000
        End With
    End Sub

    ''' <summary>
    ''' Full reset to today followed by reloading the list pages.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        '모두 클리어
        Call DrugInClear(True)
        Call ListLoad()
    End Sub

    Private Sub sprList0_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList0.CellDoubleClick
        Dim daAuto As Double
        With sprList0.ActiveSheet
            ' Column 0 empty means a blank row; column 6 holds the header auto id, and only a
            ' positive id opens a purchase.
            If Trim(.Cells(.ActiveRowIndex, 0).Text) = "" Then Exit Sub

            daAuto = 0
            If IsNumeric(.Cells(.ActiveRowIndex, 6).Text) Then daAuto = CDec(.Cells(.ActiveRowIndex, 6).Text)
        End With
        '-------------------------------------------------------------------------------------
        If (daAuto > 0) Then
            Call DrugInFromDate(daAuto)
        End If
        '-------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' With notAuto the header is found by sSaup, sQuarter and Symd; otherwise by diAuto. The
    ''' header goes into the screen controls and its live detail lines into sprDrugList from row 0.
    ''' </summary>
    Private Sub DrugInFromDate(diAuto As Double, Optional notAuto As Boolean = False,
                               Optional sSaup As String = "", Optional sQuarter As String = "", Optional Symd As String = "")
        ' Clearing first ensures rows from a previously shown purchase do not remain below the new
        ' lines.
        Call DrugInClear()

        '-------------------------------------------------------------------------------------------
        Call DrugInReadFromAuto(diAuto, _currentDrugIn, notAuto, sSaup, sQuarter, Symd)   'Auto에 해당하는 구입내역 Read..
        '-------------------------------------------------------------------------------------------
        cmbSaup.SetValue(_currentDrugIn.Saup)    '사업자?
        Call HospitalDisplay(_currentDrugIn.Saup)    '치료기관?
        ' Quarter "12345" is shown as "1234-5 분기", the form ListRead takes apart again.
        cmbQuarter.EditValue = Format(Val(_currentDrugIn.Quarter), "0000-0") & " 분기"  '분기?
        ' The yyyyMMdd string is turned into dashed form before conversion to a date for the
        ' picker.
        PurchaseDatePicker.Value = CDate(Format(Val(Val(_currentDrugIn.Ymd)), "0000-00-00"))       '일자
        '-------------------------------------------------------------------------------------------
        '담당자!
        Dim [Operator] As String = _currentDrugIn.operName
        cmbOperator.EditValue = LSet([Operator], 20) & " " & _currentDrugIn._Operator
        '-------------------------------------------------------------------------------------------------------------
        '해당 Auto의 List
        Dim dt As DataTable
        Dim r As Integer
        Dim dilR As DrugInListRecord
        Try
            Dim SQL As String = " SELECT * FROM druginlist "
            ' Detail lines are tied to the header through dil_diauto; lines flagged dil_dc = '1'
            ' are left out.
            SQL &= " WHERE dil_diauto = " & _currentDrugIn.Auto & " "
            SQL &= " AND dil_dc <> '1' "
            SQL &= " ORDER BY dil_dup ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            With sprDrugList
                ' r starts at 0, so lines fill the sheet from the top in dil_dup order.
                For Each dR As DataRow In dt.Rows
                    '-----------------------------------------------------------------------------------------
                    dilR = DrugInListRead(dR)
                    '---------------------------------------------------------------------------------------------------------------
                    Call TypeToSpread(dilR, r)
                    r += 1
                Next
            End With
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            Call ErrLog2("spreadDrugList - " & ex.Message, True)
        End Try
        '----------------------------------------------------------------------------------------------------------------
        Call SetChongKumak()
    End Sub

    ''' <summary>
    ''' When called from DrugInFromDate, tdiR is _currentDrugIn itself, so the presets below survive
    ''' if no header is found and the screen still shows the requested site, quarter and date.
    ''' </summary>
    Private Function DrugInReadFromAuto(diAuto As Double, ByRef tdiR As DrugInRecord,
                                        Optional notAuto As Boolean = False, Optional sSaup As String = "", Optional sQuarter As String = "", Optional Symd As String = "") As Boolean
        Call DrugInRecordClear(tdiR)
        With _currentDrugIn
            .Saup = sSaup
            .Quarter = sQuarter
            .Ymd = Symd
        End With

        Dim SQL As String
        SQL = " SELECT * FROM drugin "
        ' Headers flagged di_dc = '1' are excluded in both search modes.
        If notAuto Then
            SQL &= " WHERE di_saup = '" & Replace(sSaup, "'", "''") & "' "
            SQL &= " AND di_quarter = '" & Replace(sQuarter, "'", "''") & "' "
            SQL &= " AND di_ymd = '" & Replace(Symd, "'", "''") & "' "
        Else
            SQL &= " WHERE di_auto = " & diAuto & " "
        End If
        SQL &= " AND di_dc <> '1' "

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If


        With dt
            Dim r As DataRow
            ' Only the first returned header is used; the query has no ordering.
            r = .Rows(0)
            '----------------------------------------------------------------------------
            tdiR = DrugInRead(r)
            '----------------------------------------------------------------------------
            dt = Nothing
            Return True
        End With
    End Function

    ''' <summary>
    ''' Key and numeric columns are assigned as stored; text columns are trimmed after &amp; "" so a
    ''' null becomes an empty string.
    ''' </summary>
    Private Function DrugInListRead(ByVal dR As DataRow) As DrugInListRecord
        Dim dilR As New DrugInListRecord
        DrugInListRecordClear(dilR)
        '-----------------------------------------------------------------------------------
        With dilR
            .Auto = dR("dil_auto")
            .diAuto = dR("dil_diauto")
            .Dup = dR("dil_dup")
            .Saup = Trim(dR("dil_saup") & "")
            .YoyangKiho = Trim(dR("dil_yoyangkiho") & "")
            .Quarter = Trim(dR("dil_quarter") & "")

            .Ymd = Trim(dR("dil_ymd") & "")
            .Gubun = Trim(dR("dil_gubun") & "")
            .Hospital = Trim(dR("dil_hospital") & "")
            .YsCode = Trim(dR("dil_yscode") & "")

            .yCode = Trim(dR("dil_ycode") & "")
            .ysMyung = Trim(dR("dil_ysmyung") & "")
            .Danga = dR("dil_danga")
            .aMount = dR("dil_amount")
            .Kumak = dR("dil_kumak")
            .mDanga = dR("dil_mdanga")
            .aDanga = dR("dil_adanga")

            .Site = Trim(dR("dil_site") & "")
            .siteNO = Trim(dR("dil_siteno") & "")
            .siteName = Trim(dR("dil_sitename") & "")
            ._Operator = Trim(dR("dil_operator") & "")
            .operName = Trim(dR("dil_opername") & "")

            .DC = Trim(dR("dil_dc") & "")
            .inDate = Trim(dR("dil_indate") & "")
            .upDate = Trim(dR("dil_update") & "")
            .dcDate = Trim(dR("dil_dcdate") & "")

            .inUser = Trim(dR("dil_inuser") & "")
            .upUser = Trim(dR("dil_upuser") & "")
            .dcUser = Trim(dR("dil_dcuser") & "")
            ' Sign fields are not read from the row and are always blank here.
            .inSign = ""
            .upSign = ""
            .dcSign = ""

            .inCert = Trim(dR("dil_incert") & "")
            .upCert = Trim(dR("dil_upcert") & "")
            .dcCert = Trim(dR("dil_dccert") & "")

            .Etc1 = Trim(dR("dil_etc1") & "")
            .Etc2 = Trim(dR("dil_etc2") & "")
            .Etc3 = Trim(dR("dil_etc3") & "")
            .Etc4 = Trim(dR("dil_etc4") & "")
            .Etc5 = Trim(dR("dil_etc5") & "")
        End With
        Return dilR
    End Function

    ''' <summary>
    ''' Column 0 of sprList1 holds the drug code; the new line goes one row past the last row of
    ''' sprDrugList holding data, which is row 0 on an empty sheet.
    ''' </summary>
    Private Sub sprList1_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList1.CellDoubleClick
        '-----------------------------------------------------
        ' 행추가 및 약품 찾고 입력을 하고 포커스이동...
        '-----------------------------------------------------
        Dim ysCode As String
        Dim r As Integer

        With sprList1.ActiveSheet
            ysCode = Trim(.Cells(.ActiveRowIndex, 0).Text)
            If ysCode = "" Then Exit Sub

            r = sprDrugList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        Call ysInsert(ysCode, r)

        ' Column 2 is the category column, so the user picks the purchase category next.
        Call spreadFocus(r, 2)
        '-------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Returns False without writing a line when the drug is blocked or has no jk price record on
    ''' or before the purchase date.
    ''' </summary>
    Private Function ysInsert(YsCode As String, Row As Integer) As Boolean
        Dim dilR As New DrugInListRecord

        Dim Ymd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        Call DrugInListRecordClear(dilR)
        '-------------------------------------------------------------------------------------------
        ' 지參약,지参주사 입력 막기기능..
        '-------------------------------------------------------------------------------------------
        If YsRepository.IsExist(YsCode) Then
            Call Msg("지참약 또는 지참주사 항목은 구입내역에 등록할 수 없습니다..!!", MessageBoxButtons.OK, 1, "")
            With sprDrugList.ActiveSheet
                ' Removing the target row and appending one at the end keeps the sheet at its
                ' fixed row count.
                .RemoveRows(Row, 1)
                .AddRows(.RowCount, 1)
            End With
            Return False
        End If
        '-------------------------------------------------------------------------------------------
        If Not jkSeek(YsCode, Ymd, dilR) Then
            Return False
        End If
        '-------------------------------------------------------------------------------------------

        '-------------------------------------------------------------------------------------------
        Call TypeToSpread(dilR, Row)
        Call SetChongKumak()
        Return True
    End Function

    ''' <summary>
    ''' Writes one detail record to the given row; the layout is the one DrugInFromDate and ysInsert
    ''' rely on.
    ''' </summary>
    Private Sub TypeToSpread(dilR As DrugInListRecord, Row As Integer)
        Dim siteCode As String = dilR.Site
        Dim siteName As String = dilR.siteName
        Dim sanum As String = dilR.siteNO

        With sprDrugList.ActiveSheet
            .Cells(Row, 0).Value = dilR.YsCode
            .Cells(Row, 1).Value = dilR.ysMyung
            ' An empty category is shown as "0. 구입"; any code outside 0 to 4 leaves the cell
            ' unchanged.
            Select Case dilR.Gubun
                Case "0", ""
                    .Cells(Row, 2).Value = "0. 구입"
                Case "1"
                    .Cells(Row, 2).Value = "1. 최초 구입"
                Case "2"
                    .Cells(Row, 2).Value = "2. 반품후 재구입"
                Case "3"
                    .Cells(Row, 2).Value = "3. 반품"
                Case "4"
                    .Cells(Row, 2).Value = "4. 폐기(출고)"
            End Select
            .Cells(Row, 3).Value = Format(Val(dilR.Ymd), "0000-00-00")
            ' A line built by jkSeek has no site, so this shows 30 spaces, "000-00-00000" and 4
            ' spaces.
            .Cells(Row, 4).Value = LSet(siteName, 30) & " " & Format(Val(sanum), "000-00-00000") & " " & LSet(siteCode, 4)
            ' Amounts use two decimals with grouping, e.g. 1234.5 shows as "1,234.50".
            .Cells(Row, 5).Value = Format(dilR.Kumak, "#,##0.00")
            .Cells(Row, 6).Value = Format(dilR.aMount, "#,##0.00")
            .Cells(Row, 7).Value = Format(dilR.Danga, "#,##0.00")
            .Cells(Row, 8).Value = Format(dilR.aDanga, "#,##0.00")
            .Cells(Row, 9).Value = Format(dilR.mDanga, "#,##0.00")
            .Cells(Row, 10).Value = dilR.yCode
            .Cells(Row, 11).Value = dilR.inUser
            .Cells(Row, 12).Value = dilR.Auto

            .Cells(Row, 13).Value = dilR.YsCode
            .Cells(Row, 14).Value = dilR._Operator
            .Cells(Row, 15).Value = dilR.operName
            .Cells(Row, 16).Value = dilR.Dup
            .Cells(Row, 17).Value = dilR.Etc1
            ' The updater column is found by its header text through CellX rather than by index.
            CellX(sprDrugList.ActiveSheet, Row, "수정자").Value = dilR.upUser

            ' Returns (category 3) are shown in red.
            If dilR.Gubun = "3" Then .Rows(Row).ForeColor = Color.Red
        End With
    End Sub

End Class
