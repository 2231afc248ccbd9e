' Saves the drug purchase grid to the drugin header table and its druginlist detail rows in MySQL.
' DrugInSave fills _currentDrugIn from the header controls and turns each grid row into a
' DrugInListRecord through SpreadToType, which derives the row's quarter with QuarterSeek. It
' validates only visible rows, treats hidden rows as discontinued lines and visible rows as lines
' to keep, and runs every text value through SqlText before splicing it into SQL. When
' WSREC.Setup87 is "Y", changes are also mirrored into a per-year cj table, and averDangaReset
' runs for each affected drug code.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports pelnodexModels.HiraDrugInfoModule
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports MySql.Data.MySqlClient

Partial Public Class frmDrug구입내역
    Inherits DevExpress.XtraEditors.XtraForm

#Region "SpreadToType"
    ''' <summary>
    ''' Columns are read by fixed index, so the sheet's column order must match; column 13 is never
    ''' read. Non-numeric amount cells become 0 rather than raising, and Etc1 stays empty unless its
    ''' cell holds a number.
    ''' </summary>
    Private Function SpreadToType(Row As Integer) As DrugInListRecord
        Dim dilRR As New DrugInListRecord
        With sprDrugList.ActiveSheet
            dilRR.YsCode = Trim(.Cells(Row, 0).Value)
            dilRR.ysMyung = Trim(.Cells(Row, 1).Value)
            dilRR.Gubun = Strings.Left(.Cells(Row, 2).Value, 1)
            ' A non-date cell yields an empty Ymd, which DrugInSave rejects for visible rows; a
            ' date of 2024-05-15 becomes "20240515".
            dilRR.Ymd = If(IsDate(.Cells(Row, 3).Value), CDate(.Cells(Row, 3).Value).ToString("yyyyMMdd"), "")
            dilRR.siteName = GetSiteName(.Cells(Row, 4).Value)
            dilRR.siteNO = GetSiteNo(.Cells(Row, 4).Value)
            ' Site keeps only the text from the 44th character onward of the site cell; the same
            ' cell also feeds GetSiteName and GetSiteNo.
            dilRR.Site = Trim(Mid(.Cells(Row, 4).Value, 44))
            dilRR.Kumak = 0
            If IsNumeric(.Cells(Row, 5).Value) Then dilRR.Kumak = CDec(.Cells(Row, 5).Value)
            dilRR.aMount = 0
            If IsNumeric(.Cells(Row, 6).Value) Then dilRR.aMount = CDec(.Cells(Row, 6).Value)
            dilRR.Danga = 0
            If IsNumeric(.Cells(Row, 7).Value) Then dilRR.Danga = CDec(.Cells(Row, 7).Value)
            dilRR.aDanga = 0
            If IsNumeric(.Cells(Row, 8).Value) Then dilRR.aDanga = CDec(.Cells(Row, 8).Value)
            dilRR.mDanga = 0
            If IsNumeric(.Cells(Row, 9).Value) Then dilRR.mDanga = CDec(.Cells(Row, 9).Value)
            dilRR.yCode = Trim(.Cells(Row, 10).Value)
            dilRR.inUser = Trim(.Cells(Row, 11).Value)
            dilRR.Auto = 0
            If IsNumeric(.Cells(Row, 12).Value) Then dilRR.Auto = CDec(.Cells(Row, 12).Value)
            dilRR._Operator = Trim(.Cells(Row, 14).Value)
            dilRR.operName = Trim(.Cells(Row, 15).Value)
            dilRR.Dup = 0
            If IsNumeric(.Cells(Row, 16).Value) Then dilRR.Dup = CDec(.Cells(Row, 16).Value)
            dilRR.Etc1 = ""
            If IsNumeric(.Cells(Row, 17).Value) Then dilRR.Etc1 = Trim(.Cells(Row, 17).Value)
        End With
        ' DrugInSave compares tQuarter against the quarter picked on the form to keep each row
        ' inside that quarter.
        dilRR.tQuarter = QuarterSeek(dilRR.Ymd)
        Return dilRR
    End Function
#End Region

#Region "QuarterSeek(Ymd) 연월로 분기 계산하기"
    ''' <summary>
    ''' Builds a year-plus-quarter key from a yyyyMMdd string: "20240515" gives month 5, quarter 2,
    ''' result "20242". A month outside 1 to 12 leaves the quarter at 0, so an empty string returns
    ''' "0" and never matches a selected quarter.
    ''' </summary>
    Private Function QuarterSeek(ByVal Ymd As String) As String
        Dim Quarter As Integer
        Dim Wolyi As Double = Val(Mid(Ymd, 5, 2))
        Quarter = 0
        If Wolyi = 1 Or Wolyi = 2 Or Wolyi = 3 Then Quarter = 1
        If Wolyi = 4 Or Wolyi = 5 Or Wolyi = 6 Then Quarter = 2
        If Wolyi = 7 Or Wolyi = 8 Or Wolyi = 9 Then Quarter = 3
        If Wolyi = 10 Or Wolyi = 11 Or Wolyi = 12 Then Quarter = 4
        Return Strings.Left(Ymd, 4) & CStr(Quarter)
    End Function
#End Region

    ''' <summary>
    ''' Nothing becomes an empty string so concatenation never fails; other values are escaped with
    ''' MySqlHelper.EscapeString before being placed between single quotes in the SQL text.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

#Region "FUNCTION DrugInSave() AS BOOLEAN"
    ''' <summary>
    ''' Returns False when a validation message stops the save or an exception is logged, True
    ''' otherwise. Statements run one at a time with no transaction here, so a failure part-way
    ''' leaves earlier updates applied.
    ''' </summary>
    Private Function DrugInSave() As Boolean
        Dim i As Integer, SQL As String, DT As DataTable, cjTable As String = "", cjbase As String = "", cjnext As String = ""
        ' An empty grid aborts before any header control is read.
        If sprDrugList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Msg("등록된 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "") : Return False
        With _currentDrugIn
            ' Only the first two characters of the business combo value form the business code.
            .Saup = Strings.Left(cmbSaup.GetValue, 2)
            If Trim(.Saup) = "" Then Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Return False
            .YoyangKiho = Trim(txtYoyangKiho.Text)
            ' A blank institution number or hospital name falls back to server setup entries "001"
            ' and "005" for the chosen business code.
            If Trim(.YoyangKiho) = "" Then .YoyangKiho = ServerSetupRead(.Saup, "001")
            .Hospital = Trim(txtHospital.Text)
            If Trim(.Hospital) = "" Then .Hospital = ServerSetupRead(.Saup, "005")
            ' Takes the first four characters and the sixth of the quarter combo value, so an
            ' entry shaped like "2024-2" yields "20242", the same form QuarterSeek produces.
            .Quarter = Strings.Left(cmbQuarter.EditValue, 4) & Mid(cmbQuarter.EditValue, 6, 1)
            If Trim(.Quarter) = "" Then Msg("분기를 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Return False
            .Ymd = Format(PurchaseDatePicker.Value, "yyyyMMdd")
            ' The operator combo value is fixed-width: the first 20 characters are the name and
            ' the rest is the operator code.
            .operName = Trim(Strings.Left(cmbOperator.EditValue, 20))
            ._Operator = Trim(Mid(cmbOperator.EditValue, 21))
        End With
        ' nowR and delR are filled from index 1, leaving index 0 unused, so UBound equals the
        ' number of collected rows.
        Dim nowR() As DrugInListRecord = Nothing, dilRR As DrugInListRecord
        ReDim nowR(0)
        Dim delR() As DrugInListRecord = Nothing
        ReDim delR(0)
        Dim Cnt As Integer = 0, ddCnt As Integer = 0
        Try
            With sprDrugList.ActiveSheet
                For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    ' Rows with no text in the code column are skipped entirely, neither saved nor
                    ' discontinued.
                    If Trim(.Cells(i, 0).Text) = "" Then Continue For
                    dilRR = SpreadToType(i)
                    ' Only visible rows are validated; hidden rows skip every check because they
                    ' are only flagged discontinued.
                    If .Rows(i).Visible = True Then
                        If Trim(dilRR.YsCode) = "" Then
                            Msg((CStr(i + 1) & "번째줄의 코드가 등록되지 않았습니다.!!"), MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        If Trim(dilRR.Ymd) = "" Then
                            Msg((CStr(i + 1) & "번째줄의 구입일자가 등록되지 않았습니다.!!"), MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        ' The row date must share the purchase date picker's year and match the
                        ' selected quarter; with picker year 2024 and quarter "20242", "20240515"
                        ' passes but "20240701" (quarter "20243") is refused.
                        If Strings.Left(_currentDrugIn.Ymd, 4) <> Strings.Left(dilRR.Ymd, 4) Then
                            Msg(CStr(i + 1) & "번째줄의 구입일자가 잘 못등록되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        If Trim(_currentDrugIn.Quarter) <> Trim(dilRR.tQuarter) Then
                            Msg(CStr(i + 1) & "번째줄의 구입일자가 잘 못등록되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        If Trim(dilRR.Site) = "" Then
                            Msg((CStr(i + 1) & "번째줄의 구입처가 등록되지 않았습니다.!!"), MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        ' A zero amount (Kumak) or zero actual price (Danga) only asks for
                        ' confirmation, whereas a zero quantity (aMount) stops the save.
                        If dilRR.Kumak = 0 Then
                            If Msg((CStr(i + 1) & "번째줄의 금액이 등록되지 않았습니다.!! 계속 진행하시겠습니까?"), MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                                Return False
                            End If
                        End If
                        If dilRR.aMount = 0 Then
                            Msg((CStr(i + 1) & "번째줄의 구입처가 등록되지 않았습니다.!!"), MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        If dilRR.Danga = 0 Then
                            If Msg((CStr(i + 1) & "번째줄의 실거래가가 등록되지 않았습니다.!! 계속 진행하시겠습니까?"), MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                                Return False
                            End If
                        End If
                        ' The above-ceiling warning is skipped whenever Etc1 holds a value, and
                        ' SpreadToType fills Etc1 only from a numeric column 17.
                        If dilRR.Etc1 = "" And dilRR.Danga > dilRR.mDanga Then
                            If Msg((CStr(i + 1) & "번째줄의 실거래가가 상한단가보다 큽니다.!! 계속 진행하시겠습니까?"), MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                                Return False
                            End If
                        End If
                    End If
                    ' Hidden rows are collected as discontinued lines and visible ones as lines to
                    ' keep, both in grid order.
                    If .Rows(i).Visible = False Then
                        ddCnt += 1
                        ReDim Preserve delR(ddCnt)
                        delR(ddCnt) = dilRR
                    Else
                        Cnt += 1
                        ReDim Preserve nowR(Cnt)
                        nowR(Cnt) = dilRR
                    End If
                Next i
            End With
            ' Cnt is reused as the loop index; the bounds now come from UBound.
            For Cnt = 1 To UBound(delR)
                With delR(Cnt)
                    .diAuto = _currentDrugIn.Auto
                    .Saup = _currentDrugIn.Saup
                    .YoyangKiho = _currentDrugIn.YoyangKiho
                    .Hospital = _currentDrugIn.Hospital
                    .Quarter = _currentDrugIn.Quarter
                    ' Hidden rows that were never stored (Auto 0) need no database work and are
                    ' dropped. Stored ones are flagged discontinued with a timestamp and the user
                    ' ID rather than deleted.
                    If .Auto > 0 Then
                        SQL = " UPDATE druginlist SET "
                        SQL += " dil_dc = '1', "
                        SQL += " dil_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        SQL += " dil_dcuser = '" & SqlText(_currentUser.ID) & "', "
                        SQL += " dil_dccert = '' "
                        SQL += " WHERE dil_auto = " & CStr(.Auto) & " "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        averDangaReset(.Saup, .Quarter, .yCode)
                        ' The cj table name is built from the row's own year because cjTable is
                        ' only set later, after the header is saved.
                        cjUpdate("cj" & Strings.Left(.Ymd, 4), delR(Cnt), "1")
                    End If
                End With
            Next Cnt
            ' With no visible rows left, the whole header is flagged discontinued and the save
            ' ends without touching the cj tables.
            If UBound(nowR) = 0 Then
                SQL = " UPDATE drugin SET "
                SQL += " di_dc = '1', "
                SQL += " di_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                SQL += " di_dcuser = '" & SqlText(_currentUser.ID) & "', "
                SQL += " di_dccert = '' "
                SQL += " WHERE di_auto = " & CStr(_currentDrugIn.Auto) & " "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Return True
            End If
            With _currentDrugIn
                ' An existing header (Auto > 0) is updated in place; otherwise a new one is
                ' inserted with a NULL key, and its new Auto is looked up by business, quarter and
                ' date so the detail rows can reference it.
                If .Auto > 0 Then
                    SQL = " UPDATE drugin SET "
                    SQL += " di_saup = '" & SqlText(.Saup) & "', "
                    SQL += " di_yoyangkiho = '" & SqlText(.YoyangKiho) & "', "
                    SQL += " di_quarter = '" & SqlText(.Quarter) & "', "
                    SQL += " di_ymd = '" & SqlText(.Ymd) & "', "
                    SQL += " di_gubun = '" & SqlText(.Gubun) & "', "
                    SQL += " di_hospital = '" & SqlText(.Hospital) & "', "
                    SQL += " di_operator = '" & SqlText(._Operator) & "', "
                    SQL += " di_opername = '" & SqlText(.operName) & "', "
                    SQL += " di_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    SQL += " di_upuser = '" & SqlText(_currentUser.ID) & "', "
                    SQL += " di_upcert = '" & SqlText(.upCert) & "' "
                    SQL += " WHERE di_auto = " & CStr(.Auto) & " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    SQL = " REPLACE INTO drugin "
                    SQL += " ( di_auto, di_saup, di_yoyangkiho, di_quarter, di_ymd, di_gubun, di_hospital, di_operator, di_opername,  "
                    SQL += " di_dc, di_indate, di_update, di_dcdate, di_inuser, di_upuser, di_dcuser, "
                    SQL += " di_insign, di_upsign, di_dcsign, di_incert, di_upcert, di_dccert, di_etc1, di_etc2, di_etc3, di_etc4, di_etc5 ) "
                    SQL += " VALUES ( "
                    SQL += " NULL, '" & SqlText(.Saup) & "', '" & SqlText(.YoyangKiho) & "', '" & SqlText(.Quarter) & "', '" & SqlText(.Ymd) & "', '" & SqlText(.Gubun) & "', '" & SqlText(.Hospital) & "', '" & SqlText(._Operator) & "', "
                    SQL += " '" & SqlText(.operName) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(_currentUser.ID) & "', '', '', NULL, NULL, NULL, "
                    SQL += " '" & SqlText(.inCert) & "', '', '', '', '', '', '', '' ) "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    .Auto = diAutoSeek(.Saup, .Quarter, .Ymd, False)
                End If
            End With
            ' TableCreate and CjMaxNum run once before the detail loop, and the cjbase and cjnext
            ' they fill are passed into each cjInsert.
            If UCase(WSREC.Setup87) = "Y" Then
                cjTable = "cj" & Strings.Left(_currentDrugIn.Ymd, 4)
                TableCreate(myCon, "jego", WSREC.DBDir, cjTable)
                CjMaxNum(cjbase, cjnext, cjTable, _currentDrugIn.Ymd)
            End If
            Dim dilCnt As Long = 0, DJM As Double
            For Cnt = 1 To UBound(nowR)
                With nowR(Cnt)
                    .diAuto = _currentDrugIn.Auto
                    .Saup = _currentDrugIn.Saup
                    .YoyangKiho = _currentDrugIn.YoyangKiho
                    .Hospital = _currentDrugIn.Hospital
                    .Quarter = _currentDrugIn.Quarter
                    ' Dup is renumbered 1, 2, 3 in grid order on every save, replacing the value
                    ' read from column 16.
                    dilCnt += 1
                    .Dup = dilCnt
                    If .Auto > 0 Then
                        SQL = " UPDATE druginlist SET "
                        SQL += " dil_diauto = " & CStr(.diAuto) & ", "
                        SQL += " dil_dup = " & CStr(.Dup) & ", "
                        SQL += " dil_saup = '" & SqlText(.Saup) & "', "
                        SQL += " dil_yoyangkiho = '" & SqlText(.YoyangKiho) & "', "
                        SQL += " dil_quarter = '" & SqlText(.Quarter) & "', "
                        SQL += " dil_ymd = '" & SqlText(.Ymd) & "', "
                        SQL += " dil_gubun = '" & SqlText(.Gubun) & "', "
                        SQL += " dil_hospital = '" & SqlText(.Hospital) & "', "
                        SQL += " dil_danga = " & CStr(.Danga) & ", "
                        SQL += " dil_amount = " & CStr(.aMount) & ", "
                        SQL += " dil_mdanga = " & CStr(.mDanga) & ", "
                        SQL += " dil_adanga = " & CStr(.aDanga) & ", "
                        SQL += " dil_kumak = " & CStr(.Kumak) & ", "
                        SQL += " dil_site = '" & SqlText(.Site) & "', "
                        SQL += " dil_siteno = '" & SqlText(.siteNO) & "', "
                        SQL += " dil_sitename = '" & SqlText(.siteName) & "', "
                        ' Operator fields are written only when the row has none, taking the
                        ' header's values; a row that already has an operator keeps its stored
                        ' one.
                        If Trim(._Operator) = "" Then
                            SQL += " dil_operator = '" & SqlText(_currentDrugIn._Operator) & "', "
                        End If
                        If Trim(.operName) = "" Then
                            SQL += " dil_opername = '" & SqlText(_currentDrugIn.operName) & "', "
                        End If
                        SQL += " dil_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        SQL += " dil_upuser = '" & SqlText(_currentUser.ID) & "', "
                        SQL += " dil_upcert = '" & SqlText(.upCert) & "', "
                        SQL += " dil_etc1 = '" & SqlText(.Etc1) & "' "
                        SQL += " WHERE dil_auto = " & CStr(.Auto) & " "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        If UCase(WSREC.Setup87) = "Y" Then
                            cjUpdate(cjTable, nowR(Cnt), "")
                        End If
                    Else
                        SQL = " REPLACE INTO druginlist "
                        SQL += " ( dil_auto, dil_diauto, dil_dup, dil_saup, dil_yoyangkiho, dil_quarter, dil_ymd, dil_gubun, dil_hospital, dil_yscode, dil_ycode, dil_ysmyung, dil_danga, dil_amount, dil_kumak, dil_mdanga, "
                        SQL += " dil_adanga, dil_site, dil_siteno, dil_sitename, dil_operator, dil_opername, dil_dc, dil_indate, dil_update, dil_dcdate, dil_inuser, dil_upuser, dil_dcuser, dil_insign, "
                        SQL += " dil_upsign, dil_dcsign, dil_incert, dil_upcert, dil_dccert, dil_etc1, dil_etc2, dil_etc3, dil_etc4, dil_etc5 ) "
                        SQL += " VALUES ( "
                        SQL += " NULL, " & CStr(.diAuto) & ", " & CStr(.Dup) & ", '" & SqlText(.Saup) & "', '" & SqlText(.YoyangKiho) & "', '" & SqlText(.Quarter) & "', '" & SqlText(.Ymd) & "', '" & SqlText(.Gubun) & "', '" & SqlText(.Hospital) & "', '" & SqlText(.YsCode) & "', "
                        SQL += " '" & SqlText(.yCode) & "', '" & SqlText(.ysMyung) & "', " & CStr(.Danga) & ", " & CStr(.aMount) & ", " & CStr(.Kumak) & ", " & CStr(.mDanga) & ", " & CStr(.aDanga) & ", '" & SqlText(.Site) & "', "
                        SQL += " '" & SqlText(.siteNO) & "', '" & SqlText(.siteName) & "', '" & SqlText(._Operator) & "', '" & SqlText(.operName) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(_currentUser.ID) & "', "
                        SQL += " '', '', NULL, NULL, NULL, '" & SqlText(.inCert) & "', '', '', '" & SqlText(.Etc1) & "', '', '', '', '' ) "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        ' The new detail key is read right after the insert, before any other
                        ' statement, and handed to cjInsert to link the cj entry.
                        DJM = LastAutoIncrement(myCon, "druginlist")
                        If UCase(WSREC.Setup87) = "Y" Then
                            cjInsert(cjTable, nowR(Cnt), cjbase, cjnext, DJM)
                        End If
                    End If
                    ' Runs for both updated and inserted rows, using the row's business, quarter
                    ' and yCode.
                    averDangaReset(.Saup, .Quarter, .yCode)
                    ' Gubun is a one-character string from column 2, compared numerically with 1
                    ' and 2. For those kinds, dangaInsert is called once for each distinct jk_code
                    ' found for the yCode, and not at all when none exist.
                    If .Gubun = 1 Or .Gubun = 2 Then
                        Dim JK As String = " SELECT DISTINCT jk_code FROM jk "
                        JK += " WHERE jk_ycode = '" & SqlText(.yCode) & "' "
                        JK += " ORDER BY jk_code ASC "
                        DT = My_SELECT(myCon, JK, WSREC.DBDir)
                        If DT.Rows.Count > 0 Then
                            For Each DR As DataRow In DT.Rows
                                dangaInsert(.YsCode, .yCode, .Ymd, .Danga, .mDanga)
                            Next DR
                        End If
                        DT = Nothing
                    End If
                End With
            Next Cnt
        Catch ex As Exception
            ' Any exception, including one from a database call, is logged through ErrLog2 and
            ' becomes a False result.
            DT = Nothing
            ErrLog2("저장 관련 - " & ex.Message, True)
            Return False
        End Try
        Return True
    End Function
#End Region

End Class
